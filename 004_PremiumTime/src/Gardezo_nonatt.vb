Public Class Gardezo_nonatt
    Inherits System.Windows.Forms.Form
End Class
