Public Class gardezo_TimeZone
    Inherits System.Windows.Forms.Form
End Class
