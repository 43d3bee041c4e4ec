Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    Dim Lnk As String = ""

    ' The Set* helpers may be called from the search thread: each one re-invokes itself on the
    ' form's thread.
    Public Sub SetButtonEnable(ByVal v As Boolean, ByVal obj As Button)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, Button)(AddressOf SetButtonEnable), v, obj) Else obj.Enabled = v
    End Sub

    Public Sub SetLabelbox(ByVal v As Object, ByVal obj As Label)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Object, Label)(AddressOf SetLabelbox), v, obj) Else obj.Text = CStr(v)
    End Sub

    Public Sub SetPanelvisible(ByVal v As Boolean, ByVal obj As Panel)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, Panel)(AddressOf SetPanelvisible), v, obj) Else obj.Visible = v
    End Sub

    Public Sub FIO(ByVal sBadge As String, ByVal sDate As String)
    End Sub

    Public Sub vSetGridViewRealtime(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal s7 As String, ByVal s8 As String, ByVal s9 As String, ByVal s10 As String, ByVal obj As DataGridView)
    End Sub

    Public Sub vSetGridViewRealtime2(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal s7 As String, ByVal s8 As String, ByVal obj As DataGridView)
    End Sub

    Public Sub vSetGridViewShowImage(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal img As Image, ByVal obj As DataGridView)
    End Sub
End Class
