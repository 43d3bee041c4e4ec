Imports PremiumTime

''' <summary>
''' Each test builds a fresh database, then drives frm_employee through its buttons, grid and tree,
''' checking both the USERINFO rows and what DataGridView2 shows.
''' </summary>
Public Class EmployeeTests
    ''' <summary>Fills the program's own dialogs with fill; message boxes are answered OK.</summary>
    Private Shared Function Answer(ByVal fill As Action(Of Form)) As DialogAnswer
        ' The assembly test separates the program's own forms from everything else; any other
        ' window gets DialogResult.OK and is closed, so the modal call that opened it returns.
        Return New DialogAnswer(Sub(f)
                                    If f.GetType().Assembly Is GetType(frm_employee).Assembly Then
                                        fill(f)
                                    Else
                                        f.DialogResult = DialogResult.OK
                                        f.Close()
                                    End If
                                End Sub)
    End Function

    ''' <summary>
    ''' DoEvents processes the messages queued while the form is shown, so it is ready before the
    ''' test reads its grid and tree.
    ''' </summary>
    Private Shared Function OpenForm() As frm_employee
        Dim f As New frm_employee
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' btadd must be clicked first, because it puts the form into add mode before the boxes are
    ''' filled; passing Nothing means the accept is expected to open no dialog from the program's
    ''' own assembly.
    ''' </summary>
    Private Shared Sub AddEmployee(ByVal f As frm_employee, ByVal badge As String, ByVal name As String)
        f.btadd.PerformClick()
        f.txtidmachine.Text = badge
        f.txtname.Text = name
        Using Answer(Nothing)
            f.btaccept.PerformClick()
        End Using
    End Sub

    <Fact>
    Public Sub AddThenEditEmployee()
        TestDb.NewDatabase()
        Dim f = OpenForm()
        AddEmployee(f, "101", "Ann")
        ' With no tree node chosen, the new employee is expected to be stored under department 1.
        Assert.Equal("Ann", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber='101' AND DEFAULTDEPTID=1"))
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        f.DataGridView2.CurrentCell = f.DataGridView2(0, 0)
        ' OnCellMouseClick is protected, so reflection raises a left click at cell (0,0); this
        ' click is what loads the row into the edit boxes, as the next assert shows.
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.DataGridView2, {New DataGridViewCellMouseEventArgs(0, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))})
        Assert.Equal("Ann", f.txtname.Text)
        ' In edit mode the badge box is disabled, so the badge stays as it was and only the name
        ' can change.
        f.btedit.PerformClick()
        Assert.False(f.txtidmachine.Enabled)
        f.txtname.Text = "Anna"
        Using Answer(Nothing)
            f.btaccept.PerformClick()
        End Using
        Assert.Equal("Anna", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber='101'"))
        ' Column 2 of the grid holds the name here and in the tree test below.
        Assert.Equal("Anna", f.DataGridView2(2, 0).Value)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub EmptyBadgeIsRefused()
        TestDb.NewDatabase()
        Dim f = OpenForm()
        ' A badge of a single space counts as empty: no row is stored, and the accept button stays
        ' enabled, so the form is still in add mode.
        AddEmployee(f, " ", "Nobody")
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM USERINFO"))
        Assert.True(f.btaccept.Enabled)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DeleteRemovesEmployeeEverywhere()
        TestDb.NewDatabase()
        ' Badge '5' is seeded in USERINFO and in four other tables, so one delete has to empty all
        ' five.
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber, Name) VALUES ('5', 'Bob')")
        For Each t In {"TEMPLATE", "USER_OF_RUN", "USER_SPEDAY", "IMGONLINE"}
            TestDb.Exec("INSERT INTO " & t & "(Badgenumber) VALUES ('5')")
        Next
        Dim f = OpenForm()
        ' The selected row tells btdelete which employee to remove; Answer confirms its message
        ' box with OK.
        f.DataGridView2.Rows(0).Selected = True
        Using Answer(Nothing)
            f.btdelete.PerformClick()
        End Using
        For Each t In {"USERINFO", "TEMPLATE", "USER_OF_RUN", "USER_SPEDAY", "IMGONLINE"}
            Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM " & t))
        Next
        Assert.Equal(0, f.DataGridView2.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TreeFiltersByDepartmentOrCompany()
        TestDb.NewDatabase()
        ' Department 2 sits under the company node keyed "OUR"; employee A is in department 1 and
        ' B is in department 2.
        TestDb.Exec("INSERT INTO DEPARTMENTS(DEPTID, DEPTNAME, COMID) VALUES (2, 'Sales', 'OUR')")
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber, Name, DEFAULTDEPTID) VALUES ('1', 'A', 1)")
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber, Name, DEFAULTDEPTID) VALUES ('2', 'B', 2)")
        Dim f = OpenForm()
        Assert.Equal(2, f.DataGridView2.Rows.Count)
        ' Tree nodes are keyed first by company id and then by department id; selecting "OUR" then
        ' "2" narrows the grid to B, and column 14 shows the department name.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes("OUR").Nodes("2")
        Assert.Equal(1, f.DataGridView2.Rows.Count)
        Assert.Equal("B", f.DataGridView2(2, 0).Value)
        Assert.Equal("Sales", f.DataGridView2(14, 0).Value)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BadgeAndPostcodeTakeDigitsOnly()
        TestDb.NewDatabase()
        Dim f = OpenForm()
        Dim onKeyPress = GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each box In {f.txtidmachine, f.txtzipcode}
            Dim letter As New KeyPressEventArgs("a"c), digit As New KeyPressEventArgs("5"c), back As New KeyPressEventArgs(ChrW(8))
            For Each k In {letter, digit, back}
                onKeyPress.Invoke(box, {k})
            Next
            Assert.True(letter.Handled)
            Assert.False(digit.Handled)
            Assert.False(back.Handled)
        Next
        f.Dispose()
    End Sub

    <Fact>
    Public Sub ExportThenImportRoundTrip()
        ' NewDatabase returns a folder, which also holds the export file.
        Dim dir = TestDb.NewDatabase()
        Dim file = Path.Combine(dir, "staff.xls")
        Dim f = OpenForm()
        AddEmployee(f, "11", "Carol")
        AddEmployee(f, "12", "Dan")
        ' The path is filled inside the callback, but Button1's click is posted with BeginInvoke
        ' so it runs inside the dialog's own modal loop rather than in the middle of the callback.
        Using Answer(Sub(d)
                         CType(d, Gardezo_ExportSelect).TextBox1.Text = file
                         d.BeginInvoke(New Action(AddressOf CType(d, Gardezo_ExportSelect).Button1.PerformClick))
                     End Sub)
            f.bteditdept.PerformClick()
        End Using
        Assert.StartsWith("11" & vbTab & vbTab & "Carol", IO.File.ReadAllLines(file)(1))
        ' Emptying USERINFO leaves the import as the only source of the rows checked below.
        TestDb.Exec("DELETE FROM USERINFO")
        Using Answer(Sub(d)
                         CType(d, Gardezo_ImportOld).TextBox1.Text = file
                         d.BeginInvoke(New Action(AddressOf CType(d, Gardezo_ImportOld).Button1.PerformClick))
                     End Sub)
            f.ToolStripButton4.PerformClick()
        End Using
        ' The imported employees land in department 1 in badge order, and the grid reloads to show
        ' both of them.
        Assert.Equal("Carol,Dan", TestDb.Scalar("SELECT group_concat(Name) FROM USERINFO WHERE DEFAULTDEPTID=1 ORDER BY Badgenumber"))
        Assert.Equal(2, f.DataGridView2.Rows.Count)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub MoveSelectedEmployeesToAnotherDepartment()
        TestDb.NewDatabase()
        TestDb.Exec("INSERT INTO DEPARTMENTS(DEPTID, DEPTNAME, COMID) VALUES (2, 'Sales', 'OUR')")
        ' Neither insert names a department; the final assert expects badge '1' to read department
        ' 1.
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber, Name) VALUES ('1', 'A')")
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber, Name) VALUES ('2', 'B')")
        Dim f = OpenForm()
        ' The selection is cleared first so that only row 1 (badge '2') is moved.
        f.DataGridView2.ClearSelection()
        f.DataGridView2.Rows(1).Selected = True
        Using Answer(Sub(d)
                         Dim m = CType(d, Gardezo_employeeMove)
                         ' A company is refused and the dialog stays for a department.
                         m.TreeView1.SelectedNode = m.TreeView1.Nodes("OUR")
                         ' Both clicks run in one posted action: the first, with the company node
                         ' selected, is refused, and the second, after department 2 is selected,
                         ' performs the move.
                         d.BeginInvoke(New Action(Sub()
                                                      m.Button1.PerformClick()
                                                      m.TreeView1.SelectedNode = m.TreeView1.Nodes("OUR").Nodes("2")
                                                      m.Button1.PerformClick()
                                                  End Sub))
                     End Sub)
            f.ToolStripButton2.PerformClick()
        End Using
        ' Only the selected employee changes department.
        Assert.Equal(2, CInt(TestDb.Scalar("SELECT DEFAULTDEPTID FROM USERINFO WHERE Badgenumber='2'")))
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT DEFAULTDEPTID FROM USERINFO WHERE Badgenumber='1'")))
        f.Dispose()
    End Sub
End Class
