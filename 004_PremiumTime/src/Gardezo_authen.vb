Public Class Gardezo_authen
    Inherits System.Windows.Forms.Form
End Class
