Public Class Gardezo_Tableshift
    Inherits System.Windows.Forms.Form
    Public IDsh As String
End Class
