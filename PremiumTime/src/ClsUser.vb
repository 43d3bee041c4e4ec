''' <summary>
''' Holds intIId, strName, bBlock and iGroupId as public fields, with no methods or checks.
''' </summary>
Public Class ClsUser
    Public intIId As Integer
    Public strName As String
    Public bBlock As Boolean
    Public iGroupId As Integer
End Class
