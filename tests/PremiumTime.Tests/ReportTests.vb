Imports PremiumTime
Imports LV = PremiumTime.Calculetor.ListValue

Public Class ReportTests
    ''' <summary>
    ''' Report text has one record per line with its cells separated by tabs, so expected rows are
    ''' built by joining the cells with a tab.
    ''' </summary>
    Private Shared Function Row(ByVal ParamArray cells() As String) As String
        Return String.Join(vbTab, cells)
    End Function

    ''' <summary>Ann (1) and Bob (2) with a sick leave on 5 March 2024 each; a holiday; Ann punches on 4 and 11 March.</summary>
    Private Shared Sub Employees()
        TestDb.NewDatabase()
        mdtext.sLanguage()
        ' Each entry is badge:name:gender, and the SSN is built as E0 plus the badge, which gives
        ' Ann the E01 that the A1, A2 and A4 rows expect.
        For Each u In {"1:Ann:F", "2:Bob:M"}
            Dim c = u.Split(":"c)
            TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name, SSN, Gender, BIRTHDAY, HIREDDAY) VALUES (?, ?, ?, ?, ?, ?)", c(0), c(1), "E0" & c(0), c(2), #1/2/1990#, #5/6/2020#)
            ' Both people get one sick day on 5 March, and the reason becomes flu Ann or flu Bob;
            ' the A4 row matches Ann's.
            TestDb.Exec("INSERT INTO USER_SPEDAY (Badgenumber, STARTSPECDAY, ENDSPECDAY, YUANYING, REPORTSYMBL) VALUES (?, ?, ?, ?, 'S')", c(0), #3/5/2024#, #3/5/2024#, "flu " & c(1))
        Next
        ' The holiday lies in April, outside the 4–11 March range the tests choose, yet A3 still
        ' lists it.
        TestDb.Exec("INSERT INTO HOLIDAYS (HOLIDAYNAME, STARTTIME) VALUES (?, ?)", "Songkran", #4/13/2024#)
        TestDb.Exec("INSERT INTO LEAVECLASS (LEAVENAME, REPORTSYMBOL) VALUES (?, ?)", "Sick", "S")
        For Each t In {#3/4/2024 8:00:00 AM#, #3/11/2024 9:00:00 AM#}
            TestDb.Exec("INSERT INTO CHECKINOUT (Badgenumber, CHECKTIME, SN) VALUES ('1', ?, 'U')", t)
        Next
    End Sub

    ''' <summary>Runs a node of the report dialog with Bob unchecked; returns the report window's title and text.</summary>
    Private Shared Function RunReport(ByVal key As String, ByVal dStart As Date, ByVal dEnd As Date, Optional ByVal msgs As List(Of String) = Nothing) As String
        Dim p As New pupup_reportofDay
        p.Show()
        ' This unchecks Bob, the second item in the employee list, and each report test then
        ' checks that Bob appears nowhere.
        p.CheckedListBox1.SetItemChecked(1, False)
        ' Find searches every level of the tree and the first match is taken, so a key with no
        ' node fails here with an index error.
        p.TreeView2.SelectedNode = p.TreeView2.Nodes.Find(key, True)(0)
        p.DateTimePicker1.Value = dStart
        p.DateTimePicker2.Value = dEnd
        Dim text As String = ""
        ' Every form opened while d is live goes through this handler. A window with a report
        ' viewer has its title and viewer text captured, and each form is closed so PerformClick
        ' can return; when only a message box opens, text stays empty.
        Using d As New DialogAnswer(Sub(f)
                                        Dim v = f.Controls.OfType(Of CrystalDecisions.Windows.Forms.CrystalReportViewer)().FirstOrDefault()
                                        If v IsNot Nothing Then text = f.Text & vbLf & v.Text
                                        f.Close()
                                    End Sub)
            p.Button1.PerformClick()
            If msgs IsNot Nothing Then msgs.AddRange(d.Texts)
        End Using
        p.Dispose()
        Return text
    End Function

    ''' <summary>
    ''' Each row gives the tree key, the window title, a table line and one expected record with |
    ''' for each tab; dates print day first, so #1/2/1990# (2 January) shows as 02/01/1990.
    ''' </summary>
    <Theory>
    <InlineData("A1", "Employee Report", "TABLE DataTable3 ROWS=1", "00001|E01|Ann|F|02/01/1990|06/05/2020|Our Company")>
    <InlineData("A2", "Employee Detail", "TABLE Employeeall ROWS=1", "00001|1|E01|Ann|F")>
    <InlineData("A3", "HOLIDAY OF YEARS", "TABLE DataTable1 ROWS=1", "Songkran|13/04/2024")>
    <InlineData("A4", "EMPLOYEE LEAVE", "TABLE Leave ROWS=1", "1|E01|Ann|05/03/2024|05/03/2024|flu Ann")>
    Public Sub ReportsShowTheCheckedRows(ByVal key As String, ByVal title As String, ByVal table As String, ByVal line As String)
        Employees()
        Dim text As String = RunReport(key, #3/4/2024#, #3/11/2024#)
        Assert.StartsWith(title & vbLf, text)
        Assert.Contains(table, text)
        Assert.Contains(line.Replace("|", vbTab), text)
        Assert.DoesNotContain("Bob", text)
    End Sub

    <Fact>
    Public Sub MonthlyAttendanceMarksPunchLeaveAndAbsence()
        Employees()
        ' Splitting on both CR and LF and dropping the empty pieces handles either line ending.
        Dim lines = RunReport("A5", #3/4/2024#, #3/11/2024#).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        ' The day columns start at the range start: Day_01 is 4 March, Day_08 is 11 March, and
        ' Day_09, past the range end, is filled with WD.
        Assert.Equal({"PARAM Day_01=04", "PARAM Day_08=11", "PARAM Day_09=WD"}, {lines(2), lines(9), lines(10)})
        Dim cells = lines.Single(Function(l) l.StartsWith(Row("1", "Ann"))).Split(vbTab)
        ' Cells 5 to 7 read 2, 1 and 5, matching the two punched days, the one leave day and the
        ' five 0x days. From cell 11 the days read 1 (4 March), S (5 March), 0x for 6 to 10 March
        ' including the weekend, 1 (11 March) and an empty ninth day.
        Assert.Equal({"2", "1", "5", "", "", "", "1", "S", "0x", "0x", "0x", "0x", "0x", "1", ""}, cells.Skip(5).Take(15))
        Assert.DoesNotContain(lines, Function(l) l.Contains("Bob"))
        ' A leave begun before the range marks each of its days; a punch at 23:59:30 counts.
        TestDb.Exec("UPDATE USER_SPEDAY SET STARTSPECDAY = ?, ENDSPECDAY = ? WHERE Badgenumber = '1'", #3/2/2024#, #3/6/2024#)
        TestDb.Exec("INSERT INTO CHECKINOUT (Badgenumber, CHECKTIME, SN) VALUES ('1', ?, 'U')", #3/8/2024 11:59:30 PM#)
        lines = RunReport("A5", #3/4/2024#, #3/11/2024#).Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        cells = lines.Single(Function(l) l.StartsWith(Row("1", "Ann"))).Split(vbTab)
        ' With the leave now 2–6 March, 4 March shows S even though it has a punch, so leave wins
        ' over a punch. The 23:59:30 punch marks 8 March as 1, and 7, 9 and 10 March stay 0x.
        Assert.Equal({"S", "S", "S", "0x", "1", "0x", "0x", "1"}, cells.Skip(11).Take(8))
    End Sub

    <Fact>
    Public Sub DepartmentListsItsCompanysEmployees()
        Employees()
        TestDb.Exec("INSERT INTO COMPANY (COMID, COMNAMETH) VALUES ('B', 'Branch')")
        ' Both departments are named Sales but belong to different companies: Ann's is in OUR and
        ' Bob's is in B.
        TestDb.Exec("INSERT INTO DEPARTMENTS (DEPTID, DEPTNAME, COMID) VALUES (2, 'Sales', 'OUR'), (3, 'Sales', 'B')")
        TestDb.Exec("UPDATE USERINFO SET DEFAULTDEPTID = CASE Badgenumber WHEN '1' THEN 2 ELSE 3 END")
        Dim p As New pupup_reportofDay
        p.Show()
        ' Choosing company B and then the name Sales lists only Bob, so the lookup depends on the
        ' company as well as the department name; items read badge:name.
        p.ComboBox1.SelectedValue = "B"
        p.ComboBox2.SelectedItem = "Sales"
        Assert.Equal({"2:Bob"}, p.CheckedListBox1.Items.Cast(Of String)())
        p.Dispose()
    End Sub

    <Fact>
    Public Sub MonthlyAttendanceRefusesBadRanges()
        Employees()
        ' Each entry is a start, an end and the expected message. The ranges are: end before
        ' start, 4 to 9 March (five days), 4 March to 4 April, more than a year, and 20 December
        ' to 25 January across a year end; the last three share one message.
        For Each r In {({#3/11/2024#, #3/4/2024#, "เวลาเริ่มต้นต้องมากกว่าช่วงเวลาสิ้นสุด"}), ({#3/4/2024#, #3/9/2024#, "ช่วงเวลาอย่างน้อย 1 สัปดาห์"}), ({#3/4/2024#, #4/4/2024#, "สามารถกำหมดช่วงได้ไม่เกิน 1 รอบเดือน"}), ({#3/4/2023#, #3/20/2024#, "สามารถกำหมดช่วงได้ไม่เกิน 1 รอบเดือน"}), ({#12/20/2023#, #1/25/2024#, "สามารถกำหมดช่วงได้ไม่เกิน 1 รอบเดือน"})}
            Dim msgs As New List(Of String)
            ' No report window opens, so RunReport returns empty text, and exactly one message
            ' must have been shown.
            Assert.Equal("", RunReport("A5", r(0), r(1), msgs))
            Assert.Contains(CStr(r(2)), msgs.Single())
        Next
    End Sub

    ''' <summary>08:00-17:00; first punch 06:00-10:00, last 16:00-20:00; grace 5/10; OT 06:00-08:00 and 17:30-20:00.</summary>
    Private Shared Sub DayTable(Optional ByVal ot As String = "0")
        ' LV fields are Shared, so the timetable is global state; every calculation test sets all
        ' of it here before changing any single field.
        LV.StartTime = "08:00" : LV.EndTime = "17:00"
        LV.CheckINTime1 = "06:00" : LV.CheckINTime2 = "10:00"
        LV.CheckOUTTime1 = "16:00" : LV.CheckOUTTime2 = "20:00"
        LV.LATEMINUTES = 5 : LV.EARLYMINUTES = 10
        LV.CBOT = ot : LV.BOT1 = "06:00" : LV.BOT2 = "08:00"
        LV.CAOT = ot : LV.AOT1 = "17:30" : LV.AOT2 = "20:00"
    End Sub

    ''' <summary>CalculetorTimeWork on 4 March 2024; returns in, out, worked, late, early, OT before, OT after, remark.</summary>
    Private Shared Function Calc(ByVal V4 As String, ByVal ParamArray punches() As Date) As String()
        Dim dt As New DataTable
        dt.Columns.Add("CHECKTIME", GetType(Date))
        dt.Columns.Add("sn")
        For Each p In punches
            dt.Rows.Add(p, "U")
        Next
        ' v15, the remark, starts as V4, so a remark passed in is kept and added to; the other
        ' outputs start empty.
        Dim v5 = "", v8 = "", v9 = "", v10 = "", v11 = "", v12 = "", v13 = "", v14 = "", v15 = V4, s11 = "", s12 = ""
        Calculetor.CalculetorTimeWork(V4, v5, "0", v8, v9, v10, v11, v12, v13, v14, v15, #3/4/2024#, dt.Select(), s11, s12)
        Return {v11, v12, v5, v13, v14, v8, v9, v15}
    End Function

    <Fact>
    Public Sub LateAndEarlyCountBeyondGrace()
        mdtext.sLanguage()
        DayTable()
        ' 08:12 to 16:30 gives 8:18 worked. Being 12 minutes late less the 5 minutes of grace
        ' gives 00:07, and leaving 30 minutes early less the 10 minutes of grace gives 00:20, and
        ' each adds a remark.
        Assert.Equal({"08:12", "16:30", "08:18", "00:07", "00:20", "", "", mdtext.m230 & "," & mdtext.m300}, Calc("", #3/4/2024 8:12:00 AM#, #3/4/2024 4:30:00 PM#))
        ' 08:05 and 16:50 sit exactly at the grace limits, so neither late nor early is counted
        ' and no remark is made; 8:45 is worked.
        Assert.Equal({"08:05", "16:50", "08:45", "", "", "", "", ""}, Calc("", #3/4/2024 8:05:00 AM#, #3/4/2024 4:50:00 PM#))
    End Sub

    <Fact>
    Public Sub OvertimeBeforeAndAfterOnlyWhenTheTimetableCountsIt()
        DayTable("1")
        ' 07:15 to 18:45 gives 11:30 worked. OT before runs from 07:15 to 08:00, giving 00:45, and
        ' OT after from 17:30 to 18:45, giving 01:15.
        Assert.Equal({"07:15", "18:45", "11:30", "", "", "00:45", "01:15"}, Calc("", #3/4/2024 7:15:00 AM#, #3/4/2024 6:45:00 PM#).Take(7))
        DayTable()
        Assert.Equal({"", ""}, Calc("", #3/4/2024 7:15:00 AM#, #3/4/2024 6:45:00 PM#).Skip(5).Take(2))
    End Sub

    <Fact>
    Public Sub OnlyInOrOnlyOutIsRemarkedAndHolidayRemarkKept()
        mdtext.sLanguage()
        DayTable()
        ' A lone 17:00 punch falls only in the out window, so it becomes the out time with no
        ' worked time and remark m298; a lone 08:00 becomes the in time with m299.
        Assert.Equal({"", "17:00", "", "", "", "", "", mdtext.m298}, Calc("", #3/4/2024 5:00:00 PM#))
        Assert.Equal({"08:00", "", "", "", "", "", "", mdtext.m299}, Calc("", #3/4/2024 8:00:00 AM#))
        ' A remark passed in is kept, and the new one follows it after a comma.
        Assert.Equal(mdtext.m243 & "," & mdtext.m299, Calc(mdtext.m243, #3/4/2024 8:00:00 AM#)(7))
    End Sub

    <Fact>
    Public Sub NightTimetableWindowsCrossMidnight()
        DayTable()
        LV.StartTime = "22:00" : LV.EndTime = "06:00"
        LV.CheckINTime1 = "20:00" : LV.CheckINTime2 = "02:00"
        LV.CheckOUTTime1 = "04:00" : LV.CheckOUTTime2 = "10:00"
        ' The 06:30 punch on 4 March is passed over because that day's out window is the next
        ' morning. 22:10 to 06:05 gives 7:55 worked, and 10 minutes late less 5 minutes of grace
        ' gives 00:05.
        Assert.Equal({"22:10", "06:05", "07:55", "00:05", ""}, Calc("", #3/4/2024 6:30:00 AM#, #3/4/2024 10:10:00 PM#, #3/5/2024 6:05:00 AM#).Take(5))
        ' Overtime after work from 22:00 to 02:00: one hour to 23:00, three to 01:00 the next day.
        DayTable("1")
        LV.StartTime = "14:00" : LV.EndTime = "22:00"
        LV.CheckINTime1 = "12:00" : LV.CheckINTime2 = "16:00"
        LV.CheckOUTTime1 = "21:00" : LV.CheckOUTTime2 = "03:00"
        LV.AOT1 = "22:00" : LV.AOT2 = "02:00"
        Assert.Equal("01:00", Calc("", #3/4/2024 2:00:00 PM#, #3/4/2024 11:00:00 PM#)(6))
        Assert.Equal("03:00", Calc("", #3/4/2024 2:00:00 PM#, #3/5/2024 1:00:00 AM#)(6))
    End Sub

    <Fact>
    Public Sub PunchLookupsKeepToTheBadgeAndTheWindow()
        Employees()
        ' Each entry is a badge, a date and a time; Substring(2) works because every badge here is
        ' one character, and the dates parse month first.
        For Each p In {"1 3/4/2024 17:05", "2 3/4/2024 18:30", "1 3/5/2024 1:00", "1 3/5/2024 8:00"}
            TestDb.Exec("INSERT INTO CHECKINOUT (Badgenumber, CHECKTIME, SN) VALUES (?, ?, 'U')", p.Split(" "c)(0), Date.Parse(p.Substring(2), Globalization.CultureInfo.InvariantCulture))
        Next
        Dim w As New DataTable
        w.Columns.Add("S") : w.Columns.Add("E")
        ' A day window ends that day; one whose end is before its start ends the next day.
        w.Rows.Add("16:00", "20:00")
        ' Bob's 18:30 also lies in the window but belongs to another badge, so Ann's 17:05 is
        ' returned.
        Assert.Equal("17:05", Calculetor.GetTimeIN_OUT(w, "S", "E", #3/4/2024#, "1", "OUT"))
        w.Rows(0).ItemArray = {"22:00", "02:00"}
        ' Now only Ann's 01:00 on 5 March falls in the 22:00 to 02:00 window.
        Assert.Equal("01:00", Calculetor.GetTimeIN_OUT(w, "S", "E", #3/4/2024#, "1", "OUT"))
        Dim punches As New DataTable
        punches.Columns.Add("Badgenumber") : punches.Columns.Add("CHECKTIME", GetType(Date))
        punches.Rows.Add("1", #3/4/2024 8:00:00 AM#) : punches.Rows.Add("1", #3/4/2024 5:05:00 PM#) : punches.Rows.Add("2", #3/4/2024 6:30:00 PM#)
        Dim tIn = "", tOut = ""
        Calculetor.CheckTimeINOUT("03/04/2024 06:00", "03/04/2024 16:00", punches, "1", tIn, tOut)
        Assert.Equal({"08:00", "17:05"}, {tIn, tOut})
    End Sub

    <Fact>
    Public Sub WorkTimeOfTwoEmployeesOverTwoDays()
        Employees()
        ' Timetable times are stored on 30 December 1899, the OLE Automation zero date, so only
        ' the time of day matters.
        Dim T = Function(h As Integer, m As Integer) New Date(1899, 12, 30, h, m, 0)
        TestDb.Exec("INSERT INTO SCHCLASS (SCHCLASSID, STARTTIME, ENDTIME, CHECKINTIME1, CHECKINTIME2, CHECKOUTTIME1, CHECKOUTTIME2, LATEMINUTES, EARLYMINUTES, CBOT, CAOT, AOT1, AOT2) VALUES (7, ?, ?, ?, ?, ?, ?, 5, 10, 0, 1, ?, ?)", T(8, 0), T(17, 0), T(6, 0), T(10, 0), T(16, 0), T(20, 0), T(17, 30), T(20, 0))
        TestDb.Exec("INSERT INTO NUM_RUN (NUM_RUNID, NAME, CYLE, UNITS) VALUES (3, ?, 1, 1)", "Day")
        For wd As Integer = 1 To 5
            TestDb.Exec("INSERT INTO NUM_RUN_DEIL (NUM_RUNID, SCHCLASSID, SDAYS) VALUES (3, 7, ?)", wd)
        Next
        TestDb.Exec("INSERT INTO USER_OF_RUN (USERID, NUM_OF_RUN_ID, STARTDATE, ENDDATE) SELECT USERID, 3, ?, ? FROM USERINFO", #1/1/2024#, #12/31/2024#)
        TestDb.Exec("DELETE FROM CHECKINOUT")
        For Each p In {"1 3/4/2024 8:12", "1 3/4/2024 18:45", "1 3/5/2024 7:55", "1 3/5/2024 17:05", "2 3/4/2024 7:50", "2 3/4/2024 17:00", "2 3/5/2024 8:00"}
            TestDb.Exec("INSERT INTO CHECKINOUT (Badgenumber, CHECKTIME, SN) VALUES (?, ?, 'U')", p.Split(" "c)(0), Date.Parse(p.Substring(2), Globalization.CultureInfo.InvariantCulture))
        Next
        Dim main As New MDIParentmain
        main.Show()
        Dim text As String = Nothing
        Using d As New DialogAnswer(Sub(f)
                                        If TypeOf f Is pupup_reportofDay Then
                                            Dim p = CType(f, pupup_reportofDay)
                                            p.DateTimePicker1.Value = #3/4/2024#
                                            p.DateTimePicker2.Value = #3/5/2024#
                                            ' BeginInvoke queues the click to run after this
                                            ' handler returns, while the dialog is open; the
                                            ' report window that the click opens then comes back
                                            ' to this handler.
                                            p.BeginInvoke(Sub()
                                                              p.Button1.PerformClick()
                                                              p.Close()
                                                          End Sub)
                                        Else
                                            text = CType(f, frm_ReportCal).CrystalReportViewer1.Text
                                            f.Close()
                                        End If
                                    End Sub)
            main.ToolStripButton4.PerformClick()
        End Using
        main.Dispose()
        Dim lines = text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
        Assert.Contains("REPORT A_SUMTIME.rpt", lines)
        ' Ann worked 10:33 on Monday (08:12–18:45) and 9:10 on Tuesday (07:55–17:05), 19:43 in
        ' all, and was 7 minutes late. Bob's 9:10 is Monday only, because Tuesday has no
        ' clock-out.
        Assert.Contains(Row("1", "Ann", "Our Company", "19:43", "00:07", "00:00", "00:00", "00:00", "00:00"), lines)
        Assert.Contains(Row("2", "Bob", "Our Company", "09:10", "00:00", "00:00", "00:00", "00:00", "00:00"), lines)
        ' Ann's Monday: 7 minutes late and 1:15 overtime after work; Bob's Tuesday has no clock-out.
        Assert.Contains(lines, Function(l) l.StartsWith(Row("1", "Ann", "Our Company", "04/03/2024", "", "01:15", "08:00~17:00", "08:12", "18:45", "00:07", "", mdtext.m230, "")))
        Assert.Contains(lines, Function(l) l.StartsWith(Row("2", "Bob", "Our Company", "05/03/2024", "", "", "08:00~17:00", "08:00", "", "", "", mdtext.m299, "")))
    End Sub
End Class
