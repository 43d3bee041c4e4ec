''' <summary>
''' Bundles format strings and flag strings as public fields with default values, and is marked
''' Serializable so an instance can be saved and restored with its current settings.
''' </summary>
<Serializable()> _
Public Class basicFormat
    Public _TypeFormat As String = "0"
    ''' <summary>
    ''' Read as a .NET custom numeric format, 00000 pads to five digits, so 42 becomes 00042.
    ''' </summary>
    Public _NumFormat As String = "00000"
    Public _DateTimeFormat As String = "dd/MM/yyyy HH:mm"
    Public _extractFormat As String = "0"
    Public _DateFormat As String = "dd/MM/yyyy"
    Public _TimeFormat As String = "HH:mm"
    Public _FFormat As String = "0"
    Public _Chboxfont As String = "0"
    Public _TxtChboxfont As String = "0"
    Public _Chboxmidle As String = "0"
    Public _Csingle1 As String = "0"
    Public _Csingle2 As String = "0"
    Public _TxtChboxmidle As String = "0"
    Public _Chboxback As String = "0"
    Public _TxtChboxback As String = "0"

End Class
