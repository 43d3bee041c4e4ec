Imports System.IO

Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens f as the only child window, as the tree's other screens open.
    ''' </summary>
    Private Sub ShowChild(ByVal f As Form)
        ' When no child is open, ActiveMdiChild is Nothing and Close throws, so the empty Catch
        ' lets the new form open anyway.
        Try
            Me.ActiveMdiChild.Close()
        Catch ex As Exception
        End Try
        ' MdiParent is set before Show, so f opens inside this window instead of as a separate
        ' top-level form.
        f.MdiParent = Me
        f.Show()
    End Sub

    ''' <summary>
    ''' Both controls share this handler and replace the current MDI child with the export screen.
    ''' </summary>
    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click, btAttendancall.Click
        ShowChild(New frm_ExportText)
    End Sub

    Private Sub ToolStripButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton5.Click
        ' ShowDialog blocks until the dialog closes and, unlike ShowChild, leaves the active child
        ' open.
        Dim f As New pupup_reportofDay
        f.ShowDialog()
    End Sub

    Private Sub btNewsystem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btNewsystem.Click
        Dim f As New frm_Newsystem
        f.ShowDialog()
    End Sub

    Private Sub bttimeoff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bttimeoff.Click
        ShowChild(New Gardezo_holidays)
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click, USBDiskToolStripMenuItem.Click, btimportdata.Click
        ' Three controls share this handler, and each passes this form to ImportUSB.Run.
        ImportUSB.Run(Me)
    End Sub

    ''' <summary>
    ''' Copies the database file in use to a file the user picks.
    ''' </summary>
    Private Sub btbackupdata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbackupdata.Click
        Try
            ' The copy source is whatever file the shared connection's DataSource names, so the
            ' backup follows the database in use.
            Dim sSource As String = clsConn.DBConn.DataSource
            SaveFileDialog1.Filter = "Database Files (*.mdb)|*.mdb"
            ' The suggested name stamps today's year, month and day as eight zero-padded digits
            ' after "Pm_".
            SaveFileDialog1.FileName = "Pm_" & Format(Now, "yyyyMMdd") & ".mdb"
            If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' The True argument lets the copy replace an existing file of the chosen name
                ' instead of throwing.
                File.Copy(sSource, SaveFileDialog1.FileName, True)
                MsgBox(txtSaveok & " " & SaveFileDialog1.FileName, MsgBoxStyle.OkOnly, HeaderMsg)
            End If
        Catch ex As Exception
            ' Failures from reading the source, the dialog or the copy end here as a message
            ' instead of propagating.
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Says which version and build is installed; the program has no update source.
    ''' </summary>
    Private Sub btupdateprogram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btupdateprogram.Click
        MsgBox("Premium Time V 1.3.7 (build 29/07/2015)", MsgBoxStyle.Information, HeaderMsg)
    End Sub

    ''' <summary>
    ''' Opens the program's error log in Notepad, so the user can send it.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            ' The log path is passed as Notepad's argument, built from the startup folder; only a
            ' failure to start the process reaches the catch.
            Process.Start("notepad.exe", Application.StartupPath & "\ErrorLog.txt")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub btpassingdoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btpassingdoor.Click, ReportOfDayToolStripMenuItem.Click
        ' Each door-setting handler below also serves a menu item and opens its dialog modally,
        ' leaving the active MDI child in place.
        Dim f As New gardezo_addpassingdoor
        f.ShowDialog()
    End Sub

    Private Sub btgrouptime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btgrouptime.Click, ReportOfMonthToolStripMenuItem.Click
        Dim f As New gardezo_addpassingdoorgroup
        f.ShowDialog()
    End Sub

    Private Sub btopendoorgroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btopendoorgroup.Click, ReportOfYearToolStripMenuItem.Click
        Dim f As New gardezo_addpassingdoorbygroup
        f.ShowDialog()
    End Sub

    Private Sub btsetpivileg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsetpivileg.Click, ควบคมสทธการเขาออกประตToolStripMenuItem.Click
        Dim f As New gardezo_addpassingdoorsettinguser
        f.ShowDialog()
    End Sub

    Private Sub btupload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btupload.Click, สงขอมลการตงคาตางๆไปเครองToolStripMenuItem.Click
        Dim f As New gardezo_addpassingdoorUpload
        f.ShowDialog()
    End Sub
End Class
