Public Class Gardezo_EmployeetoDept
    Inherits System.Windows.Forms.Form
End Class
