' Keeps the terminal in use as shared public fields (model, number, address, password, port, baud
' rate, serial port, connection type), which SelectTerminal fills from a Menusubview row and
' InitDevice turns into a Riss.Devices Device. DownloadLogs and SetTerminalTime each build a
' Device from those fields, open a DeviceConnection and close it again, so a terminal must be
' selected before they run. ForEachTerminal walks every Menusubview row, selecting each in turn
' for a job, and then restores the fields it found. The Is* functions sort model strings into
' device families by substring matching.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports Microsoft.VisualBasic
Imports System.Object
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports Riss.Devices

Module Module1
    Public DMODEL As String
    Public DDN As Integer
    Public DIP As String
    Public DPW As Integer
    Public DPORT As Integer
    Public DBROUDRAT As Integer
    Public DSERIALPORT As Integer
    Public DCONNECTTYPE As Integer
    Public colStatus As Boolean = True

    Private Sub InitUser()
    End Sub
    ''' <summary>
    ''' Always replaces the ByRef device with a new Device, then copies the shared fields into it;
    ''' any exception is swallowed, so False means the device may be only partly filled.
    ''' </summary>
    Public Function InitDevice(ByRef device As Device, ByVal mode As String) As Boolean
        Dim init_res As Boolean = False
        device = New Device
        Try
            device.Model = DMODEL
            device.DN = Convert.ToInt32(DDN)
            ' Type 3 means the address is a host name or URL, turned into an IP address through
            ' URLToIP, and the link is then TCP.
            If DCONNECTTYPE = 3 Then
                device.IpAddress = URLToIP(DIP)
            Else
                device.IpAddress = DIP
            End If
            device.Password = DPW
            device.IpPort = Convert.ToInt32(DPORT)
            device.Baudrate = Convert.ToInt32(DBROUDRAT)
            device.SerialPort = DSERIALPORT
            device.SerialNumber = 1
            If DCONNECTTYPE = 3 Then
                device.CommunicationType = Riss.Devices.CommunicationType.Tcp
            Else
                ' Any other type is passed through as the numeric value of CommunicationType.
                device.CommunicationType = DCONNECTTYPE
            End If
            init_res = True
        Catch
        End Try
        Return init_res
    End Function
    ''' <summary>
    ''' No values are given, so Unknown is 0 and the rest count up from it.
    ''' </summary>
    Friend Enum ConnectionModel
        Unknown
        Zd100
        Zd101
        Zd2910
        Zd3000
    End Enum
    ''' <summary>
    ''' Numbering starts at 1 and runs on, so FirmwareVersion is 18 and DoorSensor is 19.
    ''' </summary>
    Friend Enum DeviceZD3000Status As Integer
        MaxEnroll = 1
        MaxManagementLog
        MaxRecordLog
        FlashSize
        UserCount
        ManagerCount
        SuperManagerCount
        FingerprintCount
        PasswordCount
        CardCount
        FlashFreeSpace
        ReleaseDate
        SerialNumber
        Manufacturer
        ProductName
        ProductCode
        EngineVersion
        FirmwareVersion
        DoorSensor
    End Enum
    ''' <summary>
    ''' Numbering starts at 1, so AllManagement is 9.
    ''' </summary>
    Friend Enum DeviceZD100Status As Integer
        Managers = 1 ' Manager Count
        Users        ' User Count
        Fingerprints ' Fingerprint Count
        Passwords
        NewlyManagement
        NewlyAttendance
        Cards
        AllAttendance  ' This status returns all attendance event count.
        AllManagement  ' This status returns all management event count.
    End Enum
    Public Function IsZd2910(ByVal model As String) As Boolean
        Dim result As Boolean = False
        ' Null or empty gives False; the matching is case-sensitive.
        If Not String.IsNullOrEmpty(model) Then
            If model.Contains("ZDC20") OrElse model.Contains("ZDC30") OrElse
            model.Contains("ZDC50") OrElse model.Contains("ZDC60") OrElse
            model.Contains("ZDC80") OrElse model.Contains("ZDC90") OrElse
            model.Contains("2910") OrElse model.Contains("CMI812") OrElse
            model.Contains("Ci809") OrElse model.Contains("CMI818") OrElse
            model.Contains("CM230") OrElse model.Contains("CMI802") Then
                result = True
            End If
        End If
        Return result
    End Function
    Public Function IsZd100(ByVal model As String) As Boolean
        Dim result As Boolean = False
        If Not String.IsNullOrEmpty(model) Then
            ' One match is enough; "AC" matches any model containing those two letters, and
            ' "ZD2F2V03" is True here as well as in IsZd101.
            If model.Contains("SB2880") OrElse
            model.Contains("ZD2880") OrElse model.Contains("ZD120SD") OrElse
             model.Contains("ZD100SD") OrElse model.Contains("ZD30SD") OrElse
             model.Contains("ZD20SD") OrElse model.Contains("ZD10XSD") OrElse
             model.Contains("ZD10SD") OrElse model.Contains("U260") OrElse
            model.Contains("ZD2900") OrElse model.Contains("SB2900") OrElse
            model.Contains("ZD121") Then
                result = True
            ElseIf model.Contains("ZD2F2") OrElse model.Contains("AC") Then
                result = True
            ElseIf model.Contains("ZD132") OrElse model.Contains("ZD120") Then
                result = True
            End If
        End If
        Return result
    End Function

    Public Function IsZd101(ByVal model As String) As Boolean
        If Not String.IsNullOrEmpty(model) Then
            ' Needs both "ZD2F2" and a "V" anywhere in the string; the string is then at least
            ' five characters long, so Substring cannot run short.
            If (model.Contains("ZD2F2") And model.Contains("V")) Then
                Try
                    ' The last two characters are read as a version: "ZD2F2V03" gives 3 and True,
                    ' "ZD2F2V02" gives False, and a non-numeric tail such as "VX" throws and lands
                    ' on False.
                    Return Convert.ToInt32(model.Substring(model.Length - 2, 2)) >= 3
                Catch ex As Exception
                    GoTo falsevalue
                End Try
            End If
        End If
falsevalue:
        Return False
    End Function

    Public Function IsZD3000(ByVal mode As String) As Boolean
        Dim result As Boolean = False
        ' Null becomes empty and the text is uppercased, so unlike the other checks this one
        ' ignores case.
        Dim model As String = If(mode, String.Empty).ToUpper
        If Not String.IsNullOrEmpty(model) Then
            If model.Contains("ZDC") OrElse model.Contains("CMI800") OrElse
                model.Contains("CMI820") OrElse model.Contains("CMI825") Then
                result = True
            End If
        End If
        Return result
    End Function

    ''' <summary>
    ''' Makes a Menusubview row the terminal in use: the D* settings above take its number, address,
    ''' port and model. MCon 2 (URL) is InitDevice's type 3.
    ''' </summary>
    Public Sub SelectTerminal(ByVal row As DataRow)
        DMODEL = row("MPicture").ToString
        ' Val reads only a leading number, so "12a" gives 12 and text with no leading number gives
        ' 0.
        DDN = CInt(Val(row("Mnum").ToString))
        DIP = row("MIPaddress").ToString
        ' Password, baud rate and serial port are fixed values, whatever the row holds.
        DPW = 0
        DPORT = CInt(Val(row("MPort").ToString))
        DBROUDRAT = 115200
        DSERIALPORT = 0
        DCONNECTTYPE = CInt(Val(row("MCon").ToString))
        If DCONNECTTYPE = 2 Then DCONNECTTYPE = 3
    End Sub

    ''' <summary>
    ''' Runs job on each terminal of Menusubview in turn and gives back "name : result" lines; the
    ''' terminal in use before is put back afterwards.
    ''' </summary>
    Public Function ForEachTerminal(ByVal job As Func(Of String)) As List(Of String)
        ' The snapshot is taken as Object values and converted back implicitly on restore.
        Dim keep() As Object = {DMODEL, DDN, DIP, DPW, DPORT, DBROUDRAT, DSERIALPORT, DCONNECTTYPE}
        Dim lines As New List(Of String)
        ' The first exception, whether from the query or from job, ends the loop; the lines
        ' gathered up to then are still returned.
        Try
            For Each row As DataRow In FunctionMain.GetData("SELECT * FROM Menusubview ORDER BY Mnum").Rows
                SelectTerminal(row)
                lines.Add(row("MNameMachine").ToString & " : " & job())
            Next
        Catch ex As Exception
            FunctionMain.ErrorLog(ex.ToString)
        End Try
        ' Runs after the Catch, so the earlier terminal comes back even when the loop failed.
        DMODEL = keep(0) : DDN = keep(1) : DIP = keep(2) : DPW = keep(3)
        DPORT = keep(4) : DBROUDRAT = keep(5) : DSERIALPORT = keep(6) : DCONNECTTYPE = keep(7)
        Return lines
    End Function

    ''' <summary>
    ''' Reads the attendance logs of the terminal in use and stores each punch through
    ''' Zkmodule.INserUserINFO (a new badge gets its USERINFO row, the punch goes to CHECKINOUT with
    ''' SN "S"). Returns how many were stored, or -1 when the terminal does not answer.
    ''' </summary>
    Public Function DownloadLogs() As Integer
        Dim dev As Device = Nothing
        InitDevice(dev, String.Empty)
        Dim conn As DeviceConnection = DeviceConnection.CreateConnection(dev)
        ' Open returns 0 on success; the early return comes before the Try, so nothing needs
        ' closing.
        If conn.Open() <> 0 Then Return -1
        Dim stored As Integer = 0
        Try
            Dim logs As Object = Nothing
            ' When GetProperty fails, the result is 0 stored, not -1.
            If conn.GetProperty(DeviceProperty.AttRecords, Nothing, dev, logs) Then
                Dim zmd As New Zkmodule
                For Each r As Record In CType(logs, List(Of Record))
                    ' Counts a punch only when INserUserINFO returns True; the terminal number
                    ' goes in as text.
                    If zmd.INserUserINFO(CStr(r.DIN), CStr(r.Verify), CStr(DDN), r.Clock, "") Then stored += 1
                Next
            End If
        Finally
            ' The connection is closed even if the cast or an insert throws, and the exception
            ' still reaches the caller.
            conn.Close()
        End Try
        Return stored
    End Function

    ''' <summary>
    ''' Downloads the logs of the terminal in use; gives the count stored, or the failure text.
    ''' </summary>
    Public Function LogsStored() As String
        Dim n As Integer = DownloadLogs()
        ' A return of 5 gives "5 " followed by m331.
        Return If(n < 0, txtNonSuccess, n & " " & m331)
    End Function

    ''' <summary>
    ''' Sets the clock of the terminal in use to the PC's time (the G8 model C806 through RIMSDAPI).
    ''' </summary>
    Public Function SetTerminalTime() As Boolean
        ' An exact, case-sensitive match on "C806".
        If DMODEL = "C806" Then
            ' AndAlso sets the time only if the port opened.
            Return callGseries8.OpenCommPort(DDN, DBROUDRAT, DSERIALPORT, DIP, DPORT, DPW, 0) AndAlso callGseries8.SetDeviceTime(DDN)
        End If
        Dim dev As Device = Nothing
        InitDevice(dev, String.Empty)
        Dim conn As DeviceConnection = DeviceConnection.CreateConnection(dev)
        ' When the connection does not open, the result is False and nothing is closed.
        If conn.Open() <> 0 Then Return False
        Dim none As Object = Nothing
        Dim ok As Boolean = conn.SetProperty(DeviceProperty.RTC_TIME, New Object(), dev, none)
        conn.Close()
        Return ok
    End Function
End Module
