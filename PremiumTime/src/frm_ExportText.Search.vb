' Searches attendance punches through OleDb, using Access SQL with # date literals, and shows them
' in grids on the export form. SerchOnValueRealtimeEasy walks each checked badge across each day
' of the picked range. For each badge and day it asks CheckTimeEasy for the first punch, last
' punch and count, and writes one summary row into DataGridView5 while Panel4 shows progress.
' SerchOnValue instead lists every raw punch in the range in DataGridView1 and keeps a
' literal-value copy of its query in Varmoduls.sqlval. Sqlservice builds a similar literal query
' limited to the department node picked in TreeView1. Each query opens the shared clsConn.DBConn
' before filling and closes it afterwards.
Imports adodb
Imports System.IO
Imports System
Imports System.Math
Imports System.IO.Ports
Imports System.Data.SqlClient
Imports System.Runtime.InteropServices

Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    ''' <summary>
    ''' Panel4 and Label5 make up the progress display of the per-day search, and DataGridView5
    ''' receives its summary rows.
    ''' </summary>
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView


    ''' <summary>
    ''' Produces one row per checked badge per day, so the cost grows with badges times days, plus
    ''' one extra database query for every row.
    ''' </summary>
    Public Sub SerchOnValueRealtimeEasy()

        Try

            DataGridView5.Rows.Clear()
        Catch ex As Exception

        End Try

        Try
            Dim strExc As String
            strExc = ""
            strExc = "  SELECT USERINFO.USERID, USERINFO.Badgenumber,USERINFO.SSN, USERINFO.Name, DEPARTMENTS.DEPTNAME"
            strExc = strExc & " FROM USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID"
            ' int() makes Access sort badge numbers as numbers rather than text, so badge 10 comes
            ' after 9 instead of after 1.
            strExc = strExc & " ORDER by int(Badgenumber)"

            clsConn.ConnectDBsql(clsConn.DBConn)
            Dim adap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strExc, clsConn.DBConn)
            Dim ds As DataSet = New DataSet
            adap.Fill(ds, "Tdp")

            ' The connection is closed before the loop because CheckTimeEasy opens and closes the
            ' same shared connection for every day.
            If clsConn.DBConn.State = ConnectionState.Open Then
                clsConn.DBConn.Close()
            End If
            ' With no users the loops are skipped and the panel and buttons are restored by the
            ' block after them.
            If ds.Tables(0).Rows.Count <> 0 Then
                SetPanelvisible(True, Panel4)
                SetButtonEnable(False, btsearh)
                SetButtonEnable(False, ToolStripButton10)
                Dim j As Integer = 0

                ' CheckedIndices also holds indeterminate items, so the state test below keeps
                ' only fully checked ones.
                For Each i In CheckedListBox1.CheckedIndices

                    If CheckedListBox1.GetItemCheckState(i) = CheckState.Checked Then
                        For s = 0 To ds.Tables(0).Rows.Count - 1
                            ' The list item text is reduced by Varmoduls.cutstring before being
                            ' compared with the database badge number as strings.
                            If ds.Tables(0).Rows(s).Item("Badgenumber").ToString = Varmoduls.cutstring(CheckedListBox1.Items.Item(i)).ToString Then
                                ' DateDiff counts whole days, so iCol runs from 0 to that count
                                ' inclusive: from the 1st to the 3rd gives 2, so iCol is 0, 1 and
                                ' 2 and three rows are written. If the second picker is earlier,
                                ' the count is negative and no rows are written.
                                For iCol As Integer = 0 To CInt(DateDiff(DateInterval.Day, CDate(DateTimePicker1.Value), CDate(DateTimePicker2.Value)))


                                    Dim Sbadgenumber As String
                                    Dim Sdepartment As String
                                    Dim sSSn, sName, sdatetimework As String

                                    Sbadgenumber = ""
                                    sSSn = ""
                                    sName = ""
                                    Sdepartment = ""
                                    sdatetimework = ""

                                    Try
                                        Sbadgenumber = ds.Tables(0).Rows(s).Item("Badgenumber").ToString
                                    Catch ex As Exception
                                        Sbadgenumber = ""
                                    End Try


                                    Try
                                        sSSn = ds.Tables(0).Rows(s).Item("SSN").ToString
                                    Catch ex As Exception
                                        sSSn = ""
                                    End Try

                                    Try
                                        sName = ds.Tables(0).Rows(s).Item("Name").ToString
                                    Catch ex As Exception
                                        sName = ""
                                    End Try
                                    Try
                                        Sdepartment = ds.Tables(0).Rows(s).Item("DEPTNAME").ToString
                                    Catch ex As Exception
                                        Sdepartment = ""
                                    End Try

                                    Try
                                        Dim datework As String = ""
                                        Try
                                            datework = CDate(DateTimePicker1.Value.AddDays(iCol)).Date.ToString("dd/MM/yyyy")
                                        Catch ex As Exception
                                            datework = ""
                                        End Try
                                        Try
                                            ' A "/" in a custom format becomes the current
                                            ' culture's date separator, so cultures that use "-"
                                            ' are turned back to dd/MM/yyyy with slashes here.
                                            sdatetimework = datework.Replace("-", "/")
                                        Catch ex As Exception
                                            sdatetimework = ""
                                        End Try
                                    Catch ex As Exception

                                    End Try

                                    Try
                                        ' Name and date are joined with no separator to show which
                                        ' badge and day is in progress.
                                        SetLabelbox(sName & "" & sdatetimework, Label5)
                                    Catch ex As Exception

                                    End Try
                                    ' The three slots start empty so the grid still gets a row if
                                    ' the call or the split below fails.
                                    Dim arrout(2) As String

                                    arrout(0) = ""
                                    arrout(1) = ""
                                    arrout(2) = ""
                                    Try
                                        ' CheckTimeEasy returns "first,last,count", so the split
                                        ' gives first punch, last punch and count in slots 0, 1
                                        ' and 2.
                                        arrout = Split(CheckTimeEasy(ds.Tables(0).Rows(s).Item("Badgenumber").ToString, CDate(DateTimePicker1.Value).AddDays(iCol)), ",")


                                    Catch ex As Exception

                                    End Try
                                    Try
                                        vSetGridViewRealtime2(Sbadgenumber, sSSn, sName, Sdepartment, sdatetimework, arrout(0), arrout(1), arrout(2), DataGridView5)
                                    Catch ex As Exception

                                    End Try

                                    ' rset is checked after every row; the panel and buttons are
                                    ' restored first because the abort and Exit Sub leave before
                                    ' the cleanup at the end is reached.
                                    If rset = True Then
                                        SetPanelvisible(False, Panel4)
                                        SetButtonEnable(True, btsearh)
                                        SetButtonEnable(True, ToolStripButton10)
                                        newThread.Abort()
                                        Exit Sub
                                    End If
                                Next
                            End If
                        Next
                    End If

                Next
            End If

            Try
                SetPanelvisible(False, Panel4)
                SetButtonEnable(True, btsearh)
                SetButtonEnable(True, ToolStripButton10)
            Catch ex As Exception

            End Try
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Returns "first,last,count" for one badge on one day. With punches at 08:01, 12:00 and 17:30
    ''' it gives "08:01,17:30,3"; with a single punch the last slot becomes the placeholder and the
    ''' count is 1; with none, or on any error, both times are placeholders and the count is 0.
    ''' </summary>
    Private Function CheckTimeEasy(ByVal sBnum As String, ByVal sDate As DateTime) As String
        Try
            Try
                clsConn.ConnectDBsql(clsConn.DBConn)
            Catch ex As Exception

            End Try

            Dim strExc As String = ""
            strExc = " SELECT  CHECKINOUT.CHECKTIME"
            strExc = strExc & " FROM CHECKINOUT INNER JOIN USERINFO ON CHECKINOUT.Badgenumber = USERINFO.Badgenumber"
            strExc = strExc & " WHERE (USERINFO.Badgenumber=?)"
            ' Access date literals between # marks read as month/day/year, whatever the system
            ' culture. The window runs from 00:00 to 23:59:59 of that day.
            strExc = strExc & " And (CHECKINOUT.CHECKTIME  between #" & Format(CDate(sDate), "MM/dd/yyyy") & " 00:00#" & " And #" & Format(CDate(sDate), "MM/dd/yyyy") & " 23:59:59#) ORDER BY CHECKTIME ASC"

            Dim adap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strExc, clsConn.DBConn)
            ' OleDb binds "?" markers by position, and this is the only one; a Nothing badge is
            ' sent as an empty string.
            adap.SelectCommand.Parameters.AddWithValue("?", If(sBnum, ""))
            Dim ds As DataSet = New DataSet
            adap.Fill(ds, "Tdp")

            If clsConn.DBConn.State = ConnectionState.Open Then
                clsConn.DBConn.Close()
            End If
            If ds.Tables(0).Rows.Count <> 0 Then
                Dim first As String = ""
                Dim last As String = ""
                Dim countT As String = ""
                Try
                    ' Rows are ordered by CHECKTIME ascending, so row 0 is the earliest punch and
                    ' the last row is the latest. ShortTime gives 24-hour hours and minutes.
                    first = FormatDateTime(CDate(ds.Tables(0).Rows(0).Item("CHECKTIME")), DateFormat.ShortTime).ToString
                Catch ex As Exception
                    first = "-------"
                End Try

                Try
                    last = FormatDateTime(CDate(ds.Tables(0).Rows(ds.Tables(0).Rows.Count - 1).Item("CHECKTIME")), DateFormat.ShortTime).ToString
                Catch ex As Exception
                    last = "-------"
                End Try
                Try
                    ' The comparison is at minute precision, so two punches at 08:01:10 and
                    ' 08:01:50 show a single time but a count of 2.
                    If first.Trim = last.Trim Then
                        last = "-------"
                    End If
                Catch ex As Exception

                End Try
                Try
                    countT = ds.Tables(0).Rows.Count.ToString()
                Catch ex As Exception
                    countT = "0"
                End Try

                Return first & "," & last & "," & countT
            Else
                Return "-------,-------,0"
            End If
        Catch ex As Exception
            Return "-------,-------,0"
        End Try
    End Function
    ''' <summary>
    ''' Fills DataGridView1 with every punch of the checked badges in the picked range, one grid row
    ''' per punch, ordered by badge.
    ''' </summary>
    Private Sub SerchOnValue()

        Try
            Try
                DataGridView1.Rows.Clear()
            Catch ex As Exception

            End Try


            Dim strExc As String

            strExc = " SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, CHECKINOUT.SENSORID,USERINFO.CardNo, USERINFO.DEFAULTDEPTID,DEPARTMENTS.DEPTNAME, CHECKINOUT.CHECKTIME"
            strExc = strExc & " FROM CHECKINOUT INNER JOIN (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) ON CHECKINOUT.USERID = USERINFO.USERID"
            ' Uses a half-open range so the whole last day is included: the 1st to the 3rd becomes
            ' >= 01 and < 04 of that month. The invariant culture keeps the slashes that Access
            ' expects inside # literals.
            strExc = strExc & "  Where (CHECKINOUT.CHECKTIME >= #" & DateTimePicker1.Value.Date.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# And CHECKINOUT.CHECKTIME < #" & DateTimePicker2.Value.Date.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#)"


            ' strVal mirrors strExc but with quoted badge values in place of "?" markers, so it
            ' can run without parameters.
            Dim strVal As String = strExc
            Dim badges As New System.Collections.Generic.List(Of String)
            Dim i As Int32
            i = 0
            For Each ichck In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(ichck) = CheckState.Checked Then

                    Dim sBadge As String = Varmoduls.cutstring(CheckedListBox1.Items.Item(ichck)).ToString
                    ' The first checked badge opens the parenthesised OR group and later ones
                    ' extend it. If nothing is checked, no badge filter is added and every user's
                    ' punches in the range are returned.
                    If i = 0 Then
                        strExc = strExc & " AND (USERINFO.Badgenumber =?"
                        strVal = strVal & " AND (USERINFO.Badgenumber =" & SqlTextLiteral(sBadge)
                        i = 1
                    Else
                        strExc = strExc & " OR USERINFO.Badgenumber = ?"
                        strVal = strVal & " OR USERINFO.Badgenumber = " & SqlTextLiteral(sBadge)
                    End If
                    ' The list keeps badges in the same order as the "?" markers, which matters
                    ' because they are bound by position below.
                    badges.Add(If(sBadge, ""))

                End If
            Next
            ' The group is closed only if it was opened.
            strExc = strExc & If(i = 1, ")", "") & "  ORDER by USERINFO.Badgenumber ASC"
            strVal = strVal & If(i = 1, ")", "") & "  ORDER by USERINFO.Badgenumber ASC"
            clsConn.ConnectDBsql(clsConn.DBConn)

            Dim adap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(strExc, clsConn.DBConn)
            For Each sBadgeValue As String In badges
                adap.SelectCommand.Parameters.AddWithValue("?", sBadgeValue)
            Next
            Dim ds As DataSet = New DataSet
            adap.Fill(ds, "Tdp")
            If clsConn.DBConn.State = ConnectionState.Open Then
                clsConn.DBConn.Close()
            End If
            If ds.Tables(0).Rows.Count <> 0 Then
                Dim position As Integer = 0

                Try
                    ToolStripButton10.Enabled = True
                Catch ex As Exception

                End Try


                ' i is reused here as a row counter. Each cell is set in its own Try, so a bad
                ' field leaves only that cell empty.
                For i = 0 To ds.Tables(0).Rows.Count - 1

                    DataGridView1.Rows.Add()
                    Try
                        DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("Badgenumber").ToString
                    Catch ex As Exception

                    End Try

                    Try
                        DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("SSN").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("Name").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item(3, DataGridView1.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("DEPTNAME")
                    Catch ex As Exception

                    End Try
                    Try
                        ' VB Format gives day-first dates with 24-hour time, for example
                        ' 03/01/2024 17:30:05.
                        DataGridView1.Item(4, DataGridView1.Rows.Count - 1).Value = Format(ds.Tables(0).Rows(i).Item("CHECKTIME"), "dd/MM/yyyy HH:mm:ss")


                    Catch ex As Exception

                    End Try

                Next

                Try
                    For i = 0 To DataGridView1.Rows.Count - 1
                        DataGridView1.Item(1, i).Style.BackColor = Color.Yellow
                        DataGridView1.Item(3, i).Style.BackColor = Color.WhiteSmoke

                    Next

                Catch ex As Exception

                End Try

            Else
                ' When no rows match, the grid stays empty from the clear at the start and the
                ' export button is disabled.
                Try
                    ds.Clear()
                    DataGridView1.DataSource = Nothing
                Catch ex As Exception

                End Try

                Try
                    ToolStripButton10.Enabled = False
                Catch ex As Exception

                End Try
            End If
            Try
                ' The literal query is stored even when it returns no rows.
                Varmoduls.sqlval = strVal
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Wraps text in single quotes and doubles any embedded quote, so O'Neil becomes 'O''Neil';
    ''' Nothing becomes ''.
    ''' </summary>
    Private Function SqlTextLiteral(ByVal sValue As String) As String
        Return "'" & If(sValue, "").Replace("'", "''") & "'"
    End Function
    ''' <summary>
    ''' Adds a row with the values in column order badge, SSN, name, department and time; any
    ''' failure is ignored.
    ''' </summary>
    Private Sub AddRow(ByVal badgenumber As Integer, ByVal SSN As String, ByVal Name As String, ByVal Dept As String, ByVal DateTm As Date)
        Try
            DataGridView1.Rows.Add(badgenumber, SSN, Name, Dept, DateTm)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Builds a literal query for the department of the node selected in TreeView1. The node's Name
    ''' is inserted unquoted as the department id.
    ''' </summary>
    Public Function Sqlservice(ByVal Sql1 As String) As String
        Dim iexists As Boolean = False
        Try
            Dim sSQL As String = ""
            sSQL = " SELECT USERINFO.DEFAULTDEPTID,DEPARTMENTS.DEPTNAME,USERINFO.USERID,USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, CHECKINOUT.CHECKTYPE,CHECKINOUT.CHECKTIME, DEPARTMENTS.DEPTID, CHECKINOUT.SENSORID,USERINFO.SSN,USERINFO.SSN,USERINFO.CARDNO"
            sSQL = sSQL & " FROM (USERINFO INNER JOIN CHECKINOUT ON USERINFO.USERID = CHECKINOUT.USERID) INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID"
            sSQL = sSQL & " Where USERINFO.DEFAULTDEPTID=" & TreeView1.SelectedNode.Name
            ' BETWEEN is inclusive at both ends, so the upper bound is midnight at the start of
            ' the day after the second picker.
            sSQL = sSQL & "  AND CHECKINOUT.CHECKTIME  between #" & DateTimePicker1.Value.Date.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "# And #" & DateTimePicker2.Value.Date.AddDays(1).ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture) & "#"


            For Each ichck In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(ichck) = CheckState.Checked Then

                    If iexists = False Then
                        sSQL = sSQL & "AND ( USERINFO.Badgenumber=" & SqlTextLiteral(Varmoduls.cutstring(CheckedListBox1.Items.Item(ichck)).ToString)
                    Else
                        sSQL = sSQL & " Or USERINFO.Badgenumber=" & SqlTextLiteral(Varmoduls.cutstring(CheckedListBox1.Items.Item(ichck)).ToString)
                    End If
                    iexists = True
                End If
            Next
            ' The closing parenthesis matches the group opened by the first checked badge.
            sSQL = sSQL & ")  order by USERINFO.Badgenumber ASC"

            ' The query is returned only when at least one badge is checked. Otherwise, or when an
            ' exception is caught (for example with no node selected), the function ends without a
            ' Return and gives Nothing.
            If iexists = True Then
                Return sSQL

            End If
            sSQL = ""
        Catch ex As Exception

        End Try

    End Function


    ''' <summary>
    ''' Opens a fixed workbook in a visible Excel instance through interop, writes a header into the
    ''' first sheet, then saves, closes and quits.
    ''' </summary>
    Public Sub Exportsend()
        Dim oExcel As Excel.Application = Nothing
        Try
            oExcel = New Excel.Application
            Dim oBook As Excel.Workbook
            Dim oSheet As Excel.Worksheet
            Dim oRng As Excel.Range

            'Start Excel and get Application object.
            oExcel.Visible = True

            oBook = oExcel.Workbooks.Open("c:/myExcelFile.xls")

            oSheet = oBook.Worksheets(1)
            Dim idx As Integer = 1
            Dim tHead As String = "Write me to file!"
            ' Builds the cell address from the row index; idx = 1 gives A1.
            Dim lett As String = "A" & idx

            oRng = oSheet.Range(lett)
            oRng.Value = tHead

            oBook.Save()
            oBook.Close()
            oExcel.Quit()

            oExcel = Nothing
            oBook = Nothing
            oSheet = Nothing
            oRng = Nothing
        Catch ex As Exception
            ex.Message.ToString()
            ' Quits Excel on failure so that a started instance does not stay open.
            Try
                If oExcel IsNot Nothing Then oExcel.Quit()
            Catch
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Writes the text and a line break to the path, replacing any existing file. Returns True only
    ''' if the write and close both succeed.
    ''' </summary>
    Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean
        Dim bAns As Boolean = False
        Dim objReader As StreamWriter = Nothing
        Try
            objReader = New StreamWriter(FullPath)
            objReader.WriteLine(strData)
            objReader.Close()
            bAns = True
        Catch Ex As Exception
            ErrInfo = Ex.Message

        Finally
            Try
                ' The Finally close also covers a failed WriteLine; a second Close on an already
                ' closed writer has no effect.
                If objReader IsNot Nothing Then objReader.Close()
            Catch
            End Try
        End Try
        Return bAns
    End Function
    ''' <summary>
    ''' Returns True only for a non-empty string made only of the digits 0 to 9: "0123" gives True,
    ''' while "12a", "-5" and "" give False.
    ''' </summary>
    Function Check_For_Numeric_Format(C_S) As Object
        Dim iAns, I
        If C_S = "" Then
            Check_For_Numeric_Format = False
            Exit Function
        Else
            iAns = Len(C_S)
            C_S = LCase(C_S)
            For I = 1 To iAns
                ' Each character is compared as a one-character string against the range "0" to
                ' "9".
                If Mid(C_S, I, 1) < "0" Or Mid(C_S, I, 1) > "9" Then
                    Check_For_Numeric_Format = False
                    Exit Function
                End If
            Next I
            Check_For_Numeric_Format = True
        End If
    End Function
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Detaches any bound data source from DataGridView1.
            DataGridView1.DataSource = Nothing

        Catch ex As Exception

        End Try

    End Sub
End Class
