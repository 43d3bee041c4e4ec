''' <summary>
''' Declares a Windows form type that adds no code of its own here.
''' </summary>
Public Class frm_morniter
    Inherits System.Windows.Forms.Form
End Class
