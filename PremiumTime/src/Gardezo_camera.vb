''' <summary>
''' A Windows form class that adds no members of its own.
''' </summary>
Public Class Gardezo_camera
    Inherits System.Windows.Forms.Form
End Class
