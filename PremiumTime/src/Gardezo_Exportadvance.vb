''' <summary>
''' Sends the records grid to a file the user names (tab-separated text, comma-separated for a .csv
''' name), with its column headers, and opens it with the program the user names, if any.
''' </summary>
Public Class Gardezo_Exportadvance
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set by the caller before the form is shown; btok_Click reads it.
    ''' </summary>
    Public dgview As DataGridView

    Private Sub Gardezo_Exportadvance_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The last file name is taken from the application settings.
            txtfile.Text = My.Settings.strex
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbrowse.Click
        SaveFileDialog1.FileName = txtfile.Text
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then txtfile.Text = SaveFileDialog1.FileName
    End Sub

    Private Sub btprogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btprogram.Click
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then txtprogram.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub btok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btok.Click
        If txtfile.Text.Trim = "" Then
            btbrowse.PerformClick()
            If txtfile.Text.Trim = "" Then Exit Sub
        End If
        Try
            ' Only a name ending in .csv, in any letter case, gets commas; every other name gets
            ' tabs.
            Dim sep As String = If(txtfile.Text.Trim.EndsWith(".csv", StringComparison.OrdinalIgnoreCase), ",", vbTab)
            Using w As New IO.StreamWriter(txtfile.Text.Trim, False, System.Text.Encoding.UTF8)
                ' Unlike Gardezo_ExportSelect, every column is written, hidden ones included, in
                ' collection order. The file is overwritten and starts with a UTF-8 byte-order
                ' mark.
                w.WriteLine(String.Join(sep, dgview.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
                For Each r As DataGridViewRow In dgview.Rows
                    If Not r.IsNewRow Then w.WriteLine(String.Join(sep, r.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
                Next
            End Using
            ' The path is quoted so that a name with spaces reaches the program as one argument.
            If txtprogram.Text.Trim <> "" Then Process.Start(txtprogram.Text.Trim, """" & txtfile.Text.Trim & """")
            MsgBox(txtSuccess & " : " & txtfile.Text.Trim, MsgBoxStyle.Information, HeaderMsg)
            Me.Close()
        Catch ex As Exception
            ' On failure the form stays open with its entries.
            MsgBox(ex.Message, MsgBoxStyle.Critical, HeaderMsg)
        End Try
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Me.Close()
    End Sub
End Class
