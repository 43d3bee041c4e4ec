' Turns punch records into daily attendance figures. SumTimeWork loads holidays, an employee's
' shift timetables and punches. For each day it copies every timetable that applies into the
' shared ListValue fields and calls CalculetorTimeWork. That method takes the first punch in the
' check-in window and the last in the check-out window. From them it derives the minutes counted
' by CheckOT1 and CheckOT2 and the late and early minutes from CheckINTime and CheckOUTTime,
' handed back through ByRef strings as HH:mm by MinuteTOHour. ListValue must be filled before each
' CalculetorTimeWork call; GetTimeIN_OUT and CheckTimeINOUT are separate punch lookups.
Imports System.Globalization
Module Calculetor
    ''' <summary>
    ''' Every ParseExact in the module parses with this fixed culture.
    ''' </summary>
    Dim enUS As New CultureInfo("en-US")

#Region "Method"
    ''' <summary>
    ''' Adds to OT1 the minutes from the punch StratTime up to BOT2, but only when the punch lies
    ''' after BOT1 and before BOT2. CountOT1 rises for every punch after BOT1, even one past BOT2.
    ''' Example: BOT1 06:00, BOT2 08:00, punch 07:15 adds 45; punch 08:30 counts but adds nothing.
    ''' _date only supplies the day for both bounds, so no window here crosses midnight.
    ''' </summary>
    Public Sub CheckOT1(ByRef OT1 As Integer, ByRef CountOT1 As Integer, ByVal StratTime As String, ByVal BOT1 As String, ByVal BOT2 As String, ByVal _date As Date)
        Dim _BOT1 As Date = Date.ParseExact(_date.ToString("MM/dd/yyyy") & " " & BOT1, "MM/dd/yyyy HH:mm", enUS)
        Dim _BOT2 As Date = Date.ParseExact(_date.ToString("MM/dd/yyyy") & " " & BOT2, "MM/dd/yyyy HH:mm", enUS)
        If StratTime > _BOT1 Then
            CountOT1 = CountOT1 + 1
            If StratTime < _BOT2 Then
                OT1 = OT1 + DateDiff(DateInterval.Minute, CDate(StratTime), _BOT2)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Windows are dated from TimeEnd; _date is unused. A window crossing midnight, 22:00–02:00,
    ''' ends the next day for a punch from 02:00 on (23:00 adds 60) and begins the day before for
    ''' an earlier one (01:00 adds 180). Past AOT2 the whole window counts; otherwise AOT1 to
    ''' TimeEnd counts: 17:30 to 18:45 adds 75.
    ''' </summary>
    Public Sub CheckOT2(ByRef OT2 As Integer, ByRef CountOT2 As Integer, ByVal TimeEnd As String, ByVal AOT1 As String, ByVal AOT2 As String, ByVal _date As Date)
        Dim _AOT1 As Date = Date.ParseExact(CDate(TimeEnd).ToString("MM/dd/yyyy") & " " & AOT1, "MM/dd/yyyy HH:mm", enUS)
        Dim _AOT2 As Date = Date.ParseExact(CDate(TimeEnd).ToString("MM/dd/yyyy") & " " & AOT2, "MM/dd/yyyy HH:mm", enUS)
        Dim plusdate As Int16 = 0
        If _AOT1 > _AOT2 Then
            If TimeEnd < _AOT2 Then _AOT1 = _AOT1.AddDays(-1) Else _AOT2 = _AOT2.AddDays(1)
        End If
        If TimeEnd > _AOT1 Then
            ' CountOT2 rises for every punch past AOT1, whether inside the window or beyond it.
            CountOT2 = CountOT2 + 1
            If TimeEnd > _AOT2 Then
                ' After the midnight shift above, _AOT1 comes before _AOT2 unless AOT1 and AOT2
                ' are the same time; then plusdate -24 spans a full day, so a punch past them adds
                ' 1440 minutes.
                If _AOT1 < _AOT2 Then
                    plusdate = 0
                Else
                    plusdate = -24
                End If
                OT2 = OT2 + DateDiff(DateInterval.Minute, _AOT1.AddHours(plusdate), _AOT2)
            Else
                OT2 = OT2 + DateDiff(DateInterval.Minute, _AOT1, CDate(TimeEnd))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Counts only the minutes beyond the grace LATEMINUTES. Example: StartTime 08:00, grace 5,
    ''' punch 08:12 is 12 &gt; 5, so LateCount rises by 1 and LateTime by 7; a punch at 08:05 is
    ''' exactly 5 and adds nothing. StartTime is placed on _date's day.
    ''' </summary>
    Public Sub CheckINTime(ByRef LateTime As Integer, ByRef LateCount As Integer, ByVal LATEMINUTES As Integer, ByVal _Time As Date, ByVal StartTime As String, ByVal _date As Date)
        Dim ShiftIN As Date = Date.ParseExact(_date.ToString("MM/dd/yyyy") & " " & StartTime, "MM/dd/yyyy HH:mm", enUS)
        If ShiftIN < _Time Then
            If DateDiff(DateInterval.Minute, ShiftIN, _Time) > LATEMINUTES Then
                LateCount = LateCount + 1
                LateTime = LateTime + (DateDiff(DateInterval.Minute, ShiftIN, _Time) - LATEMINUTES)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Mirror of CheckINTime for leaving early, measured back from EndTime on _date's day. EndTime
    ''' 17:00, grace 10, punch 16:30 is 30 minutes early, so LateCount rises by 1 and LateTime by
    ''' 20. A punch at or after EndTime adds nothing.
    ''' </summary>
    Public Sub CheckOUTTime(ByRef LateTime As Integer, ByRef LateCount As Integer, ByVal EARLYMINUTES As Integer, ByVal _Time As Date, ByVal EndTime As String, ByVal _date As Date)
        Dim ShiftOut As Date = Date.ParseExact(_date.ToString("MM/dd/yyyy") & " " & EndTime, "MM/dd/yyyy HH:mm", enUS)
        If ShiftOut > _Time Then
            If DateDiff(DateInterval.Minute, _Time, ShiftOut) > EARLYMINUTES Then
                LateCount = LateCount + 1
                LateTime = LateTime + (DateDiff(DateInterval.Minute, _Time, ShiftOut) - EARLYMINUTES)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Queries CHECKINOUT for Badgenumber between the times in colStart and colEnd of drTime's
    ''' first row, both set on DayCheckInOut. It returns the earliest punch as HH:mm for "IN" or the
    ''' latest for "OUT", and "" when no punch matches. It returns Nothing when drTime is missing or
    ''' empty, when sMode is another value, or after a logged exception.
    ''' </summary>
    Public Function GetTimeIN_OUT(ByVal drTime As DataTable, ByVal colStart As String, ByVal colEnd As String, ByVal DayCheckInOut As DateTime, ByVal Badgenumber As String, ByVal sMode As String) As String
        If drTime Is Nothing Then

        ElseIf drTime.Rows.Count = 0 Then

        Else
            Dim strFromDate As String
            Dim strToDate As String
            Dim DateTimeFormatMiliseconds As String = "MM/dd/yyyy HH:mm"
            Dim ShortDatePattern As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern & " HH:mm"
            Dim ShortDate As String = System.Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortDatePattern
            Dim dtTmp As DataTable
            Dim dteTmp, dteTmp2 As DateTime
            Dim plusdate As Int16 = 0
            Try
                strFromDate = drTime.Rows(0).Item(colStart)
                strToDate = drTime.Rows(0).Item(colEnd)
                ' ShortTime keeps only the time of day from the column value, so whatever date it
                ' holds is replaced by DayCheckInOut's.
                strFromDate = DayCheckInOut.ToString("MM/dd/yyyy") & " " & FormatDateTime(strFromDate, DateFormat.ShortTime) ' am: แบบ24ชม
                strToDate = DayCheckInOut.ToString("MM/dd/yyyy") & " " & FormatDateTime(strToDate, DateFormat.ShortTime)

                ' Only OUT windows roll past midnight; plusdate is still 0 here, so dteTmp2 equals
                ' the window start.
                If sMode = "OUT" Then
                    dteTmp = Date.ParseExact(strFromDate, "MM/dd/yyyy HH:mm", enUS)
                    dteTmp2 = dteTmp.AddHours(plusdate)
                    ' An OUT window whose end is before its start ends on the next day.
                    If Date.ParseExact(strToDate, "MM/dd/yyyy HH:mm", enUS) < dteTmp2 Then
                        ' The query end gains 24 hours: an OUT window 22:00–06:00 on 05/01
                        ' searches up to 05/02 06:00.
                        plusdate = 24
                    End If
                End If
                ' Doubling single quotes keeps the badge inside its literal; ORDER BY CHECKTIME is
                ' what makes the first row the earliest and the last row the latest below.
                dtTmp = GetData("SELECT * FROM CHECKINOUT WHERE " _
                                    & "Badgenumber = '" & Replace(Badgenumber, "'", "''") & "' AND " _
                                    & "CHECKTIME BETWEEN  #" & Date.ParseExact(strFromDate, "MM/dd/yyyy HH:mm", enUS).ToString(DateTimeFormatMiliseconds) & "# AND " _
                                    & "#" & Date.ParseExact(strToDate, "MM/dd/yyyy HH:mm", enUS).AddHours(plusdate).ToString(DateTimeFormatMiliseconds) & "# " _
                                    & "ORDER BY CHECKTIME")

                If dtTmp Is Nothing Then
                    Return ""
                End If
                If dtTmp.Rows.Count = 0 Then
                    Return ""
                End If

                If sMode = "IN" Then
                    Return CDate(dtTmp.Rows(0).Item("CHECKTIME")).ToString("HH:mm")
                ElseIf sMode = "OUT" Then
                    Return CDate(dtTmp.Rows(dtTmp.Rows.Count - 1).Item("CHECKTIME")).ToString("HH:mm")
                End If
            Catch ex As Exception
                ErrorLog(ex.ToString)
            End Try

        End If

    End Function

    ''' <summary>
    ''' Splits a minute count into hours and minutes: 135 gives 15, then (135 - 15) / 60 = 2, so
    ''' "02:15". Hours are not wrapped at 24, so 1500 gives "25:00"; "" gives "00:00". Text that is
    ''' not a number makes CInt throw.
    ''' </summary>
    Public Function MinuteTOHour(ByVal sMinute As String) As String
        Dim Hour As Integer = 0
        Dim Minutes As Integer = 0


        If sMinute = "" Then Return "00:00"
        Minutes = CInt(sMinute) Mod 60
        ' Removing the remainder first makes the division exact before it is stored as an Integer.
        Hour = (CInt(sMinute) - Minutes) / 60
        Return String.Format("{0:00}:{1:00}", Hour, Minutes)
    End Function
    ''' <summary>
    ''' Searches the in-memory dtTime rather than the database. TimeIn gets the earliest punch for
    ''' Badgenumber at or after TimeCheckIn, TimeOut the latest at or after TimeCheckOut. Neither
    ''' search has an upper bound, so TimeOut is the last punch in the table after that time. Each
    ''' is "" when nothing matches, and the function itself returns Nothing. Both times go inside #
    ''' literals, so they must be dates the filter syntax can read.
    ''' </summary>
    Public Function CheckTimeINOUT(ByVal TimeCheckIn As String, ByVal TimeCheckOut As String, ByVal dtTime As DataTable, ByVal Badgenumber As String, ByRef TimeIn As String, ByRef TimeOut As String)
        Dim _dtTime As DataTable = dtTime
        Dim rows As DataRow()
        rows = _dtTime.Select(" Badgenumber = '" & Badgenumber & _
                              "' AND CHECKTIME >= #" & TimeCheckIn & "#", "CHECKTIME")
        If rows Is Nothing OrElse rows.Length = 0 Then
            TimeIn = ""
        Else
            TimeIn = FormatDateTime(rows(0).Item("CHECKTIME"), DateFormat.ShortTime)
        End If

        'OUT
        Dim rowsOut As DataRow() = dtTime.Select(" Badgenumber = '" & Badgenumber & _
                                                 "' AND CHECKTIME >= #" & TimeCheckOut & "#", "CHECKTIME")
        If rowsOut Is Nothing OrElse rowsOut.Length = 0 Then
            TimeOut = ""
        Else
            ' Rows are sorted by CHECKTIME, so the last element is the latest punch.
            TimeOut = FormatDateTime(rowsOut(rowsOut.Length - 1).Item("CHECKTIME"), DateFormat.ShortTime)
        End If

    End Function
    ''' <summary>
    ''' Holds the timetable being processed. SumTimeWork fills every field from one SCHCLASS row
    ''' before each CalculetorTimeWork call, which reads them directly. The fields are Shared, so
    ''' one set serves the whole process and each call sees whatever was assigned last. Times are
    ''' "HH:mm" text, or "" for a null column. CBOT and CAOT equal to 1 switch on the CheckOT1 and
    ''' CheckOT2 steps.
    ''' </summary>
    Class ListValue
        Public Shared BOT1 As String
        Public Shared BOT2 As String
        Public Shared AOT1 As String
        Public Shared AOT2 As String
        Public Shared LATEMINUTES As Integer
        Public Shared EARLYMINUTES As Integer
        Public Shared CheckOUTTime1 As String
        Public Shared CheckOUTTime2 As String
        Public Shared CheckINTime1 As String
        Public Shared CheckINTime2 As String
        Public Shared StartTime As String
        Public Shared EndTime As String
        Public Shared CBOT As String
        Public Shared CAOT As String
    End Class
    ''' <summary>
    ''' Fills its ByRef outputs for one day and the timetable in ListValue. _V11 becomes the first
    ''' punch in the CheckINTime1–CheckINTime2 window and _V12 the last in the
    ''' CheckOUTTime1–CheckOUTTime2 window, with each punch's sn in _V11_s and _V12_s. From these
    ''' come _V8, _V9, _V13 late, _V14 early, _V5 and the remark list in _V15. _V8, _V9, _V13 and
    ''' _V14 are set only when positive and otherwise keep the caller's value. _V11 must arrive as
    ''' "" for its search to work.
    ''' </summary>
    Public Function CalculetorTimeWork(ByVal _V4 As String, ByRef _V5 As String, ByRef _V6 As String, ByRef _V8 As String, ByRef _V9 As String, ByRef _V10 As String, ByRef _V11 As String, ByRef _V12 As String, ByRef _V13 As String, ByRef _V14 As String, ByRef _V15 As String, ByVal _date As DateTime, ByVal drMain() As DataRow, ByRef _V11_s As String, ByRef _V12_s As String)
        ' The local names are crossed: ShiftIN and ShiftOUT hold the CheckOUTTime window from
        ' ListValue, while the locals CheckOUTTime1 and CheckOUTTime2 hold the CheckINTime window.
        ' A "" time cannot be parsed here and throws.
        Dim ShiftIN As Date = Date.ParseExact(_date.ToString("dd/MM/yyyy") & " " & ListValue.CheckOUTTime1, "dd/MM/yyyy HH:mm", enUS)
        Dim ShiftOUT As Date = Date.ParseExact(_date.ToString("dd/MM/yyyy") & " " & ListValue.CheckOUTTime2, "dd/MM/yyyy HH:mm", enUS)
        Dim CheckOUTTime1 As Date = Date.ParseExact(_date.ToString("dd/MM/yyyy") & " " & ListValue.CheckINTime1, "dd/MM/yyyy HH:mm", enUS)
        Dim CheckOUTTime2 As Date = Date.ParseExact(_date.ToString("dd/MM/yyyy") & " " & ListValue.CheckINTime2, "dd/MM/yyyy HH:mm", enUS)
        Dim OT1 As Integer
        Dim OT2 As Integer
        ' A check-in window whose start is after its end crosses midnight, so its end moves to the
        ' next day and the check-out window moves with it. Example: 22:00–02:00 on 05/01 ends at
        ' 05/02 02:00.
        If CheckOUTTime1 > CheckOUTTime2 Then
            CheckOUTTime2 = CheckOUTTime2.AddDays(1)
            ShiftIN = ShiftIN.AddDays(1)
            ShiftOUT = ShiftOUT.AddDays(1)
        End If
        ' If the check-in window still ends after the check-out window starts, the check-out
        ' window moves one more day. Check-in 06:00–10:00 with check-out 05:00–09:00 puts
        ' check-out at 05:00–09:00 the next day.
        If CheckOUTTime2 > ShiftIN Then ' สำหรับกะนี้จะนับรวกะกลางวัน? ไม่ได้นับเป็นOT
            ShiftIN = ShiftIN.AddDays(1)
            ShiftOUT = ShiftOUT.AddDays(1)
        End If
        ' A check-out window crossing midnight, such as 23:00–03:00, ends on the following day.
        If ShiftIN > ShiftOUT Then
            ShiftOUT = ShiftOUT.AddDays(1)
        End If
        Dim dr As DataRow
        ' Each in-window punch overwrites _V12, so the latest wins, while the empty test on _V11
        ' keeps the earliest; both need drMain in ascending time order.
        For Each dr In drMain
            If ShiftIN <= CDate(dr("CHECKTIME")) And ShiftOUT >= CDate(dr("CHECKTIME")) Then
                ' The full date and time are kept so later steps can parse and subtract them; they
                ' are cut to HH:mm near the end.
                _V12 = CDate(dr("CHECKTIME")).ToString("MM/dd/yyyy HH:mm")
                _V12_s = dr("sn")
            End If
            If CheckOUTTime1 <= CDate(dr("CHECKTIME")) And CheckOUTTime2 >= CDate(dr("CHECKTIME")) And _V11 = "" Then
                _V11 = CDate(dr("CHECKTIME")).ToString("MM/dd/yyyy HH:mm")

                _V11_s = dr("sn")
            End If
        Next


        ' x, and y below, only receive counts that are not used; OT1 starts at 0.
        If ListValue.CBOT = 1 And Not String.IsNullOrEmpty(_V11) Then
            Dim x As Integer = 0
            CheckOT1(OT1, x, Date.ParseExact(_V11, "MM/dd/yyyy HH:mm", enUS), ListValue.BOT1, ListValue.BOT2, _date)
        End If
        ' MinuteTOHour's string parameter receives the number converted to text.
        If OT1 > 0 Then _V8 = MinuteTOHour(OT1)
        OT1 = 0
        ' This step needs both punches, although CheckOT2 reads only the out punch.
        If ListValue.CAOT = 1 And Not String.IsNullOrEmpty(_V12) And Not String.IsNullOrEmpty(_V11) Then
            'AOT1,AOT2
            Dim y As Integer = 0
            CheckOT2(OT2, y, Date.ParseExact(_V12, "MM/dd/yyyy HH:mm", enUS), ListValue.AOT1, ListValue.AOT2, _date)
        End If
        If OT2 > 0 Then _V9 = MinuteTOHour(OT2)
        OT2 = 0

        'Late Time
        Dim LateTime As Integer = 0
        ' Late is measured from the first in punch against StartTime, and early below from the
        ' last out punch against EndTime, both on _date's day.
        If Not String.IsNullOrEmpty(_V11) Then
            Dim x As Integer = 0

            CheckINTime(LateTime, x, ListValue.LATEMINUTES, Date.ParseExact(_V11, "MM/dd/yyyy HH:mm", enUS), ListValue.StartTime, _date)
        End If
        If LateTime > 0 Then _V13 = MinuteTOHour(LateTime)
        LateTime = 0
        'Early
        If Not String.IsNullOrEmpty(_V12) Then
            Dim x As Integer = 0
            CheckOUTTime(LateTime, x, ListValue.EARLYMINUTES, Date.ParseExact(_V12, "MM/dd/yyyy HH:mm", enUS), ListValue.EndTime, _date)
        End If
        If LateTime > 0 Then _V14 = MinuteTOHour(LateTime)
        'ProcessTimeWork
        LateTime = 0
        ' _V5 briefly holds the raw minute count: in 08:02 and out 17:10 give 548, and with _V6
        ' "0" the result is "09:08". _V6 must be numeric text.
        If _V12 <> "" And _V11 <> "" Then
            _V5 = DateDiff(DateInterval.Minute, Date.ParseExact(_V11, "MM/dd/yyyy HH:mm", enUS), Date.ParseExact(_V12, "MM/dd/yyyy HH:mm", enUS))
            _V5 = MinuteTOHour(CInt(_V5) - CInt(_V6))
        End If
        If _V11 <> "" Then
            _V11 = Date.ParseExact(_V11, "MM/dd/yyyy HH:mm", enUS).ToString("HH:mm")
        End If
        If _V12 <> "" Then
            _V12 = Date.ParseExact(_V12, "MM/dd/yyyy HH:mm", enUS).ToString("HH:mm")
        End If

        ' _V15 arrives holding the caller's text. Once any punch exists it is cleared unless _V4
        ' is mdtext.m243, which then stays at the front; with no punches the caller's text is
        ' kept.
        If (_V12 <> "" Or _V11 <> "") And _V4 <> mdtext.m243 Then
            _V15 = ""
        End If
        ' Markers are joined with commas; a missing in or out punch adds one marker, and late and
        ' early add their own.
        If _V11 = "" And _V12 <> "" Then
            If _V15 <> "" Then _V15 += ","
            _V15 += mdtext.m298
        ElseIf _V11 <> "" And _V12 = "" Then
            If _V15 <> "" Then _V15 += ","
            _V15 += mdtext.m299
        End If
        If _V13 <> "" Then
            If _V15 <> "" Then _V15 += ","
            _V15 += mdtext.m230
        End If
        If _V14 <> "" Then
            If _V15 <> "" Then _V15 += ","
            _V15 += mdtext.m300
        End If

        ' For example "08:00~17:00".
        _V10 = ListValue.StartTime & "~" & ListValue.EndTime
        Return Nothing
    End Function
    Public Function CheckSPEDAY()

        Return Nothing
    End Function
    ''' <summary>
    ''' "02:15" gives 135; "" gives 0.
    ''' </summary>
    Public Function HourTOMinute(ByVal sHour As String) As Integer
        If sHour = "" Then Return 0
        Return CInt(sHour.Split(":")(0)) * 60 + CInt(sHour.Split(":")(1))
    End Function
    ''' <summary>
    ''' Null becomes "", anything else its time of day as HH:mm, the form the ParseExact calls
    ''' expect.
    ''' </summary>
    Private Function TimeText(ByVal v As Object) As String
        If IsDBNull(v) Then Return ""
        Return CDate(v).ToString("HH:mm")
    End Function
    ''' <summary>
    ''' Values bind to the ? placeholders by position, as OleDb does, so their order must follow the
    ''' SQL. Fill opens the connection itself when it is closed and closes it again.
    ''' </summary>
    Private Function GetRows(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim da As New OleDb.OleDbDataAdapter(sql, clsConn.DBConn)
        For Each v In values
            da.SelectCommand.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        da.Fill(dt)
        Return dt
    End Function
    ''' <summary>
    ''' Each day from sDay to eDay, an employee's punches go through CalculetorTimeWork against
    ''' the timetables (at most two, by start time) that the employee's shift holds for that
    ''' weekday (SDAYS numbered as DayOfWeek, 0 = Sunday). Days fill DataTable2; each employee's
    ''' totals of time, late and early per timetable fill Sumtime. Days with no timetable are
    ''' skipped.
    ''' </summary>
    Public Function SumTimeWork(ByVal sBadge As List(Of String), ByVal sDay As Date, ByVal eDay As Date) As DataSet1
        Dim ds As New DataSet1
        ' Holidays are read once for the whole range; the upper bound eDay + 1 covers holidays
        ' stamped during eDay.
        Dim dtHoliday As DataTable = GetRows("SELECT STARTTIME FROM HOLIDAYS WHERE STARTTIME BETWEEN ? AND ?", sDay, eDay.AddDays(1))
        For Each sBadgenumber As String In sBadge
            Dim dtUser As DataTable = GetRows("SELECT USERINFO.USERID, USERINFO.SSN, USERINFO.Name, DEPARTMENTS.DEPTNAME FROM USERINFO LEFT JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID WHERE USERINFO.Badgenumber = ?", sBadgenumber)
            ' An unknown badge produces no day rows and no Sumtime row.
            If dtUser.Rows.Count = 0 Then Continue For
            ' Returns every timetable the user's runs hold, for all dates and weekdays; the
            ' per-day filter below picks from these.
            Dim dtTable As DataTable = GetRows("SELECT USER_OF_RUN.STARTDATE, USER_OF_RUN.ENDDATE, NUM_RUN_DEIL.SDAYS, SCHCLASS.* FROM (USER_OF_RUN INNER JOIN NUM_RUN_DEIL ON USER_OF_RUN.NUM_OF_RUN_ID = NUM_RUN_DEIL.NUM_RUNID) INNER JOIN SCHCLASS ON NUM_RUN_DEIL.SCHCLASSID = SCHCLASS.SCHCLASSID WHERE USER_OF_RUN.USERID = ? ORDER BY SCHCLASS.STARTTIME", dtUser.Rows(0)("USERID"))
            ' Windows crossing midnight reach into the next day.
            Dim drMain() As DataRow = GetRows("SELECT CHECKTIME, SN FROM CHECKINOUT WHERE Badgenumber = ? AND CHECKTIME BETWEEN ? AND ? ORDER BY CHECKTIME", sBadgenumber, sDay, eDay.AddDays(2)).Select()
            ' Indexes 1 and 2 are the two timetables and row 0 is unused; columns 0, 1 and 2 sum
            ' work, late and early minutes. Take(2) keeps the index within range.
            Dim total(2, 2) As Integer
            Dim _date As Date = sDay
            While _date <= eDay
                Dim d As Date = _date
                ' d is a per-day copy for the lambdas. A timetable applies when its weekday
                ' matches and the day lies within STARTDATE–ENDDATE; a third match is dropped.
                Dim rows = dtTable.Rows.Cast(Of DataRow)().Where(Function(r) CInt(r("SDAYS")) = d.DayOfWeek And CDate(r("STARTDATE")).Date <= d And CDate(r("ENDDATE")).Date >= d).Take(2).ToList()
                If rows.Count > 0 Then
                    Dim dr As DataRow = ds.DataTable2.NewRow()
                    dr("DeviceID") = sBadgenumber
                    dr("Name") = dtUser.Rows(0)("Name").ToString
                    dr("Department") = dtUser.Rows(0)("DEPTNAME").ToString
                    dr("EmpNo") = dtUser.Rows(0)("SSN").ToString
                    dr("DateALL") = _date.ToString("dd/MM/yyyy")
                    Dim _V4 As String = ""
                    ' Holidays match by date only; _V4 then seeds each remark and decides whether
                    ' CalculetorTimeWork keeps it.
                    If dtHoliday.Select().Any(Function(h) CDate(h("STARTTIME")).Date = d) Then _V4 = mdtext.m243
                    ' OTIN and OTOUT are shared by both timetables of a day and written only when
                    ' positive, so a later timetable's nonzero value replaces an earlier one.
                    Dim OTIN As String = ""
                    Dim OTOUT As String = ""
                    For i As Integer = 1 To rows.Count
                        Dim r As DataRow = rows(i - 1)
                        ' Every ListValue field is reassigned here because CalculetorTimeWork
                        ' reads them all.
                        ListValue.StartTime = TimeText(r("STARTTIME"))
                        ListValue.EndTime = TimeText(r("ENDTIME"))
                        ListValue.CheckINTime1 = TimeText(r("CHECKINTIME1"))
                        ListValue.CheckINTime2 = TimeText(r("CHECKINTIME2"))
                        ListValue.CheckOUTTime1 = TimeText(r("CHECKOUTTIME1"))
                        ListValue.CheckOUTTime2 = TimeText(r("CHECKOUTTIME2"))
                        ' Appending "" turns a DBNull into text, which Val reads as 0.
                        ListValue.LATEMINUTES = Val(r("LATEMINUTES") & "")
                        ListValue.EARLYMINUTES = Val(r("EARLYMINUTES") & "")
                        ListValue.CBOT = Val(r("CBOT") & "")
                        ListValue.CAOT = Val(r("CAOT") & "")
                        ListValue.BOT1 = TimeText(r("BOT1"))
                        ListValue.BOT2 = TimeText(r("BOT2"))
                        ListValue.AOT1 = TimeText(r("AOT1"))
                        ListValue.AOT2 = TimeText(r("AOT2"))
                        Dim _V5 As String = "", _V10 As String = "", _V11 As String = "", _V12 As String = ""
                        Dim _V13 As String = "", _V14 As String = "", _V15 As String = _V4
                        Dim _V11_s As String = "", _V12_s As String = ""
                        ' Passing "0" as _V6 means nothing is deducted from the worked time.
                        CalculetorTimeWork(_V4, _V5, "0", OTIN, OTOUT, _V10, _V11, _V12, _V13, _V14, _V15, _date, drMain, _V11_s, _V12_s)
                        ' Column names carry the timetable index, such as TIME1 and TIME2.
                        dr("TIME" & i) = _V10
                        dr("CIN" & i) = _V11
                        dr("COUT" & i) = _V12
                        dr("LATE" & i) = _V13
                        dr("ERLY" & i) = _V14
                        dr("REMARK" & i) = _V15
                        dr("WorkTime" & i) = _V5
                        ' HourTOMinute turns each "HH:mm" back into minutes for summing: "08:30"
                        ' and "07:45" make 975, later written as "16:15".
                        total(i, 0) += HourTOMinute(_V5)
                        total(i, 1) += HourTOMinute(_V13)
                        total(i, 2) += HourTOMinute(_V14)
                    Next
                    dr("OTIN") = OTIN
                    dr("OTOUT") = OTOUT
                    ds.DataTable2.Rows.Add(dr)
                End If
                _date = _date.AddDays(1)
            End While
            ' Written once per found employee, with "00:00" wherever no day added anything.
            ds.Sumtime.AddSumtimeRow(sBadgenumber, dtUser.Rows(0)("Name").ToString, dtUser.Rows(0)("DEPTNAME").ToString, MinuteTOHour(total(1, 0)), MinuteTOHour(total(1, 1)), MinuteTOHour(total(1, 2)), MinuteTOHour(total(2, 0)), MinuteTOHour(total(2, 1)), MinuteTOHour(total(2, 2)))
        Next
        Return ds
    End Function

#End Region

End Module
