Imports PremiumTime
Imports System.Reflection

''' <summary>
''' Company, departments, leave types, holidays, leave records and forgotten punches,
''' through the forms' own handlers on a new database.
''' </summary>
Public Class CompanyLeaveTests
    ''' <summary>
    ''' Each test builds a new database, opens one of the program's forms and mostly drives it by
    ''' pressing its buttons, while a DialogAnswer callback answers the windows that open. The tests
    ''' then check the tables, and at times a grid, directly. Handler, Row and PickCompany act for
    ''' the user where setting a value by code raises no event. Handler finds a private instance
    ''' method by name through reflection and calls it with a null sender and, unless given, empty
    ''' event data. If no method has that name, GetMethod gives Nothing and the call fails.
    ''' </summary>
    Private Shared Sub Handler(ByVal f As Object, ByVal name As String, Optional ByVal e As EventArgs = Nothing)
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {Nothing, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' Event data for one left click on cell (0, i), at position 0,0 inside it; the tests hand it
    ''' to the grids' CellMouseClick handlers to pick row i.
    ''' </summary>
    Private Shared Function Row(ByVal i As Integer) As DataGridViewCellMouseEventArgs
        Return New DataGridViewCellMouseEventArgs(0, i, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
    End Function

    ''' <summary>
    ''' sql must start at its FROM clause, since COUNT(*) is put in front of it; CInt turns the Long
    ''' count into an Integer to compare with an Integer literal.
    ''' </summary>
    Private Shared Function Count(ByVal sql As String) As Integer
        Return CInt(TestDb.Scalar("SELECT COUNT(*) " & sql))
    End Function

    ''' <summary>
    ''' Marks as selected only the items whose text equals sName exactly and clears the rest, then
    ''' runs the list's click handler, because setting Selected by code raises no Click.
    ''' </summary>
    Private Shared Sub PickCompany(ByVal f As Gardezo_Company, ByVal sName As String)
        For Each it As ListViewItem In f.listAuthors.Items
            it.Selected = (it.Text = sName)
        Next
        Handler(f, "listAuthors_Click")
    End Sub

    <Fact>
    Public Sub CompanyAddEditLogoAndItsRefusals()
        ' A real 4x4 bitmap on disk gives the file dialog a valid image to pick as the logo.
        Dim dir As String = TestDb.NewDatabase()
        Dim logo As String = Path.Combine(dir, "logo.bmp")
        Using b As New Bitmap(4, 4)
            b.Save(logo, Imaging.ImageFormat.Bmp)
        End Using
        Dim f As New Gardezo_Company
        f.Show()
        ' The file dialog gets the logo's path typed in and Open pressed; other windows get OK.
        Using d = New DialogAnswer(Sub(w)
                    Dim cb = w.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
                    If cb IsNot Nothing Then
                        cb.Text = logo
                        w.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                    Else
                        w.DialogResult = DialogResult.OK
                        w.Close()
                    End If
                End Sub)
            ' Acme is first saved with only its Thai name; the edit below adds the English name
            ' and the logo.
            f.btadd.PerformClick()
            f.txtcomthai.Text = "Acme"
            f.btaccept.PerformClick()
            PickCompany(f, "Acme")
            f.btedit.PerformClick()
            f.txtcomen.Text = "Acme Ltd"
            ' Button1, pressed between the edit and the save, is where the logo is picked: the
            ' next assertion expects COMLOGO set on Acme.
            f.Button1.PerformClick()
            f.btaccept.PerformClick()
            Assert.Equal("Acme Ltd", TestDb.Scalar("SELECT COMNAMEEN FROM COMPANY WHERE COMNAMETH='Acme'"))
            Assert.Equal(1, Count("FROM COMPANY WHERE COMNAMETH='Acme' AND COMLOGO IS NOT NULL"))
            ' The logo goes with the save it was picked for, not into the next company saved.
            PickCompany(f, "Our Company")
            f.btedit.PerformClick()
            f.txtfax.Text = "02"
            f.btaccept.PerformClick()
            Assert.Equal(1, Count("FROM COMPANY WHERE COMLOGO IS NOT NULL"))
            Dim sID As String = TestDb.Scalar("SELECT COMID FROM COMPANY WHERE COMNAMETH='Acme'")
            ' The trees take a key that CInt reads for a department's, so a company's never reads.
            Assert.Throws(Of InvalidCastException)(Function() CInt(sID))
            ' Refused: the main company, and a company that still has departments.
            PickCompany(f, "Our Company")
            f.btdelete.PerformClick()
            ' Still refused with no item selected any more and no department left.
            TestDb.Exec("DELETE FROM DEPARTMENTS WHERE COMID='OUR'")
            f.listAuthors.SelectedItems.Clear()
            f.btdelete.PerformClick()
            ' Acme now gets a department, so the next delete must be refused for it too.
            TestDb.Exec("INSERT INTO DEPARTMENTS(DEPTNAME,COMID) VALUES('Sales',?)", sID)
            PickCompany(f, "Acme")
            f.btdelete.PerformClick()
            ' Two rows, Our Company and Acme, show that both deletes were refused.
            Assert.Equal(2, Count("FROM COMPANY"))
            TestDb.Exec("DELETE FROM DEPARTMENTS WHERE COMID=?", sID)
            ' With Acme's department gone, the same selection is deleted; the assertion after the
            ' Using checks this.
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, Count("FROM COMPANY WHERE COMNAMETH='Acme'"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DepartmentsAddRenameMoveAndDeleteOnlyWhenUnused()
        TestDb.NewDatabase()
        ' Ann is put in department 1, which the new database already holds, so that department is
        ' in use.
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name,DEFAULTDEPTID) VALUES('7','Ann',1)")
        Dim f As New Gardezo_EmployeetoDept
        f.Show()
        ' The callback reads sID when the move window opens, after it is set below; VB lambdas
        ' capture the variable, not this empty first value.
        Dim sID As String = ""
        Using d = New DialogAnswer(Sub(w)
                    If TypeOf w Is Gardezo_employeeMove Then
                        Dim m As Gardezo_employeeMove = w
                        ' Tree nodes are keyed by DEPTID text under the company's COMID key, so
                        ' the new department is found under OUR by sID.
                        m.TreeView1.SelectedNode = m.TreeView1.Nodes("OUR").Nodes(sID)
                        ' The click is queued with BeginInvoke, so it runs from the window's
                        ' message loop after the callback returns rather than inside it.
                        m.BeginInvoke(New MethodInvoker(AddressOf m.Button1.PerformClick))
                    Else
                        w.DialogResult = DialogResult.OK
                        w.Close()
                    End If
                End Sub)
            ' With the company node selected, the add creates the department under OUR, which the
            ' query below relies on.
            f.TreeView1.SelectedNode = f.TreeView1.Nodes("OUR")
            f.btadd.PerformClick()
            f.txtname.Text = "Sales"
            f.btaccept.PerformClick()
            sID = TestDb.Scalar("SELECT DEPTID FROM DEPARTMENTS WHERE DEPTNAME='Sales' AND COMID='OUR'").ToString
            f.TreeView1.SelectedNode = f.TreeView1.Nodes("OUR").Nodes(sID)
            f.btedit.PerformClick()
            f.txtname.Text = "Sales 2"
            f.btaccept.PerformClick()
            Assert.Equal("Sales 2", f.TreeView1.Nodes("OUR").Nodes(sID).Text)
            ' Department 1 holds Ann: it is not deleted; her move empties it, then it goes.
            f.TreeView1.SelectedNode = f.TreeView1.Nodes("OUR").Nodes("1")
            f.btdelete.PerformClick()
            ' Two rows, department 1 and the new one, show that the delete was refused while Ann
            ' was in department 1.
            Assert.Equal(2, Count("FROM DEPARTMENTS"))
            ' Ann's row is the one the move acts on; the callback sends her to sID.
            f.DataGridView1.Rows(0).Selected = True
            f.btmove.PerformClick()
            Assert.Equal(sID, TestDb.Scalar("SELECT DEFAULTDEPTID FROM USERINFO WHERE Badgenumber='7'").ToString)
            ' Department 1 is still the selected node, so this delete finds it empty and removes
            ' it.
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, Count("FROM DEPARTMENTS WHERE DEPTID=1"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LeaveTypeNeedsItsCode()
        TestDb.NewDatabase()
        Dim f As New Gardezo_Vacation
        f.Show()
        ' Every window is answered OK, including the refusal of a save without a code and any
        ' question the delete asks.
        Using d = DialogAnswer.Always(DialogResult.OK)
            f.btadd.PerformClick()
            f.txtname.Text = "Sick"
            ' A name without a report code must not be saved.
            f.btaccept.PerformClick()
            Assert.Equal(0, Count("FROM LEAVECLASS"))
            f.txtcode.Text = "SL"
            f.btaccept.PerformClick()
            Assert.Equal("Sick", TestDb.Scalar("SELECT LEAVENAME FROM LEAVECLASS WHERE REPORTSYMBOL='SL'"))
            ' Picks row 0, the only leave type, through the grid's handler, so the delete has a
            ' selection.
            Handler(f, "T1_CellMouseClick", Row(0))
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, Count("FROM LEAVECLASS"))
        ' The grid is refreshed after the delete, not only the table.
        Assert.Equal(0, f.T1.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub HolidayShowsInTheHolidayReport()
        TestDb.NewDatabase()
        Dim f As New Gardezo_holidays
        f.Show()
        ' Filled by the callback with the dataset of the report window that Holydays opens.
        Dim rpt As DataSet = Nothing
        Using d = New DialogAnswer(Sub(w)
                    ' sDset is taken before the window is closed, so the test keeps the report's
                    ' data.
                    If TypeOf w Is frm_ReportCal Then rpt = CType(w, frm_ReportCal).sDset
                    w.DialogResult = DialogResult.OK
                    w.Close()
                End Sub)
            f.btadd.PerformClick()
            f.txtname.Text = "New Year"
            f.DateTimePicker1.Value = New Date(2024, 1, 1)
            f.btaccept.PerformClick()
            ' Selects the saved holiday so that btedit changes it instead of adding another.
            Handler(f, "T1_CellMouseClick", Row(0))
            f.btedit.PerformClick()
            f.DateTimePicker1.Value = New Date(2024, 1, 2)
            f.btaccept.PerformClick()
            Dim r As New pupup_reportofDay
            ' Builds the holiday report; the callback answers its window and keeps its dataset.
            r.Holydays()
            r.Dispose()
            Assert.Equal("New Year", rpt.Tables("DataTable1").Rows(0)(0))
            ' The date is the edited one, 2 January, written day first; 01/02/2024 would mean the
            ' edit had been lost.
            Assert.Equal("02/01/2024", rpt.Tables("DataTable1").Rows(0)(1))
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, Count("FROM HOLIDAYS"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub LeaveRecordedShowsInTheLeaveReportAndIsCancelled()
        TestDb.NewDatabase()
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name,DEFAULTDEPTID) VALUES('7','Ann',1)")
        TestDb.Exec("INSERT INTO LEAVECLASS(LEAVENAME,REPORTSYMBOL) VALUES('Sick','SL')")
        Dim f As New frm_Vocation
        f.Show()
        Dim rpt As DataSet = Nothing
        ' The callback reads dEnd each time the add window opens, so changing it between presses
        ' sets the end date of the next attempt.
        Dim dEnd As Date = New Date(2024, 3, 4)
        Using d = New DialogAnswer(Sub(w)
                    If TypeOf w Is Gardezo_addVocation Then
                        Dim a As Gardezo_addVocation = w
                        a.DateTimePicker1.Value = New Date(2024, 3, 4)
                        a.DateTimePicker2.Value = dEnd
                        ' The save is queued to run once the window is showing; a refused range
                        ' leaves the window visible, so it is closed to let the test go on.
                        a.BeginInvoke(New MethodInvoker(Sub()
                            a.btaccept.PerformClick()
                            If a.Visible Then a.Close()
                        End Sub))
                        ' Return keeps this window from the OK-and-close below, which would close
                        ' it before the queued save ran.
                        Return
                    End If
                    If TypeOf w Is frm_ReportCal Then rpt = CType(w, frm_ReportCal).sDset
                    w.DialogResult = DialogResult.OK
                    w.Close()
                End Sub)
            ' Picks department 1, where Ann is, and then her row in the employee grid, as a user
            ' would.
            f.TreeView1.SelectedNode = f.TreeView1.Nodes("1")
            Handler(f, "DataGridView2_CellMouseClick_2", Row(0))
            ' A range that ends before it starts is refused; the next try is saved.
            dEnd = New Date(2024, 3, 3)
            f.btedit.PerformClick()
            Assert.Equal(0, Count("FROM USER_SPEDAY"))
            dEnd = New Date(2024, 3, 5)
            f.btedit.PerformClick()
            ' Column 1 of the leave grid shows the leave type's report symbol.
            Assert.Equal("SL", f.DataGridView1(1, 0).Value)
            Dim r As New pupup_reportofDay
            ' Ann is checked in the report's list as "7:Ann", badge then name.
            r.CheckedListBox1.Items.Add("7:Ann", True)
            r.EmpLeave()
            r.Dispose()
            ' Column 4 holds 5 March, the end of the saved range, written day first; 04/03 would
            ' be the start.
            Assert.Equal("05/03/2024", rpt.Tables("Leave").Rows(0)(4))
            Handler(f, "DataGridView1_CellMouseClick", Row(0))
            f.btdelete.PerformClick()
        End Using
        Assert.Equal(0, Count("FROM USER_SPEDAY"))
        ' ToolStripButton1 closes the form, and closing a modeless form disposes it, which
        ' IsDisposed confirms.
        f.ToolStripButton1.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Public Sub ForgottenClockOutIsStoredAsAHandEntry()
        TestDb.NewDatabase()
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name,DEFAULTDEPTID) VALUES('7','Ann',1)")
        Dim f As New Gardezo_nonatt
        f.Show()
        Using d = DialogAnswer.Always(DialogResult.OK)
            ' With no employee chosen, the save must add no punch.
            f.btaccept.PerformClick()
            Assert.Equal(0, Count("FROM CHECKINOUT"))
            ' Ann, the only user, is the first entry.
            f.ComboBox1.SelectedIndex = 0
            f.DateTimePicker1.Value = New Date(2024, 3, 5)
            ' Only this picker's time is kept: the stored punch takes its date from
            ' DateTimePicker1, which gives 2024-03-05 17:30:05.
            f.DateTimePicker2.Value = New Date(2024, 1, 1, 17, 30, 5)
            ' RadioButton2 picks the clock-out type: the row's CHECKTYPE is checked against the
            ' sCOUT setting and its SN against AddATTN.
            f.RadioButton2.Checked = True
            f.btaccept.PerformClick()
        End Using
        Dim t As DataTable = FunctionMain.GetData("SELECT Badgenumber,CHECKTIME,CHECKTYPE,SN FROM CHECKINOUT")
        Assert.Equal("7", t.Rows(0)(0))
        Assert.Equal(New Date(2024, 3, 5, 17, 30, 5), CDate(t.Rows(0)(1)))
        Assert.Equal(PremiumTime.My.MySettings.Default.sCOUT, t.Rows(0)(2))
        Assert.Equal(PremiumTime.My.MySettings.Default.AddATTN, t.Rows(0)(3).ToString)
        f.Dispose()
    End Sub
End Class
