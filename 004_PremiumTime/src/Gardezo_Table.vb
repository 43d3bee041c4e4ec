Public Class Gardezo_Table
    Inherits System.Windows.Forms.Form
End Class
