Imports PremiumTime

''' <summary>
''' The Data menu's database jobs (new system, backup, database link) through the main
''' window's handlers, and the Jet rules of the OleDb stand-in those jobs rest on.
''' </summary>
Public Class DatabaseTests
    Private Shared Sub SeedUserAndPunch()
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,Name) VALUES (?,?)", "7", "Seven")
        ' Badge 7 ties the punch to the user, so a test can wipe punches and still find the user.
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME,SN) VALUES (?,?,?)", "7", New DateTime(2024, 3, 5, 8, 0, 0), "S")
    End Sub

    ' Answers a file dialog as a user does: types the path into its name box and presses its button.
    Private Shared Sub PickFile(ByVal f As Form, ByVal path As String)
        ' Only a control of exactly type ComboBox counts, not a derived one, and its DropDown
        ' style marks the name box; First throws if the window has none.
        f.Controls.OfType(Of ComboBox)().First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        ' AcceptButton is pressed as Enter would press it; the cast fails if the dialog sets none.
        CType(f.AcceptButton, Button).PerformClick()
    End Sub

    <Fact>
    Public Sub NewSystemFromDataMenuWipesAfterQuestion()
        TestDb.NewDatabase()
        SeedUserAndPunch()
        Dim f As New MDIParentmain
        f.Show()
        ' The login row is added once the main window is showing, and the wipe must remove it too.
        TestDb.Exec("INSERT INTO ULogin(Badgenumber) VALUES (?)", "7")
        Using d As New DialogAnswer(Sub(w)
                                        ' The form shows as modal while its Load asks; it is closed once shown.
                                        If TypeOf w Is frm_Newsystem Then AddHandler w.Shown, Sub() w.Close() Else w.DialogResult = DialogResult.OK : w.Close()
                                    End Sub)
            f.btNewsystem.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains(mdtext.m198))
        End Using
        ' Users, logins and punches are gone but one department is left, so the wipe does not
        ' empty every table.
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM USERINFO"))
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM ULogin"))
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT"))
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM DEPARTMENTS"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub NewSystemButtonWipesOnlyItsGroupAndOnlyOnOk()
        TestDb.NewDatabase()
        SeedUserAndPunch()
        Dim f As New frm_Newsystem
        ' Cancel answers the question the delete asks, so the first press must leave the punch in
        ' place.
        Using DialogAnswer.Always(DialogResult.Cancel)
            f.Show()
            ' Its six buttons show in the window, which can be closed.
            Assert.True(f.ControlBox)
            ' Each button's bounds must lie inside the client area, so none is cut off at the
            ' form's size.
            Assert.All({f.btdeleteDept, f.btdeleteUser, f.btdeleteFinger, f.btdeleteAtt, f.btTimetable, f.btdeleteshiff}, Sub(b) Assert.True(f.ClientRectangle.Contains(b.Bounds)))
            f.btdeleteAtt.PerformClick()
        End Using
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT"))
        ' The same press answered OK removes the punches only; the user is kept.
        Using DialogAnswer.Always(DialogResult.OK)
            f.btdeleteAtt.PerformClick()
        End Using
        Assert.Equal(0L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT"))
        Assert.Equal(1L, TestDb.Scalar("SELECT COUNT(*) FROM USERINFO"))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseToThePickedFile()
        Dim dir = TestDb.NewDatabase()
        SeedUserAndPunch()
        Dim target = Path.Combine(dir, "backup.mdb")
        Dim f As New MDIParentmain
        f.Show()
        Using New DialogAnswer(Sub(w)
                                   ' The save dialog is found by "Save" in its title and given the
                                   ' target path; any other window is closed.
                                   If w.Text.Contains("Save") Then PickFile(w, target) Else w.Close()
                               End Sub)
            f.btbackupdata.PerformClick()
        End Using
        f.Dispose()
        ' The backup must be a byte-for-byte copy of Pm.mdb in the test folder.
        Assert.Equal(File.ReadAllBytes(Path.Combine(dir, "Pm.mdb")), File.ReadAllBytes(target))
    End Sub

    <Fact>
    Public Sub DatabaseLinkFromTreeSwitchesToTheChosenFile()
        TestDb.NewDatabase()
        Dim other = Path.Combine(TestDb.NewDatabase(), "Other.mdb")
        Dim f As New MDIParentmain
        f.Show()
        ' Node C9 under the first root is the entry whose double-click opens the link window.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0).Nodes("C9")
        Using New DialogAnswer(Sub(w)
                                   ' The link window's first TextBox takes the new path before OK.
                                   w.Controls.OfType(Of TextBox)().First().Text = other
                                   w.DialogResult = DialogResult.OK
                                   w.Close()
                               End Sub)
            ' The double-click handler is called by reflection, since selecting a node raises no
            ' double-click.
            f.GetType().GetMethod("TreeView1_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {Nothing, EventArgs.Empty})
        End Using
        Assert.Equal(other, clsConn.DBConn.DataSource)
        Assert.Equal(ConnectionState.Open, clsConn.DBConn.State)
        Assert.True(File.Exists(other))
        ' The new path is stored in dbconn.ini beside the program and in the DataPath setting.
        Assert.Contains(other, File.ReadAllText(Application.StartupPath & "\dbconn.ini"))
        Assert.Equal(other, PremiumTime.My.MySettings.Default.DataPath)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub DbSettingSavesABarePathThatConnectDBsqlOpens()
        Dim dir = TestDb.NewDatabase()
        Dim other = Path.Combine(dir, "copy.mdb")
        ' A copy of the test database, so the chosen file already holds the schema.
        File.Copy(Path.Combine(dir, "Pm.mdb"), other)
        Dim f As New Dia_frmDBseting
        f.Show()
        Using New DialogAnswer(Sub(w)
                                   If w.Text.Contains("Open") Then PickFile(w, other) Else w.Close()
                               End Sub)
            f.btopen.PerformClick()
            f.btsave.PerformClick()
        End Using
        ' dbconn.ini holds the path alone, with no Provider= or Data Source= around it.
        Assert.Equal(other, File.ReadAllText(Application.StartupPath & "\dbconn.ini").Trim())
        ' ConnectDBsql must open from that bare path: DataSourceFile takes a string with no "=" as
        ' the file itself.
        clsConn.ConnectDBsql(clsConn.DBConn)
        Assert.Equal(other, clsConn.DBConn.DataSource)
        Assert.Equal(ConnectionState.Open, clsConn.DBConn.State)
    End Sub

    <Fact>
    Public Sub JetDateLiteralsOfEachFormReadAsOneDate()
        TestDb.NewDatabase()
        ' Rows 1 to 4 all hold 5 March 2024 at 14:07 (row 2 without seconds). #mm/dd/yyyy#
        ' literals are read month first, but DateValue('05/03/2024') must be read day first;
        ' otherwise row 4 would fall on 3 May and the count of four would fail.
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME) VALUES ('1', #03/05/2024 14:07:09#)")
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME) VALUES ('2', #05/Mar/2024 2:07 PM#)")
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME) VALUES ('3', #3/5/2024 2:07:09 PM#)")
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME) VALUES ('4', DateValue('05/03/2024') + TimeValue('14:07:09'))")
        ' 25 cannot be a month, so #25/03/2024# is read day first as 25 March, as the second
        ' assertion expects.
        TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME) VALUES ('5', #25/03/2024#)")
        Assert.Equal(4L, TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT WHERE CHECKTIME BETWEEN #03/05/2024 14:07# AND #03/05/2024 14:08#"))
        Assert.Equal(New DateTime(2024, 3, 25), TestDb.Scalar("SELECT CHECKTIME FROM CHECKINOUT WHERE Badgenumber='5'"))
        ' 13/13 is no date either way round, so the insert must fail with FormatException.
        Assert.Throws(Of FormatException)(Sub() TestDb.Exec("INSERT INTO CHECKINOUT(CHECKTIME) VALUES (#13/13/2024#)"))
    End Sub

    <Fact>
    Public Sub PlaceholdersBindByPositionAndDuplicateColumnsTakeTheirTable()
        TestDb.NewDatabase()
        ' @b and @a are bound in the order the values are given, not by name: Name gets Ann and
        ' Badgenumber gets 12.
        TestDb.Exec("INSERT INTO USERINFO(Name,Badgenumber) VALUES (@b, @a)", "Ann", "12")
        TestDb.Exec("INSERT INTO IMGONLINE(Badgenumber,IMAGENAME) VALUES (?, ?)", "12", "x.jpg")
        ' The two Badgenumber columns come from different tables, so the adapter names them
        ' USERINFO.Badgenumber and IMGONLINE.Badgenumber; Name and IMAGENAME keep their plain
        ' names.
        Dim dt = FunctionMain.GetData("SELECT USERINFO.Badgenumber, USERINFO.Name, IMGONLINE.* FROM USERINFO INNER JOIN IMGONLINE ON USERINFO.Badgenumber = IMGONLINE.Badgenumber")
        Assert.Equal("Ann", dt.Rows(0)("Name"))
        Assert.Equal("12", dt.Rows(0)("USERINFO.Badgenumber"))
        Assert.Equal("x.jpg", dt.Rows(0)("IMAGENAME"))
        ' A second user with badge 12 must be refused by SQLite itself, with SQLite's own
        ' exception type.
        Assert.Throws(Of Mono.Data.Sqlite.SqliteException)(Sub() TestDb.Exec("INSERT INTO USERINFO(Badgenumber) VALUES (?)", "12"))
    End Sub
End Class
