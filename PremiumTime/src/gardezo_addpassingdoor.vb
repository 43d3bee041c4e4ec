''' <summary>
''' Adds nothing to gardezo_TimeZone, so it has the same list, buttons and handlers.
''' </summary>
Public Class gardezo_addpassingdoor
    Inherits gardezo_TimeZone
End Class
