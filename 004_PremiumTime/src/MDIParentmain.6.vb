Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Tray: downloads the attendance logs of every terminal; the counts show in a balloon.
    ''' </summary>
    Private Sub MClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MClose.Click
        Dim lines As List(Of String) = ForEachTerminal(AddressOf LogsStored)
        NotifyIcon2.ShowBalloonTip(1, HeaderMsg, String.Join(vbCrLf, lines), ToolTipIcon.Info)
    End Sub

    ''' <summary>
    ''' Tray: sets every terminal's clock to the PC's time (G8 terminals through SettingTimeGseris8).
    ''' </summary>
    Private Sub SettingTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingTime.Click
        Dim lines As List(Of String) = ForEachTerminal(Function() If(If(DMODEL = "C806", SettingTimeGseris8(DIP, DPORT, DDN), SetTerminalTime()), txtSuccess, txtNonSuccess))
        NotifyIcon2.ShowBalloonTip(1, HeaderMsg, String.Join(vbCrLf, lines), ToolTipIcon.Info)
    End Sub
End Class
