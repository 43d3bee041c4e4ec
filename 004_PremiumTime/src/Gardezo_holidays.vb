Public Class Gardezo_holidays
    Inherits System.Windows.Forms.Form
End Class
