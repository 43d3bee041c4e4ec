Imports PremiumTime
Imports Riss.Devices

''' <summary>
''' Door time zones, groups, users' time zones, the pass-time upload to a G6 terminal (the
''' FKAttend stand-in) and the door-open command (the Riss.Devices stand-in), on terminal files in a
''' temporary folder.
''' </summary>
Public Class DoorTests
    ''' <summary>
    ''' Through the constructor, each test gets a new database with one terminal and one user, and a
    ''' fresh temporary folder holding that terminal's text file. The folder is given to
    ''' DeviceConnection and to the TERMINAL_FOLDER variable, and the tests read the file back to
    ''' see what an upload or a door command wrote. xUnit builds a new instance for each test, so
    ''' folder is set once per test. Zone3 stores a time zone directly for the tests that need one.
    ''' Module1's chosen terminal is shared state, which the door test clears when done.
    ''' </summary>
    Private ReadOnly folder As String

    Public Sub New()
        TestDb.NewDatabase()
        folder = Path.Combine(Path.GetTempPath(), "pt-door-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        DeviceConnection.TerminalFolder = folder
        Environment.SetEnvironmentVariable("TERMINAL_FOLDER", folder)
        File.WriteAllText(Path.Combine(folder, "127.0.0.1_5.txt"), "door=closed" & vbLf)
        TestDb.AddTerminal("Gate", 5, "CM210", 1)
        TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name) VALUES ('11', 'Anan')")
    End Sub

    ''' <summary>Time zone 3: Sunday 08:00-17:00, the other days 09:30-18:00.</summary>
    Private Shared Sub Zone3()
        ' The fourteen values after the id and name are seven start-end pairs, Sunday's first,
        ' each made as today plus a number of hours.
        Dim d As Date = Today.AddHours(9.5), e As Date = Today.AddHours(18)
        TestDb.Exec("INSERT INTO ACTimeZones VALUES (3, 'Office', ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", Today.AddHours(8), Today.AddHours(17), d, e, d, e, d, e, d, e, d, e, d, e)
    End Sub

    <Fact>
    Public Sub TimeZoneAddedEditedDeletedFromToolbar()
        Dim main As New MDIParentmain
        main.Show()
        ' ToolStripButton10 opens the time-zone form as an MDI child, which is then taken as the
        ' active child.
        main.ToolStripButton10.PerformClick()
        Dim f = CType(main.ActiveMdiChild, gardezo_TimeZone)
        Using d As New DialogAnswer(Sub(w)
                                        ' Only the add or edit popup is filled; any other window
                                        ' is closed at once.
                                        Dim p = TryCast(w, gardezo_addpassingdoorPopup)
                                        If p Is Nothing Then w.Close() : Exit Sub
                                        ' The callback treats an enabled ComboBox1 as an add and a
                                        ' disabled one as an edit: the add gets zone 3 named
                                        ' Office, and the edit renames it Gate.
                                        If p.ComboBox1.Enabled Then p.ComboBox1.SelectedItem = "3"
                                        p.TextBox1.Text = If(p.ComboBox1.Enabled, "Office", "Gate")
                                        ' A start of 08:00, which column 8 of the grid then shows
                                        ' as 08:00-23:59.
                                        p.DateTimePicker13.Value = Today.AddHours(8)
                                        ' The save is queued to run once the popup is showing; a
                                        ' refused save leaves the popup visible, so it is closed.
                                        p.BeginInvoke(Sub()
                                                          p.Button1.PerformClick()
                                                          If p.Visible Then p.Close()
                                                      End Sub)
                                    End Sub)
            f.btadd.PerformClick()
            Assert.Equal("3", f.T1.Item(0, 0).Value)
            Assert.Equal("08:00-23:59", f.T1.Item(8, 0).Value)
            f.btedit.PerformClick()
            ' A second zone 3 is refused with the database's message.
            f.btadd.PerformClick()
            ' The last text shown must name the TimeZoneID column, the key the duplicate breaks.
            Assert.Contains("TimeZoneID", d.Texts.Last())
        End Using
        ' The edit renamed zone 3, and the refused add left it unchanged.
        Assert.Equal("Gate", TestDb.Scalar("SELECT Name FROM ACTimeZones WHERE TimeZoneID=3"))
        Using d = DialogAnswer.Always(DialogResult.OK)
            f.btdelete.PerformClick()
        End Using
        ' CLng lets the count compare as a Long whatever numeric type Scalar returns.
        Assert.Equal(0L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM ACTimeZones")))
        Assert.Equal(0, f.T1.Rows.Count)
        main.Dispose()
    End Sub

    <Fact>
    Public Sub GroupAndUsersTimeZoneSaved()
        Zone3()
        Dim g As New gardezo_addpassingdoorgroup
        g.Show()
        ' The row that Button1 gives takes the group name in cell 1 and the zone in cell 2;
        ' Button2 saves it.
        g.Button1.PerformClick()
        g.DataGridView1.Item(1, 0).Value = "Staff"
        g.DataGridView1.Item(2, 0).Value = "3"
        Using d = DialogAnswer.Always(DialogResult.OK)
            g.Button2.PerformClick()
        End Using
        Assert.Equal(3L, CLng(TestDb.Scalar("SELECT TimeZone1 FROM ACGroup WHERE GroupID=1 AND Name='Staff'")))
        g.Close()
        Dim u As New gardezo_addpassingdoorsettinguser
        u.Show()
        Using d = DialogAnswer.Always(DialogResult.OK)
            u.Button1.PerformClick()
            ' Saving before a zone and a user are chosen is refused with the select message.
            Assert.Contains(d.Texts, Function(t) t.Contains(mdtext.txtPleasSelect))
            u.ComboBox2.SelectedItem = "3"
            ' Ticks the first user, Anan, the only one in the database.
            u.DataGridView1.Item(0, 0).Value = True
            u.Button1.PerformClick()
        End Using
        Assert.Equal("3", u.DataGridView1.Item(3, 0).Value)
        u.Close()
        Dim up As New gardezo_addpassingdoorUpload
        up.Show()
        ' The upload grid lists Anan by badge, with the zone just saved.
        Assert.Equal("11", up.DataGridView1.Item(0, 0).Value)
        Assert.Equal("3", up.DataGridView1.Item(4, 0).Value)
        up.Close()
    End Sub

    <Fact>
    Public Sub PassTimesUploadedToG6Terminal()
        Zone3()
        Dim f As New gardezo_addpassingdoorUpload
        f.Show()
        ' Clicks column 1 of the second grid's first row, which picks the zone to upload.
        TestDb.CallPrivate(f, "DataGridView2_CellMouseClick", f.DataGridView2, New DataGridViewCellMouseEventArgs(1, 0, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)))
        f.Button1.PerformClick()
        Dim text As String = File.ReadAllText(Path.Combine(folder, "127.0.0.1_5.txt"))
        ' The terminal file gets a tab-separated passtime line for zone 3 with its times, and the
        ' list logs the zone's id and name with the success text.
        Assert.Contains("passtime" & vbTab & "id=3" & vbTab & "times=08001100 091E1200 091E1200", text)
        Assert.Contains("3 Office : " & mdtext.txtSuccess, f.ListBox1.Items.Cast(Of String))
        f.Close()
    End Sub

    <Fact>
    Public Sub DoorOpenedOnTerminalInUse()
        Dim main As New MDIParentmain
        main.Show()
        ' With DDN at 0 no terminal is chosen, so the first press must only ask for one.
        Module1.DDN = 0
        Using d = DialogAnswer.Always(DialogResult.OK)
            main.btopendoor.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains("Please select a terminal"))
            ' Chooses the terminal in the first row of Menusubview.
            Module1.SelectTerminal(FunctionMain.GetData("SELECT * FROM Menusubview").Rows(0))
            main.btopendoor.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains(mdtext.m11 & " : " & mdtext.txtSuccess))
        End Using
        ' The door command shows in the terminal file, which began as door=closed.
        Assert.Contains("door=open", File.ReadAllText(Path.Combine(folder, "127.0.0.1_5.txt")))
        ' Module1 keeps the chosen terminal in shared fields, so they are cleared for the tests
        ' that follow.
        Module1.DDN = 0
        Module1.DIP = ""
        main.Dispose()
    End Sub
End Class
