Imports PremiumTime

''' <summary>
''' Timetables (Gardezo_Table), shifts (frm_Table with Gardezo_TableEdit and
''' Gardezo_Tableshift) and the shifts of employees (frm_employeeTable with
''' Gardezo_employeeOption), through the forms' own handlers on a new database.
''' </summary>
Public Class ShiftTests
    ''' <summary>Fills the program's dialogs with fill; message boxes are answered OK.</summary>
    Private Shared Function Answer(ByVal fill As Action(Of Form)) As DialogAnswer
        ' Forms from the program's own assembly go to fill; any other form, such as a message box,
        ' is answered OK and closed.
        Return New DialogAnswer(Sub(f)
                                    If f.GetType().Assembly Is GetType(frm_Table).Assembly Then
                                        fill(f)
                                    Else
                                        f.DialogResult = DialogResult.OK
                                        f.Close()
                                    End If
                                End Sub)
    End Function

    ''' <summary>Calls a form's Private event handler as its control would.</summary>
    Private Shared Sub Raise(ByVal f As Object, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        ' GetMethod returns Nothing for a wrong name, and the call then fails with a
        ' NullReferenceException; otherwise the handler runs with the given sender and e.
        f.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {sender, e})
    End Sub

    Private Shared Sub Click(ByVal f As Object, ByVal handler As String, ByVal grid As DataGridView, ByVal row As Integer)
        ' The current cell is moved before the handler runs, as a real click would move it first.
        grid.CurrentCell = grid(0, row)
        Raise(f, handler, grid, New DataGridViewCellMouseEventArgs(0, row, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
    End Sub

    Private Shared Sub NewShiftWithTimetable()
        ' This adds a timetable Day, a shift Morning and a link for day 1; the ids of 1 in the
        ' link assume a new database whose numbering starts at 1.
        TestDb.Exec("INSERT INTO SCHCLASS(SCHNAME,STARTTIME,ENDTIME) VALUES (?,?,?)", "Day", #8:00:00 AM#, #5:00:00 PM#)
        TestDb.Exec("INSERT INTO NUM_RUN(NAME,CYLE,UNITS) VALUES (?,?,?)", "Morning", 1, 1)
        TestDb.Exec("INSERT INTO NUM_RUN_DEIL(NUM_RUNID,SCHCLASSID,SDAYS) VALUES (?,?,?)", 1, 1, 1)
    End Sub

    <Fact>
    Public Sub TimetableSavedAndBadTimeRefused()
        TestDb.NewDatabase()
        Dim f As New Gardezo_Table
        f.Show()
        f.btadd.PerformClick()
        f.txtname.Text = "Day"
        f.txtlate.Text = "5"
        ' 25:00 is not a valid time, so saving shows an error and writes nothing.
        f.txtstart.Text = "25:00"
        Using d = DialogAnswer.Always(DialogResult.OK)
            f.btaccept.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains("Date / Time incorrect"))
        End Using
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM SCHCLASS"))
        f.txtstart.Text = "8:00"
        f.ckaot.Checked = True
        Using DialogAnswer.Always(DialogResult.OK)
            f.btaccept.PerformClick()
        End Using
        Dim r As DataRow = FunctionMain.GetData("SELECT * FROM SCHCLASS").Rows(0)
        Assert.Equal("Day", r("SCHNAME"))
        ' The end time of 17:00 is never typed, so the form supplies it; CAOT comes from the
        ' checked box and CBOT stays 0.
        Assert.Equal("08:00 17:00 5 1 0", Format(r("STARTTIME"), "HH:mm") & " " & Format(r("ENDTIME"), "HH:mm") & " " & r("LATEMINUTES") & " " & r("CAOT") & " " & r("CBOT"))
        ' The grid of timetables now lists the saved one.
        Assert.Equal(1, f.T1.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ShiftAddedRenamedWithTimetableOnMonday()
        TestDb.NewDatabase()
        TestDb.Exec("INSERT INTO SCHCLASS(SCHNAME,STARTTIME,ENDTIME) VALUES (?,?,?)", "Day", #8:00:00 AM#, #5:00:00 PM#)
        ' Settings are shared by all tests in the process, so a NUMRUNID left by another test is
        ' cleared here.
        PremiumTime.My.MySettings.Default.NUMRUNID = ""
        Dim f As New frm_Table
        f.Show()
        f.ToolStripButton1.PerformClick()
        f.listAuthors.Items(0).Selected = True
        ' Setting Selected raises no Click, so the handler is called directly.
        Raise(f, "listAuthors_Click", f.listAuthors, EventArgs.Empty)
        Using Answer(Sub(d)
                         CType(d, Gardezo_TableEdit).txtname.Text = "Morning"
                         CType(d, Gardezo_TableEdit).btaccept.PerformClick()
                     End Sub)
            f.ToolStripButton2.PerformClick()
        End Using
        Assert.Equal("Morning", f.listAuthors.Items(0).Text)
        Using Answer(Sub(d)
                         Dim s = CType(d, Gardezo_Tableshift)
                         ' ck2 to ck5 are unchecked, and the two counts below show that the link
                         ' is made for day 1 alone.
                         For Each c In {s.ck2, s.ck3, s.ck4, s.ck5}
                             c.Checked = False
                         Next
                         s.btaccept.PerformClick()
                     End Sub)
            f.ToolStripButton4.PerformClick()
        End Using
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN_DEIL WHERE NUM_RUNID=1 AND SCHCLASSID=1 AND SDAYS=1"))
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN_DEIL"))
        ' Grid T1 shows the linked timetable's start time, while T2 stays empty.
        Assert.Equal("08:00", f.T1(0, 0).Value)
        Assert.Equal(0, f.T2.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ShiftInUseIsNotDeleted()
        TestDb.NewDatabase()
        NewShiftWithTimetable()
        ' Assigning shift 1 to an employee puts it in use, so delete is refused with a message and
        ' both tables keep their rows.
        TestDb.Exec("INSERT INTO USER_OF_RUN(USERID,NUM_OF_RUN_ID,STARTDATE,ENDDATE) VALUES (?,?,?,?)", 1, 1, #5/1/2024#, #5/31/2024#)
        PremiumTime.My.MySettings.Default.NUMRUNID = "1"
        Dim f As New frm_Table
        f.Show()
        Using d = DialogAnswer.Always(DialogResult.OK)
            f.ToolStripButton3.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains("This have Employee use."))
        End Using
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN"))
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN_DEIL"))
        ' With the assignment gone, the same delete removes the shift, its timetable link and its
        ' list item.
        TestDb.Exec("DELETE FROM USER_OF_RUN")
        Using DialogAnswer.Always(DialogResult.OK)
            f.ToolStripButton3.PerformClick()
        End Using
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN") + TestDb.Scalar("SELECT COUNT(*) FROM NUM_RUN_DEIL"))
        Assert.Equal(0, f.listAuthors.Items.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TwoEmployeesGivenTheShiftFromDateToDate()
        TestDb.NewDatabase()
        NewShiftWithTimetable()
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name,DEFAULTDEPTID) VALUES (?,?,?)", "1", "Ann", 1)
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name,DEFAULTDEPTID) VALUES (?,?,?)", "2", "Bob", 1)
        Dim f As New frm_employeeTable
        f.Show()
        ' Choosing the first tree node lists both employees, who are in department 1.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
        Assert.Equal(2, f.DataGridView2.Rows.Count)
        For row As Integer = 0 To 1
            ' For each employee row, Search opens the option dialog, where the first shift is
            ' picked and assigned for 1 to 31 May.
            Click(f, "DataGridView2_CellMouseClick", f.DataGridView2, row)
            Using Answer(Sub(d)
                             Dim o = CType(d, Gardezo_employeeOption)
                             Click(o, "DataGridView1_CellMouseClick", o.DataGridView1, 0)
                             o.DateTimePicker1.Value = #5/1/2024#
                             o.DateTimePicker2.Value = #5/31/2024#
                             o.ButonAdd.PerformClick()
                             o.Close()
                         End Sub)
                f.ToolbtSearch.PerformClick()
            End Using
        Next
        Dim dt = FunctionMain.GetData("SELECT USERID, NUM_OF_RUN_ID, STARTDATE, ENDDATE FROM USER_OF_RUN ORDER BY USERID")
        Assert.Equal(2, dt.Rows.Count)
        For Each r As DataRow In dt.Rows
            Assert.Equal("1 2024-05-01 2024-05-31", r("NUM_OF_RUN_ID") & " " & Format(r("STARTDATE"), "yyyy-MM-dd") & " " & Format(r("ENDDATE"), "yyyy-MM-dd"))
        Next
        ' Column 3 of Bob's row now names his shift.
        Assert.Equal("Morning", f.DataGridView2(3, 1).Value)
        ' Delete takes the assignment of the row moved to, clicked or not.
        Click(f, "DataGridView2_CellMouseClick", f.DataGridView2, 1)
        Using Answer(Sub(d)
                         Dim o = CType(d, Gardezo_employeeOption)
                         ' Only the current cell is moved here and no click handler runs, yet the
                         ' delete below removes Bob's assignment and leaves Ann's in place.
                         o.Timeview.CurrentCell = o.Timeview(1, 0)
                         o.ButonDel.PerformClick()
                         o.Close()
                     End Sub)
            f.ToolbtSearch.PerformClick()
        End Using
        Assert.Equal("1", FunctionMain.GetData("SELECT USERID FROM USER_OF_RUN").Rows.Cast(Of DataRow)().Single()(0).ToString)
        f.Dispose()
    End Sub
End Class
