Imports PremiumTime
Imports Riss.Devices

''' <summary>
''' Terminals in the list, their commands and the attendance-log download, against terminal
''' files written in a temporary folder (the Riss.Devices and RIMSDAPI stand-ins read them).
''' </summary>
Public Class TerminalTests
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets its own new database and
    ''' temporary folder.
    ''' </summary>
    Private ReadOnly folder As String

    Public Sub New()
        TestDb.NewDatabase()
        folder = Path.Combine(Path.GetTempPath(), "pt-term-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        ' The folder is set both on DeviceConnection and in TERMINAL_FOLDER, so each library that
        ' reads terminal files finds it.
        DeviceConnection.TerminalFolder = folder
        Environment.SetEnvironmentVariable("TERMINAL_FOLDER", folder)
        ' Terminal 1 holds three users enrolled by fingerprint (type 0), password (type 10) and
        ' card (type 11), a clock value, and two logs; the second log is from din 7, who has no
        ' user line.
        Terminal(1, "user" & vbTab & "din=1" & vbTab & "name=Anan" & vbTab & "privilege=1",
                 "enroll" & vbTab & "din=1" & vbTab & "type=0" & vbTab & "fp=0A0B0C0D",
                 "user" & vbTab & "din=2" & vbTab & "name=Boon",
                 "enroll" & vbTab & "din=2" & vbTab & "type=10" & vbTab & "password=1234",
                 "user" & vbTab & "din=3" & vbTab & "name=Chai",
                 "enroll" & vbTab & "din=3" & vbTab & "type=11" & vbTab & "card=5566",
                 "clock=2020-01-02 03:04:05",
                 "log" & vbTab & "din=1" & vbTab & "time=2024-05-01 08:01:00" & vbTab & "verify=1",
                 "log" & vbTab & "din=7" & vbTab & "time=2024-05-01 08:02:00" & vbTab & "verify=3")
    End Sub

    Private Sub Terminal(ByVal number As Integer, ByVal ParamArray lines() As String)
        File.WriteAllLines(Path.Combine(folder, "127.0.0.1_" & number & ".txt"), lines)
    End Sub

    Private Function TerminalFile(ByVal number As Integer) As String
        Return File.ReadAllText(Path.Combine(folder, "127.0.0.1_" & number & ".txt"))
    End Function

    ''' <summary>Opens the terminal screen and connects to its first terminal.</summary>
    Private Shared Function Connected() As frm_realtime
        Dim f As New frm_realtime
        f.Show()
        ' Selecting the item connects to that terminal, and DoEvents lets the connection finish
        ' before the form is returned.
        f.ListView1.Items(0).Selected = True
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Waits for the command's worker thread, letting it reach the form.</summary>
    Private Shared Sub Finish(ByVal f As frm_realtime)
        ' The worker may call back into the form, so the loop keeps handling messages until the
        ' thread ends instead of blocking on it; a final DoEvents runs anything the worker posted
        ' last.
        Dim t As Threading.Thread = GetType(frm_realtime).GetField("newThread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)
        While t IsNot Nothing AndAlso t.IsAlive
            Application.DoEvents()
        End While
        Application.DoEvents()
    End Sub

    <Fact>
    Public Sub AddConnectReadUsersAndDownloadEnrolments()
        TestDb.AddTerminal("Front", 1, "CM210")
        Dim f = Connected()
        ' Image 1 and enabled tabs show that the terminal is connected.
        Assert.Equal(1, f.ListView1.Items(0).ImageIndex)
        Assert.True(f.TabControl1.Enabled)
        ' Button19 reads the three users, and Button2 then downloads the enrolments of the items
        ' selected by btselects.
        f.Button19.PerformClick()
        Finish(f)
        Assert.Equal(3, f.CheckedListBox1.Items.Count)
        Assert.StartsWith("1:0:0:0:Anan", f.CheckedListBox1.Items(0).ToString)
        f.btselects.PerformClick()
        f.Button2.PerformClick()
        Finish(f)
        ' Each enrolment type is stored in its own place: the fingerprint in TEMPLATE, the
        ' password as Pin1 and the card as CardNo.
        Assert.Equal(1L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM TEMPLATE WHERE Badgenumber='1' AND FINGERID=0")))
        Assert.Equal("1234", TestDb.Scalar("SELECT Pin1 FROM USERINFO WHERE Badgenumber='2'").ToString)
        Assert.Equal("5566", TestDb.Scalar("SELECT CardNo FROM USERINFO WHERE Badgenumber='3'").ToString)
        f.Close()
    End Sub

    <Fact>
    Public Sub UploadEmployeeFingerprint()
        TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name) VALUES ('9', 'Nine')")
        ' This is a 2808-character template for finger 3, and the upload writes it as type 3 with
        ' the same characters.
        TestDb.Exec("INSERT INTO TEMPLATE (Badgenumber, FINGERID, TEMPLATE) VALUES ('9', 3, '" & New String("1"c, 2808) & "')")
        TestDb.AddTerminal("Front", 1, "CM210")
        Dim f = Connected()
        f.TabControl1.SelectedIndex = 1
        Assert.Equal("9:Nine", f.CheckedListBox2.Items(0).ToString)
        f.Button9.PerformClick()
        Finish(f)
        Assert.Contains("din=9" & vbTab & "name=Nine", TerminalFile(1))
        Assert.Contains("din=9" & vbTab & "type=3" & vbTab & "fp=11111111", TerminalFile(1))
        f.Close()
    End Sub

    <Fact>
    Public Sub ReadAndSetClock()
        TestDb.AddTerminal("Front", 1, "CM210")
        Dim f = Connected()
        f.TabControl1.SelectedIndex = 2
        f.Button12.PerformClick()
        ' The clock read from terminal 1's file is in 2020; setting it from the computer brings it
        ' within a minute of Now.
        Assert.Equal(2020, CDate(f.operateTextBox.Text).Year)
        f.CurrentMachineToolStripMenuItem1.PerformClick()
        Assert.True(Math.Abs((CDate(f.operateTextBox.Text) - Now).TotalMinutes) < 1)
        f.Close()
    End Sub

    <Fact>
    Public Sub DownloadLogsFromCurrentAndAllTerminals()
        TestDb.Exec("INSERT INTO USERINFO (Badgenumber, Name) VALUES ('1', 'Anan')")
        Terminal(2, "log" & vbTab & "din=1" & vbTab & "time=2024-05-02 17:00:00")
        TestDb.AddTerminal("Front", 1, "CM210")
        TestDb.AddTerminal("Back", 2, "CM210")
        Dim f = Connected()
        f.CurrentMachineToolStripMenuItem.PerformClick()
        ' The current terminal gives its two logs, saved with SN S. Badge 7, unknown until now,
        ' gets a user row named after its badge, while Anan's name is kept.
        Assert.Equal(2L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT WHERE SN='S'")))
        Assert.Equal("7", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber='7'").ToString)
        Assert.Equal("Anan", TestDb.Scalar("SELECT Name FROM USERINFO WHERE Badgenumber='1'").ToString)
        f.AllMachineToolStripMenuItem.PerformClick()
        ' Downloading from all terminals adds only terminal 2's log, making three rows in total,
        ' and the list reports 0 new from Front and 1 from Back.
        Assert.Equal(3L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT")))
        Assert.Contains("Front : 0 ", String.Join("|", f.recordListBox.Items.Cast(Of String)))
        Assert.Contains("Back : 1 ", String.Join("|", f.recordListBox.Items.Cast(Of String)))
        Assert.Equal(1, Module1.DDN)
        f.Close()
    End Sub

    <Fact>
    Public Sub PhotosDownloadedToTheFolderBesideTheProgram()
        Dim jpg As New MemoryStream()
        ' A 2x2 JPEG is written as 1.jpg, the file named by the photo line of terminal 1.
        Call New Bitmap(2, 2).Save(jpg, Imaging.ImageFormat.Jpeg)
        File.WriteAllBytes(Path.Combine(folder, "1.jpg"), jpg.ToArray())
        Terminal(1, "user" & vbTab & "din=1" & vbTab & "name=Anan", "enroll" & vbTab & "din=1" & vbTab & "type=0" & vbTab & "fp=0A", "photo" & vbTab & "din=1" & vbTab & "file=1.jpg")
        TestDb.AddTerminal("Front", 1, "CM210")
        Dim f = Connected()
        Dim S = PremiumTime.My.MySettings.Default, keep = S.SetImagebk, keepDir = S.ImageDri
        ' The folder that ships beside the program (the test host's own folder is elsewhere).
        S.ImageDri = Path.Combine(Path.GetDirectoryName(GetType(frm_realtime).Assembly.Location), "ImageEnroll")
        ' Both settings are restored and saved in Finally, so later tests see their earlier values
        ' even when an assert fails.
        S.SetImagebk = "0"
        Try
            f.Button19.PerformClick()
            Finish(f)
            f.btselects.PerformClick()
            ' The first download shows the photo panel and its switch to the folder.
            f.Button4.PerformClick()
            Finish(f)
            f.Button22.PerformClick()
            f.Button4.PerformClick()
            Finish(f)
            ' The photo is saved under ImageDri, named after the first list item, and must match
            ' the source bytes exactly.
            Dim shot = Path.Combine(S.ImageDri, f.CheckedListBox1.Items(0).ToString & ".jpg")
            Assert.Equal(jpg.ToArray(), File.ReadAllBytes(shot))
            File.Delete(shot)
        Finally
            S.SetImagebk = keep
            S.ImageDri = keepDir
            S.Save()
        End Try
        f.Close()
    End Sub

    <Fact>
    Public Sub NoTerminalSelectedIsRefused()
        TestDb.AddTerminal("Front", 1, "CM210")
        Dim f As New frm_realtime
        f.Show()
        Using d = DialogAnswer.Always(DialogResult.OK)
            ' With no terminal selected, the download only shows a message and adds no log.
            f.CurrentMachineToolStripMenuItem.PerformClick()
            Assert.Contains(d.Texts, Function(t) t.Contains("Please select a terminal"))
        End Using
        Assert.Equal(0L, CLng(TestDb.Scalar("SELECT COUNT(*) FROM CHECKINOUT")))
        f.Close()
    End Sub

    <Fact>
    Public Sub MissingTerminalDoesNotConnect()
        TestDb.AddTerminal("Front", 4, "CM210")
        Using d = DialogAnswer.Always(DialogResult.OK)
            ' Terminal 4 has no file, so connecting shows a message and the tabs stay disabled.
            Dim f = Connected()
            Assert.Contains(d.Texts, Function(t) t.Contains("Can not find"))
            Assert.False(f.TabControl1.Enabled)
            f.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ClearAdminsOnG8Terminal()
        TestDb.AddTerminal("Gate", 1, "C806")
        Dim f = Connected()
        f.TabControl1.SelectedIndex = 2
        f.Button14.PerformClick()
        ' Clearing admins on this C806 terminal rewrites Anan's privilege of 1 as 0 in the file.
        Assert.Contains("din=1" & vbTab & "name=Anan" & vbTab & "privilege=0", TerminalFile(1))
        f.Close()
    End Sub
End Class
