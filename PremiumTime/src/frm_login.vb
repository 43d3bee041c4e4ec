''' <summary>
''' The log-in the start asks for when table ULogin has rows: an administrator's badge number and
''' password. It always ends with OK; Pass tells the start whether the pair was right.
''' </summary>
Public Class frm_login
    Public Pass As Boolean

    Private Sub frm_login_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Label1.Text = m224
            btok.Text = m217
            btcancel.Text = m218
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btok_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btok.Click
        If txtUser.Text.Trim = "" Or txtPassword.Text.Trim = "" Then
            MsgBox("Please input badge number and password !", , HeaderMsg)
            Exit Sub
        End If
        If CheckUser(txtUser.Text.Trim, txtPassword.Text.Trim) Then
            Pass = True
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Else
            MsgBox("Badge number or password is wrong, please input again !", , HeaderMsg)
            txtPassword.Text = ""
            txtPassword.Focus()
        End If
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Cancelling or closing the window also ends with OK and Pass = False, so the start ends the
    ''' program instead of opening it without a log-in.
    ''' </summary>
    Private Sub frm_login_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' True when the badge is an administrator's (SECURITYFLAGS 1, listed in ULogin) and the
    ''' password is his; then sets the logged-in user the title and the system log show.
    ''' </summary>
    Private Function CheckUser(ByVal sBadge As String, ByVal pw As String) As Boolean
        Try
            Dim str As String = ""
            str = "Select USERINFO.Badgenumber,USERINFO.[PASSWORD],USERINFO.Name from USERINFO INNER JOIN ULogin ON USERINFO.Badgenumber = ULogin.Badgenumber"
            str = str & " Where USERINFO.SECURITYFLAGS=1 And USERINFO.Badgenumber=?"
            Dim Da As New OleDb.OleDbDataAdapter(str, clsConn.DBConn)
            Da.SelectCommand.Parameters.AddWithValue("@Badgenumber", sBadge)
            Dim ds As New DataSet
            Da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count = 0 Then Return False
            If ds.Tables(0).Rows(0).Item("PASSWORD").ToString = "" Then Return False
            If Not clsConn.DeCryPassword(ds.Tables(0).Rows(0).Item("PASSWORD")).Equals(pw) Then Return False
            USerBagLogin = ds.Tables(0).Rows(0).Item("Badgenumber").ToString
            txtUserLog = USerBagLogin
            My.Settings.USerNameLogin = ds.Tables(0).Rows(0).Item("Name").ToString
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function
End Class
