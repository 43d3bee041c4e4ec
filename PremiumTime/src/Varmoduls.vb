Imports System.IO
Imports System.Net

''' <summary>
''' The program's shared values and the helpers that cut list entries apart. A list entry is
''' "Badgenumber:Name" for an employee, and "DIN:EnrollType:Password:Card:Name" for an enrolment
''' read from a terminal (1 or 0 for whether the user has a password and a card).
''' </summary>
Public Module Varmoduls
    Public HeaderMsg As String = "Premium Time"
    Public OpenApplication As Integer
    Public txtUserLog As String = ""
    Public USerBagLogin As String = ""
    Public ImgOnWebCam As Image
    Public sqlval As String = ""
    Public callzk As Zkmodule

    Private Function Part(ByVal s As Object, ByVal index As Integer) As String
        Dim parts() As String = CStr(s).Replace(vbNullChar, "").Split(":"c)
        If index < parts.Length Then Return parts(index).Trim()
        Return ""
    End Function

    Public Function cutstring(ByVal s As Object) As String
        Return Part(s, 0)
    End Function

    Public Function cutstringName(ByVal s As Object) As String
        Dim t As String = CStr(s)
        Return t.Substring(t.LastIndexOf(":"c) + 1).Replace(vbNullChar, "").Trim()
    End Function

    Public Function cutstringFinger(ByVal s As Object) As String
        Return Part(s, 1)
    End Function

    Public Function cutstringPass(ByVal s As Object) As String
        Return Part(s, 2)
    End Function

    Public Function cutstringCard(ByVal s As Object) As String
        Return Part(s, 3)
    End Function

    ''' <summary>
    ''' The badge of a terminal photo entry.
    ''' </summary>
    Public Function cutstringSq(ByVal s As Object) As String
        Return Part(s, 0)
    End Function

    ''' <summary>
    ''' The date a photo is stored under, as the photo log reads it (yyMMddHHmmss): the moment it
    ''' is taken from the terminal.
    ''' </summary>
    Public Function cutstringSq1(ByVal s As String) As String
        Return Format(Now, "yyMMddHHmmss")
    End Function

    Public Sub DeleteFile(ByVal path As String)
        If File.Exists(path) Then File.Delete(path)
    End Sub

    Public Function GetPhoto(ByVal path As String) As Byte()
        Return File.ReadAllBytes(path)
    End Function

    ''' <summary>
    ''' The IP address a terminal's URL names, or "" when it can't be resolved.
    ''' </summary>
    Public Function URLToIP(ByVal url As String) As String
        Try
            For Each a As IPAddress In Dns.GetHostAddresses(url)
                If a.AddressFamily = Sockets.AddressFamily.InterNetwork Then Return a.ToString()
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' A new COMID. It starts with a letter so that CInt never reads it: the company trees tell a
    ''' company node (COMID) from a department node (DEPTID) by whether CInt reads its key.
    ''' </summary>
    Public Function GetRandomPasswordUsingGUID(ByVal length As Integer) As String
        Return "C" & Guid.NewGuid().ToString("N").Substring(0, length - 1).ToUpper()
    End Function
End Module
