Public Class Dia_fromnode
    Inherits System.Windows.Forms.Form
    Public ValueFromParent As String
End Class
