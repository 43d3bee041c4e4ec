Imports System.Data.OleDb
''' <summary>
''' Enters a forgotten clock-in or clock-out by hand: the punch goes into CHECKINOUT through
''' Zkmodule's writer, with CHECKTYPE sCIN or sCOUT and the hand-entry SN AddATTN.
''' </summary>
Public Class Gardezo_nonatt
    ''' <summary>
    ''' One Zkmodule instance serves every Accept click on this form.
    ''' </summary>
    Dim zdo As New Zkmodule

    Private Sub Gardezo_nonatt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m132
            Label1.Text = m222
            Label2.Text = m202
            RadioButton1.Text = m298
            RadioButton2.Text = m299
            btaccept.Text = m217
            btcancel.Text = m218
        Catch ex As Exception
        End Try
        ' Ordering by int(Badgenumber) sorts badges as numbers, so badge 2 is listed before badge
        ' 10.
        Try
            ' Items are "Badgenumber:Name"; cutstring gives the badge back.
            Dim da As New OleDbDataAdapter("SELECT Badgenumber,Name FROM USERINFO ORDER BY int(Badgenumber)", DBConn)
            Dim dt As New DataTable
            da.Fill(dt)
            For Each r As DataRow In dt.Rows
                ComboBox1.Items.Add(r("Badgenumber").ToString & ":" & r("Name").ToString)
            Next
        Catch ex As Exception
        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        If ComboBox1.SelectedIndex < 0 Then
            MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' The first picker supplies only the date and the second only the time of day; a day from
        ' picker one plus 08:30:15 from picker two gives that day at 08:30:15.
        Dim dCheck As DateTime = DateTimePicker1.Value.Date + DateTimePicker2.Value.TimeOfDay
        ' Only RadioButton1 selects check-in; every other state stores sCOUT.
        Dim sType As String = If(RadioButton1.Checked, My.Settings.sCIN, My.Settings.sCOUT)
        ' The form stays open after either message, so several punches can be entered in a row.
        If zdo.InsertDataCHEKINOUTBURY(cutstring(ComboBox1.SelectedItem), dCheck, sType, 0, "", My.Settings.AddATTN) Then
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
        Else
            MsgBox(txtNonSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
        End If
    End Sub
End Class
