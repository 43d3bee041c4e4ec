''' <summary>
''' Sends power-off commands to attendance devices and reports success as a Boolean. The G6
''' functions connect over the network with FK_ConnectNet and go on only when it returns 1. They
''' then disable the device, issue FK_PowerOffDevice and re-enable the device. The G8 functions call
''' callGseries8.PowerOffDevice with the machine number and do not use the IP or port. Every
''' exception is swallowed, so a failure yields False.
''' </summary>
Public Class clsMachineFunction

    Public Function PoweroffDeviceG6(ByVal sIP As String, ByVal sPort As Integer, ByVal sMachine As Integer) As Boolean
        Try
            Dim iIdx, j As Integer
            Try
                ' If this call throws, iIdx stays 0 and the next check returns False.
                iIdx = FK_ConnectNet(sMachine, sIP, sPort, 500, 0, 0, 1261)
            Catch ex As Exception

            End Try
            If iIdx <> 1 Then Return False
            Try
                FK_EnableDevice(iIdx, 1)
            Catch ex As Exception
            End Try

            ' The device must be disabled (result 1) before power-off; otherwise Exit Function
            ' returns the still-False result.
            j = FK_EnableDevice(iIdx, 0)
            If j <> 1 Then Exit Function
            ' The function's own name holds the result, which stays False unless the power-off
            ' call returns 1.
            If FK_PowerOffDevice(iIdx) = 1 Then PoweroffDeviceG6 = True

            Try
                FK_EnableDevice(iIdx, 1)
            Catch ex As Exception
            End Try

            Return PoweroffDeviceG6
        Catch ex As Exception
        End Try
    End Function
    Public Function RestartDeviceG6(ByVal sIP As String, ByVal sPort As Integer, ByVal sMachine As Integer) As Boolean
        Try
            Dim iIdx, j As Integer
            Try
                iIdx = FK_ConnectNet(sMachine, sIP, sPort, 500, 0, 0, 1261)
            Catch ex As Exception
            End Try
            If iIdx <> 1 Then Return False
            Try
                FK_EnableDevice(iIdx, 1)
            Catch ex As Exception
            End Try

            j = FK_EnableDevice(iIdx, 0)
            If j <> 1 Then Exit Function

            ' This is the same power-off call as in PoweroffDeviceG6, so True means the device
            ' accepted the power-off command.
            If FK_PowerOffDevice(iIdx) = 1 Then RestartDeviceG6 = True
            Try
                FK_EnableDevice(iIdx, 1)
            Catch ex As Exception
            End Try

            Return RestartDeviceG6
        Catch ex As Exception
        End Try
    End Function
    Public Function ResetDeviceG8(ByVal sIP As String, ByVal sPort As Integer, ByVal sMachine As Integer) As Boolean
        Try

            Dim iRet As Boolean
            Try
                ' If this call throws, iRet stays False and the function returns False.
                iRet = callGseries8.PowerOffDevice(sMachine)
            Catch ex As Exception

            End Try
            If iRet Then
                ResetDeviceG8 = True
            End If

            Return ResetDeviceG8
        Catch ex As Exception
        End Try
    End Function
    Public Function PaworoffDeviceG8(ByVal sIP As String, ByVal sPort As Integer, ByVal sMachine As Integer) As Boolean
        Try

            Dim iRet As Boolean
            Try
                iRet = callGseries8.PowerOffDevice(sMachine)
            Catch ex As Exception

            End Try
            If iRet Then
                PaworoffDeviceG8 = True
            End If

            Return PaworoffDeviceG8
        Catch ex As Exception
        End Try
    End Function
End Class
