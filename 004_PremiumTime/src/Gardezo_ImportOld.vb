Public Class Gardezo_ImportOld
    Inherits System.Windows.Forms.Form
End Class
