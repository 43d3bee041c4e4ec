Public Class Gardezo_Exportadvance
    Inherits System.Windows.Forms.Form
    Public dgview As DataGridView
End Class
