Imports System.Data.OleDb

''' <summary>
''' Puts a timetable (SCHCLASS) into the shift IDsh (NUM_RUNID) on the days ticked: one
''' NUM_RUN_DEIL row per day, SDAYS numbered as DayOfWeek (the ticks' Tag: 0 Sunday .. 6 Saturday).
''' A day that already has this timetable is left as it is.
''' </summary>
Public Class Gardezo_Tableshift
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' IDsh is the NUM_RUNID that receives the rows. It is converted with CInt for every ticked
    ''' day, so it must be an integer string.
    ''' </summary>
    Public IDsh As String

    Private Sub Gardezo_Tableshift_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            btaccept.Text = m217
            btcancel.Text = m218
        Catch ex As Exception
        End Try
        Try
            ' The column indexes used here and in Accept follow this SELECT order. Column 3 is
            ' SCHCLASSID, which is hidden but read when saving.
            T1.DataSource = GetData("Select SCHNAME,STARTTIME,ENDTIME,SCHCLASSID from SCHCLASS order by SCHCLASSID")
            T1.Columns(1).DefaultCellStyle.Format = "HH:mm"
            T1.Columns(2).DefaultCellStyle.Format = "HH:mm"
            T1.Columns(3).Visible = False
            T1.Columns(0).HeaderText = "ตารางเวลา"
            T1.Columns(1).HeaderText = "เข้างาน"
            T1.Columns(2).HeaderText = "เลิกงาน"
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' Only check boxes placed directly in GroupBox1 are counted, and each one's Tag must
        ' convert with CInt to a day number.
        Dim Days = GroupBox1.Controls.OfType(Of CheckBox)().Where(Function(c) c.Checked).ToList()
        If T1.CurrentRow Is Nothing Or Days.Count = 0 Then
            MsgBox("Please select any before.", 0, HeaderMsg)
            Exit Sub
        End If
        Try
            If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
            ' The timetable id is taken from the hidden column 3 of the current grid row.
            Dim sSchClass As Integer = CInt(T1.CurrentRow.Cells(3).Value)
            For Each c As CheckBox In Days
                ' Each ticked day is checked before inserting. For example, if Monday and Tuesday
                ' are ticked and Monday already has this timetable, only Tuesday gets a new row.
                ' Other timetables on the same day are not touched.
                Dim da As New OleDbDataAdapter("Select * from NUM_RUN_DEIL Where NUM_RUNID=? and SCHCLASSID=? and SDAYS=?", clsConn.DBConn)
                da.SelectCommand.Parameters.AddWithValue("@NUM_RUNID", CInt(IDsh))
                da.SelectCommand.Parameters.AddWithValue("@SCHCLASSID", sSchClass)
                da.SelectCommand.Parameters.AddWithValue("@SDAYS", CInt(c.Tag))
                Dim dt As New DataTable
                da.Fill(dt)
                If dt.Rows.Count = 0 Then
                    Dim cmd As New OleDbCommand("INSERT INTO NUM_RUN_DEIL(NUM_RUNID,SCHCLASSID,SDAYS)Values(?,?,?)", clsConn.DBConn)
                    cmd.Parameters.AddWithValue("@NUM_RUNID", CInt(IDsh))
                    cmd.Parameters.AddWithValue("@SCHCLASSID", sSchClass)
                    cmd.Parameters.AddWithValue("@SDAYS", CInt(c.Tag))
                    cmd.ExecuteNonQuery()
                End If
            Next
            ' If an insert fails partway through, the days already inserted stay in the table, and
            ' the form remains open with txtNonSuccess shown.
            Me.DialogResult = DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(txtNonSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub
End Class
