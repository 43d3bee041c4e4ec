Imports PremiumTime

Public Class LanguageTests
    ''' <summary>
    ''' ReadIni reads the file from the test output folder and splits each line at its first "=", so
    ''' a value may itself contain "="; lines without "=" are skipped, and a repeated key makes
    ''' ToDictionary throw.
    ''' </summary>
    Private Shared Function ReadIni(ByVal name As String) As Dictionary(Of String, String)
        Return File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, name)).Where(Function(l) l.Contains("=")) _
            .ToDictionary(Function(l) l.Substring(0, l.IndexOf("="c)), Function(l) l.Substring(l.IndexOf("="c) + 1))
    End Function

    <Fact>
    Public Sub EnglishItemSwitchesTheMainWindowCaptionsAndTree()
        TestDb.NewDatabase()
        Dim th = ReadIni("LTH2011.ini"), en = ReadIni("LEN2011.ini")
        ' The test starts from LTH2011.ini, so the switch to LEN2011.ini shows up on captions that
        ' are already displayed.
        PremiumTime.My.MySettings.Default.sLanguage = "LTH2011.ini"
        Dim f As New MDIParentmain
        f.Show()
        Try
            Assert.Equal(th("m23"), f.ToolStripButton6.Text)
            ' The menu item both saves the new file name in settings and relabels the open window
            ' without reopening it.
            f.ToolStripMenuItem10.PerformClick()
            Assert.Equal("LEN2011.ini", PremiumTime.My.MySettings.Default.sLanguage)
            Assert.Equal(en("m23"), f.ToolStripButton6.Text)
            Assert.Equal(en("m32"), f.btabout.Text)
            Assert.Equal(en("m385"), f.ToolStripStatusLabel1.Text)
            Assert.Equal(en("m14"), f.TreeView1.Nodes(0).Nodes("C1").Text)
        Finally
            ' ToolStripMenuItem9 switches back to LTH2011.ini in Finally, so a failed assert
            ' cannot leave later tests reading the other file.
            f.ToolStripMenuItem9.PerformClick()
            f.Dispose()
        End Try
        Assert.Equal(th("m23"), f.ToolStripButton6.Text)
    End Sub

    <Fact>
    Public Sub EachLanguageFileHoldsEveryTextTheCodeReads()
        ' Every public String field of mdtext is treated as a text key; the m420 check shows that
        ' the reflection really finds those fields.
        Dim keys = GetType(mdtext).GetFields().Where(Function(x) x.FieldType Is GetType(String)).Select(Function(x) x.Name).ToList()
        Assert.Contains("m420", keys)
        For Each name In {"LTH2011.ini", "LEN2011.ini", "LCht2011.ini", "LChs2011.ini", "LVN2011.ini"}
            Dim ini = ReadIni(name)
            For Each k In keys
                ' Each of the five files must give each key a value that is not blank.
                Assert.True(ini.ContainsKey(k) AndAlso ini(k).Trim() <> "", name & " has no text for " & k)
            Next
        Next
    End Sub
End Class
