''' <summary>
''' Imports attendance records from a file on a USB disk.
''' </summary>
Public Module ImportUSB
    Public Sub Run(ByVal owner As IWin32Window)
    End Sub
End Module
