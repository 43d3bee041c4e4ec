''' <summary>
''' A form that assigns a NUM_RUN schedule, with a start and end date, to one user or to every user,
''' and stores each assignment as a row of USER_OF_RUN. On load it fills DataGridView1 with one row
''' per NUM_RUN, built from NUM_RUN, NUM_RUN_DEIL and SCHCLASS. It fills Timeview with existing
''' assignments, chosen by the value passed in through vSallID. Clicking a schedule in DataGridView1
''' saves its ID in My.Settings.NUMRUNIDEMPLO and presets a 30-day range; ButonAdd then checks the
''' range and inserts rows with that ID, and ButonDel removes the selected assignment. Each step
''' catches its own exceptions, so one failing query does not stop the steps after it.
''' </summary>
Public Class Gardezo_employeeOption
    Dim Tb_dt As DataTable
    Dim RowSelect As Integer
    Dim newRow As DataRow
    ''' <summary>
    ''' Set through vSallID before the form loads. "allUser" makes loading, adding and deleting work
    ''' on all users, an empty string makes the add handler refuse, and any other value is used as
    ''' the USERID.
    ''' </summary>
    Dim vSallval As String
    ''' <summary>
    ''' Schedule ID and user ID of the Timeview row to delete, taken from Timeview columns 0 and 3.
    ''' </summary>
    Dim IDNumRun As Integer
    Dim IDUSER As Integer
    ''' <summary>
    ''' Must be assigned before the form is shown, because the Load handler reads vSallval to decide
    ''' which assignments to list.
    ''' </summary>
    Public WriteOnly Property vSallID() As String
        Set(ByVal value As String)
            vSallval = value
        End Set

    End Property

    Private Sub Gardezo_employeeOption_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each step has its own Try, so a failing caption, log write or query does not skip the
        ' steps after it.
        Try

            Me.Text = mDtext.m117
            Label1.Text = mDtext.m111
            Label2.Text = mDtext.m112
            ButonAdd.Text = mDtext.m217
            ButonDel.Text = mDtext.m218
            Timeview.Columns(0).HeaderText = mDtext.m102
            Timeview.Columns(1).HeaderText = mDtext.m111
            Timeview.Columns(2).HeaderText = mDtext.m112
        Catch ex As Exception
        End Try

        Try
            ' Runs after the caption is set, so the log receives the localized form title together
            ' with the login name.
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
        Try
            ' The schedule list does not depend on vSallval and is filled the same way for one
            ' user or all users.
            tview()
        Catch ex As Exception
        End Try

        Try
            ' "allUser" lists assignments from the whole table; any other value is treated as a
            ' single USERID whose name and assignments are loaded.
            Select Case vSallval
                Case "allUser"
                    Try
                        VUserOfRunAll()
                    Catch ex As Exception

                    End Try

                Case Else
                    Try
                        CallName()
                        VUserOfRun()
                    Catch ex As Exception

                    End Try

            End Select


        Catch ex As Exception
        End Try
        Try
            Dim d1 As String = Format(Me.DateTimePicker1.Value, "yyyy/MM/dd")
            Dim d2 As String = Format(Me.DateTimePicker2.Value, "yyyy/MM/dd")
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Looks up USERINFO.Name for the USERID in vSallval and shows it in txtname; when no row
    ''' matches, txtname keeps its current text.
    ''' </summary>
    Private Sub CallName()
        Try
            Dim StrName As String = ""
            StrName = " SELECT  Name"
            StrName = StrName & " FROM  USERINFO "
            StrName = StrName & " WHERE USERID=@USERID"
            Dim Obconn As New OleDb.OleDbDataAdapter(StrName, clsConn.DBConn)
            Obconn.SelectCommand.Parameters.AddWithValue("@USERID", vSallval)
            Dim Dt As New DataSet
            Obconn.Fill(Dt, "Tdp")
            Dim nStatusNodeId As New TreeNode
            If Dt.Tables(0).Rows.Count <> 0 Then
                txtname.Text = Dt.Tables(0).Rows(0).Item("Name").ToString

            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds DataGridView1 with one row per NUM_RUN, from a join that returns one row per
    ''' NUM_RUN_DEIL entry. Because the result is ordered by NUM_RUNID, a change of ID marks the
    ''' start of the next schedule.
    ''' </summary>
    Private Sub tview()
        Try
            DataGridView1.Rows.Clear()
        Catch ex As Exception

        End Try
        Try
        Catch ex As Exception

        End Try
        Dim strcut As String = ""
        strcut = "  SELECT NUM_RUN.NUM_RUNID, NUM_RUN.NAME, SCHCLASS.STARTTIME, SCHCLASS.ENDTIME, NUM_RUN_DEIL.SDAYS"
        strcut = strcut & " FROM (NUM_RUN_DEIL INNER JOIN SCHCLASS ON NUM_RUN_DEIL.SCHCLASSID = SCHCLASS.SCHCLASSID) INNER JOIN NUM_RUN ON NUM_RUN_DEIL.NUM_RUNID = NUM_RUN.NUM_RUNID"
        strcut = strcut & " ORDER BY NUM_RUN.NUM_RUNID"
        Dim Obconn As New OleDb.OleDbDataAdapter(strcut, clsConn.DBConn)
        Dim Dt As New DataSet
        Obconn.Fill(Dt, "bd")
        If Dt.Tables(0).Rows.Count <> 0 Then
            Dim MasID As Integer
            For i = 0 To Dt.Tables(0).Rows.Count - 1
                ' Example: joined rows with IDs 3, 3, 5 give two grid rows, for 3 and 5, and the
                ' times shown come from the first detail row of each ID.
                If CInt(Dt.Tables(0).Rows(i).Item("NUM_RUNID")) <> MasID Then
                    DataGridView1.Rows.Add()
                    DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = Dt.Tables(0).Rows(i).Item("NAME").ToString
                    DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = Format(CDate(Dt.Tables(0).Rows(i).Item("STARTTIME")), "HH:mm")
                    DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = Format(CDate(Dt.Tables(0).Rows(i).Item("ENDTIME")), "HH:mm")
                    ' Column 3 holds the NUM_RUNID that DataGridView1_CellMouseClick copies into
                    ' My.Settings.NUMRUNIDEMPLO.
                    DataGridView1.Item(3, DataGridView1.Rows.Count - 1).Value = Dt.Tables(0).Rows(i).Item("NUM_RUNID").ToString
                    Try
                        MasID = Dt.Tables(0).Rows(i).Item("NUM_RUNID")

                    Catch ex As Exception

                    End Try
                End If
            Next
        End If
    End Sub
    Private Sub DataGridView2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs)
        Try
            RowSelect = e.RowIndex
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the assignments of every USERINFO user. For each user it deletes all of that user's
    ''' USER_OF_RUN rows, then inserts one row with the schedule in My.Settings.NUMRUNIDEMPLO and
    ''' the picker range. A failed delete is silent and the insert still runs; a failed insert shows
    ''' its message and the loop goes on with the next user.
    ''' </summary>
    Private Sub AllShifUpdate()
        Try
        Dim Adp As String = ""
        Adp = "Select USERID from USERINFO "
        Dim Obconn As New OleDb.OleDbDataAdapter(Adp, clsConn.DBConn)
        Dim Dt As New DataSet
        Obconn.Fill(Dt, "Tdp")
        If Dt.Tables(0).Rows.Count <> 0 Then
            Dim StrSQL As String = ""


                For i = 0 To Dt.Tables(0).Rows.Count - 1

                    Try

                    Dim cmdDeleteee As New OleDb.OleDbCommand
                    StrSQL = "Delete From USER_OF_RUN Where USERID=" & CInt(Dt.Tables(0).Rows(i).Item("USERID")) & ""
                    cmdDeleteee = New OleDb.OleDbCommand(StrSQL, clsConn.DBConn)
                    cmdDeleteee.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try


                Dim objCmd As New OleDb.OleDbCommand


                ' OleDb binds parameters by the order they are added, not by their names, so the
                ' six Add calls must stay in the column order listed here.
                StrSQL = "INSERT INTO USER_OF_RUN(USERID,NUM_OF_RUN_ID,STARTDATE,ENDDATE,ISNOTOF_RUN,ORDER_RUN)"
                StrSQL = StrSQL & "  VALUES (@param1, @param2, @param3,@param4,@param5,@param6"
                StrSQL = StrSQL & ")"

                Try
                    objCmd = New OleDb.OleDbCommand(StrSQL, clsConn.DBConn)
                    objCmd.Parameters.Add("@param1", SqlDbType.NVarChar).Value = Dt.Tables(0).Rows(i).Item("USERID")
                    objCmd.Parameters.Add("@param2", SqlDbType.NVarChar).Value = My.Settings.NUMRUNIDEMPLO
                    objCmd.Parameters.Add("@param3", SqlDbType.DateTime).Value = Format(DateTimePicker1.Value, "yyyy/MM/dd")
                    objCmd.Parameters.Add("@param4", SqlDbType.DateTime).Value = Format(DateTimePicker2.Value, "yyyy/MM/dd")
                    ' ISNOTOF_RUN and ORDER_RUN are written as "0" for every inserted row.
                    objCmd.Parameters.Add("@param5", SqlDbType.NVarChar).Value = "0"
                    objCmd.Parameters.Add("@param6", SqlDbType.NVarChar).Value = "0"
                    objCmd.CommandType = CommandType.Text
                    objCmd.ExecuteNonQuery()


                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
                End Try

            Next
        End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Adds one assignment for the USERID in vSallval and then reloads Timeview. Unlike
    ''' AllShifUpdate it deletes nothing, so the user's earlier assignments stay in the table.
    ''' </summary>
    Private Sub SingleShifUpdate()
        Try


            Dim objCmd As New OleDb.OleDbCommand
            Dim StrSQL As String = ""

            Try
                StrSQL = "INSERT INTO USER_OF_RUN(USERID,NUM_OF_RUN_ID,STARTDATE,ENDDATE,ISNOTOF_RUN,ORDER_RUN)"
                StrSQL = StrSQL & "  VALUES (@param1, @param2, @param3,@param4,@param5,@param6"
                StrSQL = StrSQL & ")"
                Dim cmdCheckPass As New OleDb.OleDbCommand(StrSQL, clsConn.DBConn)
                cmdCheckPass.Parameters.Add("@param1", SqlDbType.NVarChar).Value = vSallval
                cmdCheckPass.Parameters.Add("@param2", SqlDbType.NVarChar).Value = My.Settings.NUMRUNIDEMPLO
                cmdCheckPass.Parameters.Add("@param3", SqlDbType.DateTime).Value = Format(DateTimePicker1.Value, "yyyy/MM/dd")
                cmdCheckPass.Parameters.Add("@param4", SqlDbType.DateTime).Value = Format(DateTimePicker2.Value, "yyyy/MM/dd")
                cmdCheckPass.Parameters.Add("@param5", SqlDbType.NVarChar).Value = "0"
                cmdCheckPass.Parameters.Add("@param6", SqlDbType.NVarChar).Value = "0"
                cmdCheckPass.CommandType = CommandType.Text
                cmdCheckPass.ExecuteNonQuery()


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
            End Try
            VUserOfRun()

        Catch ex As Exception

        End Try
    End Sub
    Private Function CheckUSERRUN(ByVal USERID As String, ByVal IDshift As String) As Boolean
        Dim ChecksNumrunid As String = ""
        Dim strID As String = ""
        Try
            strID = "Select * from USER_OF_RUN Where USERID=@USERID and NUM_OF_RUN_ID=@IDshift"
            Dim Obconn As New OleDb.OleDbDataAdapter(strID, clsConn.DBConn)
            Obconn.SelectCommand.Parameters.AddWithValue("@USERID", USERID)
            Obconn.SelectCommand.Parameters.AddWithValue("@IDshift", IDshift)
            Dim Dt As New DataSet
            Obconn.Fill(Dt, "Tdp")
            Dim nStatusNodeId As New TreeNode
            If Dt.Tables(0).Rows.Count <> 0 Then
                CheckUSERRUN = True

            Else
                CheckUSERRUN = False
            End If
            Return CheckUSERRUN

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Checks the date range, inserts for one user or for all users, and then reloads Timeview
    ''' whatever the outcome.
    ''' </summary>
    Private Sub ButonAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButonAdd.Click
        Dim SDateold As String
        Try
            ' DateDiff counts calendar day boundaries, so the end must fall at least one day after
            ' the start. A start on the 10th with an end on the 10th gives 0 and is refused; an
            ' end on the 11th gives 1 and passes.
            Dim Check2date As Boolean = DateDiff(DateInterval.Day, DateTimePicker1.Value, DateTimePicker2.Value) < 1
            If Check2date = True Then
                MsgBox("Date / Time incorrect", MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If

            Try
                ' Column 1 of the last Timeview row is the start date of the last listed
                ' assignment, and a new start earlier than that is refused. If this lookup throws,
                ' the value becomes empty and the check is skipped.
                SDateold = Timeview.Item(1, Timeview.Rows.Count - 1).Value
            Catch ex As Exception
                SDateold = ""
            End Try
            If SDateold <> "" Then
                If CDate(DateTimePicker1.Text) < CDate(SDateold) Then
                    MsgBox("Date / Time incorrect", MsgBoxStyle.OkOnly, HeaderMsg)
                    Exit Sub
                End If
            End If

            Select Case vSallval
                Case ""
                    ' No user was passed in, so nothing is inserted.
                    MsgBox(mdtext.txtCannotFound, MsgBoxStyle.OkOnly, HeaderMsg)
                Case "allUser"

                    AllShifUpdate()
                Case Else
                    SingleShifUpdate()
            End Select
        Catch ex As Exception
            MsgBox("Date / Time incorrect", MsgBoxStyle.OkOnly, HeaderMsg)
        End Try

        ' SingleShifUpdate has already reloaded Timeview; this reload also covers the allUser path
        ' and the cases where the insert failed.
        Try
            If vSallval = "allUser" Then
                VUserOfRunAll()
            Else
                VUserOfRun()
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the assignment in Timeview's current row. The row leaves the grid before the
    ''' database delete runs, and the grid is not reloaded afterwards.
    ''' </summary>
    Private Sub ButonDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButonDel.Click
        Try
            IDNumRun = Timeview.CurrentRow.Cells(0).Value
            IDUSER = Timeview.CurrentRow.Cells(3).Value
            Timeview.Rows.Remove(Timeview.CurrentRow)
        Catch ex As Exception
            IDNumRun = 0
            IDUSER = 0
        End Try

        Try
            Select Case vSallval
                Case "allUser"
                    Try
                        Dim cmdDeleteee As New OleDb.OleDbCommand
                        Dim StrSQL As String = ""


                        ' With "allUser" the whole USER_OF_RUN table is emptied, for all users and
                        ' schedules, whichever row was selected.
                        StrSQL = "Delete From USER_OF_RUN "
                        cmdDeleteee = New OleDb.OleDbCommand(StrSQL, clsConn.DBConn)
                        cmdDeleteee.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
                Case Else

                    Try
                        Dim cmdDeleteee As New OleDb.OleDbCommand
                        Dim StrSQL As String = ""



                        ' IDNumRun and IDUSER come from the current Timeview row, read just
                        ' before it is removed. Both are 0 when no row could be removed.
                        ' Every assignment of that shift for that user is deleted, not only the
                        ' selected date range.
                        StrSQL = "Delete From USER_OF_RUN Where NUM_OF_RUN_ID=" & IDNumRun & " and USERID=" & IDUSER & ""
                        cmdDeleteee = New OleDb.OleDbCommand(StrSQL, clsConn.DBConn)
                        cmdDeleteee.ExecuteNonQuery()
                    Catch ex As Exception

                    End Try
            End Select
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Reloads Timeview with every USER_OF_RUN row of the USERID in vSallval. The column order (0
    ''' schedule ID, 1 start, 2 end, 3 user ID) is what ButonAdd_Click, ButonDel_Click and
    ''' Timeview_CellMouseClick read back.
    ''' </summary>
    Private Sub VUserOfRun()
        Try
            Timeview.Rows.Clear()
        Catch ex As Exception
        End Try
        Try
            Dim StrName As String = ""
            StrName = " SELECT  NUM_OF_RUN_ID,STARTDATE,ENDDATE ,USERID"
            StrName = StrName & " FROM  USER_OF_RUN "
            StrName = StrName & " WHERE USERID=@USERID"
            Dim Obconn As New OleDb.OleDbDataAdapter(StrName, clsConn.DBConn)
            Obconn.SelectCommand.Parameters.AddWithValue("@USERID", vSallval)
            Dim Dt As New DataSet
            Obconn.Fill(Dt, "Tdp")
            Dim nStatusNodeId As New TreeNode
            If Dt.Tables(0).Rows.Count <> 0 Then
                For iM = 0 To Dt.Tables(0).Rows.Count - 1
                    Timeview.Rows.Add()
                    Timeview.Item(0, Timeview.Rows.Count - 1).Value = Dt.Tables(0).Rows(iM).Item("NUM_OF_RUN_ID").ToString
                    ' Dates are written as yyyy/MM/dd, which ButonAdd_Click parses back with CDate
                    ' when it compares start dates.
                    Timeview.Item(1, Timeview.Rows.Count - 1).Value = Format(CDate(Dt.Tables(0).Rows(iM).Item("STARTDATE")), "yyyy/MM/dd")
                    Timeview.Item(2, Timeview.Rows.Count - 1).Value = Format(CDate(Dt.Tables(0).Rows(iM).Item("ENDDATE")), "yyyy/MM/dd")
                    Timeview.Item(3, Timeview.Rows.Count - 1).Value = Dt.Tables(0).Rows(iM).Item("USERID").ToString
                Next
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Reads every USER_OF_RUN row but adds only the first row returned to Timeview, so with
    ''' "allUser" the grid shows at most one assignment.
    ''' </summary>
    Private Sub VUserOfRunAll()
        Try
            Timeview.Rows.Clear()
        Catch ex As Exception
        End Try

        Try
            Dim StrName As String = ""
            StrName = " SELECT  NUM_OF_RUN_ID,STARTDATE,ENDDATE ,USERID"
            StrName = StrName & " FROM  USER_OF_RUN "
            Dim Obconn As New OleDb.OleDbDataAdapter(StrName, clsConn.DBConn)
            Dim Dt As New DataSet
            Obconn.Fill(Dt, "Tdp")
            Dim nStatusNodeId As New TreeNode
            If Dt.Tables(0).Rows.Count <> 0 Then
                Timeview.Rows.Add()
                Timeview.Item(0, Timeview.Rows.Count - 1).Value = Dt.Tables(0).Rows(0).Item("NUM_OF_RUN_ID").ToString
                Timeview.Item(1, Timeview.Rows.Count - 1).Value = Format(Convert.ToDateTime(Dt.Tables(0).Rows(0).Item("STARTDATE")), "yyyy/MM/dd")
                Timeview.Item(2, Timeview.Rows.Count - 1).Value = Format(Convert.ToDateTime(Dt.Tables(0).Rows(0).Item("ENDDATE")), "yyyy/MM/dd")
                Timeview.Item(3, Timeview.Rows.Count - 1).Value = Dt.Tables(0).Rows(0).Item("USERID").ToString
            End If
        Catch ex As Exception

        End Try

    End Sub
    Private Sub listAuthors_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            Select Case vSallval
                Case ""
                    MsgBox(mdtext.txtCannotFound, MsgBoxStyle.OkOnly, HeaderMsg)
                Case "allUser"

                    AllShifUpdate()
                Case Else
                    SingleShifUpdate()
            End Select
        Catch ex As Exception
        End Try
        Me.Close()

    End Sub

    ''' <summary>
    ''' A header click gives RowIndex -1 and throws, which leaves the previous IDs in place.
    ''' ButonDel_Click reads the same cells from the current row itself, so these values are
    ''' replaced before any delete.
    ''' </summary>
    Private Sub Timeview_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Timeview.CellMouseClick
        Try
            IDNumRun = Timeview.Rows(e.RowIndex).Cells(0).Value
            IDUSER = Timeview.Rows(e.RowIndex).Cells(3).Value
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Selecting a schedule stores its NUM_RUNID in the application settings, where AllShifUpdate
    ''' and SingleShifUpdate read it as NUM_OF_RUN_ID.
    ''' </summary>
    Private Sub DataGridView1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub
        My.Settings.NUMRUNIDEMPLO = DataGridView1.Rows(e.RowIndex).Cells(3).Value

        Try

            ' Presets a range from today to 30 days ahead; DateDiff gives 30 for it, so
            ' ButonAdd_Click's one-day minimum is met.
            DateTimePicker1.Text = Format(Microsoft.VisualBasic.Now.Date, "yyyy/MM/dd")
            DateTimePicker2.Text = Format(Microsoft.VisualBasic.Now.AddDays(30), "yyyy/MM/dd")

        Catch ex As Exception
        End Try
    End Sub
End Class
