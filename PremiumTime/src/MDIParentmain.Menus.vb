' Runs the main MDI window's menus and toolbar. At load it sets the thread culture to en-US and
' stops when another process with the same name is running. It then opens the shared database
' connection and sets every menu and button caption from the m-numbered text values. On a normal
' start it also puts the menu behind a splash dialog and a login. Menu handlers open modal
' dialogs, or MDI children after closing the active child. Language buttons save a choice, set
' FlagChangLanguage and re-run the load handler. The database-link handler edits the stored
' connection string with the OLE DB Data Link dialog and copies it to dbconn.ini.
Imports Riss.Devices
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Threading
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Xml.XPath

Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes one of two paths, chosen by the language-change flag. When the flag is set, it clears
    ''' the flag so the next call takes the normal path, closes open children, resets the captions
    ''' and returns before the login steps. Otherwise it sets the same captions and then lets the
    ''' splash and login dialogs decide whether the application goes on.
    ''' </summary>
    Private Sub MenuText()
        Try
            If (mdtext.FlagChangLanguage = True) Then
                mdtext.FlagChangLanguage = False

                ' sLanguage is called before any m value is read for a caption.
                mdtext.sLanguage()

                Try
                    ' MdiChildren returns an array, so closing forms inside the loop does not
                    ' change what is being iterated; the Catch is outside the loop, so one failure
                    ' abandons the remaining forms.
                    For Each frm As Form In Me.MdiChildren
                        frm.Close()
                    Next
                Catch ex As Exception

                End Try


                ToolStripButton10.Text = m295

                ToolStripMenuItem2.Text = m3
                ToolStripMenuItem3.Text = m4
                ToolStripMenuItem5.Text = m5
                Btshift.Text = m22

                ToolStripDropDownButton2.Text = m3
                ToolStripMenuItem6.Text = m3
                ToolStripMenuItem7.Text = m4
                ToolStripMenuItem8.Text = m5

                btimportdata.Text = m253
                btatt.Text = m6

                btAttendancall.Text = m6
                ToolStripButton4.Text = m7
                btnonatt.Text = m132
                btvocation.Text = m9
                btTZone.Text = m10
                btopendoor.Text = m11
                btsetTimezone.Text = m12
                btdeletData.Text = m238
                btlinkdatabase.Text = m239
                ToolStripButton5.Text = m136
                btcompa.Text = m14
                btDept.Text = m15
                btbeleav.Text = m16
                bttimeoff.Text = m17
                btemployee.Text = m18
                ToolStripButton6.Text = m23
                btdata.Text = m19
                btNewsystem.Text = m20
                btbackupdata.Text = m21
                OptionsToolStripMenuItem.Text = m23
                ' This literal is replaced by m279 a few lines below, so the caption that stays is
                ' m279.
                Settingsystem.Text = "Auto Download..."

                ToolStripButton7.Text = m39
                ToolStripButton10.Text = m295
                USBDiskToolStripMenuItem.Text = m39
                bthelp.Text = m30
                btabout.Text = m32
                btupdateprogram.Text = m33
                btAutoDownload.Text = m279
                ToolStripButton3.Text = m6
                ToolStripButton1.Text = m43
                ToolStripButton2.Text = m244
                btLang.Text = m25

                Settingsystem.Text = m279
                ' This branch leaves bthp at m386, while the normal path below assigns m386 and
                ' then m31.
                ToolStripStatusLabel1.Text = m385
                bthp.Text = m386
                ToolStripMenuItem4.Text = m25
                ToolStripMenuItem9.Text = m26
                ToolStripMenuItem10.Text = m27

                ToolStripMenuItem11.Text = m28
                ToolStripMenuItem12.Text = m29
                ToolStripMenuItem13.Text = m406

                Exit Sub
            End If

            ' First-start path: there are no children to close and the flag is left unchanged.
            mdtext.sLanguage()
            bthp.Text = m386
            ToolStripStatusLabel1.Text = m385
            USBDiskToolStripMenuItem.Text = m39
            ToolStripButton6.Text = m23
            ToolStripDropDownButton2.Text = m3

            ToolStripButton7.Text = m39
            ToolStripButton10.Text = m295
            ToolStripMenuItem2.Text = m3
            ToolStripMenuItem3.Text = m4
            ToolStripMenuItem5.Text = m5
            Btshift.Text = m22

            ToolStripMenuItem6.Text = m3
            ToolStripMenuItem7.Text = m4
            ToolStripMenuItem8.Text = m5

            btimportdata.Text = m253
            btatt.Text = m6
            btAttendancall.Text = m6

            ToolStripButton4.Text = m7
            btnonatt.Text = m132
            btvocation.Text = m9
            btTZone.Text = m10
            btopendoor.Text = m11
            btsetTimezone.Text = m12
            ToolStripButton5.Text = m136
            btcompa.Text = m14
            btDept.Text = m15
            btbeleav.Text = m16
            bttimeoff.Text = m17
            btemployee.Text = m18
            btdata.Text = m19
            btNewsystem.Text = m20
            btbackupdata.Text = m21
            OptionsToolStripMenuItem.Text = m23
            Settingsystem.Text = "Auto Download..."
            btdeletData.Text = m238
            btlinkdatabase.Text = m239
            bthelp.Text = m30
            bthp.Text = m31
            btabout.Text = m32
            btupdateprogram.Text = m33
            btAutoDownload.Text = m279
            ToolStripButton3.Text = m6
            ToolStripButton1.Text = m43
            ToolStripButton2.Text = m244
            btLang.Text = m25

            Settingsystem.Text = m279


            ToolStripMenuItem4.Text = m25
            ToolStripMenuItem9.Text = m26
            ToolStripMenuItem10.Text = m27

            ToolStripMenuItem11.Text = m28
            ToolStripMenuItem12.Text = m29
            ToolStripMenuItem13.Text = m406

            Try

                ' frm_show is modal; the user check and login follow only when its _showfrom is
                ' True, otherwise the menu state is left as it is.
                Dim fto As frm_show
                fto = New frm_show
                fto.ShowDialog()

                If fto._showfrom = True Then


                    Dim userCount As Integer = CheckUserNum()


                    ' A result of zero or less skips the login entirely.
                    If userCount <= 0 Then


                    Else

                        Dim Fenter As frm_login

                        Fenter = New frm_login

                        ' Any result other than OK neither exits nor enables the menu; a failed
                        ' password sets OpenApplication to 9999999 before Application.Exit, the
                        ' same value the duplicate-instance check sets.
                        If (Fenter.ShowDialog() = DialogResult.OK) Then

                            If Fenter.Pass = False Then
                                OpenApplication = 9999999
                                Application.Exit()
                            Else
                                MenuStrip.Enabled = True
                            End If
                        End If
                    End If

                End If


            Catch ex As Exception


            End Try


        Catch ex As Exception

        End Try

    End Sub


    ''' <summary>
    ''' Each step has its own Try, so a failure in one does not skip the later steps. The language
    ''' handlers also call this with Nothing arguments. On such a re-run the process count is one,
    ''' the connection is usually still open, and MenuText runs in its language-change branch.
    ''' </summary>
    Private Sub MDIParentmain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            ' Fixing en-US on the UI thread makes date and number formatting after this point
            ' independent of the Windows regional settings.
            Dim usCulture2 As New System.Globalization.CultureInfo("en-US")
            Thread.CurrentThread.CurrentCulture = usCulture2
        Catch ex As Exception

        End Try


        Try
            Dim runningProcess As String = System.Diagnostics.Process.GetCurrentProcess.ProcessName
            ' The list includes this process itself, so a count of 2 means one other copy with the
            ' same process name is running.
            Dim processes() As System.Diagnostics.Process = System.Diagnostics.Process.GetProcessesByName(runningProcess)
            Dim count As Integer = processes.Length
            If count > 1 Then
                MessageBox.Show("Progarm is running.Can not open again !!!", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Error)
                OpenApplication = 9999999
                Application.Exit()
                Exit Sub
            End If
        Catch ex As Exception

        End Try

        Try
            ' Only a closed connection is opened, so a re-run from a language switch keeps the
            ' existing one.
            If (DBConn.State = ConnectionState.Closed) Then
                ConnectDBsql(DBConn)
            End If
        Catch ex As Exception

        End Try

        Try
            MenuText()
        Catch ex As Exception

        End Try

        Try
            MENUTreeview()
        Catch ex As Exception

        End Try

        Try
            ' The title is rebuilt on every run, so after a re-run it shows the current txtUserLog
            ' and saved login name.
            Me.Text = "Zentrix Premium Time (build 29/07/2015) V 1.3.7    " + txtUserLog + " " + My.Settings.USerNameLogin

        Catch ex As Exception

        End Try
    End Sub


    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click, ToolStripButton6.Click
        Try
            Dim f1 As New Gardezo_authen
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NotifyIcon2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NotifyIcon2.MouseDown
        ' Only the left button restores the window; Visible is set first because the Resize
        ' handler hid the form when it was minimized.
        If (e.Button = Windows.Forms.MouseButtons.Left) Then
            Me.Visible = True
            If WindowState = FormWindowState.Minimized Then
                WindowState = FormWindowState.Normal
            End If
        End If
    End Sub

    Private Sub MDIParent_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Minimizing hides the form, leaving the left click on NotifyIcon2 as the way to bring it
        ' back.
        If WindowState = FormWindowState.Minimized Then
            Me.Visible = False
        End If
        Me.Refresh()

    End Sub

    ''' <summary>
    ''' Opens the device at sIP and sPorts with machine number sMachine, then calls SetDeviceTime.
    ''' It returns True only when both succeed, and otherwise keeps the function's default of False.
    ''' For example, if OpenCommPort returns False or throws, SetDeviceTime is never called and the
    ''' result is False.
    ''' </summary>
    Function SettingTimeGseris8(ByVal sIP As String, ByVal sPorts As Integer, ByVal sMachine As Integer) As Boolean

        Try
            Dim bolCheckLoad As Boolean
            Try
                bolCheckLoad = OpenCommPort(sMachine, 115200, sMachine, sIP, sPorts, 0, 1)


            Catch ex As Exception
                ' After this exception bolCheckLoad keeps its default False, so the next line
                ' exits.
                NotifyIcon2.ShowBalloonTip(1, HeaderMsg, "IP Adress:" & sIP & " Port:" & sPorts & " Can not find deviece...", ToolTipIcon.Info)
            End Try

            If Not bolCheckLoad Then Exit Function
            If SetDeviceTime(sMachine) = True Then

                Me.Refresh()
                SettingTimeGseris8 = True

            End If

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' With no active child, ActiveMdiChild is Nothing and the exception from Close is swallowed,
    ''' so the new child still opens.
    ''' </summary>
    Private Sub btemployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btemployee.Click
        Try
            ActiveMdiChild.Close()
        Catch ex As Exception

        End Try

        Try
            Dim tb As New frm_employee
            ' Setting MdiParent before Show places the form inside this window instead of as a
            ' separate top-level window.
            tb.MdiParent = Me
            tb.Show()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes; the dialog is not an MDI child, so the active
    ''' child stays open.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click
        Try
            Dim f1 As New Gardezo_Table
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem7.Click
        Try
            Dim f1 As New frm_Table
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern as btemployee_Click, with frm_employeeTable as the child.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        Try
            ActiveMdiChild.Close()
        Catch ex As Exception

        End Try

        Try
            Dim f1 As New frm_employeeTable
            f1.MdiParent = Me
            f1.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btabout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btabout.Click
        Try
            Dim f1 As New Gardezo_about
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The help file is opened through Process; if the file or its viewer is missing, the exception
    ''' is swallowed and nothing appears.
    ''' </summary>
    Private Sub bthp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bthp.Click
        Try
            Dim Helpin As New Process()
            Helpin.StartInfo.WorkingDirectory = Application.StartupPath & "\Help\"
            Helpin.StartInfo.FileName = "HIPTime2011.chm"
            Helpin.Start()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btnonatt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnonatt.Click
        Try
            Dim f1 As New Gardezo_nonatt
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btbeleav_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbeleav.Click
        Try
            Dim f1 As New Gardezo_Vacation
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btvocation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btvocation.Click
        Try
            Dim f1 As New frm_Vocation
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The four language handlers differ only in file name and number: btLangTh uses LTH2011.ini
    ''' with 1, btLangEn LEN2011.ini with 2, btLangCh1 LChs2011.ini with 3, and btLangCh
    ''' LCht2011.ini with 4. The order is: save the setting, set the flag, write Slanguage.dat,
    ''' re-run Load, delete Output.bin.
    ''' </summary>
    Private Sub btLangTh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLangTh.Click
        Try
            My.Settings.sLanguage = "LTH2011.ini"
            ' Saving before the re-run keeps the new setting even if a later step throws.
            My.Settings.Save()

            FlagChangLanguage = True


            Try

                ' A failure writing Slanguage.dat is ignored, and the re-run still happens.
                SaveTextToFile("Language=1", Application.StartupPath & "\Slanguage.dat", "")

            Catch ex As Exception

            End Try

            ' Re-running Load applies the new captions through MenuText without restarting the
            ' application.
            MDIParentmain_Load(Nothing, Nothing)

        Catch ex As Exception

        End Try


        Try


            ' This Try comes after the outer block, so Output.bin is deleted even when saving or
            ' the re-run failed.
            DeleteFile(Application.StartupPath & "\Output.bin")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btLangEn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLangEn.Click
        Try
            My.Settings.sLanguage = "LEN2011.ini"
            My.Settings.Save()

            FlagChangLanguage = True

            Try

                SaveTextToFile("Language=2", Application.StartupPath & "\Slanguage.dat", "")

            Catch ex As Exception

            End Try


            MDIParentmain_Load(Nothing, Nothing)

        Catch ex As Exception

        End Try


        Try


            DeleteFile(Application.StartupPath & "\Output.bin")

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicking this stores "LCht2011.ini" and writes "Language=4", then follows the same steps as
    ''' btLangTh_Click.
    ''' </summary>
    Private Sub btLangCh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btLangCh.Click
        Try
            My.Settings.sLanguage = "LCht2011.ini"
            My.Settings.Save()

            FlagChangLanguage = True


            Try

                SaveTextToFile("Language=4", Application.StartupPath & "\Slanguage.dat", "")

            Catch ex As Exception

            End Try


            MDIParentmain_Load(Nothing, Nothing)

        Catch ex As Exception

        End Try


        Try


            DeleteFile(Application.StartupPath & "\Output.bin")

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btLangCh1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLangCh1.Click
        Try
            My.Settings.sLanguage = "LChs2011.ini"
            My.Settings.Save()

            FlagChangLanguage = True

            Try

                SaveTextToFile("Language=3", Application.StartupPath & "\Slanguage.dat", "")

            Catch ex As Exception

            End Try


            MDIParentmain_Load(Nothing, Nothing)

        Catch ex As Exception

        End Try


        Try


            DeleteFile(Application.StartupPath & "\Output.bin")

        Catch ex As Exception

        End Try

    End Sub


    Private Sub btsetTimezone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsetTimezone.Click
        ' Runs the same code as ToolStripButton10, passing the original sender and arguments.
        ToolStripButton10_Click(sender, e)
    End Sub

    Private Sub btexitnow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btexitnow.Click
        Try
            ' ExitThread ends the message loop of the current thread and closes its forms.
            Application.ExitThread()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' With no stored connection string it prompts for a new one, and otherwise it edits the stored
    ''' one. Any string accepted is written to dbconn.ini, and CallMenu runs afterwards whatever the
    ''' outcome, including a cancel.
    ''' </summary>
    Private Sub btlinkdatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btlinkdatabase.Click
        Try

            Dim DLinks = New MSDASC.DataLinksClass
            Dim rsocn As ADODB.Connection

            If My.Settings.DBConnect = String.Empty Then

                Try
                    rsocn = DLinks.PromptNew()
                    ' PromptNew returns Nothing when the dialog is cancelled; Exit Try then leaves
                    ' the settings untouched.
                    If rsocn Is Nothing Then Exit Try
                    ' This new-connection path does not call SetDataPath, so DataPath is not
                    ' updated here.
                    My.Settings.DBConnect = rsocn.ConnectionString.ToString
                    My.Settings.Save()

                    Try
                        WriteLinkConDb(rsocn.ConnectionString)
                    Catch ex As Exception

                    End Try

                Catch ex As Exception

                    MessageBox.Show(ex.ToString)

                End Try

            Else
                rsocn = New ADODB.Connection
                rsocn.ConnectionString = My.Settings.DBConnect
                Try
                    ' PromptEdit returns True on OK; the settings change only when the text
                    ' changed, but dbconn.ini is rewritten on every OK.
                    If (DLinks.PromptEdit(rsocn) = True) Then

                        If (My.Settings.DBConnect <> rsocn.ConnectionString) Then
                            My.Settings.DBConnect = rsocn.ConnectionString

                            ' If the string cannot be parsed the Catch below shows it, and
                            ' DBConnect is then changed in memory but not saved.
                            SetDataPath(rsocn.ConnectionString)

                            My.Settings.Save()
                        End If

                        Try
                            WriteLinkConDb(rsocn.ConnectionString)
                        Catch ex As Exception

                        End Try
                    End If
                Catch ex As Exception

                    MessageBox.Show(ex.ToString)

                End Try
            End If

        Catch ex As Exception

        End Try


        Try
            ' Called after both branches, including after cancels and shown errors.
            CallMenu()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' DataPath takes the value of the Data Source key, wherever it stands in the string: for
    ''' "Provider=P;Data Source=C:\a.mdb;Persist Security Info=False" it is "C:\a.mdb". With no
    ''' such key DataPath stays as it was; a string that cannot be parsed throws.
    ''' </summary>
    Private Sub SetDataPath(ByVal connectionString As String)
        Dim csb As New System.Data.Common.DbConnectionStringBuilder()
        csb.ConnectionString = connectionString
        ' DbConnectionStringBuilder compares keys without regard to case, so "data source=..."
        ' also matches.
        If csb.ContainsKey("Data Source") Then
            My.Settings.DataPath = csb("Data Source").ToString()
        End If
    End Sub

    ''' <summary>
    ''' Overwrites dbconn.ini in the startup folder with s as one line. Returns True on success and
    ''' False on any exception, closing the writer if it was created.
    ''' </summary>
    Function WriteLinkConDb(ByVal s As String) As Boolean
        Dim fs
        Try
            ' The StreamWriter constructor with a path replaces any existing contents instead of
            ' appending.
            fs = New StreamWriter((Application.StartupPath) & "\dbconn.ini")
            fs.WriteLine(s)
            fs.Close()
            WriteLinkConDb = True
        Catch ex As Exception
            ' fs is Nothing when the constructor failed, so only a writer that was opened is
            ' closed.
            If fs IsNot Nothing Then fs.Close()
            WriteLinkConDb = False
        End Try

    End Function

    ''' <summary>
    ''' Same close-then-open pattern, with frm_employeeOnmachine as the child.
    ''' </summary>
    Private Sub btemployeemachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ActiveMdiChild.Close()
        Catch ex As Exception

        End Try

        Try
            Dim tb As New frm_employeeOnmachine
            tb.MdiParent = Me
            tb.Show()
        Catch ex As Exception

        End Try

    End Sub

    Private Sub btcompa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcompa.Click
        Dim f1 As New Gardezo_Company
        f1.ShowDialog()
    End Sub

    Private Sub btDept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDept.Click
        Try
            Dim f1 As New Gardezo_EmployeetoDept
            f1.ShowDialog()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same close-then-open pattern, with frm_realtime as the child.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        Try
            ActiveMdiChild.Close()
        Catch ex As Exception

        End Try

        Try
            Dim tb As New frm_realtime
            tb.MdiParent = Me
            tb.Show()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Writes the DBConnect setting and then sIDsub_ as two lines. filename1 is appended to the
    ''' startup path with no separator, so it must begin with a backslash, for example "\a.ini"
    ''' gives StartupPath\a.ini. Each write has its own Try, so one failing write does not stop the
    ''' next write or the Close.
    ''' </summary>
    Private Function WStrt(ByVal fg As String, ByVal F As String, ByVal filename1 As String) As Boolean
        Try
            Dim fs As New StreamWriter((Application.StartupPath) & filename1)

            Try
                fs.WriteLine(My.Settings.DBConnect.ToString)
            Catch ex As Exception
            End Try

            Try
                fs.WriteLine(sIDsub_)
            Catch ex As Exception
            End Try

            Try
                fs.Close()
            Catch ex As Exception
            End Try

        Catch ex As Exception
        End Try
    End Function

    Function myFindForm(ByVal frm As String) As Boolean
        Return False
    End Function

End Class
