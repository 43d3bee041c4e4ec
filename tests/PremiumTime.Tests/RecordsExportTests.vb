Imports System.Threading
Imports PremiumTime

''' <summary>Attendance records (frm_ExportText), their export (Gardezo_exporttxt) and the calculation settings.</summary>
Public Class RecordsExportTests
    ''' <summary>
    ''' S is shared by all tests, so any test that changes and saves it puts the old values back.
    ''' </summary>
    Private Shared ReadOnly S As PremiumTime.My.MySettings = PremiumTime.My.MySettings.Default
    Private Shared ReadOnly T As String = vbTab

    ''' <summary>Two employees, punches over 4-6 March 2024 (one on the 7th, outside the range); the screen opened on them.</summary>
    Private Shared Function OpenRecords() As frm_ExportText
        ' The settings' defaults, whatever an earlier run saved.
        S.Oduty = "06:00" : S.Oduty1 = "12:00" : S.Offduty = "13:00" : S.Offduty1 = "20:00"
        S.sCIN = "I" : S.sCOUT = "O" : S.AddATTN = "" : S.AddATTU = "U" : S.AddATTS = "S"
        TestDb.NewDatabase()
        mdtext.sLanguage()
        ' ExportText.dat is deleted so that export settings saved by an earlier run do not carry
        ' over into this one.
        Varmoduls.DeleteFile(Application.StartupPath & "\ExportText.dat")
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,SSN,Name,DEFAULTDEPTID) VALUES (?,?,?,1)", "1", "E1", "Ann")
        TestDb.Exec("INSERT INTO USERINFO(Badgenumber,SSN,Name,DEFAULTDEPTID) VALUES (?,?,?,1)", "2", "E2", "Bob")
        ' Each entry is "badge day time" in March 2024. Ann's punch on the 7th falls outside the
        ' 4–6 range, which leaves 10 of the 11 in range.
        For Each p In {"1 4 8:01", "1 4 17:05", "1 5 8:10", "1 5 12:30", "1 5 17:20", "1 6 7:59", "1 6 16:45", "1 7 8:00", "2 4 7:55", "2 4 18:10", "2 6 9:00"}
            Dim a = p.Split(" "c)
            TestDb.Exec("INSERT INTO CHECKINOUT(Badgenumber,CHECKTIME,VERIFYCODE,SENSORID,SN) VALUES (?,?,?,?,?)", a(0), New Date(2024, 3, CInt(a(1))).Add(TimeSpan.Parse(a(2))), 1, "1", "S")
        Next
        Return Open()
    End Function

    Private Shared Function Open() As frm_ExportText
        Dim f As New frm_ExportText
        f.Show()
        ' The first tree node is selected, and the range covers 4 to 6 March.
        f.TreeView1.SelectedNode = f.TreeView1.Nodes(0)
        f.DateTimePicker1.Value = New Date(2024, 3, 4)
        f.DateTimePicker2.Value = New Date(2024, 3, 6)
        Return f
    End Function

    ''' <summary>
    ''' The search button starts a worker thread held in the private field newThread; messages are
    ''' pumped until it ends so its updates to the grid can land, and a last DoEvents clears any
    ''' update still queued.
    ''' </summary>
    Private Shared Function Search(ByVal f As frm_ExportText, ByVal page As TabPage) As DataGridView
        f.TabControl1.SelectedTab = page
        f.btsearh.PerformClick()
        Dim th = CType(GetType(frm_ExportText).GetField("newThread", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f), Thread)
        While th.IsAlive
            Application.DoEvents()
            Thread.Sleep(5)
        End While
        Application.DoEvents()
        Return page.Controls.OfType(Of DataGridView).Single()
    End Function

    ''' <summary>
    ''' Convert.ToString turns an empty cell into "", so a blank column shows as two commas in a
    ''' row.
    ''' </summary>
    Private Shared Function Row(ByVal g As DataGridView, ByVal i As Integer, ParamArray cols() As Integer) As String
        Return String.Join(",", cols.Select(Function(c) Convert.ToString(g.Rows(i).Cells(c).Value)))
    End Function

    <Fact>
    Public Sub EachTabSearchesTheRange()
        Dim f = OpenRecords()
        Assert.Equal(2, f.CheckedListBox1.CheckedItems.Count)
        Dim g = Search(f, f.TabPage1)
        Assert.Equal(10, g.Rows.Count)
        ' Columns 0 to 9 are badge, SSN, name, company, time, two codes, an empty field, SN and
        ' company again; Label14 shows the row count.
        Assert.Equal("1,E1,Ann,Our Company,04/03/2024 08:01:00,1,1,,S,Our Company", Row(g, 0, 0, 1, 2, 3, 4, 5, 6, 7, 8, 9))
        Assert.Equal("2", Row(g, 9, 0))
        Assert.Equal("10", f.Label14.Text)
        g = Search(f, f.TabPage2)
        ' The second tab labels punches in the 06:00–12:00 window "I" and those in the 13:00–20:00
        ' window "O". Ann's 12:30 on the 5th falls in neither window and is left out, so 10
        ' punches give 9 rows.
        Assert.Equal({"1,04/03/2024 08:01:00,I", "1,04/03/2024 17:05:00,O", "1,05/03/2024 08:10:00,I", "1,05/03/2024 17:20:00,O", "1,06/03/2024 07:59:00,I", "1,06/03/2024 16:45:00,O", "2,04/03/2024 07:55:00,I", "2,04/03/2024 18:10:00,O", "2,06/03/2024 09:00:00,I"},
                     Enumerable.Range(0, g.Rows.Count).Select(Function(i) Row(g, i, 0, 4, 6)))
        g = Search(f, f.TabPage3)
        ' The third tab has one row per employee per day, 2 × 3 = 6. Ann on the 5th shows her
        ' first in (08:10), last out (17:20) and count 3. Bob shows dashes and 0 on the 5th, and
        ' 09:00 with count 1 on the 6th.
        Assert.Equal(6, g.Rows.Count)
        Assert.Equal("1,E1,Ann,Our Company,05/03/2024,08:10,17:20,3", Row(g, 1, 0, 1, 2, 3, 4, 5, 6, 7))
        Assert.Equal("2,05/03/2024,-------,-------,0", Row(g, 4, 0, 4, 5, 6, 7))
        Assert.Equal("2,06/03/2024,09:00,-------,1", Row(g, 5, 0, 4, 5, 6, 7))
        f.CheckBox2.Checked = True
        ' With CheckBox2 checked, column 6 shows "Finger" instead of the code 1.
        Assert.Equal("Finger", Row(Search(f, f.TabPage1), 0, 6))
        f.Dispose()
    End Sub

    <Fact>
    Public Sub PhotoTabShowsPhotosInRange()
        Dim f = OpenRecords()
        Dim png As New MemoryStream()
        Call New Bitmap(4, 4).Save(png, Imaging.ImageFormat.Png)
        ' DATEIMG is stored as yyMMddHHmmss text. With the range widened to the 14th, the 5th and
        ' the 13th fall inside it and the 20th does not, which gives 2 rows.
        For Each d In {"240305081000", "240313081000", "240320081000"}
            TestDb.Exec("INSERT INTO IMGONLINE(Badgenumber,IMAGENAME,DATEIMG,IMAG1) VALUES (?,?,?,?)", "1", "p", d, png.ToArray())
        Next
        f.DateTimePicker2.Value = New Date(2024, 3, 14)
        ' The search runs on a thread that takes the culture the program gives its UI thread (MDIParentmain_Load).
        Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Dim g = Search(f, f.TabPage5)
        Assert.Equal(2, g.Rows.Count)
        ' The date reads day first even under en-US.
        Assert.Equal("1,E1,Ann,Our Company,Our Company,05/03/2024 08:10:00", Row(g, 0, 0, 1, 2, 3, 4, 5))
        Assert.Equal("13/03/2024 08:10:00", Row(g, 1, 5))
        ' Column 6 holds the decoded Image, not the raw bytes.
        Assert.IsAssignableFrom(Of Image)(g.Rows(0).Cells(6).Value)
        f.Dispose()
    End Sub

    ''' <summary>Opens the export dialog by the screen's Export button; setup fills it (no asserts there: the modal
    ''' must close), then Export (or Save settings) is clicked. Returns the modal windows' texts. With no file the
    ''' dialog keeps the path it shows.</summary>
    Private Shared Function Export(ByVal f As frm_ExportText, ByVal file As String, ByVal setup As Action(Of Gardezo_exporttxt), Optional ByVal save As Boolean = False) As List(Of String)
        ' Any window that is not the export dialog is closed. CheckBox1 is cleared before setup
        ' runs, and the click is posted so it runs in the dialog's modal loop; the Close after it
        ' lets ShowDialog return. The texts are returned before the Using disposes d.
        Using d As New DialogAnswer(Sub(w)
                                        Dim x = TryCast(w, Gardezo_exporttxt)
                                        If x Is Nothing Then w.Close() : Exit Sub
                                        If file IsNot Nothing Then x.Txtdir.Text = file
                                        x.CheckBox1.Checked = False
                                        setup(x)
                                        x.BeginInvoke(New Action(Sub()
                                                                     If save Then x.btsave.PerformClick() Else x.btexport.PerformClick()
                                                                     x.Close()
                                                                 End Sub))
                                    End Sub)
            f.ToolStripButton10.PerformClick()
            Return d.Texts
        End Using
    End Function

    <Fact>
    Public Sub ExportsTextAndExcel()
        Dim f = OpenRecords()
        Dim g = Search(f, f.TabPage1)
        Dim dir = Path.GetTempPath(), old = S.strex, culture = Thread.CurrentThread.CurrentCulture
        Dim listed As Integer
        Try
            ' ListBox2 lists the ten fields to export. The file written takes its format's
            ' extension, so rec.out becomes rec.txt here and rec.xls below.
            Export(f, Path.Combine(dir, "rec.out"), Sub(x) listed = x.ListBox2.Items.Count)
            Assert.Equal(10, listed)
            Dim lines = File.ReadAllLines(Path.Combine(dir, "rec.txt"))
            Assert.Equal(10, lines.Length)
            ' The text lines have no header; the badge is padded to five digits and the time drops
            ' its seconds.
            Assert.Equal(String.Join(T, "00001", "E1", "Ann", "Our Company", "04/03/2024 08:01", "1", "1", "", "S", "Our Company"), lines(0))
            Assert.StartsWith("00002" & T & "E2", lines(9))

            Assert.Contains(Export(f, Path.Combine(dir, "rec.out"), Sub(x) x.RadioButton2.Checked = True), Function(m) m.Contains("rec.xls"))
            lines = File.ReadAllLines(Path.Combine(dir, "rec.xls"))
            ' The Excel file is tab-separated text: one header row taken from the grid's column
            ' headers, plus the 10 records.
            Assert.Equal(11, lines.Length)
            Assert.Equal(String.Join(T, g.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)), lines(0))
            Assert.StartsWith(String.Join(T, "00001", "E1", "Ann", "Our Company", "04/03/2024 08:01", ""), lines(1))
            ' A file that can't be written is not reported as exported, as text or as Excel.
            For Each excel In {False, True}
                Assert.DoesNotContain(Export(f, Path.Combine(dir, "no such folder", "rec.out"), Sub(x) x.RadioButton2.Checked = excel), Function(m) m.Contains(mdtext.txtSuccess & " : "))
            Next
            ' The plain table writer separates its fields.
            Dim table As New DataTable
            table.Columns.Add("Badgenumber") : table.Columns.Add("Name")
            table.Rows.Add("1", "Ann")
            Using d = DialogAnswer.Always(DialogResult.OK)
                ' Always answers the writer's message box with OK.
                Call New Gardezo_exporttxt().exporttextfile(table, Path.Combine(dir, "plain.txt"))
            End Using
            Assert.Equal({"Badgenumber" & T & "Name", "1" & T & "Ann"}, File.ReadAllLines(Path.Combine(dir, "plain.txt")))
        Finally
            ' The culture and strex are restored and saved even if an assert fails.
            Thread.CurrentThread.CurrentCulture = culture
            S.strex = old
            S.Save()
        End Try
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SavedCustomSeparatorAndPadding()
        Dim f = OpenRecords()
        Search(f, f.TabPage1)
        Dim target = Path.Combine(Path.GetTempPath(), "rec2.doc"), old = S.strex
        Dim custom As Boolean
        Try
            ' Settings saved in one export dialog are what the next one exports with.
            Export(f, target, Sub(x)
                                  x.RadioButton3.Checked = True
                                  ' TextBox4's "000" pads badge 1 to "001". The separator is given
                                  ' as the code 124, which the expected line shows as "|", and "#"
                                  ' is added at the end of each line; removing item 1 drops the
                                  ' SSN field.
                                  x.TextBox4.Text = "000"
                                  x.RadioButton8.Checked = True
                                  x.txtChboxmidle.Checked = True
                                  x.txtsingle.Checked = True
                                  x.txtaciimidle.Text = "124"
                                  x.txtChboxback.Checked = True
                                  x.txtaciiback.Text = "#"
                                  x.ListBox2.Items.RemoveAt(1)
                              End Sub, True)
            ' A second dialog opens with the custom format still chosen, which shows that the save
            ' took.
            Export(f, target, Sub(x) custom = x.RadioButton8.Checked)
            Assert.True(custom)
            ' The next dialog shows the path exported to and exports to it again.
            Dim shown As String = Nothing
            ' The old file is deleted, so only the export with no path given can write it again.
            File.Delete(target)
            Export(f, Nothing, Sub(x) shown = x.Txtdir.Text)
            Assert.Equal(target, shown)
            ' The result is 001, the name with no E1 after it, the time with its seconds, "|"
            ' between fields and "#" at the end.
            Assert.Equal("001|Ann|Our Company|04/03/2024 08:01:00|1|1||S|Our Company|#", File.ReadAllLines(target)(0))
        Finally
            S.strex = old
            S.Save()
            Varmoduls.DeleteFile(Application.StartupPath & "\ExportText.dat")
        End Try
        f.Dispose()
    End Sub

    <Fact>
    Public Sub CalculationSettingsDriveTheSearch()
        Dim f = OpenRecords()
        Try
            Using d As New DialogAnswer(Sub(w)
                                            Dim m = TryCast(w, Gardezo_method)
                                            If m Is Nothing Then w.Close() : Exit Sub
                                            ' 08:05 becomes the start of the on-duty window, "IN"
                                            ' the in-label and "T" the SN written for these
                                            ' records.
                                            m.MaskedTextBox1.Text = "08:05"
                                            m.txtCIN.Text = "IN"
                                            m.txtATTS.Text = "T"
                                            m.BeginInvoke(New Action(Sub() m.btsave.PerformClick()))
                                        End Sub)
                ' The link's handler is private, so TestDb.CallPrivate invokes it.
                TestDb.CallPrivate(f, "LinkLabel1_Click", f.LinkLabel1, EventArgs.Empty)
            End Using
            ' A new screen picks up the saved settings.
            Dim f2 = Open()
            Assert.Equal("T", Row(Search(f2, f2.TabPage1), 0, 8))
            ' 08:01 and 07:55 are now before the on-duty window.
            Dim g = Search(f2, f2.TabPage2)
            ' Of the nine earlier rows, the in-punches before 08:05 (08:01, 07:59, 07:55) drop
            ' out, leaving six; row 1 is Ann's 08:10 on the 5th.
            Assert.Equal(6, g.Rows.Count)
            Assert.Equal("1,05/03/2024 08:10:00,IN", Row(g, 1, 0, 4, 6))
            f2.Dispose()
        Finally
            ' Only the three settings this test changed are put back and saved.
            S.Oduty = "06:00" : S.sCIN = "I" : S.AddATTS = "S"
            S.Save()
        End Try
        f.Dispose()
    End Sub
End Class
