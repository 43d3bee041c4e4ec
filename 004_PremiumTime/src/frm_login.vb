Public Class frm_login
    Inherits System.Windows.Forms.Form
    Public Pass As Boolean
End Class
