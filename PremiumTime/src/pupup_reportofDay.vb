' Builds attendance and personnel reports for employees picked by company and department, and
' hands the data to a report viewer form. Choosing a company refills ComboBox2 with "all" plus
' that company's departments. Each department change resolves ids and refills CheckedListBox1 with
' checked "badge:name" items. Selecting a TreeView2 node stores its Name as the report key, and
' Button1 dispatches on that key. Most builders run one OleDb query over DBConn, keep the rows
' whose badge matches a checked item, copy them into a typed dataset table and open frm_ReportCal;
' the attendance builders also read both date pickers.
Imports PremiumTime.clsConn
Imports PremiumTime.mdtext
Imports System.Data.OleDb
Imports System.Math
''' <summary>
''' State shared between events is only the report key in _idReport and the WorkTime flag;
''' everything else is read back from the controls when a report runs.
''' </summary>
Public Class pupup_reportofDay
    ''' <summary>
    ''' Used by the Load handler to fill TreeView2 through ReportMenuOfDay before the WorkTime
    ''' check.
    ''' </summary>
    Dim zkmol As New Zkmodule
    ''' <summary>
    ''' Name of the TreeView2 node last selected, and the key Button1_Click switches on. Until a
    ''' node is selected it stays Nothing, which matches no Case and leads to the prompt message.
    ''' </summary>
    Private _idReport As String
    ''' <summary>
    ''' Set by the toolbar's calculate-working-time button: the tree then holds only node S1.
    ''' </summary>
    Public WorkTime As Boolean
    ''' <summary>
    ''' Order matters here. Company binds ComboBox1, whose SelectedIndexChanged runs Deportment.
    ''' Deportment's selection of index 0 in ComboBox2 then reloads the employee list, so the form
    ''' opens with the employees of the company ComboBox1 lands on, all checked. Every step swallows
    ''' its own exceptions, so a failed query leaves its control empty instead of stopping the load.
    ''' </summary>
    Private Sub pupup_reportofDay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Company()
        Catch ex As Exception

        End Try
        Try
        Catch ex As Exception

        End Try
        Try

            Button1.Text = m349
            btselects.Text = m251
            btcancel.Text = m252
            Label3.Text = m14
            Label4.Text = m221

            Label1.Text = m111
            Label2.Text = m112
        Catch ex As Exception

        End Try


        ' With CheckOnClick a single click toggles an item's check; otherwise the first click only
        ' selects the item.
        CheckedListBox1.CheckOnClick = True
        Try
            ' ReportMenuOfDay fills TreeView2 first; in WorkTime mode that content is discarded
            ' and replaced by the single node keyed "S1".
            zkmol.ReportMenuOfDay(TreeView2)
            If WorkTime Then
                TreeView2.Nodes.Clear()
                ' Assigning SelectedNode raises AfterSelect, which sets _idReport to "S1" and
                ' applies the S1 list layout, so Button1 runs SumTime without the user touching
                ' the tree.
                TreeView2.SelectedNode = TreeView2.Nodes.Add("S1", m7)
            End If
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Binds ComboBox1 to every COMPANY row, showing column 1 (COMNAMETH) and returning column 0
    ''' (COMID) as SelectedValue. When the table is empty, the combo keeps its earlier binding and
    ''' no department refill follows from here.
    ''' </summary>
    Public Sub Company()
        Try
            Dim I As Integer = 0
            Dim TD As New TreeNode
            Try
                ' TreeView1 is emptied here; DepartmenNode is what fills it with companies and
                ' departments.
                TreeView1.Nodes.Clear()
            Catch ex As Exception

            End Try
            Dim Sql As String = " SELECT  COMID, COMNAMETH"
            Sql += " FROM COMPANY"
            Dim da As New OleDbDataAdapter(Sql, DBConn)
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                ComboBox1.DisplayMember = ds.Tables(0).Columns(1).ColumnName
                ComboBox1.ValueMember = ds.Tables(0).Columns(0).ColumnName
                ComboBox1.DataSource = ds.Tables(0)
            End If

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills ComboBox2 with "all" at index 0, followed by the department names of the company in
    ''' ComboBox1 in query order. Index 0 is the entry FindDep_Com and EmployeeAll read as the whole
    ''' company. Only names are stored, so the department is later looked up again by name and
    ''' company id. Setting SelectedIndex to 0 after the clear raises ComboBox2's
    ''' SelectedIndexChanged, which reloads the employee list.
    ''' </summary>
    Public Sub Deportment()
        Try
            Dim I As Integer = 0

            Dim Sql As String = " SELECT   DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, DEPARTMENTS.SUPDEPTID"
            Sql += " FROM COMPANY INNER JOIN"
            Sql += "   DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID"
            Sql += "  WHERE  DEPARTMENTS.COMID =?"
            Dim da As New OleDbDataAdapter(Sql, DBConn)
            ' Convert.ToString turns a missing selection into an empty string, so the query then
            ' returns no rows and the "all"-only branch runs.
            da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(ComboBox1.SelectedValue))
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                ComboBox2.Items.Clear()
                ComboBox2.Items.Add("all")
                For I = 0 To ds.Tables(0).Rows.Count - 1
                    ComboBox2.Items.Add(ds.Tables(0).Rows(I).Item(1))
                Next
                ComboBox2.SelectedIndex = 0
            Else

                ' A company without departments still gets the "all" entry and a selection, so the
                ' employee list is refreshed for it too.
                ComboBox2.Items.Clear()
                ComboBox2.Items.Add("all")
                ComboBox2.SelectedIndex = 0
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Resolves the company id and department id for the current combo choices into its ByRef
    ''' arguments. With a department chosen, it queries by department name within the selected
    ''' company and takes the first row. With "all", it queries by company name and returns depID
    ''' -1, the value sNameFunction reads as the whole company. When no row comes back, it falls
    ''' back to ComboBox1.SelectedValue and -1. If anything throws, the arguments keep whatever the
    ''' caller passed.
    ''' </summary>
    Sub FindDep_Com(ByRef comID As String, ByRef depID As Integer)
        Try
            Dim I As Integer = 0
            Dim Sql As String = " SELECT   DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, DEPARTMENTS.SUPDEPTID,COMPANY.COMNAMETH,COMPANY.COMID"
            Sql += " FROM COMPANY INNER JOIN"
            Sql += "   DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID"
            Dim filterValue As String
            ' Index 0 is the "all" entry from Deportment, so any other index means a named
            ' department.
            If ComboBox2.SelectedIndex <> 0 Then
                Sql += " WHERE DEPARTMENTS.DEPTNAME =? AND DEPARTMENTS.COMID =?"
                filterValue = ComboBox2.Text
            Else
                Sql += " WHERE COMPANY.COMNAMETH =?"
                filterValue = ComboBox1.Text
            End If
            Dim da As New OleDbDataAdapter(Sql, DBConn)
            ' A Nothing text is sent as an empty string rather than leaving the first parameter
            ' without a value.
            da.SelectCommand.Parameters.AddWithValue("?", If(filterValue, ""))
            ' OleDb binds parameters by position, not by name, so the company id must be added
            ' after the department name to follow the order of the ? marks. The "all" query has a
            ' single mark and gets no second value.
            If ComboBox2.SelectedIndex <> 0 Then da.SelectCommand.Parameters.AddWithValue("?", Convert.ToString(ComboBox1.SelectedValue))
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                Try
                    If ComboBox2.SelectedIndex <> 0 Then
                        ' When several departments of the company share a name, the first
                        ' returned row decides both ids.
                        comID = ds.Tables(0).Rows(0)("COMID")
                        depID = ds.Tables(0).Rows(0)("DEPTID")

                    Else
                        ' Whole company: -1 fails the above-zero test in sNameFunction, so the
                        ' employee list is then filtered by COMID.
                        comID = ds.Tables(0).Rows(0)("COMID")
                        depID = -1
                    End If
                Catch ex As Exception

                End Try
            Else
                Try
                    ' The inner join drops companies that have no departments, so for such a
                    ' company the name query is empty and the id is taken straight from ComboBox1.
                    comID = ComboBox1.SelectedValue.ToString
                    depID = -1
                Catch ex As Exception

                End Try
            End If


        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds TreeView1 with one root per company, keyed by COMID, each holding its departments
    ''' keyed by DEPTID, and then expands everything. One department query runs per company. A
    ''' failing department query is caught inside the loop, so that company keeps an empty root and
    ''' the other companies are still filled.
    ''' </summary>
    Public Sub DepartmenNode()
        Try
            Dim I As Integer = 0

            Dim TD As New TreeNode
            Try
                TreeView1.Nodes.Clear()
            Catch ex As Exception

            End Try
            Dim Sql As String = " SELECT  COMID, COMNAMETH"
            Sql += " FROM COMPANY"
            Dim da As New OleDbDataAdapter(Sql, DBConn)
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            Dim ND1 As New TreeNode
            If ds.Tables(0).Rows.Count <> 0 Then
                For I = 0 To ds.Tables(0).Rows.Count - 1
                    TreeView1.Nodes.Add(ds.Tables(0).Rows(I)("COMID").ToString, ds.Tables(0).Rows(I)("COMNAMETH").ToString)
                    Try
                        Sql = " SELECT     COMPANY.COMID, COMPANY.COMNAMETH, DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, DEPARTMENTS.SUPDEPTID"
                        Sql += " FROM COMPANY INNER JOIN"
                        Sql += "   DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID"
                        Sql += "  WHERE  DEPARTMENTS.COMID =?"
                        Dim da1 As New OleDbDataAdapter(Sql, DBConn)
                        da1.SelectCommand.Parameters.AddWithValue("?", ds.Tables(0).Rows(I)("COMID").ToString)
                        Dim ds1 As New DataSet
                        da1.Fill(ds1, "Tdp")
                        If ds1.Tables(0).Rows.Count <> 0 Then
                            For N = 0 To ds1.Tables(0).Rows.Count - 1
                                ' Nodes(I) relies on that index match; adding roots anywhere
                                ' before this loop would attach departments to the wrong company.
                                TreeView1.Nodes(I).Nodes.Add(ds1.Tables(0).Rows(N)("DEPTID").ToString, ds1.Tables(0).Rows(N)("DEPTNAME").ToString)

                            Next
                        End If

                    Catch ex As Exception

                    End Try
                Next
                TreeView1.ExpandAll()
            End If


        Catch ex As Exception

        End Try
    End Sub
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Refills CheckedListBox1 with the employees of department sDep when it is above 0, or of
    ''' company sCom otherwise, each as a checked "badge:name" item. Rows are ordered by the badge
    ''' converted with int(), so badge 9 comes before 10 instead of after it. The report builders
    ''' later compare the badge part of each item with their query rows, so this item format is what
    ''' links the two. Any failure leaves the list cleared.
    ''' </summary>
    Private Function sNameFunction(ByVal sCom As String, ByVal sDep As String)

        Try
            ' Clearing first means a failed query shows an empty list rather than the previous
            ' department's employees.
            CheckedListBox1.Items.Clear()

        Catch ex As Exception

        End Try

        Try

            Dim sStr As String = ""
            sStr = "  SELECT USERINFO.Badgenumber, USERINFO.SSN, USERINFO.Name, USERINFO.Gender, USERINFO.TITLE, USERINFO.FPHONE, USERINFO.BIRTHDAY, USERINFO.HIREDDAY, USERINFO.street, USERINFO.CITY, USERINFO.STATE, USERINFO.ZIP, USERINFO.OPHONE, DEPARTMENTS.DEPTNAME, USERINFO.MINZU, USERINFO.CardNo, USERINFO.privilege, COMPANY.COMID, COMPANY.COMNAMETH"
            sStr += " FROM (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
            Dim byCompany As Boolean = False
            ' sDep arrives as the text of FindDep_Com's integer, so "-1" takes the company branch
            ' and a positive id takes the department branch. A non-numeric sDep makes CDbl throw,
            ' and the outer handler leaves the list empty.
            If CDbl(sDep) > 0 Then
                Try
                    ' A value such as 3000000000 passes CDbl but overflows CInt, so the catch
                    ' switches to the company filter and flags that a parameter is needed.
                    sStr += " Where USERINFO.DEFAULTDEPTID= " & CInt(sDep) & " ORDER BY int(Badgenumber) "
                Catch ex As Exception
                    sStr += " Where COMPANY.COMID= ? ORDER BY int(Badgenumber) "
                    byCompany = True
                End Try
            Else
                sStr += " Where COMPANY.COMID= ? ORDER BY int(Badgenumber) "
                byCompany = True
            End If

            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
            ' The parameter is added only when the text holds a ? mark, since the department
            ' branch inlines its id.
            If byCompany Then
                da.SelectCommand.Parameters.AddWithValue("?", If(sCom, ""))
            End If
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                For t = 0 To ds.Tables(0).Rows.Count - 1
                    ' Items start checked, so a fresh list includes every employee in every report
                    ' until the user unchecks some.
                    CheckedListBox1.Items.Add(ds.Tables(0).Rows(t).Item("Badgenumber").ToString & ":" & ds.Tables(0).Rows(t).Item("Name").ToString, True)
                Next
            End If
        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Tracks the report choice: the form title takes the node text, and _idReport takes the node
    ''' Name, which is the key Button1 switches on. Each step has its own handler, so a failure in
    ''' one does not stop the next.
    ''' </summary>
    Private Sub TreeView2_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView2.AfterSelect
        Try
            Me.Text = TreeView2.SelectedNode.Text
        Catch ex As Exception

        End Try

        Try
            _idReport = TreeView2.SelectedNode.Name
        Catch ex As Exception

        End Try




        Try
            ' The A5 and S1 layout moves the list down to y 100 and shrinks it to 100 high, and both
            ' layouts end at y 200. Only this layout uncovers the date pickers at y 52 and 78.
            ' Otherwise the list sits over them, because it is added to Controls first and so is
            ' drawn on top.
            If _idReport = "A5" Or _idReport = "S1" Then
                CheckedListBox1.Height = 100
                CheckedListBox1.Location = New Point(300, 100)
            Else
                CheckedListBox1.Height = 148
                CheckedListBox1.Location = New Point(300, 52)
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the report builder for the key in _idReport. B1 and B2 run the same raw-attendance
    ''' builder. Only the S1 branch shows an error message; exceptions from the other builders are
    ''' caught and dropped, so the user sees no report and no message. An unknown or unset key gets
    ''' the prompt to choose a report.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Select Case _idReport

                Case "A1"
                    Try
                        EmployeeAll()
                    Catch ex As Exception

                    End Try
                Case "A2"
                    Try
                        Employee()
                    Catch ex As Exception

                    End Try
                Case "A3"
                    Try
                        Holydays()
                    Catch ex As Exception
                    End Try
                Case "A4"
                    Try
                        EmpLeave()
                    Catch ex As Exception
                    End Try
                Case "A5"
                    Try
                        AttendanceReport()
                    Catch ex As Exception

                    End Try
                Case "B1"
                    Try
                        SerchOnValueRealtime()
                    Catch ex As Exception

                    End Try
                Case "B2"
                    Try
                        SerchOnValueRealtime()
                    Catch ex As Exception

                    End Try
                Case "S1"
                    Try
                        SumTime()
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
                    End Try

                Case Else
                    MsgBox("Please Select report")
            End Select

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds the leave report from every leave record joined to its employee, department and leave
    ''' class, with no date or department filter; the checked list alone decides whose rows are
    ''' kept. Matching rows go into the "Leave" table of a new DataSet1 by column positions 0 to 7.
    ''' They are grouped in the order of the checked items and, within each group, kept in query
    ''' order. Because LEAVECLASS is inner-joined, leave rows whose symbol has no class never
    ''' appear. When the query returns no rows, no report opens.
    ''' </summary>
    Sub EmpLeave()
        ProgressBar1.Visible = True
        Dim sStr As String = "   SELECT USERINFO.Badgenumber, USERINFO.SSN, USERINFO.Name, USER_SPEDAY.STARTSPECDAY, USER_SPEDAY.ENDSPECDAY, USER_SPEDAY.YUANYING, USER_SPEDAY.DATE, USER_SPEDAY.SPCHECK, USER_SPEDAY.SPVALUE, USER_SPEDAY.TStart, USER_SPEDAY.TStop, LEAVECLASS.LEAVENAME, LEAVECLASS.REPORTSYMBOL, DEPARTMENTS.DEPTNAME, DEPARTMENTS.DEPTID"
        sStr += " FROM ((USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN USER_SPEDAY ON USERINFO.Badgenumber = USER_SPEDAY.Badgenumber) INNER JOIN LEAVECLASS ON USER_SPEDAY.REPORTSYMBL = LEAVECLASS.REPORTSYMBOL"
        Try

        Catch ex As Exception

        End Try

        Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
        Dim ds As DataSet = New DataSet
        Dim dt As DataRow
        Dim sDset As New DataSet1
        da.Fill(ds, "Tb")
        If ds.Tables(0).Rows.Count <> 0 Then
            ' The bar's maximum is the number of fetched rows, but the bar steps only for rows
            ' that match a checked badge, so it can stop short of full.
            ProgressBar1.Maximum = ds.Tables(0).Rows.Count

            ' CheckedIndices also lists indeterminate items, so the state test keeps only fully
            ' checked ones. Each checked item scans all fetched rows, so the work grows with
            ' checked items times rows.
            For Each n In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(n) = CheckState.Checked Then
                    For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                        ' The row's badge text is compared with what cutstring returns for the
                        ' "badge:name" item text, so the badges must match exactly as strings.
                        If ds.Tables(0).Rows(I).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(n)).ToString() Then
                            dt = sDset.Tables("Leave").NewRow()
                            Try
                                dt(0) = ds.Tables(0).Rows(I).Item("Badgenumber").ToString()
                            Catch ex As Exception
                                dt(0) = ""
                            End Try

                            Try
                                dt(1) = ds.Tables(0).Rows(I).Item("SSN").ToString
                            Catch ex As Exception
                                dt(1) = ""
                            End Try

                            Try
                                dt(2) = ds.Tables(0).Rows(I).Item("NAME").ToString
                            Catch ex As Exception
                                dt(2) = ""
                            End Try


                            Try
                                ' Dates are written as dd/MM/yyyy whatever the machine culture. A
                                ' DBNull or non-date value makes CDate throw, and the cell becomes
                                ' empty.
                                dt(3) = CDate(ds.Tables(0).Rows(I).Item("STARTSPECDAY")).ToString("dd/MM/yyyy")
                            Catch ex As Exception
                                dt(3) = ""
                            End Try

                            Try
                                dt(4) = CDate(ds.Tables(0).Rows(I).Item("ENDSPECDAY")).ToString("dd/MM/yyyy")
                            Catch ex As Exception
                                dt(4) = ""
                            End Try

                            Try
                                dt(5) = ds.Tables(0).Rows(I).Item("YUANYING").ToString
                            Catch ex As Exception
                                dt(5) = ""
                            End Try
                            Try
                                ' FormatDateTime with vbShortTime keeps only hours and minutes in
                                ' 24-hour form; a null start time throws and gives an empty cell.
                                dt(6) = FormatDateTime(ds.Tables(0).Rows(I).Item("TStart"), vbShortTime)
                            Catch ex As Exception
                                dt(6) = ""
                            End Try
                            Try
                                dt(7) = FormatDateTime(ds.Tables(0).Rows(I).Item("TStop"), vbShortTime)
                            Catch ex As Exception
                                dt(7) = ""
                            End Try

                            sDset.Tables("Leave").Rows.Add(dt)


                            ProgressBar1.PerformStep()
                        End If
                    Next
                End If
            Next
            ProgressBar1.Visible = False
            ProgressBar1.Visible = False
            ' frm_ReportCal receives the filled dataset, the heading, the name of the table to
            ' bind and the report file to load.
            Dim fm As New frm_ReportCal
            fm.sDset = sDset
            fm.sHDText = "EMPLOYEE LEAVE"
            fm.sDtname = "Leave"
            fm.sRptName = "A_LEAVE.rpt"
            fm.ShowDialog()
        End If

    End Sub
    ''' <summary>
    ''' Lists every holiday, ordered by start time, into DataSet1's "DataTable1" as a name and a
    ''' dd/MM/yyyy start date, with no employee or date filter. The viewer opens even when there are
    ''' no holidays, showing an empty table. The progress bar is hidden at the end on every path.
    ''' </summary>
    Sub Holydays()
        ProgressBar1.Visible = True

        Try
            Dim sStr As String = ""
            sStr = " SELECT HOLIDAYS.*"
            sStr += "  FROM HOLIDAYS ORDER BY STARTTIME ASC"
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
            Dim ds As DataSet = New DataSet
            Dim dt As DataRow
            Dim sDset As New DataSet1
            da.Fill(ds, "Tb")

            If ds.Tables(0).Rows.Count <> 0 Then
                ProgressBar1.Maximum = ds.Tables(0).Rows.Count
                For I = 0 To ds.Tables(0).Rows.Count - 1
                    dt = sDset.Tables("DataTable1").NewRow()
                    dt(0) = ds.Tables(0).Rows(I).Item("HOLIDAYNAME").ToString
                    ' A null start time makes CDate throw; this step has no handler of its own, so
                    ' the outer catch ends the build and no report opens.
                    dt(1) = CDate(ds.Tables(0).Rows(I).Item("STARTTIME")).ToString("dd/MM/yyyy")
                    sDset.Tables("DataTable1").Rows.Add(dt)
                    ProgressBar1.PerformStep()
                Next


            End If
            Try
                ProgressBar1.Visible = False
                Dim fm As New frm_ReportCal
                fm.sDset = sDset
                fm.sHDText = "HOLIDAY OF YEARS"
                fm.sDtname = "DataTable1"
                fm.sRptName = "A_HOLIDAY.rpt"
                fm.ShowDialog()
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the short employee list for checked employees into DataSet1's "DataTable3". With a
    ''' department chosen, the query is limited to that department's id. With "all", it fetches
    ''' every employee and the checked list alone filters. The viewer opens even if nothing matched.
    ''' </summary>
    Sub EmployeeAll()

        ProgressBar1.Visible = True

        Try
            Try

            Catch ex As Exception

            End Try
            Dim sStr As String = ""
            sStr = " SELECT USERINFO.*, DEPARTMENTS.DEPTNAME"
            sStr += "  FROM USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID "
            ' Index 0 is "all", so only a named department narrows the query.
            If ComboBox2.SelectedIndex <> 0 Then
                Dim comID As String
                Dim depID As Integer
                Try

                    FindDep_Com(comID, depID)

                    ' depID is inlined as a number; when FindDep_Com finds no matching department
                    ' it sets -1, so the query then asks for DEPTID -1.
                    sStr += "  WHERE  DEPARTMENTS.DEPTID=" & depID
                Catch ex As Exception

                End Try


            End If
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
            Dim ds As DataSet = New DataSet
            Dim dt As DataRow
            Dim sDset As New DataSet1
            da.Fill(ds, "Tb")

            If ds.Tables(0).Rows.Count <> 0 Then
                ProgressBar1.Maximum = ds.Tables(0).Rows.Count
                For Each n In CheckedListBox1.CheckedIndices
                    If CheckedListBox1.GetItemCheckState(n) = CheckState.Checked Then
                        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                            If ds.Tables(0).Rows(I).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(n)).ToString() Then
                                dt = sDset.Tables("DataTable3").NewRow()
                                Try
                                    ' Badge numbers are zero-padded to at least five digits, so
                                    ' "42" becomes "00042". A non-numeric badge makes CInt throw
                                    ' and leaves the cell empty.
                                    dt(0) = Format(CInt(ds.Tables(0).Rows(I).Item("Badgenumber").ToString()), "#00000")
                                Catch ex As Exception
                                    dt(0) = ""
                                End Try
                                Try
                                    dt(1) = ds.Tables(0).Rows(I).Item("SSN").ToString
                                Catch ex As Exception
                                    dt(0) = ""
                                End Try

                                Try
                                    dt(2) = ds.Tables(0).Rows(I).Item("Name").ToString
                                Catch ex As Exception
                                    dt(2) = ""
                                End Try


                                Try
                                    dt(3) = ds.Tables(0).Rows(I).Item("Gender").ToString
                                Catch ex As Exception
                                    dt(3) = ""
                                End Try

                                Try
                                    dt(4) = CDate(ds.Tables(0).Rows(I).Item("BIRTHDAY")).ToString("dd/MM/yyyy")
                                Catch ex As Exception
                                    dt(4) = ""
                                End Try

                                Try
                                    dt(5) = CDate(ds.Tables(0).Rows(I).Item("HIREDDAY")).ToString("dd/MM/yyyy")
                                Catch ex As Exception
                                    dt(5) = ""
                                End Try

                                Try
                                    dt(6) = ds.Tables(0).Rows(I).Item("DEPTNAME").ToString
                                Catch ex As Exception
                                    dt(6) = ""
                                End Try

                                sDset.Tables("DataTable3").Rows.Add(dt)
                                ProgressBar1.PerformStep()
                            End If
                        Next
                    End If
                Next



            End If
            Try
                ProgressBar1.Visible = False
                Dim fm As New frm_ReportCal
                fm.sDset = sDset
                fm.sHDText = "Employee Report"
                fm.sDtname = "DataTable3"
                fm.sRptName = "A_EMP001.rpt"
                fm.ShowDialog()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
        ProgressBar1.Visible = False
    End Sub
    ''' <summary>
    ''' Builds the detailed employee record, including company address, codes, photo and logo, into
    ''' DataSetRPT's "Employeeall" table by column name. It covers checked employees across all
    ''' companies, fetched by one join. No report opens when the query returns nothing.
    ''' </summary>
    Sub Employee()

        ProgressBar1.Visible = True

        Dim sStr As String = " SELECT USERINFO.*, DEPARTMENTS.DEPTNAME, COMPANY.*"
        sStr += "  FROM USERINFO INNER JOIN (COMPANY INNER JOIN DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID) ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID"
        ' DoEvents processes pending window messages, so the progress bar just made visible can
        ' paint before the query blocks the UI thread.
        Application.DoEvents()
        Try

        Catch ex As Exception

        End Try
        Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
        Dim ds As DataSet = New DataSet
        Dim dt As DataRow
        Dim sDset As New DataSetRPT
        da.Fill(ds, "Tb")
        If ds.Tables(0).Rows.Count <> 0 Then
            ProgressBar1.Maximum = ds.Tables(0).Rows.Count
            For Each n In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(n) = CheckState.Checked Then
                    For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                        If ds.Tables(0).Rows(I).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(n)).ToString() Then
                            dt = sDset.Tables("Employeeall").NewRow()
                            Try
                                ' USERID is padded the same way as badge numbers, so 7 becomes
                                ' "00007".
                                dt("USERID") = Format(CInt(ds.Tables(0).Rows(I).Item("USERID").ToString()), "#00000")
                            Catch ex As Exception
                                dt("USERID") = ""
                            End Try
                            Try
                                dt("Badgenumber") = ds.Tables(0).Rows(I).Item("Badgenumber").ToString()
                            Catch ex As Exception
                                dt("Badgenumber") = ""
                            End Try

                            Try
                                dt("SSN") = ds.Tables(0).Rows(I).Item("SSN").ToString
                            Catch ex As Exception
                                dt("SSN") = ""
                            End Try

                            Try
                                dt("Name") = ds.Tables(0).Rows(I).Item("Name").ToString
                            Catch ex As Exception
                                dt("Name") = ""
                            End Try


                            Try
                                dt("Gender") = ds.Tables(0).Rows(I).Item("Gender").ToString
                            Catch ex As Exception
                                dt("Gender") = ""
                            End Try
                            Try
                                dt("TITLE") = ds.Tables(0).Rows(I).Item("TITLE").ToString
                            Catch ex As Exception
                                dt("TITLE") = ""
                            End Try
                            Try
                                dt("PAGER") = ds.Tables(0).Rows(I).Item("PAGER").ToString
                            Catch ex As Exception
                                dt("PAGER") = ""
                            End Try
                            Try
                                dt("BIRTHDAY") = CDate(ds.Tables(0).Rows(I).Item("BIRTHDAY")).ToString("dd/MM/yyyy")
                            Catch ex As Exception
                                dt("BIRTHDAY") = ""
                            End Try

                            Try
                                dt("HIREDDAY") = CDate(ds.Tables(0).Rows(I).Item("HIREDDAY")).ToString("dd/MM/yyyy")
                            Catch ex As Exception
                                dt("HIREDDAY") = ""
                            End Try
                            Try
                                dt("street") = ds.Tables(0).Rows(I).Item("street").ToString
                            Catch ex As Exception
                                dt("street") = ""
                            End Try
                            Try
                                dt("CITY") = ds.Tables(0).Rows(I).Item("CITY").ToString
                            Catch ex As Exception
                                dt("CITY") = ""
                            End Try
                            Try
                                dt("STATE") = ds.Tables(0).Rows(I).Item("STATE").ToString
                            Catch ex As Exception
                                dt("STATE") = ""
                            End Try
                            Try
                                dt("ZIP") = ds.Tables(0).Rows(I).Item("ZIP").ToString
                            Catch ex As Exception
                                dt("ZIP") = ""
                            End Try
                            Try
                                dt("OPHONE") = ds.Tables(0).Rows(I).Item("OPHONE").ToString
                            Catch ex As Exception
                                dt("OPHONE") = ""
                            End Try
                            Try
                                dt("FPHONE") = ds.Tables(0).Rows(I).Item("FPHONE").ToString
                            Catch ex As Exception
                                dt("FPHONE") = ""
                            End Try
                            Try
                                ' Photo bytes are copied as they are; a DBNull photo cannot be
                                ' cast to Byte(), so the column keeps its default value.
                                dt("PHOTO") = CType(ds.Tables(0).Rows(I).Item("PHOTO"), Byte())
                            Catch ex As Exception

                            End Try
                            Try
                                dt("CardNo") = ds.Tables(0).Rows(I).Item("CardNo").ToString
                            Catch ex As Exception
                                dt("CardNo") = ""
                            End Try
                            Try
                                dt("DEPTID") = ds.Tables(0).Rows(I).Item("DEPTID").ToString
                            Catch ex As Exception
                                dt("DEPTID") = ""
                            End Try
                            Try
                                dt("DEPTNAME") = ds.Tables(0).Rows(I).Item("DEPTNAME").ToString
                            Catch ex As Exception
                                dt("DEPTNAME") = ""
                            End Try
                            Try

                                dt("COMID") = ds.Tables(0).Rows(I).Item("COMID").ToString
                            Catch ex As Exception
                                dt("COMID") = ""
                            End Try

                            Try
                                dt("COMNAMETH") = ds.Tables(0).Rows(I).Item("COMNAMETH").ToString
                            Catch ex As Exception
                                dt("COMNAMETH") = ""
                            End Try
                            Try
                                dt("ADDRESSTH1") = ds.Tables(0).Rows(I).Item("ADDRESSTH1").ToString
                            Catch ex As Exception
                                dt("ADDRESSTH1") = ""
                            End Try
                            Try
                                dt("ADDRESSTH2") = ds.Tables(0).Rows(I).Item("ADDRESSTH2").ToString
                            Catch ex As Exception
                                dt("ADDRESSTH2") = ""
                            End Try
                            Try
                                dt("PROVICETH") = ds.Tables(0).Rows(I).Item("PROVICETH").ToString
                            Catch ex As Exception
                                dt("PROVICETH") = ""
                            End Try
                            Try
                                dt("ZIPCODETH") = ds.Tables(0).Rows(I).Item("ZIPCODETH").ToString
                            Catch ex As Exception
                                dt("ZIPCODETH") = ""
                            End Try
                            Try
                                dt("PHONE") = ds.Tables(0).Rows(I).Item("PHONE").ToString
                            Catch ex As Exception
                                dt("PHONE") = ""
                            End Try
                            Try
                                dt("FAX") = ds.Tables(0).Rows(I).Item("FAX").ToString
                            Catch ex As Exception
                                dt("FAX") = ""
                            End Try
                            Try
                                dt("CODENUMBER") = ds.Tables(0).Rows(I).Item("CODENUMBER").ToString
                            Catch ex As Exception
                                dt("CODENUMBER") = ""
                            End Try
                            Try
                                dt("CODETAX") = ds.Tables(0).Rows(I).Item("CODETAX").ToString
                            Catch ex As Exception
                                dt("CODETAX") = ""
                            End Try
                            Try
                                dt("CODESOCIAL") = ds.Tables(0).Rows(I).Item("CODESOCIAL").ToString
                            Catch ex As Exception
                                dt("CODESOCIAL") = ""
                            End Try
                            Try
                                dt("CODEBANK") = ds.Tables(0).Rows(I).Item("CODEBANK").ToString
                            Catch ex As Exception
                                dt("CODEBANK") = ""
                            End Try
                            Try
                                dt("COMLOGO") = CType(ds.Tables(0).Rows(I).Item("COMLOGO"), Byte())
                            Catch ex As Exception

                            End Try
                            sDset.Tables("Employeeall").Rows.Add(dt)
                            ProgressBar1.PerformStep()
                        End If
                    Next
                End If
            Next

            ProgressBar1.Visible = False
            ProgressBar1.Visible = False
            Dim frm As New frm_ReportCal
            frm.sDset = sDset
            frm.sHDText = "Employee Detail"

            frm.sDtname = "Employeeall"
            frm.sRptName = "A_EMP002.rpt"

            frm.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Builds the raw punch report: every check-in/out record inside the picked date range, joined
    ''' to its employee and department, for checked employees. The rows go into DataSetRPT's
    ''' "_rowdata" table as badge, SSN, name, department and punch time. They are grouped by checked
    ''' item and, because the query sorts by CHECKTIME, ordered by punch time within each group. The
    ''' viewer opens even when nothing matched.
    ''' </summary>
    Sub SerchOnValueRealtime()

        Try
        Catch ex As Exception

        End Try
        Dim sDset As New DataSetRPT
        Dim dt As DataRow
        ProgressBar1.Visible = True
        Try
            Dim sStr As String = ""
            sStr = " SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, CHECKINOUT.SENSORID,USERINFO.CardNo, USERINFO.DEFAULTDEPTID,DEPARTMENTS.DEPTNAME, CHECKINOUT.CHECKTIME"
            sStr += " FROM CHECKINOUT INNER JOIN (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) ON CHECKINOUT.USERID = USERINFO.USERID"
            sStr += " Where (CHECKINOUT.CHECKTIME  between ? And ?)"
            sStr += " ORDER by CHECKINOUT.CHECKTIME ASC "
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)
            ' The time part of the first picker is dropped, so a pick at 14:20 still starts the
            ' range at midnight of that day.
            da.SelectCommand.Parameters.Add("?", OleDbType.Date).Value = DateTimePicker1.Value.Date
            ' The range runs from midnight of the first picker's date to 23:59:59 of the second
            ' picker's date, with both ends inclusive under BETWEEN.
            da.SelectCommand.Parameters.Add("?", OleDbType.Date).Value = DateTimePicker2.Value.Date.AddHours(23).AddMinutes(59).AddSeconds(59)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "Tdp")
            If ds.Tables(0).Rows.Count <> 0 Then
                ProgressBar1.Maximum = ds.Tables(0).Rows.Count
                For Each M In CheckedListBox1.CheckedIndices
                    If CheckedListBox1.GetItemCheckState(M) = CheckState.Checked Then
                        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1
                            If ds.Tables(0).Rows(I).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(M)).ToString() Then
                                Dim Checktime As String = ""
                                Dim TStop As String = ""
                                Dim Tstart As String = ""
                                Dim TTime As String = ""
                                dt = sDset.Tables("_rowdata").NewRow()
                                Try
                                    dt("_r1") = ds.Tables(0).Rows(I).Item("Badgenumber").ToString()
                                Catch ex As Exception
                                    dt("_r1") = ""
                                End Try
                                Try
                                    dt("_r2") = ds.Tables(0).Rows(I).Item("SSN").ToString()
                                Catch ex As Exception
                                    dt("_r2") = ""
                                End Try
                                Try
                                    dt("_r3") = ds.Tables(0).Rows(I).Item("Name").ToString()
                                Catch ex As Exception
                                    dt("_r3") = ""
                                End Try
                                Try
                                    dt("_r4") = ds.Tables(0).Rows(I).Item("DEPTNAME").ToString()
                                Catch ex As Exception
                                    dt("_r4") = ""
                                End Try
                                Try
                                    ' Punch time is formatted with a 24-hour clock and seconds,
                                    ' for example 08:05:09.
                                    dt("_r5") = Format(ds.Tables(0).Rows(I).Item("CHECKTIME"), "dd/MM/yyyy HH:mm:ss")
                                Catch ex As Exception
                                    dt("_r5") = ""
                                End Try

                                sDset.Tables("_rowdata").Rows.Add(dt)
                                ProgressBar1.PerformStep()
                            End If
                        Next
                    End If
                Next

            End If
            Try
                ProgressBar1.Visible = False
                Dim fm As New frm_ReportCal
                fm.sDset = sDset
                fm.sHDText = "Raw Attendance All"
                fm.sDtname = "_rowdata"
                fm.sRptName = "A_ATT001.rpt"
                fm.ShowDialog()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Any change of department resolves the ids and rebuilds the employee list, which resets every
    ''' item to checked. depID is an Integer passed where sNameFunction takes a String, so -1
    ''' arrives as "-1".
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            Dim comID As String
            Dim depID As Integer
            FindDep_Com(comID, depID)

            sNameFunction(comID, depID)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Collects the checked badges for the attendance summary and passes them, with the date range,
    ''' to frm_attendanceReport. The range is checked first; an invalid range shows a message and
    ''' returns without running the query. The badge list is a comma-separated run of quoted values,
    ''' and the dates are handed over as month-first strings.
    ''' </summary>
    Private Sub AttendanceReport()
        ProgressBar1.Visible = True
        Dim sStr As String = "   SELECT * FROM USERINFO "

        Dim da As OleDbDataAdapter = New OleDbDataAdapter(sStr, DBConn)

        Dim ds As DataSet = New DataSet
        Dim dt As DataRow
        Dim sDset As New DataSet1
        Dim sBadgenumber As String = ""
        ' Full DateTime values are compared, time of day included, so an end that is earlier on
        ' the same day also fails.
        If DateTimePicker2.Value < DateTimePicker1.Value Then
            MsgBox("เวลาเริ่มต้นต้องมากกว่าช่วงเวลาสิ้นสุด")

        Else
            ' Within one month the day difference must be at least 6, so the 1st to the 7th is
            ' accepted and the 1st to the 6th is rejected. Months are counted across years.
            Dim months As Long = DateDiff(DateInterval.Month, DateTimePicker1.Value, DateTimePicker2.Value)
            If months = 0 Then
                If DateTimePicker2.Value.Day - DateTimePicker1.Value.Day < 6 Then
                    MsgBox("ช่วงเวลาอย่างน้อย 1 สัปดาห์")
                    Exit Sub
                End If
            ElseIf months > 0 Then
                ' In the next month the end day must be below the start day, so the 15th to the
                ' 14th of the next month is accepted and the 15th to the 15th is rejected; a
                ' later month is always rejected.
                If months > 1 OrElse DateTimePicker2.Value.Day >= DateTimePicker1.Value.Day Then
                    MsgBox("สามารถกำหมดช่วงได้ไม่เกิน 1 รอบเดือน")
                    Exit Sub
                End If
            End If

            da.Fill(ds, "Tb")
            ' Only badges that are both checked and present in USERINFO enter the list; if no
            ' checked item matches, an empty list is handed over.
            If ds.Tables(0).Rows.Count <> 0 Then
                ProgressBar1.Maximum = ds.Tables(0).Rows.Count
                For Each n In CheckedListBox1.CheckedIndices
                    If CheckedListBox1.GetItemCheckState(n) = CheckState.Checked Then
                        For I As Integer = 0 To ds.Tables(0).Rows.Count - 1

                            If ds.Tables(0).Rows(I).Item("Badgenumber").ToString = cutstring(CheckedListBox1.Items(n)).ToString() Then

                                ' A comma goes before every badge except the first, so "101" gives
                                ' '101' and then "205" gives '101','205'.
                                If Not String.IsNullOrEmpty(sBadgenumber) Then
                                    sBadgenumber += ","
                                End If
                                sBadgenumber += "'" & ds.Tables(0).Rows(I).Item("Badgenumber").ToString & "'"

                            End If
                        Next
                    End If
                Next

                ProgressBar1.Visible = False


                ProgressBar1.Visible = False
                Dim frm As New frm_attendanceReport
                ' The en-US culture pins the slash separator and the month-first order, so the
                ' strings do not change with the machine's date settings.
                Dim provider As System.Globalization.CultureInfo = New System.Globalization.CultureInfo("en-US")

                frm_attendanceReport.DayEnd = DateTimePicker2.Value.ToString("MM/dd/yyyy", provider)
                frm_attendanceReport.DayStart = DateTimePicker1.Value.ToString("MM/dd/yyyy", provider)
                frm_attendanceReport.Comm = sBadgenumber
                frm.Text = m420
                frm.ShowDialog()

            End If
        End If
    End Sub
    ''' <summary>
    ''' Working time of the checked employees over the picked dates, day by day and in total.
    ''' </summary>
    Sub SumTime()
        ' Badges are taken from every index in CheckedIndices with no check-state test, unlike the
        ' other builders.
        Dim sBadge As New List(Of String)
        For Each n In CheckedListBox1.CheckedIndices
            sBadge.Add(cutstring(CheckedListBox1.Items(n)))
        Next
        Dim fm As New frm_ReportCal
        ' Both bounds are passed as dates at midnight. How the range is summed is left to
        ' SumTimeWork, whose dataset goes straight to the viewer with an empty table name.
        fm.sDset = SumTimeWork(sBadge, DateTimePicker1.Value.Date, DateTimePicker2.Value.Date)
        fm.sHDText = m7
        fm.sDtname = ""
        fm.sRptName = "A_SUMTIME.rpt"
        fm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Checks every item, so the next report includes the whole list.
    ''' </summary>
    Private Sub btselects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btselects.Click
        Try
            For I As Integer = 0 To CheckedListBox1.Items.Count - 1

                CheckedListBox1.SetItemChecked(I, True)
            Next
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Unchecks every item, so a report run then matches no badges.
    ''' </summary>
    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            For I As Integer = 0 To CheckedListBox1.Items.Count - 1

                CheckedListBox1.SetItemChecked(I, False)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Me.Close()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A company change refills ComboBox2, and its selection of "all" in turn reloads the employee
    ''' list for the new company.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Deportment()
    End Sub
End Class
