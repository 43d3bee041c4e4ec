Imports PremiumTime

Public Class StartTests
    <Fact>
    Public Sub MainWindowLoadsWithTreeAndCaptions()
        TestDb.NewDatabase()
        Dim f As New MDIParentmain
        f.Show()
        ' This lets messages queued while the window loads be handled before the tree is read.
        Application.DoEvents()
        Assert.Equal(4, f.TreeView1.Nodes.Count)
        Assert.Equal(mdtext.m14, f.TreeView1.Nodes(0).Nodes("C1").Text)
        Assert.NotEqual("", mdtext.m14)
        Assert.Contains("V 1.3.7", f.Text)
        ' Opening the main window leaves the shared connection open.
        Assert.Equal(ConnectionState.Open, clsConn.DBConn.State)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub TrayRestoresAndCloseAsks()
        TestDb.NewDatabase()
        Dim f As New MDIParentmain
        f.Show()
        f.Visible = False
        ' The handler is called through reflection as the tray icon would call it on a left click,
        ' and the hidden window comes back in normal state.
        TestDb.CallPrivate(f, "NotifyIcon2_MouseDown", f.NotifyIcon2, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        Assert.True(f.Visible)
        Assert.Equal(FormWindowState.Normal, f.WindowState)
        ' Answering No to the close prompt keeps the window open.
        Using d = DialogAnswer.Always(DialogResult.No)
            f.Close()
            Assert.Contains(d.Texts, Function(t) t.Contains("Close software?"))
        End Using
        Assert.True(f.Visible)
        f.Dispose()
    End Sub

    <Fact>
    Public Sub SettingsKeepTheirDefaultsWhenSaved()
        Dim s = PremiumTime.My.MySettings.Default
        s.DataPath = "x.mdb"
        s.Save()
        ' After saving and reloading, settings that were not written keep their defaults, and
        ' DBConnect defaults to the DBConn resource.
        s.Reload()
        Assert.Equal("0", s.SetImagebk)
        Assert.Equal("O", s.sCOUT)
        Assert.Equal(s.Properties("DBConnect").DefaultValue, PremiumTime.My.Resources.DBConn)
    End Sub

    <Fact>
    Public Sub TerminalModelRules()
        Assert.True(Module1.IsZd101("ZD2F2V03"))
        Assert.False(Module1.IsZd101("ZD2F2V02"))
        Assert.False(Module1.IsZd101("ZD2F2"))
        Assert.True(Module1.IsZd100("SB2880"))
        Assert.False(Module1.IsZd100("ZDC30"))
        Assert.True(Module1.IsZD3000("ZDC30"))
    End Sub
End Class
