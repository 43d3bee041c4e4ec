Imports System.Data.OleDb
''' <summary>
''' The administrators: employees made administrators through popupUser (SECURITYFLAGS 1).
''' Those with a password are kept in ULogin, so the start asks them to log in.
''' </summary>
Public Class Gardezo_authen

    Private Sub Gardezo_authen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m23
            btadd.Text = m214
            btdelete.Text = m216
            DataGridView1.Columns(0).HeaderText = m223
            DataGridView1.Columns(1).HeaderText = m160
        Catch ex As Exception
        End Try
        Try
            USERView()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub USERView()
        ' The grid is rebuilt from scratch on every call, so after an add or a delete it matches
        ' USERINFO.
        DataGridView1.Rows.Clear()
        Dim dt As DataTable = GetData("Select Badgenumber,Name from USERINFO Where SECURITYFLAGS=1 Order By Badgenumber")
        ' If GetData returns Nothing, the grid stays cleared.
        If dt Is Nothing Then Exit Sub
        For Each r As DataRow In dt.Rows
            DataGridView1.Rows.Add(r("Badgenumber").ToString, r("Name").ToString)
        Next
    End Sub

    ''' <summary>
    ''' ULogin holds the administrators who have a password: the ones the log-in can let in.
    ''' </summary>
    Private Sub SetULogin()
        Try
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            ' ULogin is emptied and then refilled from USERINFO, so it cannot keep a badge that
            ' has lost its flag or its password. The two steps run without a transaction: if the
            ' insert fails, ULogin stays empty and the error goes only to ErrorLog.
            Dim cmd As New OleDbCommand("Delete From ULogin", DBConn)
            cmd.ExecuteNonQuery()
            ' Administrators with an empty password are excluded. A NULL password also fails the
            ' <> test in SQL, so those are excluded too.
            cmd = New OleDbCommand("Insert Into ULogin (Badgenumber) Select Badgenumber From USERINFO Where SECURITYFLAGS=1 And [PASSWORD]<>''", DBConn)
            cmd.ExecuteNonQuery()
        Catch ex As Exception
            ErrorLog(ex.ToString)
        End Try
    End Sub

    Private Function SelectedBadge() As String
        If DataGridView1.CurrentRow Is Nothing Then Return ""
        ' Concatenating with "" turns a cell whose value is Nothing into an empty string, which
        ' the callers treat as no selection.
        Return DataGridView1.CurrentRow.Cells(0).Value & ""
    End Function

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            ' ULogin and the grid are refreshed after the dialog closes, whether or not anything
            ' was added.
            Using f1 As New popupUser
                f1.ShowDialog()
            End Using
            SetULogin()
            USERView()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btchangpw_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btchangpw.Click
        Try
            If SelectedBadge() = "" Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            Using f1 As New popupChangPassword
                f1.BagNumber = SelectedBadge()
                f1.ShowDialog()
            End Using
            ' Only ULogin is refreshed here, because the grid shows no password.
            SetULogin()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Try
            If SelectedBadge() = "" Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
                If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                ' Removing an administrator only clears the flag, and the employee stays in
                ' USERINFO. SetULogin then drops that badge from ULogin.
                Dim cmd As New OleDbCommand("Update USERINFO Set SECURITYFLAGS=0 Where Badgenumber=?", DBConn)
                cmd.Parameters.AddWithValue("@Badgenumber", SelectedBadge())
                cmd.ExecuteNonQuery()
                SetULogin()
                USERView()
            End If
        Catch ex As Exception
        End Try
    End Sub
End Class
