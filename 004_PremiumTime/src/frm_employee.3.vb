Partial Public Class frm_employee
    Inherits System.Windows.Forms.Form

    Private Sub DataEnableTrue()
    End Sub

    Private Sub DetailEmployee(ByVal sUserId As String)
    End Sub

    Private Sub EDitEnable(ByVal Flag As String)
    End Sub

    Private Sub SearchEmployee(ByVal sDept As String)
    End Sub

    Private Sub VUserImage(ByVal sUserId As String)
    End Sub
End Class
