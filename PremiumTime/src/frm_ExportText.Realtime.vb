' Queries attendance punches for a date and time range and adds each punch of the employees ticked
' in CheckedListBox1 to DataGridView1, and separately walks each ticked employee day by day
' through FIO. Both routines show a progress panel and disable btsearh and ToolStripButton10 while
' they run. They report progress through labels and restore the panel and buttons at the end. Each
' loop polls rset after every row or day, and when it is True it restores the UI and aborts
' newThread. Empty catch blocks swallow errors, so a failing query or record ends or skips work
' instead of raising.
Imports System.Globalization
Imports System.Threading

Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' DateTimePicker1 and DateTimePicker2 give the start and end dates of the search, and
    ''' DateTimePicker3 and DateTimePicker4 give the times joined to those dates.
    ''' </summary>
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents CheckedListBox1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents btsearh As System.Windows.Forms.Button
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' When checked, CheckBox1 limits the realtime query to punches whose SN is 'U'.
    ''' </summary>
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' When checked, CheckBox2 selects the query that also joins MODE, and the mode column then
    ''' comes from VALUEMODE instead of VERIFYCODE.
    ''' </summary>
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Stop flag polled by both loops; when it is True they restore the panel and buttons and then
    ''' call newThread.Abort.
    ''' </summary>
    Dim rset As Boolean
    Dim newThread As Thread
    ''' <summary>
    ''' Runs one query for the whole range, then, for each ticked employee, copies that employee's
    ''' rows into DataGridView1 through vSetGridViewRealtime while Panel2 is shown.
    ''' </summary>
    Sub SerchOnValueRealtime()
        Dim i As Object
        Dim dt As New DataTable
        dt.Columns.Add("Badgenumber", GetType(String))
        dt.Columns.Add("SSN", GetType(String))
        dt.Columns.Add("Name", GetType(String))
        dt.Columns.Add("DEPTNAME", GetType(String))
        dt.Columns.Add("CHECKTIME", GetType(String))

        dt.Clear()
        Dim drow As DataRow
        Try
            Dim ADOcmd1 As OleDb.OleDbDataAdapter
            Dim ds1 As DataSet
            Dim sSql1 As String = ""


            sSql1 = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, USERINFO.CardNo, USERINFO.DEFAULTDEPTID, DEPARTMENTS.DEPTNAME, CHECKINOUT.CHECKTIME, CHECKINOUT.SENSORID, CHECKINOUT.VERIFYCODE, CHECKINOUT.WorkCode, CHECKINOUT.sn, CODEJOB.CODENAME,COMPANY.COMNAMETH, COMPANY.COMNAMEEN"
            sSql1 &= " FROM ((CHECKINOUT INNER JOIN (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) ON CHECKINOUT.Badgenumber = USERINFO.Badgenumber) LEFT JOIN CODEJOB ON CHECKINOUT.CHECKTYPE = CODEJOB.VALUEJOB)LEFT JOIN  COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
            ' The range runs from DateTimePicker1's date plus DateTimePicker3's short time to
            ' DateTimePicker2's date plus DateTimePicker4's short time, written as # date
            ' literals. The en-US culture fixes the month abbreviation regardless of the machine
            ' culture.
            sSql1 &= " Where (CHECKINOUT.CHECKTIME  between #" & DateTimePicker1.Value.ToString("dd/MMM/yyyy", New Globalization.CultureInfo("en-US")) & " " & FormatDateTime(DateTimePicker3.Value, DateFormat.ShortTime) & "# And #" & DateTimePicker2.Value.Date.ToString("dd/MMM/yyyy", New Globalization.CultureInfo("en-US")) & " " & FormatDateTime(DateTimePicker4.Value, DateFormat.ShortTime) & "#)"
            If CheckBox2.CheckState = Windows.Forms.CheckState.Checked Then
                ' Replaces the whole query rather than extending it. The added left join to MODE
                ' on VERIFYCODE = NUMBERMODE supplies VALUEMODE.
                sSql1 = "    SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, CHECKINOUT.SENSORID, USERINFO.CardNo, USERINFO.DEFAULTDEPTID, DEPARTMENTS.DEPTNAME, CHECKINOUT.CHECKTIME, CHECKINOUT.SENSORID, CHECKINOUT.VERIFYCODE, CHECKINOUT.WorkCode, CHECKINOUT.sn, MODE.VALUEMODE, CODEJOB.CODENAME,COMPANY.COMNAMETH, COMPANY.COMNAMEEN"
                sSql1 &= " FROM (((CHECKINOUT INNER JOIN (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) ON CHECKINOUT.Badgenumber = USERINFO.Badgenumber) LEFT JOIN MODE ON CHECKINOUT.VERIFYCODE = MODE.NUMBERMODE) LEFT JOIN CODEJOB ON CHECKINOUT.CHECKTYPE = CODEJOB.VALUEJOB)LEFT JOIN  COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
                sSql1 &= " Where (CHECKINOUT.CHECKTIME  between #" & DateTimePicker1.Value.ToString("dd/MMM/yyyy", New Globalization.CultureInfo("en-US")) & " " & FormatDateTime(DateTimePicker3.Value, DateFormat.ShortTime) & "# And #" & DateTimePicker2.Value.Date.ToString("dd/MMM/yyyy", New Globalization.CultureInfo("en-US")) & " " & FormatDateTime(DateTimePicker4.Value, DateFormat.ShortTime) & "#)"
            Else
            End If
            ' Appended after whichever query was chosen, so the SN filter applies in both modes,
            ' and it must precede the ORDER BY added below.
            If CheckBox1.CheckState = Windows.Forms.CheckState.Checked Then
                sSql1 &= " AND CHECKINOUT.SN ='U'"
            End If

            Call clsConn.ConnectDBsql(DBConn)

            sSql1 &= " ORDER by CHECKINOUT.CHECKTIME ASC "
            ADOcmd1 = New OleDb.OleDbDataAdapter(sSql1, DBConn)
            ds1 = New DataSet
            ADOcmd1.Fill(ds1, "Tdp")

            ' The connection is closed straight after Fill, and all later work reads the in-memory
            ' DataSet.
            If DBConn.State = ConnectionState.Open Then DBConn.Close()


            ' An empty result skips to the final restore, so Panel2 is never shown and no rows are
            ' added.
            If Not ds1.Tables(0).Rows.Count = 0 Then

                SetPanelvisible(True, Panel2)
                SetButtonEnable(False, btsearh)
                SetButtonEnable(False, ToolStripButton10)
                ' For each ticked employee every result row is scanned. With 3 ticked employees
                ' and 200 rows that is 600 comparisons, and grid rows come out grouped by employee
                ' in ticked order, each group in CHECKTIME order.
                For Each i In CheckedListBox1.CheckedIndices
                    ' CheckedIndices also lists indeterminate items; this test keeps only fully
                    ' checked ones.
                    If CheckedListBox1.GetItemCheckState(i) = System.Windows.Forms.CheckState.Checked Then
                        For x As Integer = 0 To ds1.Tables(0).Rows.Count - 1
                            If ds1.Tables(0).Rows(x).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(i)).ToString Then
                                Try
                                    SetLabelbox(ds1.Tables(0).Rows(x).Item("Name").ToString & "" & Format(ds1.Tables(0).Rows(x).Item("CHECKTIME"), "dd/MM/yyyy HH:mm:ss"), Label1)
                                Catch ex As Exception

                                End Try
                                ' Each field is read in its own Try, so a missing column or bad
                                ' value blanks only that field and the row is still added.
                                Dim BADGENUMBER As String = ""
                                Dim vssn As String = ""
                                Dim vName As String = ""
                                Dim vdeptname As String = ""
                                Dim vcheck As String = ""
                                Dim vcomtype As String = ""
                                Dim vmode As String = ""
                                Dim vCode As String = ""
                                Dim vcomName As String = ""
                                Try
                                    BADGENUMBER = ds1.Tables(0).Rows(x).Item("Badgenumber").ToString
                                Catch ex As Exception
                                    BADGENUMBER = ""
                                End Try

                                Try
                                    vssn = ds1.Tables(0).Rows(x).Item("SSN").ToString
                                Catch ex As Exception
                                    vssn = ""
                                End Try

                                Try
                                    vName = ds1.Tables(0).Rows(x).Item("Name").ToString
                                Catch ex As Exception
                                    vName = ""
                                End Try

                                Try
                                    vdeptname = ds1.Tables(0).Rows(x).Item("DEPTNAME").ToString
                                Catch ex As Exception
                                    vdeptname = ""
                                End Try
                                Try
                                    Dim vcheck1 As String = ""
                                    Try
                                        ' A "/" in a custom format is the culture's date
                                        ' separator, so on a culture using "-" the text contains
                                        ' dashes.
                                        vcheck1 = Format(ds1.Tables(0).Rows(x).Item("CHECKTIME"), "dd/MM/yyyy HH:mm:ss")
                                    Catch ex As Exception
                                        vcheck1 = ""
                                    End Try
                                    Try
                                        ' The dashes are turned back into slashes, so the grid
                                        ' always gets dd/MM/yyyy.
                                        vcheck = vcheck1.Replace("-", "/")
                                    Catch ex As Exception
                                        vcheck = ""
                                    End Try

                                Catch ex As Exception

                                End Try
                                Try
                                    vcomtype = ds1.Tables(0).Rows(x).Item("SENSORID").ToString
                                Catch ex As Exception
                                    vcomtype = ""
                                End Try
                                ' With CheckBox2 checked, the mode comes from the joined MODE
                                ' table. Otherwise it comes from the raw VERIFYCODE.
                                If CheckBox2.CheckState = Windows.Forms.CheckState.Checked Then
                                    Try
                                        vmode = ds1.Tables(0).Rows(x).Item("VALUEMODE").ToString
                                    Catch ex As Exception
                                        vmode = ""
                                    End Try
                                Else
                                    Try
                                        ' A numeric code above 100 becomes "1", while other values
                                        ' pass through unchanged. For example, "101" gives "1",
                                        ' "15" gives "15", and a non-numeric code is copied as is.
                                        If IsNumeric(ds1.Tables(0).Rows(x).Item("VERIFYCODE").ToString) = True Then
                                            If CInt(ds1.Tables(0).Rows(x).Item("VERIFYCODE").ToString) > 100 Then
                                                vmode = "1"
                                            Else
                                                vmode = ds1.Tables(0).Rows(x).Item("VERIFYCODE").ToString
                                            End If
                                        Else
                                            vmode = ds1.Tables(0).Rows(x).Item("VERIFYCODE").ToString
                                        End If
                                    Catch ex As Exception
                                        vmode = ""
                                    End Try
                                End If

                                Try
                                    ' SN selects the code setting: "" and any unknown value give
                                    ' AddATTN, "U" gives AddATTU, "S" gives AddATTS. A read
                                    ' failure also falls back to AddATTN.
                                    Dim ATTSK As String = ds1.Tables(0).Rows(x).Item("SN").ToString
                                    If ATTSK = "" Then
                                        vCode = My.Settings.AddATTN
                                    ElseIf ATTSK = "U" Then
                                        vCode = My.Settings.AddATTU
                                    ElseIf ATTSK = "S" Then
                                        vCode = My.Settings.AddATTS
                                    Else
                                        vCode = My.Settings.AddATTN
                                    End If
                                Catch ex As Exception
                                    vCode = My.Settings.AddATTN
                                End Try
                                Try
                                    vcomName = ds1.Tables(0).Rows(x).Item("COMNAMETH").ToString
                                Catch ex As Exception
                                    vcomName = ""
                                End Try
                                Try
                                    Call vSetGridViewRealtime(BADGENUMBER, vssn, vName, vdeptname, vcheck, vcomtype, vmode, "", vCode, vcomName, DataGridView1)
                                Catch ex As Exception

                                End Try

                                ' Label14 shows the running count of grid rows after each added
                                ' punch.
                                SetLabelbox(DataGridView1.Rows.Count, Label14)

                            End If
                            ' Checked after every row, matched or not, so a stop request takes
                            ' effect within one row.
                            If rset = True Then

                                Call SetPanelvisible(False, Panel2)
                                Call SetButtonEnable(True, btsearh)
                                Call SetButtonEnable(True, ToolStripButton10)
                                ' The panel and buttons are restored before the abort, because
                                ' once the thread is aborted the restore at the end of the method
                                ' may not be reached.
                                newThread.Abort()
                            End If
                        Next
                    End If
                Next
            End If
        Catch ex As Exception

        End Try
        ' Restores the UI after normal completion and after any exception swallowed above.
        Try
            Call SetPanelvisible(False, Panel2)
            Call SetButtonEnable(True, btsearh)
            Call SetButtonEnable(True, ToolStripButton10)
        Catch ex As Exception
        End Try


    End Sub


    ''' <summary>
    ''' Calls FIO once per day from DateTimePicker1 through DateTimePicker2 for each ticked employee
    ''' while Panel3 is shown, with progress on Label2 and Label14.
    ''' </summary>
    Sub CHECKFIRTINOUT()
        Dim i As Object

        Call SetPanelvisible(True, Panel3)
        Call SetButtonEnable(False, btsearh)
        Call SetButtonEnable(False, ToolStripButton10)
        Dim day As Integer
        Try
            For Each i In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(i) = System.Windows.Forms.CheckState.Checked Then

                    ' The day count is the difference between the two pickers. For example, a
                    ' start on the 1st and an end on the 3rd at the same time of day give 2.
                    day = DateDiff(DateInterval.Day, System.Convert.ToDateTime(DateTimePicker1.Value), System.Convert.ToDateTime(DateTimePicker2.Value))

                    ' The loop is inclusive, so a count of 2 gives offsets 0, 1 and 2, three calls
                    ' in all. A negative count, where the end is before the start, runs no
                    ' iterations.
                    For x As Integer = 0 To day
                        Try
                            ' FIO receives the badge from cutstring and the day as
                            ' DateTime.ToString text, which follows the current culture's format.
                            FIO(cutstring(CheckedListBox1.Items(i)).ToString, DateTimePicker1.Value.AddDays(x).ToString)
                        Catch ex As Exception

                        End Try
                        Try
                            SetLabelbox(cutstringName(CheckedListBox1.Items(i)).ToString & "" & DateTimePicker1.Value.AddDays(x).ToString, Label2)
                        Catch ex As Exception

                        End Try
                        ' Label14 shows the DataGridView2 row count after each day, whether or not
                        ' FIO succeeded.
                        SetLabelbox(DataGridView2.Rows.Count, Label14)
                        ' Polled after each day. The UI is restored before the abort for the same
                        ' reason as in the realtime search.
                        If rset = True Then

                            Call SetPanelvisible(False, Panel3)
                            Call SetButtonEnable(True, btsearh)
                            Call SetButtonEnable(True, ToolStripButton10)
                            newThread.Abort()
                        End If
                    Next

                End If

            Next


        Catch ex As Exception

        End Try
        ' Final restore after all employees, or after an exception ended the loop early.
        Try
            Call SetPanelvisible(False, Panel3)
            Call SetButtonEnable(True, btsearh)
            Call SetButtonEnable(True, ToolStripButton10)
        Catch ex As Exception

        End Try
    End Sub


End Class
