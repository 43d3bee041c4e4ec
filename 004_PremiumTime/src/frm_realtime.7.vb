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
        Try
            Return Connection.Open() = 0
        Catch ex As Exception
            Return False
        End Try
    End Function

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
        Dim din, emn, backup, privilege, enable As Integer
        If callGseries8.OpenCommPort(DDN, DBROUDRAT, DSERIALPORT, DIP, DPORT, DPW, 0) AndAlso callGseries8.ReadAllUserID(DDN) Then
            While callGseries8.GetAllUserID(DDN, din, emn, backup, privilege, enable)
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
            obj.TopIndex = obj.Items.Count - 1
        End If
    End Sub

    Public Sub SetCheckedListboxText(ByVal t As String, ByVal obj As CheckedListBox)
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
            obj.Items.Clear()
            For i As Integer = 0 To il.Images.Count - 1
                obj.Items.Add(il.Images.Keys(i), il.Images.Keys(i), i)
            Next
        End If
    End Sub
End Class
