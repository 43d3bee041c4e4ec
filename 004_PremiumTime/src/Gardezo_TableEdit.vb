Public Class Gardezo_TableEdit
    Inherits System.Windows.Forms.Form
    Public IDtxt As String
End Class
