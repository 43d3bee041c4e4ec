Public Class Gardezo_method
    Inherits System.Windows.Forms.Form
End Class
