' Main MDI container form that declares the menu, toolbar, status and navigation-tree controls.
' Closing the form asks for confirmation. A Yes closes every MDI child, disposes the tray icon and
' kills processes named PremiumTime, while a No cancels the close. MENUTreeview rebuilds the
' tree's four groups from scratch, using images from ImageList2, and CallMenu reconnects the
' database before calling it. CheckUserNum reads a count of badge numbers from the ULogin table
' through the shared clsConn connection.
Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents USBDiskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ReportOfDayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportOfMonthToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportOfYearToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents กำหนดตงคาการจดการประตToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btpassingdoor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btgrouptime As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btopendoorgroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ควบคมสทธการเขาออกประตToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents สงขอมลการตงคาตางๆไปเครองToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton6 As System.Windows.Forms.ToolStripButton
    Friend WithEvents btsetpivileg As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btupload As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton7 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' Navigation tree, rebuilt in full by MENUTreeview; each child node carries a string key such
    ''' as C1 or A2 alongside its text.
    ''' </summary>
    Friend WithEvents TreeView1 As System.Windows.Forms.TreeView
    Friend WithEvents ToolStripButton8 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton10 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Supplies the node images; the numeric indexes passed in MENUTreeview refer to positions in
    ''' this list.
    ''' </summary>
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btAutoDownload As System.Windows.Forms.ToolStripMenuItem

    Private Sub MDIParentmain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim mChildForm As System.Windows.Forms.Form
        Dim mProcess As System.Diagnostics.Process
        Try
            ' When OpenApplication equals 9999999 the handler returns before the prompt, skipping
            ' the child cleanup and the process kill.
            If OpenApplication = 9999999 Then
                Exit Sub
            End If
            ' A No answer sets e.Cancel to True, keeping the application open; any exception in
            ' this block is swallowed, leaving e.Cancel as it stood when the exception occurred.
            If MessageBox.Show("Close software?", HeaderMsg, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                ' Children are closed first, then the tray icon is disposed so its icon is removed
                ' from the notification area.
                For Each mChildForm In Me.MdiChildren
                    mChildForm.Close()
                Next
                Me.NotifyIcon2.Dispose()
                Dim KillTheseProcessess() As System.Diagnostics.Process
                ' Matching is by process name, so every running PremiumTime instance is killed,
                ' which can include the current process.
                KillTheseProcessess = System.Diagnostics.Process.GetProcessesByName("PremiumTime")
                For Each mProcess In KillTheseProcessess
                    mProcess.Kill()
                Next
                e.Cancel = False
            Else
                e.Cancel = True
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Returns the count from the first result row, or -1 when the result table has no rows. If the
    ''' query or the conversion throws, the Catch falls through and the Integer default 0 is
    ''' returned.
    ''' </summary>
    Private Function CheckUserNum() As Integer
        Try
            Dim RtnSQl As String = ""
            Try
            Catch ex As Exception
            End Try
            ' COUNT(Badgenumber) skips rows whose Badgenumber is null, so the value is the number
            ' of ULogin rows that have a badge number, not every row.
            RtnSQl = "Select COUNT(Badgenumber)as v from ULogin "
            Dim Tmpcmd As New OleDb.OleDbDataAdapter(RtnSQl, clsConn.DBConn)
            Dim DS As New DataSet
            Tmpcmd.Fill(DS, "Tdp")
            If DS.Tables(0).Rows.Count <> 0 Then
                CheckUserNum = CInt(DS.Tables(0).Rows(0)("v"))
            Else
                CheckUserNum = -1
            End If
            Return CheckUserNum
        Catch ex As Exception
        End Try
    End Function
    Public Sub MENUTreeview()
        ' Clearing first makes repeated calls, such as from CallMenu, replace the tree rather than
        ' append duplicate groups.
        TreeView1.Nodes.Clear()
        ' The image list is attached before any nodes are added, so the image and selected-image
        ' indexes below resolve against it.
        TreeView1.ImageList = ImageList2
        With TreeView1.Nodes.Add(m22)
            ' Each Add takes a key, text, image index and selected-image index; for example, C1
            ' shows image 15 normally and image 6 when selected.
            .Nodes.Add("C1", m14, 15, 6)
            .Nodes.Add("C2", m15, 16, 6)

            .Nodes.Add("C6", m16, 17, 6)
            .Nodes.Add("C7", m17, 18, 6)
            .Nodes.Add("C8", m18, 19, 6)
            .Nodes.Add("C9", m239, 7, 8)
            ' With no image indexes given, this node falls back to the tree's default ImageIndex.
            .Nodes.Add("C10", m352)
            .ExpandAll()
        End With
        ' This is the only root given a key, EMP; the other roots are added by text alone.
        With TreeView1.Nodes.Add("EMP", m350)
            .Nodes.Add("A1", m132, 1, 2)
            .Nodes.Add("A2", m9, 1, 2)
            .ExpandAll()
        End With
        With TreeView1.Nodes.Add(m351)
            .Nodes.Add("B1", m3, 12, 6)
            .Nodes.Add("B2", m4, 13, 6)
            .Nodes.Add("B3", m5, 14, 6)
            .ExpandAll()
        End With
        With TreeView1.Nodes.Add(m136)
            ' The single child reuses the root's text m136, so the root and the child read the
            ' same.
            .Nodes.Add("R1", m136, 21, 6)

            .ExpandAll()
        End With
    End Sub

    ''' <summary>
    ''' Reconnects on the saved database link and rebuilds the tree from it.
    ''' </summary>
    Public Sub CallMenu()
        ' MENUTreeview itself runs no query; it is called after the reconnect so the tree is
        ' rebuilt once the connection is restored.
        ConnectDBsql(DBConn)
        MENUTreeview()
    End Sub
End Class
