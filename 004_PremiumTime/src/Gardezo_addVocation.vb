Public Class Gardezo_addVocation
    Inherits System.Windows.Forms.Form
    Public sUSERID As String
End Class
