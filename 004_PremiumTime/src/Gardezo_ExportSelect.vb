Public Class Gardezo_ExportSelect
    Inherits System.Windows.Forms.Form
    Public dgviewexcel As DataGridView
End Class
