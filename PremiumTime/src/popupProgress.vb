''' <summary>
''' An empty form class, with no code of its own.
''' </summary>
Public Class popupProgress

End Class
