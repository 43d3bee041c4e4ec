Imports System.Threading
Imports Riss.Devices

Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    Delegate Sub SetToolStripDrBtnCallback(ByVal Text As Boolean, ByVal obj As ToolStripDropDownButton)
    Delegate Sub SetToolStripBtnCallback(ByVal Text As Boolean, ByVal obj As ToolStripButton)

    ''' <summary>
    ''' Opens the link to the chosen terminal; False when no terminal answers there.
    ''' </summary>
    Public Function OpenDevice() As Boolean
        ' An Open result of 0 counts as success. Any other code, or an exception, gives False.
        Try
            Return Connection.Open() = 0
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Errors on closing are swallowed, so callers can use it in a Finally block without a second
    ''' failure.
    ''' </summary>
    Public Sub CloseDevice()
        Try
            Connection.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' G8 models: every user of the terminal is given the normal-user privilege.
    ''' </summary>
    Public Sub ClearAdminDeviceG8()
        ' GetAllUserID fills these five variables for each user. The walk starts only when the
        ' port opens and ReadAllUserID succeeds. Otherwise the list shows "Fail !!".
        Dim din, emn, backup, privilege, enable As Integer
        If callGseries8.OpenCommPort(DDN, DBROUDRAT, DSERIALPORT, DIP, DPORT, DPW, 0) AndAlso callGseries8.ReadAllUserID(DDN) Then
            While callGseries8.GetAllUserID(DDN, din, emn, backup, privilege, enable)
                ' Only users whose privilege is not 0 are rewritten, with privilege 0. The result
                ' of ModifyPrivilege is not checked, so the success line appears once the walk
                ' ends.
                If privilege <> 0 Then callGseries8.ModifyPrivilege(DDN, din, emn, backup, 0)
            End While
            SetLisboxText("All Admin is Clear", recordListBox)
        Else
            SetLisboxText("Fail !!", recordListBox)
        End If
    End Sub

    ' The Set* helpers below may be called from a worker thread: each one re-invokes itself on
    ' the form's thread.
    Public Sub SetButtonEnable(ByVal v As Boolean, ByVal obj As Button)
        ' When called from a worker thread, Invoke blocks that thread until the form's thread has
        ' run the same method with the same arguments.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, Button)(AddressOf SetButtonEnable), v, obj) Else obj.Enabled = v
    End Sub

    Public Sub SetGroupboxEnable(ByVal v As Boolean, ByVal obj As GroupBox)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, GroupBox)(AddressOf SetGroupboxEnable), v, obj) Else obj.Enabled = v
    End Sub

    Public Sub SetTabControlEnable(ByVal v As Boolean, ByVal obj As TabControl)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, TabControl)(AddressOf SetTabControlEnable), v, obj) Else obj.Enabled = v
    End Sub

    Public Sub SetLabelbox(ByVal v As Object, ByVal obj As Label)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Object, Label)(AddressOf SetLabelbox), v, obj) Else obj.Text = CStr(v)
    End Sub

    ''' <summary>
    ''' Adds a line to a log list and scrolls to it.
    ''' </summary>
    Public Sub SetLisboxText(ByVal t As Object, ByVal obj As ListBox)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Object, ListBox)(AddressOf SetLisboxText), t, obj)
        Else
            obj.Items.Add(CStr(t))
            ' Setting TopIndex to the last index scrolls the list so the line just added is
            ' visible.
            obj.TopIndex = obj.Items.Count - 1
        End If
    End Sub

    Public Sub SetCheckedListboxText(ByVal t As String, ByVal obj As CheckedListBox)
        ' NUL characters are removed and spaces trimmed before the text is added. A Nothing string
        ' throws on Replace.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of String, CheckedListBox)(AddressOf SetCheckedListboxText), t, obj) Else obj.Items.Add(t.Replace(vbNullChar, "").Trim())
    End Sub

    Public Sub vSetListviewEnable(ByVal v As Boolean, ByVal obj As ListView)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, ListView)(AddressOf vSetListviewEnable), v, obj) Else obj.Enabled = v
    End Sub

    ''' <summary>
    ''' Shows terminal number dn in the list as connected (image 1) or not (image 0).
    ''' </summary>
    Public Sub vSetListviewStatus(ByVal dn As Integer, ByVal v As Boolean, ByVal obj As ListView)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of Integer, Boolean, ListView)(AddressOf vSetListviewStatus), dn, v, obj)
        Else
            For Each it As ListViewItem In obj.Items
                ' Item names are the terminal numbers (Mnum) set by TerminalList. Every item whose
                ' name equals dn gets image 1 when v is True, else image 0.
                If it.Name = CStr(dn) Then it.ImageIndex = If(v, 1, 0)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shows each image of the list as an item named by its key.
    ''' </summary>
    Public Sub vSetListviewViewRealtimeImage(ByVal il As ImageList, ByVal obj As ListView)
        If Me.InvokeRequired Then
            Me.Invoke(New Action(Of ImageList, ListView)(AddressOf vSetListviewViewRealtimeImage), il, obj)
        Else
            obj.LargeImageList = il
            ' The list is emptied first, so repeated calls do not duplicate items. Each item uses
            ' the image's key as both key and text, with image index i.
            obj.Items.Clear()
            For i As Integer = 0 To il.Images.Count - 1
                obj.Items.Add(il.Images.Keys(i), il.Images.Keys(i), i)
            Next
        End If
    End Sub

    Private Sub frm_realtime_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The system-log entry is written before the captions change Me.Text, so it records the
        ' title the form had when it opened.
        Try
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
        Try
            Me.Text = m43
            btAddmachine.Text = m214
            btEditmachine.Text = m215
            btfUSB.Text = m39
            ToolStripMenuItem4.Text = m331
            Label8.Text = m44
            Label10.Text = m47
            Label13.Text = m48
            Label1.Text = m159
            Label2.Text = m203
            Label3.Text = m159
            Label4.Text = m203
            CheckBox2.Text = m203
            RadioButton5.Text = m303
            RadioButton6.Text = m304
            RadioButton7.Text = m305
            btselects.Text = m251
            btcancel.Text = m252
            ToolStripButton6.Text = m251
            ToolStripButton7.Text = m252
        Catch ex As Exception
        End Try
        Try
            ' Blank status icons: 0 not connected, 1 connected.
            imagesLarge.Images.Add(New Bitmap(16, 16))
            imagesLarge.Images.Add(New Bitmap(16, 16))
            ComboBox1.Items.AddRange(New Object() {m118, m221})
            ' The list gets two entries, and the first is preselected.
            ComboBox1.SelectedIndex = 0
            ' Uses the same test as Button22_Click, so the caption matches the stored SetImagebk
            ' setting.
            Button22.Text = If(My.Settings.SetImagebk = "0", "Photos: database", "Photos: folder")
            TerminalList()
            Userinfo()
            ' The buttons stay off until a terminal connects. ListView1_SelectedIndexChanged turns
            ' them on.
            EnableButton(False)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists the terminals of Menusubview under their type (Groupmachine); each item is named by
    ''' its terminal number and keeps its row in Tag.
    ''' </summary>
    Private Sub TerminalList()
        ListView1.Items.Clear()
        ' Groups are cleared along with the items, so listing again after an add or edit does not
        ' duplicate them.
        ListView1.Groups.Clear()
        Dim sql As String = "SELECT Menusubview.*, Groupmachine.GName FROM Menusubview INNER JOIN Groupmachine ON Menusubview.MType = Groupmachine.GID ORDER BY Menusubview.Mnum"
        For Each row As DataRow In FunctionMain.GetData(sql).Rows
            Dim g As ListViewGroup = ListView1.Groups(row("GName").ToString)
            ' Groups are keyed by GName and created for the first terminal of each type. For
            ' example, two terminals whose type has the same GName share one group.
            If g Is Nothing Then g = ListView1.Groups.Add(row("GName").ToString, row("GName").ToString)
            ' The key is Mnum, which vSetListviewStatus matches against. Image 0 marks the
            ' terminal as not connected.
            Dim it As ListViewItem = ListView1.Items.Add(row("Mnum").ToString, row("MNameMachine").ToString, 0)
            it.Group = g
            ' The whole row is kept in Tag. SelectedIndexChanged reads its connection data from
            ' it, and btEditmachine reads IDSUB.
            it.Tag = row
        Next
    End Sub

    ''' <summary>
    ''' Choosing a terminal makes it the one in use and connects to it; while connected the list
    ''' is locked until btDeletemachine disconnects.
    ''' </summary>
    Private Sub ListView1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' The event also fires when the selection is cleared, including the clear at the end of a
        ' failed connection. With nothing selected it stops here.
        If ListView1.SelectedItems.Count = 0 Then Exit Sub
        Dim row As DataRow = ListView1.SelectedItems(0).Tag
        Dim ok As Boolean
        Try
            ' The labels and the model test below read DIP, DPORT, DDN and DMODEL after this call,
            ' so SelectTerminal must come first.
            SelectTerminal(row)
            Label9.Text = row("MNameMachine").ToString
            Label12.Text = DIP & ":" & DPORT
            Label14.Text = DDN.ToString
            Label15.Text = DMODEL
            Try
                ' The picture is the file named after the model in ImgDevice under the startup
                ' folder. A missing file leaves no image and does not stop the connection.
                phImage.Image = Image.FromFile(Application.StartupPath + "\ImgDevice\" + DMODEL + ".jpg")
            Catch ex As Exception
                phImage.Image = Nothing
            End Try
            ' Models whose DMODEL ends in "U" get a new G2 connection built from deviceG2, where
            ' an Open result of 0 means success. All other models go through OpenDevice.
            If Strings.Right(DMODEL, 1) = "U" Then
                InitDevice(deviceG2, String.Empty)
                deviceConnectionG2 = DeviceConnection.CreateConnection(deviceG2)
                ok = deviceConnectionG2.Open() = 0
            Else
                _connection = Nothing
                ok = OpenDevice()
            End If
        Catch ex As Exception
            ' An exception anywhere above is treated the same as a refused connection.
            ok = False
        End Try
        If ok Then
            vSetListviewStatus(DDN, True, ListView1)
            EnableButton(True)
            ' The list is disabled while a terminal is connected, so another terminal cannot be
            ' chosen over the open link.
            vSetListviewEnable(False, ListView1)
            SetLisboxText(Label9.Text & " : " & txtSuccess, recordListBox)
        Else
            SetLisboxText(Label9.Text & " : " & txtNonSuccess, recordListBox)
            MsgBox("IP Adress:" & DIP & " Port:" & DPORT & " Can not find deviece...", MsgBoxStyle.OkOnly, HeaderMsg)
            ' Clearing _connection and CurrentDevice makes the single-terminal menu items refuse
            ' to run. Clearing the selection raises this event again, which exits at the
            ' empty-selection check.
            _connection = Nothing
            CurrentDevice = Nothing
            ListView1.SelectedItems.Clear()
        End If
    End Sub

    Private Sub btAddmachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btAddmachine.Click
        Try
            Dim f As New Dia_fromnode
            f.ValueFromParent = "0"
            f.ShowDialog()
            ' The list is rebuilt after the dialog whether or not anything was added. This also
            ' drops the current selection.
            TerminalList()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btEditmachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btEditmachine.Click
        Try
            If ListView1.SelectedItems.Count = 0 Then Exit Sub
            Dim f As New Dia_frmeditmachine
            ' The IDSUB of the selected terminal's row tells the edit dialog which record to open.
            f.ValueFromParentf = CType(ListView1.SelectedItems(0).Tag, DataRow)("IDSUB").ToString
            f.ShowDialog()
            TerminalList()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btfUSB_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btfUSB.Click
        ImportUSB.Run(Me)
    End Sub

    Private Sub btselects_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btselects.Click, btcancel.Click
        For i As Integer = 0 To CheckedListBox1.Items.Count - 1
            ' One handler serves both buttons. btselects checks every item, and btcancel unchecks
            ' them all.
            CheckedListBox1.SetItemChecked(i, sender Is btselects)
        Next
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        TextBox1.Enabled = CheckBox2.Checked
        ' Userinfo runs again so the list follows the new state of the filter box.
        Userinfo()
    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Enter in the filter box reloads the list without toggling CheckBox2.
        If e.KeyChar = ChrW(Keys.Enter) Then Userinfo()
    End Sub

    ''' <summary>
    ''' Stops an upload: uploadUSER stops after the row it is sending.
    ''' </summary>
    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' Only the flag is set here. The running thread checks it, and Button2_Click sets it back
        ' to False before each list download.
        Rset = True
    End Sub

    ''' <summary>
    ''' The folder downloaded photos are written to when they are not kept in the database.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Using d As New FolderBrowserDialog
            ' The dialog starts at the saved folder. The setting is changed and saved only on OK,
            ' so cancelling keeps the old folder.
            d.SelectedPath = My.Settings.ImageDri
            If d.ShowDialog() = DialogResult.OK Then
                My.Settings.ImageDri = d.SelectedPath
                My.Settings.Save()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Switches where downloaded photos are kept: "0" the database (IMGONLINE), else the folder.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' "0" becomes "1", and any other value becomes "0". Save persists the choice for later
        ' runs.
        My.Settings.SetImagebk = If(My.Settings.SetImagebk = "0", "1", "0")
        My.Settings.Save()
        Button22.Text = If(My.Settings.SetImagebk = "0", "Photos: database", "Photos: folder")
    End Sub

    ''' <summary>
    ''' Attendance logs of the terminal in use into CHECKINOUT.
    ''' </summary>
    Private Sub CurrentMachineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMachineToolStripMenuItem.Click
        ' CurrentDevice is Nothing before any terminal is chosen and after a failed connection.
        If CurrentDevice Is Nothing Then
            MsgBox("Please select a terminal.", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' The result text of LogsStored is logged after the terminal's name.
        SetLisboxText(Label9.Text & " : " & LogsStored(), recordListBox)
    End Sub

    Private Sub AllMachineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllMachineToolStripMenuItem.Click
        ' Each line that ForEachTerminal returns for its LogsStored runs is added to the log in
        ' order.
        For Each line As String In ForEachTerminal(AddressOf LogsStored)
            SetLisboxText(line, recordListBox)
        Next
    End Sub

    ''' <summary>
    ''' Sets the clock of the terminal in use to the PC's time, then shows it as Button13 does.
    ''' </summary>
    Private Sub CurrentMachineToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CurrentMachineToolStripMenuItem1.Click
        If CurrentDevice Is Nothing Then
            MsgBox("Please select a terminal.", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' A True result from SetTerminalTime shows txtSuccess, otherwise txtNonSuccess. Button12's
        ' click handler then runs directly, with Button12 as the sender.
        SetLisboxText(Label9.Text & " : " & If(SetTerminalTime(), txtSuccess, txtNonSuccess), recordListBox)
        Button12_Click(Button12, e)
    End Sub

    Private Sub AllMachinesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AllMachinesToolStripMenuItem.Click
        ' The lambda turns each terminal's Boolean result into the same success or failure text
        ' used for the single-terminal case.
        For Each line As String In ForEachTerminal(Function() If(SetTerminalTime(), txtSuccess, txtNonSuccess))
            SetLisboxText(line, recordListBox)
        Next
    End Sub
End Class
