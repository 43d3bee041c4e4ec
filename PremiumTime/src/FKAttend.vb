Imports System.Runtime.InteropServices

''' <summary>
''' Native entry points of the G6 terminals' SDK (FK_ functions) and the structures they take.
''' </summary>
Public Module FKAttend
    Public Declare Function FK_ConnectNet Lib "FKAttend.dll" (ByVal nMachineNo As Integer, ByVal strIpAddress As String, ByVal nNetPort As Integer, ByVal nTimeOut As Integer, ByVal nProtocolType As Integer, ByVal nNetPassword As Integer, ByVal nLicense As Integer) As Integer
    Public Declare Function FK_EnableDevice Lib "FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal nEnableFlag As Integer) As Integer
    Public Declare Function FK_PowerOffDevice Lib "FKAttend.dll" (ByVal nHandleIndex As Integer) As Integer
    Public Declare Function FK_SetPassTimeWithString Lib "FKAttend.dll" (ByVal nHandleIndex As Integer, ByVal nPassTimeID As Integer, ByVal strPassTime As String) As Integer

    ''' <summary>
    ''' The bytes of a structure as the SDK's string functions take them: two hex digits a byte.
    ''' </summary>
    Public Function ConvertMarshalStructureToString(ByVal o As Object) As String
        Dim size As Integer = Marshal.SizeOf(o)
        Dim p As IntPtr = Marshal.AllocHGlobal(size)
        Try
            Marshal.StructureToPtr(o, p, False)
            Dim b(size - 1) As Byte
            Marshal.Copy(p, b, 0, size)
            Return BitConverter.ToString(b).Replace("-", "")
        Finally
            Marshal.FreeHGlobal(p)
        End Try
    End Function
End Module

<StructLayout(LayoutKind.Sequential, Pack:=1)>
Public Structure PASSTIME
    Public StartHour As Byte
    Public StartMinute As Byte
    Public EndHour As Byte
    Public EndMinute As Byte
End Structure

''' <summary>
''' One pass time a weekday, Sunday to Saturday.
''' </summary>
Public Structure PASSCTRLTIME
    Private times() As PASSTIME
    Public Property mPassCtrlTime(ByVal i As Integer) As PASSTIME
        Get
            If times Is Nothing Then Return New PASSTIME
            Return times(i)
        End Get
        Set(ByVal value As PASSTIME)
            If times Is Nothing Then ReDim times(6)
            times(i) = value
        End Set
    End Property
End Structure

Public Structure USERPASSINFO
    Public UserID As Integer
    Public PassTimeID1, PassTimeID2, PassTimeID3 As Byte
End Structure

Public Structure GROUPPASSINFO
    Public GroupID As Integer
    Public PassTimeID1, PassTimeID2, PassTimeID3 As Byte
End Structure

Public Structure GROUPMATCHINFO
    Public MatchID As Integer
    Public GroupIDs() As Byte
End Structure
