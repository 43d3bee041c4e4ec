Partial Public Class frm_Table
    Inherits System.Windows.Forms.Form

    Private Sub tview()
    End Sub

    Private Sub SiftTablevalue(ByVal sNumRunId As String)
    End Sub
End Class
