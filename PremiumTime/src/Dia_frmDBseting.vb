''' <summary>
''' Lets the user browse for an Access .mdb file and passes its path to clsConn.WriteLinkConDb when
''' saving. The path is kept in a field that only the browse handler sets, so saving needs a prior
''' browse.
''' </summary>
Public Class Dia_frmDBseting

    ''' <summary>
    ''' Stays empty until a file is confirmed in the dialog; typing into Txtdir does not change it.
    ''' </summary>
    Dim vstFilename As String = ""
    Private Sub btopen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btopen.Click
        Dim myOpenFile As New OpenFileDialog()
        myOpenFile.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        myOpenFile.Filter = "Database Files (*.mdb)|*.mdb*"
        ' Cancelling the dialog keeps the previous path and text.
        If myOpenFile.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then vstFilename = myOpenFile.FileName : Me.Txtdir.Text = vstFilename
    End Sub
    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsave.Click
        Try
            ' With no path, a warning shows and the form stays open; it closes only after
            ' WriteLinkConDb returns without throwing.
            If vstFilename = "" Then MsgBox("กรุณาเลือก Database ให้ถูกต้อง" & Txtdir.Text, MsgBoxStyle.OkOnly, "HIP Device Management") Else clsConn.WriteLinkConDb(vstFilename) : MsgBox("บันทึกเรียบร้อยแล้ว Databas:" & vstFilename, MsgBoxStyle.OkOnly, "HIP Device Management") : Me.Close()
        Catch ex As Exception
            ' On failure the form stays open, so the user can retry.
            MsgBox("Save File failed: " & ex.Message, MsgBoxStyle.OkOnly, "HIP Device Management")
        End Try
    End Sub

    Private Sub Dia_frmDBseting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Txtdir_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Txtdir.TextChanged

    End Sub
End Class
