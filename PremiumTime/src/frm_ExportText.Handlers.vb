' Builds a company and department tree from the database, lists the employees of the selected node
' in a checkable list, and opens export dialogs for the grid on the current tab. Selecting a tree
' node passes its key, a COMID or a DEPTID, to sNameFunction, which refills CheckedListBox1.
' ShowImageWithProfile then walks the checked entries, reads each employee's stored images with
' their timestamps, and passes those inside the picker range to vSetGridViewShowImage with
' DataGridView3. Every query opens the shared DBConn through ConnectDBsql and closes it right
' after Fill, so the next query can open it again.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports System.data.SqlClient
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Runtime.InteropServices
Imports System.IO
Imports PremiumTime.clsConn
Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The selected tab decides which grid the export buttons hand over: tab 0 gives DataGridView1,
    ''' tab 1 gives DataGridView2 and tab 2 gives DataGridView5.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    ''' <summary>
    ''' Icon source for TreeView1: index 0 marks company nodes, and indexes 1 and 2 are the normal
    ''' and selected icons of department nodes.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList

    ''' <summary>
    ''' Each delegate type pairs the value or values to apply with the control they target, for
    ''' example a flag and a Button, or a row of texts and a grid.
    ''' </summary>
    Public Delegate Sub ButtonEnable(ByVal text As Boolean, ByVal obj As System.Windows.Forms.Button)
    Private Delegate Sub DelUpdateProgressBar(ByVal Value As Integer, ByVal Max As Integer)
    Public Delegate Sub GroupboxEnable(ByVal text As Boolean, ByVal obj As System.Windows.Forms.GroupBox)
    Public Delegate Sub Listview_SetGridCallbackRealtime1(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal obj1 As System.Windows.Forms.ListView)
    Public Delegate Sub Listview_SetGridCallbackRealtime2(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal obj1 As System.Windows.Forms.ListView)
    Public Delegate Sub Listview_SetGridCallbackRealtime3(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal obj1 As System.Windows.Forms.ListView)
    Private Delegate Sub MyDataDelegate(ByVal badgenumber As Integer, ByVal name As String)
    Public Delegate Sub Panelvisible(ByVal text As Boolean, ByVal obj As System.Windows.Forms.Panel)
    Public Delegate Sub ProgressEnable(ByVal text As Boolean, ByVal obj As System.Windows.Forms.ProgressBar)
    Public Delegate Sub SetGridCallbackRealtime(ByVal text1 As System.Data.DataTable, ByVal obj1 As System.Windows.Forms.DataGridView)
    Public Delegate Sub SetGridCallbackRealtime1(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal text9 As String, ByVal text10 As String, ByVal obj1 As System.Windows.Forms.DataGridView)
    Public Delegate Sub SetGridCallbackRealtime2(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal obj1 As System.Windows.Forms.DataGridView)
    Public Delegate Sub SetGridCallbackRealtime3(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal text8 As String, ByVal obj1 As System.Windows.Forms.DataGridView)
    ''' <summary>
    ''' Unlike the other grid variants, this one carries an Image in its seventh slot instead of a
    ''' text.
    ''' </summary>
    Public Delegate Sub SetGridCallbackRealtimeShowImageLog(ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text8 As System.Drawing.Image, ByVal obj1 As System.Windows.Forms.DataGridView)
    Public Delegate Sub SetLabelCallback(ByVal text As String, ByVal obj As System.Windows.Forms.Label)
    Public Delegate Sub SetListviewCallbackRealtimeImage(ByVal img As System.Windows.Forms.ImageList, ByVal obj1 As System.Windows.Forms.ListView)
    Public Delegate Sub SetTextCallback(ByVal text As String, ByVal obj As System.Windows.Forms.TextBox)
    Public Delegate Sub TextCallback(ByVal text As String, ByVal obj As System.Windows.Forms.TextBox)

    ''' <summary>
    ''' Fills TreeView1 with one root per company, keyed by COMID and captioned with COMNAMETH. It
    ''' then runs a second query per company for its departments, ordered by DEPTID and added as
    ''' children keyed by DEPTID. Those keys are what TreeView1_AfterSelect later passes to
    ''' sNameFunction.
    ''' </summary>
    Sub DepartmenNode()
        Dim i, j As Integer
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim da2 As OleDbDataAdapter
        Dim ds2 As DataSet
        Dim MyStr As String
        Try
            Dim CData As Object
            j = 0
            Dim Node As New TreeNode
            Try
                ' Clearing first keeps repeat calls from stacking a second copy of every company,
                ' and it lets the child loop below find companies by position.
                TreeView1.Nodes.Clear()
            Catch ex As Exception

            End Try
            Try
                TreeView1.ImageList = ImageList1
            Catch ex As Exception

            End Try
            MyStr = " SELECT  COMID, COMNAMETH"
            MyStr = MyStr & " FROM COMPANY"
            ' DBConn is shared, so it is closed before the loop because each company's department
            ' query opens it again.
            ConnectDBsql(DBConn)
            da = New OleDbDataAdapter(MyStr, DBConn)
            ds = New DataSet
            da.Fill(ds, "Tdp")
            Dim Child As New TreeNode
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            ' With no companies the tree stays empty and ExpandAll is never reached.
            If ds.Tables(0).Rows.Count <> 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    TreeView1.Nodes.Add(ds.Tables(0).Rows(i).Item("COMID").ToString, ds.Tables(0).Rows(i).Item("COMNAMETH").ToString, 0, 0)
                    Try
                        MyStr = " SELECT     COMPANY.COMID, COMPANY.COMNAMETH, DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, DEPARTMENTS.SUPDEPTID"
                        MyStr = MyStr & " FROM COMPANY INNER JOIN"
                        MyStr = MyStr & "   DEPARTMENTS ON COMPANY.COMID = DEPARTMENTS.COMID"
                        MyStr = MyStr & "  WHERE  DEPARTMENTS.COMID = ? order by DEPARTMENTS.DEPTID asc"
                        ConnectDBsql(DBConn)
                        da2 = New OleDbDataAdapter(MyStr, DBConn)
                        ' OleDb binds "?" placeholders by position, so the "@COMID" name is only a
                        ' label and what matters is that this is the first and only parameter.
                        da2.SelectCommand.Parameters.AddWithValue("@COMID", ds.Tables(0).Rows(i).Item("COMID").ToString)
                        ds2 = New DataSet
                        da2.Fill(ds2, "Tdp")
                        If DBConn.State = ConnectionState.Open Then DBConn.Close()
                        If ds2.Tables(0).Rows.Count <> 0 Then
                            For j = 0 To ds2.Tables(0).Rows.Count - 1
                                ' Nodes(i) is the root added for row i on this pass only because
                                ' the tree started empty, so root order matches row order exactly.
                                TreeView1.Nodes(i).Nodes.Add(ds2.Tables(0).Rows(j).Item("DEPTID").ToString, ds2.Tables(0).Rows(j).Item("DEPTNAME").ToString, 1, 2)
                            Next
                        End If
                    Catch ex As Exception
                    End Try
                Next
                ' Expansion happens only after every company has been processed.
                TreeView1.ExpandAll()
            End If
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Replaces CheckedListBox1 with the employees of a department or of a whole company, each
    ''' entry pre-checked as "Badgenumber:Name". The key decides the filter: text that CInt accepts,
    ''' such as "12", becomes "DEFAULTDEPTID = 12", and text it rejects, such as "ABC", falls into
    ''' the Catch and filters by COMID. A company whose COMID is all digits therefore also takes the
    ''' department branch.
    ''' </summary>
    Private Function sNameFunction(ByVal sDp As String) As Object
        Try
            CheckedListBox1.Items.Clear()
        Catch ex As Exception

        End Try
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim MyStr As String
        Dim i As Integer
        Try
            MyStr = ""

            ConnectDBsql(DBConn)

            MyStr = "  SELECT USERINFO.USERID,USERINFO.Badgenumber, USERINFO.SSN, USERINFO.Name, USERINFO.Gender, USERINFO.TITLE, USERINFO.FPHONE, USERINFO.BIRTHDAY, USERINFO.HIREDDAY, USERINFO.street, USERINFO.CITY, USERINFO.STATE, USERINFO.ZIP, USERINFO.OPHONE, DEPARTMENTS.DEPTNAME, USERINFO.MINZU, USERINFO.CardNo, USERINFO.privilege, COMPANY.COMID, COMPANY.COMNAMETH"
            MyStr = MyStr & " FROM (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
            Dim sComId As String = Nothing
            Try
                ' Sorting on int(Badgenumber) orders badges by number, so badge 9 comes before
                ' badge 10.
                MyStr = MyStr & " Where USERINFO.DEFAULTDEPTID= " & CInt(sDp) & " ORDER BY int(Badgenumber) "
            Catch ex As Exception
                MyStr = MyStr & " Where COMPANY.COMID= ? ORDER BY int(Badgenumber) "
                sComId = sDp
            End Try
            da = New OleDbDataAdapter(MyStr, DBConn)
            ' sComId stays Nothing in the department branch, so a parameter is added only when the
            ' SQL actually contains a "?".
            If sComId IsNot Nothing Then da.SelectCommand.Parameters.AddWithValue("@COMID", sComId)
            ds = New DataSet
            da.Fill(ds, "Tdp")
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            If ds.Tables(0).Rows.Count <> 0 Then
                For i = 0 To ds.Tables(0).Rows.Count - 1
                    ' The badge is placed before the colon; ShowImageWithProfile passes this whole
                    ' entry through cutstring to get the badge for its query.
                    CheckedListBox1.Items.Add(ds.Tables(0).Rows(i).Item("Badgenumber").ToString & ":" & ds.Tables(0).Rows(i).Item("Name").ToString, True)
                Next
            End If
            ' The function always returns Nothing, and the tree handler ignores the result.
            Return Nothing
        Catch ex As Exception
        End Try
    End Function
    ''' <summary>
    ''' Opens Gardezo_exporttxt modally on the grid of the current tab. Tab 2 also sets _index and
    ''' Tag to 2, while the other tabs use _index 0. Only the tab 1 branch shows an exception in a
    ''' message box, and any other tab index does nothing.
    ''' </summary>
    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                Try
                    Dim dlgExportText As New Gardezo_exporttxt
                    dlgExportText.dgviewExport = DataGridView1
                    dlgExportText._index = 0
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                End Try
            Case 1
                Try
                    Dim dlgExportText As New Gardezo_exporttxt
                    dlgExportText.dgviewExport = DataGridView2
                    dlgExportText._index = 0
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.ToString)
                End Try
            Case 2
                Try
                    Dim dlgExportText As New Gardezo_exporttxt
                    dlgExportText.dgviewExport = DataGridView5
                    dlgExportText._index = 2
                    dlgExportText.Tag = 2
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                End Try
        End Select
    End Sub


    ''' <summary>
    ''' Returns the Badgenumber of the first USERINFO row whose SSN matches, or "" when no row does.
    ''' A Nothing SSN is sent as "". There is no Try here, so database errors reach the caller.
    ''' </summary>
    Private Function GetBadgenumber(ByVal SSN As String) As String
        GetBadgenumber = ""
        ConnectDBsql(DBConn)
        Dim mstr As String, da As OleDbDataAdapter, ds As DataSet
        mstr = "  SELECT Badgenumber FROM USERINFO  Where SSN = ? "
        da = New OleDbDataAdapter(mstr, DBConn)
        da.SelectCommand.Parameters.AddWithValue("@SSN", If(SSN, ""))
        ds = New DataSet
        da.Fill(ds, "Tdp")
        If DBConn.State = ConnectionState.Open Then DBConn.Close()
        If ds.Tables(0).Rows.Count <> 0 Then
            Return ds.Tables(0).Rows(0).Item("Badgenumber").ToString
        End If
        Return GetBadgenumber
    End Function


    ''' <summary>
    ''' Same check-all loop as btselectall_Click_1, but without a Handles clause, so it runs only if
    ''' it is wired up elsewhere. An empty list simply runs no iterations.
    ''' </summary>
    Private Sub btselectall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemCheckState(i, CheckState.Checked)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same uncheck-all loop as btcancelall_Click_1, also without a Handles clause.
    ''' </summary>
    Private Sub btcancelall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemCheckState(i, CheckState.Unchecked)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The node Name is a COMID for a root node or a DEPTID for a child node, and sNameFunction
    ''' tells them apart. A missing selection throws and is caught here.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            sNameFunction(TreeView1.SelectedNode.Name)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Checks every entry so that ShowImageWithProfile will process every listed employee.
    ''' </summary>
    Private Sub btselectall_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btselectall.Click
        Try
            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemCheckState(i, CheckState.Checked)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Unchecks every entry; ShowImageWithProfile then finds nothing to process.
    ''' </summary>
    Private Sub btcancelall_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancelall.Click
        Try
            For i = 0 To CheckedListBox1.Items.Count - 1
                CheckedListBox1.SetItemCheckState(i, CheckState.Unchecked)
            Next
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same tab-to-grid mapping as ToolStripButton10_Click, but opens Gardezo_ExportSelect through
    ''' its dgviewexcel property and shows no errors.
    ''' </summary>
    Private Sub btsaveto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsaveto.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                Try
                    Dim dlgExportText As New Gardezo_ExportSelect
                    dlgExportText.dgviewexcel = DataGridView1
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                End Try
            Case 1
                Try
                    Dim dlgExportText As New Gardezo_ExportSelect
                    dlgExportText.dgviewexcel = DataGridView2
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                End Try
            Case 2
                Try
                    Dim dlgExportText As New Gardezo_ExportSelect
                    dlgExportText.dgviewexcel = DataGridView5
                    dlgExportText.ShowDialog()
                Catch ex As Exception
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Always passes DataGridView1, whatever tab is selected. With no Try, an exception from the
    ''' dialog reaches the caller.
    ''' </summary>
    Private Sub btsendto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsendto.Click
        Dim dlgExportText As New Gardezo_Exportadvance
        dlgExportText.dgview = DataGridView1
        dlgExportText.ShowDialog()
    End Sub

    ''' <summary>
    ''' Sets the shared flag rset; btcancel and Button2 do exactly the same.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            rset = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            rset = True
        Catch ex As Exception

        End Try
    End Sub
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            rset = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox2_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedValueChanged

    End Sub

    Private Sub CheckBoxComboBox2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    ''' <summary>
    ''' Opens Gardezo_method as a modal dialog and discards any exception.
    ''' </summary>
    Private Sub LinkLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinkLabel1.Click
        Try
            Dim frmDusk As New Gardezo_method
            frmDusk.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub MaskedTextBox1_MaskInputRejected(ByVal sender As Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles MaskedTextBox1.MaskInputRejected

    End Sub
    ''' <summary>
    ''' For each checked employee, queries the stored images joined to the employee, department and
    ''' company. Each image is decoded and its DATEIMG timestamp turned into a date. Rows whose date
    ''' falls inside the picker range go to vSetGridViewShowImage together with the newest image in
    ''' ImageList2. Panel2 is shown and the search and export buttons are disabled while matches are
    ''' being sent.
    ''' </summary>
    Sub ShowImageWithProfile()
        Try
            Dim mStr As String = ""
            Dim objIndex As Object
            ' The day/month/year texts below are read day-first (en-GB) whatever the thread's culture is.
            Dim dayFirst As New System.Globalization.CultureInfo("en-GB")
            ' CheckedIndices also includes Indeterminate items, and the state test below lets
            ' through only the fully Checked ones.
            For Each objIndex In CheckedListBox1.CheckedIndices
                If CheckedListBox1.GetItemCheckState(CInt(objIndex)) = CheckState.Checked Then
                    mStr = "SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.SSN, USERINFO.DEFAULTDEPTID, DEPARTMENTS.DEPTNAME,COMPANY.COMNAMETH, COMPANY.COMNAMEEN, IMGONLINE.*"
                    ' The LEFT JOIN keeps employees whose department has no company row; their
                    ' COMNAMETH then comes back empty.
                    mStr &= " FROM ((USERINFO INNER JOIN IMGONLINE ON USERINFO.Badgenumber = IMGONLINE.Badgenumber)INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) LEFT JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
                    mStr &= " WHERE USERINFO.Badgenumber=?"
                    ConnectDBsql(DBConn)
                    Dim da As OleDbDataAdapter, ds As DataSet, i As Integer
                    da = New OleDbDataAdapter(mStr, DBConn)
                    ' The badge comes from the list entry text built by sNameFunction, not from a
                    ' separate id store.
                    da.SelectCommand.Parameters.AddWithValue("@Badgenumber", cutstring(CStr(CheckedListBox1.Items(CInt(objIndex)))).ToString)
                    ds = New DataSet
                    da.Fill(ds, "Tdp")
                    If DBConn.State = ConnectionState.Open Then DBConn.Close()
                    If ds.Tables(0).Rows.Count <> 0 Then
                        For i = 0 To ds.Tables(0).Rows.Count - 1
                            Try
                                Dim Bin As String
                                Dim img As Image
                                Dim ms As MemoryStream
                                ' A DBNull or non-byte IMAG1 makes this cast throw; the inner
                                ' Catch then skips just that row.
                                ms = New MemoryStream(CType(ds.Tables(0).Rows(i).Item("IMAG1"), Byte()))
                                img = Image.FromStream(ms)
                                ' The image is added before the range test, so ImageList2 also
                                ' grows for rows that are outside the range.
                                ImageList2.Images.Add(img)
                                Bin = ds.Tables(0).Rows(i).Item("DATEIMG").ToString()
                                ' DATEIMG is read as twelve digits: yyMMdd followed by HHmmss. A
                                ' shorter value makes Substring throw, and the row is skipped.
                                Dim BinDate As String = Bin.Substring(0, 6)
                                Dim BinTime As String = Bin.Substring(6, 6)
                                ' Only the two-digit year is stored, so "20" is prefixed. For
                                ' example, YYMMDDhhmmss becomes "DD/MM/20YY hh:mm:ss".
                                Dim BinYear As String = "20" & BinDate.Substring(0, 2)
                                Dim BinMonth As String = BinDate.Substring(2, 2)
                                Dim BinDay As String = BinDate.Substring(4, 2)
                                Dim BinHours As String = BinTime.Substring(0, 2)
                                Dim BinMinutes As String = BinTime.Substring(2, 2)
                                Dim BinSeconds As String = BinTime.Substring(4, 2)
                                ' The text is built as day/month/year and read with dayFirst.
                                Dim strdt As String = BinDay & "/" & BinMonth & "/" & BinYear & " " & BinHours & ":" & BinMinutes & ":" & BinSeconds
                                Dim mydate As DateTime = Date.Parse(strdt, dayFirst)

                                ' The start of the range takes its date from DateTimePicker1 and
                                ' its time from DateTimePicker3. The end takes its date from
                                ' DateTimePicker2 and its time from DateTimePicker4. Both go
                                ' through the same day-first text and reading as the row date.
                                Dim MyStrdateBD As String = DateTimePicker1.Value.ToString("dd/MM/yyyy") & " " & DateTimePicker3.Value.ToString("H:mm:ss")
                                Dim MyStrdateKT As String = DateTimePicker2.Value.ToString("dd/MM/yyyy") & " " & DateTimePicker4.Value.ToString("H:mm:ss")
                                ' Both ends of the range are inclusive. If the start is later than
                                ' the end, no row matches and nothing reaches the grid.
                                If Date.Parse(MyStrdateBD, dayFirst) <= mydate And mydate <= Date.Parse(MyStrdateKT, dayFirst) Then
                                    ' The panel is shown and the buttons disabled once per
                                    ' matching row. They are only restored after every checked
                                    ' employee has been processed, or after an error.
                                    SetPanelvisible(True, Panel2)
                                    SetButtonEnable(False, btsearh)
                                    SetButtonEnable(False, ToolStripButton10)
                                    Dim Badgenumber As String = ""
                                    Dim SSN As String = ""
                                    Dim Name As String = ""
                                    Dim deptname As String = ""
                                    Dim CompanyName As String = ""
                                    Dim Datearith As String = ""
                                    Try
                                        ' Both USERINFO and IMGONLINE.* supply a Badgenumber
                                        ' column, so the field is read by its table-qualified
                                        ' name. If that name is not present, the badge is left
                                        ' blank instead of failing the row.
                                        Badgenumber = ds.Tables(0).Rows(i).Item("USERINFO.Badgenumber").ToString
                                    Catch ex As Exception
                                        Badgenumber = ""
                                    End Try
                                    Try
                                        SSN = ds.Tables(0).Rows(i).Item("SSN").ToString
                                    Catch ex As Exception
                                        SSN = ""
                                    End Try
                                    Try
                                        Name = ds.Tables(0).Rows(i).Item("Name").ToString
                                    Catch ex As Exception
                                        Name = ""
                                    End Try
                                    Try
                                        deptname = ds.Tables(0).Rows(i).Item("DEPTNAME").ToString
                                    Catch ex As Exception
                                        deptname = ""
                                    End Try
                                    Try
                                        Dim m As String = ""
                                        Try
                                            m = strdt
                                        Catch ex As Exception
                                            m = ""
                                        End Try
                                        Try
                                            ' strdt is already built with slashes, so Datearith
                                            ' ends up as the same day-first text that was parsed
                                            ' above.
                                            Datearith = m.Replace("-", "/")
                                        Catch ex As Exception
                                            Datearith = ""
                                        End Try
                                    Catch ex As Exception

                                    End Try
                                    Try
                                        CompanyName = ds.Tables(0).Rows(i).Item("COMNAMETH").ToString
                                    Catch ex As Exception
                                        CompanyName = ""
                                    End Try
                                    ' The last image in ImageList2 is the one added for this row,
                                    ' because a row only reaches this line after its own image was
                                    ' appended.
                                    vSetGridViewShowImage(Badgenumber, SSN, Name, deptname, CompanyName, Datearith, ImageList2.Images(ImageList2.Images.Count - 1), DataGridView3)
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    End If
                End If
            Next
            ' Restores the panel and buttons once all checked entries are done. If nothing
            ' matched, they were never changed, and this simply repeats the idle state.
            SetPanelvisible(False, Panel2)
            SetButtonEnable(True, btsearh)
            SetButtonEnable(True, ToolStripButton10)
            ' newThread is aborted after the restore steps above have already run.
            newThread.Abort()
        Catch ex As Exception

        End Try
        ' Runs after a swallowed error too, so the buttons come back unless the thread was aborted.
        Try
            SetPanelvisible(False, Panel2)
            SetButtonEnable(True, btsearh)
            SetButtonEnable(True, ToolStripButton10)
        Catch ex As Exception

        End Try
    End Sub

End Class
