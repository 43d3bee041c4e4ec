Public Class Gardezo_about
    Inherits System.Windows.Forms.Form
End Class
