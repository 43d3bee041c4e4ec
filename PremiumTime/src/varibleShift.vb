''' <summary>
''' Holds five public String variables that any code in the project can read or overwrite.
''' </summary>
Module varibleShift
    Public TidTime As String
    Public TstartTime As String
    Public TstopTime As String
    Public TrelaxTime As String
    Public TdayTime As String
End Module
