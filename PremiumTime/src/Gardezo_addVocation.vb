Imports System.Data.OleDb
''' <summary>
''' Records one leave of the employee sUSERID (badge number): a type from LEAVECLASS over a date
''' range, into USER_SPEDAY.
''' </summary>
Public Class Gardezo_addVocation
    ''' <summary>
    ''' sUSERID is the employee's badge number. Load fills lblname only when USERINFO contains this
    ''' badge, and Accept refuses while lblname is blank.
    ''' </summary>
    Public sUSERID As String

    Private Sub Gardezo_addVocation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m9
            Label1.Text = m222
            Label2.Text = m152
            Label3.Text = m111
            Label4.Text = m112
            Label5.Text = m75
            btaccept.Text = m217
            btcancel.Text = m218
        Catch ex As Exception
        End Try
        Try
            ' A full day by default: from 00:00 of the first day to 23:59 of the last.
            DateTimePicker3.Value = Today
            ' 1439 minutes is one minute short of a full day, so this picker shows 23:59.
            DateTimePicker4.Value = Today.AddMinutes(1439)
            Dim da As New OleDbDataAdapter("SELECT Name FROM USERINFO WHERE Badgenumber=?", DBConn)
            ' If the badge is unset, an empty string is sent instead of Nothing, so the lookup
            ' finds no employee.
            da.SelectCommand.Parameters.AddWithValue("@Badgenumber", If(sUSERID, ""))
            Dim dt As New DataTable
            da.Fill(dt)
            ' An unknown badge leaves lblname empty. That is the test Accept uses to refuse an
            ' unknown employee.
            If dt.Rows.Count <> 0 Then lblname.Text = sUSERID & ":" & dt.Rows(0)("Name").ToString
            ' Items are "REPORTSYMBOL:LEAVENAME"; cutstring gives the code back.
            da = New OleDbDataAdapter("SELECT REPORTSYMBOL,LEAVENAME FROM LEAVECLASS ORDER BY LEAVEID", DBConn)
            dt = New DataTable
            da.Fill(dt)
            For Each r As DataRow In dt.Rows
                ComboBox1.Items.Add(r("REPORTSYMBOL").ToString & ":" & r("LEAVENAME").ToString)
            Next
            ' The first leave type, in LEAVEID order, is preselected when the list is not empty.
            If ComboBox1.Items.Count <> 0 Then ComboBox1.SelectedIndex = 0
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' The day comes from pickers 1 and 2, and the time of day from pickers 3 and 4. For
        ' example, a first day at 00:00 plus a 08:30 time gives that day at 08:30.
        Dim dStart As DateTime = DateTimePicker1.Value.Date + DateTimePicker3.Value.TimeOfDay
        Dim dStop As DateTime = DateTimePicker2.Value.Date + DateTimePicker4.Value.TimeOfDay
        ' Refused: an unknown employee, no leave type, or a range that ends before it starts.
        If lblname.Text = "" Then
            MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        If ComboBox1.SelectedIndex < 0 Then
            MsgBox(m152, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' A range whose start equals its stop is accepted.
        If dStop < dStart Then
            MsgBox("เวลาเริ่มต้นต้องมากกว่าช่วงเวลาสิ้นสุด", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        Try
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            ' The same range is stored twice, in STARTSPECDAY/ENDSPECDAY and in TStart/TStop.
            ' [DATE] records when the entry was made. OleDb binds these parameters by position, so
            ' their order must match the column list.
            Dim cmd As New OleDbCommand("INSERT INTO USER_SPEDAY(Badgenumber,STARTSPECDAY,ENDSPECDAY,TStart,TStop,YUANYING,[DATE],REPORTSYMBL) Values(?,?,?,?,?,?,?,?)", DBConn)
            cmd.Parameters.AddWithValue("@Badgenumber", sUSERID)
            cmd.Parameters.AddWithValue("@STARTSPECDAY", dStart)
            cmd.Parameters.AddWithValue("@ENDSPECDAY", dStop)
            cmd.Parameters.AddWithValue("@TStart", dStart)
            cmd.Parameters.AddWithValue("@TStop", dStop)
            cmd.Parameters.AddWithValue("@YUANYING", txtreason.Text)
            cmd.Parameters.AddWithValue("@DATE", Now)
            cmd.Parameters.AddWithValue("@REPORTSYMBL", cutstring(ComboBox1.SelectedItem))
            cmd.ExecuteNonQuery()
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            ' On failure the error text is shown, the form stays open, and nothing is marked as
            ' saved.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub
End Class
