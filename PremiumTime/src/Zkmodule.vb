' Writes time-attendance data to a database over OLE DB: users go to USERINFO, punches to
' CHECKINOUT, fingerprint templates to TEMPLATE, password and card values to USERINFO columns, and
' photos to IMGONLINE. Most writers look up the badge number first with CheckUserID or
' CheckTemplate, then build an INSERT or an UPDATE whose "?" or "@param" markers are bound by the
' order the parameters are added, not by their names. Two connections are in play: the class's own
' Conn_n, opened on demand through clsConn.ConnectDBsql and closed after several writes, and the
' shared clsConn.DBConn, whose ExecuteNonQuery calls rely on it already being open. The class also
' finds a serial port in the registry, fills menu trees, maps report option numbers to text and
' turns object arrays into bytes and back.
Imports System.Data.OleDb
Imports Microsoft.Win32
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports System.Runtime.Serialization.Formatters.Binary
Imports System.IO
Imports Riss.Devices
Imports System.Threading


Public Class Zkmodule
    Public mNewOnclikTreeview As String
    ''' <summary>
    ''' Per-instance connection used by the user and punch writers; each of them opens it only when
    ''' its State is Closed, so calls on one instance share whatever state the previous call left it
    ''' in.
    ''' </summary>
    Private Conn_n As New OleDbConnection
    ''' <summary>
    ''' Thin wrapper over the public field above, so code can also read or write the field directly
    ''' and skip the property.
    ''' </summary>
    Property newOnclikTreeview() As String
        'ค่าเรา Read เอาไป
        Get
            Return mNewOnclikTreeview
        End Get
        'ค่าที่เรา Set มาให้
        Set(ByVal value As String)
            mNewOnclikTreeview = value

        End Set
    End Property
    ''' <summary>
    ''' Scans HARDWARE\DEVICEMAP\SERIALCOMM, where each value maps a device name to a port name, and
    ''' returns True with sCom set to the port when the \Device\USBSER000 entry matches the PortName
    ''' of one of the USB instance keys checked below. For example, if that entry is "COM5" and
    ''' instance 2 has PortName "COM5", sCom becomes "COM5" and the result is True.
    ''' </summary>
    Public Function SearchforCom(ByRef sCom As String) As Boolean
        Dim sSort As String
        Dim sSortKey As String = "HARDWARE\\DEVICEMAP\\SERIALCOMM"
        Dim sort As RegistryKey = Registry.LocalMachine.OpenSubKey(sSortKey)
        Dim m As Integer = 0
        Dim names As String() = sort.GetValueNames()
        For Each name As String In names
            sSort = sort.GetValue(name).ToString()
            If sSort = String.Empty Then
                Continue For
            End If
            ' sCom is cleared for each non-empty entry, so on a False result it is "" whenever any
            ' port was listed, and it keeps the caller's value only if none was.
            sCom = ""
            If name = "\Device\USBSER000" Then
                ' Tries instance keys "0" to "10" inclusive, 11 in all; a missing key yields
                ' Nothing and is skipped.
                For m = 0 To 10
                    'check
                    Dim sCom_Check = ""
                    Dim SubKey_check As RegistryKey = Registry.LocalMachine.OpenSubKey("SYSTEM\\CurrentControlSet\\Enum\\USB\\VID_1B55&PID_B400\\" + m.ToString + "\\Device Parameters")
                    If SubKey_check IsNot Nothing Then
                        sCom_Check = SubKey_check.GetValue("PortName").ToString()
                        SubKey_check.Close()
                        If sSort = sCom_Check Then
                            sCom = sCom_Check
                            ' The SERIALCOMM key is closed on both exits, the early return here
                            ' and the end of the method.
                            sort.Close()
                            Return True
                        End If

                    End If
                Next
            End If
        Next
        sort.Close()
        Return False
    End Function
    ''' <summary>
    ''' Registers a punch for a badge and makes sure the user row exists first. A badge of "0" is
    ''' refused before anything is written.
    ''' </summary>
    Public Function INserUserINFO(ByVal Badgen As String, ByVal sVerify As String, ByVal sSensor As String, ByVal Checktime As DateTime, ByVal sName As String) As Boolean
        If Badgen = "0" Then
            Return False
        End If
        Dim cmd As OleDbCommand
        ' Tries the INSERT first; only when it fails does the code fall back to an UPDATE of the
        ' existing row. With an empty name the UPDATE sets Badgenumber to its own value, so the
        ' row is left as it was.
        If InertnewUser(Badgen) = False Then
            Try
                cmd = New OleDbCommand
                Dim strcmd As String = ""

                strcmd = "Update USERINFO SET" 'Update ใส่ pin เพื่อเอา userid
                If sName = "" Then
                    strcmd = strcmd & " Badgenumber=?"
                Else
                    strcmd = strcmd & " Badgenumber=?,"
                    strcmd = strcmd & " Name=?"
                End If
                strcmd = strcmd & " Where Badgenumber=?"
                Try
                    If Conn_n.State = ConnectionState.Closed Then
                        clsConn.ConnectDBsql(Conn_n)
                    End If
                Catch ex As Exception

                End Try
                cmd = New OleDbCommand(strcmd, Conn_n)
                ' Bound by position: Badgen, then sName if present, then Badgen again for the
                ' WHERE, in the same order as the "?" markers built above.
                cmd.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
                If sName <> "" Then
                    cmd.Parameters.Add("@param2", SqlDbType.Text).Value = sName
                End If
                cmd.Parameters.Add("@param3", SqlDbType.Text).Value = Badgen
                cmd.ExecuteNonQuery()
            Catch ex As Exception
            End Try
            Try
                If Conn_n.State = ConnectionState.Open Then
                    Conn_n.Close()
                End If

            Catch ex As Exception

            End Try
        End If
        Try
            ' The punch is written in every case once the badge is not "0", with an empty check
            ' type, work code 0 and "S" for the SN column. If this step throws, the Catch falls
            ' off the end and the Function returns its default, False.
            If InsertDataCHEKINOUT(Badgen, Checktime, "", sVerify, sSensor, 0, "S") = False Then ' S is sn column
                Return False
            End If
            Return True
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inserts a USERINFO row whose Name is the badge number itself. It returns True and closes
    ''' Conn_n only on success; on failure it returns False and leaves Conn_n as it was, and
    ''' INserUserINFO then reuses that connection for its UPDATE.
    ''' </summary>
    Private Function InertnewUser(ByVal Badgen As String) As Boolean
        Try
            Dim cmd As New OleDbCommand
            Dim strcmd As String = ""
            strcmd = "INSERT INTO USERINFO(Badgenumber,Name)Values("
            strcmd = strcmd & "? ,"
            strcmd = strcmd & "? )"
            Try
                If Conn_n.State = ConnectionState.Closed Then
                    clsConn.ConnectDBsql(Conn_n)
                End If

            Catch ex As Exception

            End Try
            cmd = New OleDbCommand(strcmd, Conn_n)
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
            cmd.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
            cmd.ExecuteNonQuery()
            If Conn_n.State = ConnectionState.Open Then
                Conn_n.Close()
            End If

            Return True
        Catch ex As Exception

        End Try
        Try

        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' True when at least one USERINFO row has this badge number. The DataAdapter opens
    ''' clsConn.DBConn for the Fill if it is closed. On any exception the Catch falls through and
    ''' the Function returns its default, False, so callers treat a lookup error as "user not
    ''' found".
    ''' </summary>
    Public Function CheckUserID(ByVal Badgen As String) As Boolean
        Dim strstr As String = ""
        Try
            strstr = "Select [USERID] from [USERINFO] Where [Badgenumber]=?"
            Dim myDataAdapter As New OleDbDataAdapter(strstr, clsConn.DBConn)
            myDataAdapter.SelectCommand.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
            Dim myDataSet As New DataSet
            myDataAdapter.Fill(myDataSet, "Tdp")
            If myDataSet.Tables(0).Rows.Count <> 0 Then
                Return True
            End If
            Return False

        Catch ex As Exception

        End Try
    End Function

    ''' <summary>
    ''' Adds one CHECKINOUT row on Conn_n. The date goes into the SQL text as a literal and the
    ''' other four values are bound to the "?" markers in order: badge, verify code, sensor id, SN.
    ''' Returns True and closes Conn_n on success. On failure it logs the exception through
    ''' FunctionMain.ErrorLog, closes Conn_n and returns False.
    ''' </summary>
    Public Function InsertDataCHEKINOUT(ByVal UID As String, ByVal Checktime As DateTime, ByVal Chektype As String, ByVal VERIFY As String, ByVal sSensor As String, ByVal Workcode As String, ByVal sn As String) As Boolean
        Dim cc As System.Globalization.CultureInfo
        Dim d1 As DateTime
        Try
            cc = New System.Globalization.CultureInfo("en-US")
            d1 = Checktime
        Catch ex As Exception

        End Try

        Try
            Dim cmd As New OleDbCommand
            Dim strcmd As String = ""
            strcmd = "INSERT INTO CHECKINOUT([Badgenumber],[CHECKTIME],[VERIFYCODE]"
            strcmd &= "  ,[SENSORID],[SN])Values("
            strcmd = strcmd & "?,"
            ' The check time is built inside the SQL as a year-first date literal. For example, 5
            ' March 2024 14:07:09 gives #2024-03-05 14:07:09#. ToString uses the en-US culture, so
            ' the text does not depend on the thread culture when this runs.
            strcmd = strcmd & "#" & Checktime.ToString("yyyy-MM-dd HH:mm:ss", cc) & "#,"
            strcmd = strcmd & "?,"
            strcmd = strcmd & "?,"
            strcmd = strcmd & "?)"
            Try

                If Conn_n.State = ConnectionState.Closed Then
                    clsConn.ConnectDBsql(Conn_n)
                End If

            Catch ex As Exception

            End Try
            cmd = New OleDbCommand(strcmd, Conn_n)
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = UID
            cmd.Parameters.Add("@param2", SqlDbType.Text).Value = VERIFY
            cmd.Parameters.Add("@param3", SqlDbType.Text).Value = sSensor
            cmd.Parameters.Add("@param4", SqlDbType.Text).Value = sn
            cmd.ExecuteNonQuery()
            If Conn_n.State = ConnectionState.Open Then
                Conn_n.Close()
            End If
            Return True
        Catch ex As Exception
            FunctionMain.ErrorLog(ex.ToString)
        End Try
        Try
            If Conn_n.State = ConnectionState.Open Then
                Conn_n.Close()
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Same table as InsertDataCHEKINOUT, but the date is passed as a parameter rather than built
    ''' into the SQL text. It does not close Conn_n, and any exception gives False.
    ''' </summary>
    Public Function InsertDataCHEKINOUT1(ByVal UID As String, ByVal Checktime As DateTime, ByVal Chektype As String, ByVal VERIFY As Integer, ByVal sSensor As String, ByVal Workcode As Integer, ByVal sn As String) As Boolean
        Try
            Dim cmd As New OleDbCommand
            Dim strcmd As String = ""
            Try
                If Conn_n.State = ConnectionState.Closed Then
                    clsConn.ConnectDBsql(Conn_n)
                End If
            Catch ex As Exception

            End Try
            ' This changes the culture of the calling thread for all code that runs on it later,
            ' not just for this insert.
            Thread.CurrentThread.CurrentCulture = New System.Globalization.CultureInfo("en-US")
            strcmd = "INSERT INTO [CHECKINOUT] ([Badgenumber],[CHECKTIME],[VERIFYCODE],[SENSORID],[SN])"
            strcmd &= "  VALUES (@param1, @param2,@param3,@param4,@param5)"
            cmd = New OleDbCommand(strcmd, Conn_n)
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = UID.ToString
            cmd.Parameters.Add("@param2", SqlDbType.DateTime).Value = Checktime
            cmd.Parameters.Add("@param3", SqlDbType.Int).Value = VERIFY
            cmd.Parameters.Add("@param4", SqlDbType.Text).Value = sSensor
            cmd.Parameters.Add("@param5", SqlDbType.Int).Value = "S"
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function
    ''' <summary>
    ''' Inserts or updates a USERINFO row by badge number and name. A badge of "0" is refused. The
    ''' marker "9999999" in sID means no row was found, so the INSERT branch is taken.
    ''' </summary>
    Public Function INserUserINFOName(ByVal Badgen As String, ByVal sName As String) As Boolean

        Dim cmd As New OleDbCommand
        Dim strcmd As String = ""
        Dim sID As String
        If Badgen = "0" Then
            Return False
        End If
        Try
            Try
                If CheckUserID(Badgen) = False Then
                    sID = "9999999"
                Else
                    sID = ""
                End If
            Catch
                sID = "9999999"
            End Try

            Select Case sID
                Case "9999999"
                    ' On INSERT, Name takes sName even when it is empty, unlike the UPDATE branch,
                    ' which then leaves Name unchanged.
                    strcmd = "INSERT INTO USERINFO(Badgenumber,NAME)Values("
                    strcmd = strcmd & "? ,"
                    strcmd = strcmd & "? )"
                Case Else
                    strcmd = "Update USERINFO SET" 'Update ใส่ pin เพื่อเอา userid
                    If sName = "" Then
                        strcmd = strcmd & " Badgenumber=?"
                    Else
                        strcmd = strcmd & " Badgenumber=?,"
                        strcmd = strcmd & " Name=?"
                    End If
                    strcmd = strcmd & " Where Badgenumber=?"
            End Select
            Try
                If Conn_n.State = ConnectionState.Closed Then
                    clsConn.ConnectDBsql(Conn_n)
                End If
            Catch ex As Exception

            End Try
            cmd = New OleDbCommand(strcmd, Conn_n)
            ' The parameter count follows the branch: INSERT binds badge and name (2); UPDATE with
            ' a name binds badge, name, badge (3); UPDATE without a name binds badge, badge (2).
            ' Each set matches the "?" markers built above.
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
            If sID = "9999999" OrElse sName <> "" Then
                cmd.Parameters.Add("@param2", SqlDbType.Text).Value = sName
            End If
            If sID <> "9999999" Then
                cmd.Parameters.Add("@param3", SqlDbType.Text).Value = Badgen
            End If
            cmd.ExecuteNonQuery()
            If Conn_n.State = ConnectionState.Open Then
                Conn_n.Close()
            End If

        Catch ex As Exception
            Return False
        End Try
        ' True only when the write ran without an exception; an UPDATE that matched no row still
        ' counts as success.
        Return True
    End Function
    ''' <summary>
    ''' Inserts or updates a user with privilege and name, then stores a fingerprint template,
    ''' password or card value through InsertTemplate and returns its result. Errors in the user
    ''' write are swallowed, so the template step runs even if that write failed.
    ''' </summary>
    Public Function INserUserINFOFB(ByVal Badgen As String, ByVal UserName As String, ByVal Mtype As String, ByVal ewMachine As String, ByVal FingerID As String, ByVal ePivilage As String, ByVal Tmpdata As String, ByVal idsub As String, ByVal ChckWrite As Boolean) As Boolean
        Dim cmd As New OleDbCommand
        Dim strcmd As String = ""
        If Badgen = "0" Then
            Return False
        End If
        ' The string is compared with 3 as a number, so for example "5" becomes "0" while "2" is
        ' kept. A non-numeric value throws here, before the Try, and the exception reaches the
        ' caller.
        If ePivilage > 3 Then
            ePivilage = 0
        End If
        Try


            If CheckUserID(Badgen) = False Then

                strcmd = "INSERT INTO USERINFO([Badgenumber],[privilege],[Name])Values("
                strcmd = strcmd & "? ,"
                cmd.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
                ' Privilege is placed in the SQL as a quoted literal, and Name falls back to the
                ' badge number when UserName is empty.
                strcmd = strcmd & "'" & ePivilage & "' ,"
                If UserName = "" Then
                    strcmd = strcmd & "? )"
                    cmd.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
                End If
                If UserName <> "" Then
                    strcmd = strcmd & "? )"
                    cmd.Parameters.Add("@param2", SqlDbType.Text).Value = UserName
                End If

            Else
                strcmd = "Update USERINFO SET" 'Update ใส่ pin เพื่อเอา userid
                ' In the UPDATE, privilege goes in unquoted, and Name is changed only when
                ' UserName is not empty. Parameters bind by position: name (if present), then
                ' badge.
                strcmd = strcmd & " [privilege]=" & ePivilage & ""
                If UserName <> "" Then
                    strcmd = strcmd & " ,[Name]=?"
                    cmd.Parameters.Add("@param1", SqlDbType.Text).Value = UserName
                End If

                strcmd = strcmd & " Where Badgenumber=?"
                cmd.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
            End If
            cmd.CommandText = strcmd
            ' Runs on the shared clsConn.DBConn, not Conn_n, so that connection must already be
            ' open.
            cmd.Connection = clsConn.DBConn
            cmd.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            ' The badge is trimmed here because InsertTemplate writes Badg exactly as it receives
            ' it, while CheckTemplate trims before its lookup. The Return True after the Catch is
            ' reached only if this call throws, for example when FingerID is not numeric.
            If InsertTemplate(Badgen.Trim, Mtype, FingerID, Tmpdata, idsub, ChckWrite) = False Then
                Return False
            End If
            Return True
        Catch ex As Exception

        End Try
        Return True
    End Function

    ''' <summary>
    ''' Routes by FingerID: 0 to 9 are fingerprint rows in TEMPLATE, 10 stores the value in
    ''' USERINFO.Pin1 and 11 stores it in USERINFO.CardNo. Any other number, and any failed
    ''' statement, ends at the final Return False. CInt throws to the caller if FingerID is not
    ''' numeric.
    ''' </summary>
    Public Function InsertTemplate(ByVal Badg As String, ByVal Mtype As String, ByVal FingerID As String, ByVal TEMPLATE As String, ByVal idsub As String, ByVal chwrite As Boolean) As Boolean
        Select Case CInt(FingerID)
            Case 0, 1, 2, 3, 4, 5, 6, 7, 8, 9
                If CheckTemplate(Badg, Mtype, FingerID, idsub) = True Then
                    ' An existing template is overwritten only when chwrite is True. Otherwise the
                    ' method returns False and leaves the row as it is.
                    If chwrite Then
                        Try

                            Dim strStr As String = "Update TEMPLATE SET TEMPLATE=@param1"
                            strStr &= " where Badgenumber=@param2"
                            strStr &= " And FINGERID=@param3"
                            Dim cmm As New OleDbCommand(strStr, clsConn.DBConn)
                            cmm.Parameters.Add("@param1", SqlDbType.Text).Value = TEMPLATE
                            cmm.Parameters.Add("@param2", SqlDbType.Text).Value = Badg
                            cmm.Parameters.Add("@param3", SqlDbType.Text).Value = FingerID
                            cmm.CommandType = CommandType.Text
                            cmm.ExecuteNonQuery()
                            Return True
                        Catch ex As Exception

                        End Try
                    Else
                        Return False
                    End If

                Else
                    Try
                        ' A new template row also records idsub as its MachineNumber. The update
                        ' branch above leaves MachineNumber untouched.
                        Dim cmm As New OleDbCommand("INSERT INTO TEMPLATE (Badgenumber,FINGERID,TEMPLATE,MachineNumber) VALUES (@param1, @param2, @param3,@param4)", clsConn.DBConn)
                        cmm.Parameters.Add("@param1", SqlDbType.Text).Value = Badg
                        cmm.Parameters.Add("@param2", SqlDbType.Text).Value = FingerID
                        cmm.Parameters.Add("@param3", SqlDbType.Text).Value = TEMPLATE
                        cmm.Parameters.Add("@param4", SqlDbType.Text).Value = idsub
                        cmm.CommandType = CommandType.Text
                        cmm.ExecuteNonQuery()
                        Return True
                    Catch ex As Exception

                    End Try
                End If
            Case 10
                Try

                    Dim strStr As String = "Update USERINFO SET Pin1=@param1"
                    strStr &= " where Badgenumber=@param2"
                    Dim cmm As New OleDbCommand(strStr, clsConn.DBConn)
                    cmm.Parameters.Add("@param1", SqlDbType.Text).Value = TEMPLATE
                    cmm.Parameters.Add("@param2", SqlDbType.Text).Value = Badg
                    cmm.CommandType = CommandType.Text
                    cmm.ExecuteNonQuery()
                    Return True
                Catch ex As Exception

                End Try
            Case 11
                Try

                    Dim strStr As String = "Update USERINFO SET CardNo=@param1"
                    strStr &= " where Badgenumber=@param2"
                    Dim cmm As New OleDbCommand(strStr, clsConn.DBConn)
                    cmm.Parameters.Add("@param1", SqlDbType.Text).Value = TEMPLATE
                    cmm.Parameters.Add("@param2", SqlDbType.Text).Value = Badg
                    cmm.CommandType = CommandType.Text
                    cmm.ExecuteNonQuery()
                    Return True
                Catch ex As Exception

                End Try
        End Select

        Return False
    End Function
    ''' <summary>
    ''' True when TEMPLATE already holds a row for this badge and finger, both trimmed before the
    ''' lookup. An exception falls through to the Function's default, False, which makes
    ''' InsertTemplate take the INSERT path.
    ''' </summary>
    Private Function CheckTemplate(ByVal badg As String, ByVal Mtype As String, ByVal FingerID As String, ByVal idsub As String) As Boolean
        Try
            Dim sSelectString As String = ""
            Try
                sSelectString = "Select * from TEMPLATE Where Badgenumber=?"
                sSelectString &= " And FINGERID=?"

                Dim myDataAdapter As New OleDbDataAdapter(sSelectString, clsConn.DBConn)
                myDataAdapter.SelectCommand.Parameters.Add("@param1", SqlDbType.Text).Value = badg.Trim
                myDataAdapter.SelectCommand.Parameters.Add("@param2", SqlDbType.Text).Value = FingerID.Trim
                Dim myDataSet As New DataSet

                myDataAdapter.Fill(myDataSet, "Tdp")
                If myDataSet.Tables(0).Rows.Count <> 0 Then
                    Return True
                End If
                Return False
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Inserts or updates a user with a privilege, then stores a password or card through
    ''' ITemPWandCard. In both SQL branches both "?" markers are bound to Badgen. On INSERT, Name is
    ''' set to the badge number; on UPDATE, Badgenumber is set to its own value and only privilege
    ''' changes.
    ''' </summary>
    Public Function INserUserINFOPW_AND_CARD(ByVal Badgen As String, ByVal Mtype As String, ByVal ewMachine As Integer, ByVal FingerID As Integer, ByVal ePivilage As Integer, ByVal Tmpdata As String, ByVal idsub As String) As Boolean
        Dim cmd As New OleDbCommand
        Dim strcmd As String = ""
        Dim sID As String
        If Badgen = "0" Then
            Return False
        End If
        Try
            If CheckUserID(Badgen) = False Then
                sID = "9999999"
            Else
                sID = ""
            End If
        Catch
            sID = "9999999"
        End Try
        Try


            Select Case sID
                Case "9999999"
                    strcmd = "INSERT INTO USERINFO(Badgenumber,privilege,Name)Values("
                    strcmd = strcmd & "? ,"
                    strcmd = strcmd & "'" & ePivilage & "' ,"
                    strcmd = strcmd & "? )"
                Case Else
                    strcmd = "Update USERINFO SET" 'Update ใส่ pin เพื่อเอา userid
                    strcmd = strcmd & " Badgenumber=?,"
                    strcmd = strcmd & " privilege='" & ePivilage & "'"
                    strcmd = strcmd & " Where Badgenumber=?"
            End Select
            Try
                If Conn_n.State = ConnectionState.Closed Then
                    clsConn.ConnectDBsql(Conn_n)
                End If
            Catch ex As Exception

            End Try
            ' Conn_n is not closed after this write. That matters because ITemPWandCard runs its
            ' command on the same Conn_n and needs it open.
            cmd = New OleDbCommand(strcmd, Conn_n)
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = Badgen
            cmd.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
            cmd.ExecuteNonQuery()
            Try
                If ITemPWandCard(Badgen, Mtype, FingerID, Tmpdata, idsub) = False Then
                    Return False
                End If
                Return True
            Catch ex As Exception

            End Try
            ' Reached only if ITemPWandCard throws; any failure in the user write jumps to the
            ' Catch and ends at Return False.
            Return True
        Catch ex As Exception

        End Try

        Return False
    End Function
    ''' <summary>
    ''' Writes the value to Pin1 when FingerID is 10 and to CardNo when it is 11. Any other
    ''' FingerID, or a failed statement, falls off the end and the Function returns its default,
    ''' False.
    ''' </summary>
    Private Function ITemPWandCard(ByVal Badgen As String, ByVal Mtype As String, ByVal FingerID As Integer, ByVal TEMPLATE As String, ByVal idsub As String) As Boolean
        Try
            Dim strStr As String = ""
            Select Case FingerID
                Case 10
                    Try

                        strStr = "Update USERINFO SET Pin1=@param1"
                        strStr &= " where Badgenumber=@param2"
                        Dim cmm As New OleDbCommand(strStr, Conn_n)
                        cmm.Parameters.Add("@param1", SqlDbType.Text).Value = TEMPLATE
                        cmm.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
                        cmm.CommandType = CommandType.Text
                        cmm.ExecuteNonQuery()
                        Return True
                    Catch ex As Exception

                    End Try
                Case 11
                    Try

                        strStr = "Update USERINFO SET CardNo=@param1"
                        strStr &= " where Badgenumber=@param2"
                        Dim cmm As New OleDbCommand(strStr, Conn_n)
                        cmm.Parameters.Add("@param1", SqlDbType.Text).Value = TEMPLATE
                        cmm.Parameters.Add("@param2", SqlDbType.Text).Value = Badgen
                        cmm.CommandType = CommandType.Text
                        cmm.ExecuteNonQuery()
                        Return True
                    Catch ex As Exception

                    End Try
            End Select


        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Adds one CHECKINOUT row on clsConn.DBConn, opening it first if closed, and also fills
    ''' CHECKTYPE. The verify code goes into the SQL as a quoted literal. The four "?" markers bind
    ''' badge, check type, sensor id and SN in that order. The connection stays open afterwards.
    ''' Returns True on success and False on any failure.
    ''' </summary>
    Public Function InsertDataCHEKINOUTBURY(ByVal BadgenNumber As String, ByVal Checktime As DateTime, ByVal Chektype As String, ByVal VERIFY As Integer, ByVal sSensor As String, ByVal sn As String) As Boolean
        Dim cmd As New OleDbCommand
        Dim strcmd As String = ""
        If clsConn.DBConn.State = ConnectionState.Closed Then
            Try
                clsConn.ConnectDBsql(clsConn.DBConn)
            Catch ee As Exception
            End Try
        End If
        Try
            strcmd = "INSERT INTO CHECKINOUT(Badgenumber, CHECKTIME,CHECKTYPE,"
            strcmd &= "  VERIFYCODE, SENSORID,Sn)Values("
            strcmd = strcmd & "?,"
            ' Jet date literals between # signs are read month first. For example, 5 March 2024
            ' 14:07:09 becomes #03/05/2024 14:07:09#. The invariant culture is used, so the "/"
            ' stays as written and the year comes from the Gregorian calendar.
            strcmd = strcmd & "#" & Checktime.ToString("MM/dd/yyyy HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#,"
            strcmd = strcmd & "?,"
            strcmd = strcmd & "'" & VERIFY & "',"
            strcmd = strcmd & "?,"
            strcmd = strcmd & "?)"

            cmd = New OleDbCommand(strcmd, clsConn.DBConn)
            cmd.Parameters.Add("@param1", SqlDbType.Text).Value = BadgenNumber
            cmd.Parameters.Add("@param2", SqlDbType.Text).Value = Chektype
            cmd.Parameters.Add("@param3", SqlDbType.Text).Value = sSensor
            cmd.Parameters.Add("@param4", SqlDbType.Text).Value = sn
            cmd.ExecuteNonQuery()
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function
    ''' <summary>
    ''' Looks up a badge number from a USERID and returns the first match. When no row matches, the
    ''' return value stays Nothing. Because the adapter opens a closed Conn_n only for the duration
    ''' of the Fill, the explicit Close below only matters when Conn_n was already open.
    ''' </summary>
    Public Function CheckBadNumber(ByVal UID As String) As String
        Dim sSelectString As String = ""
        Try

            sSelectString = "Select Badgenumber  from USERINFO Where USERID=?"

            Dim myDataAdapter As New OleDbDataAdapter(sSelectString, Conn_n)
            myDataAdapter.SelectCommand.Parameters.Add("@param1", SqlDbType.Text).Value = UID
            Dim myDataSet As New DataSet

            myDataAdapter.Fill(myDataSet, "Tdp")
            Dim tv1 As New TreeNode
            If Conn_n.State = ConnectionState.Open Then
                Conn_n.Close()
            End If
            If myDataSet.Tables(0).Rows.Count <> 0 Then
                CheckBadNumber = myDataSet.Tables(0).Rows(0).Item("Badgenumber")
            End If
            Return CheckBadNumber
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' Serializes the whole object array with BinaryFormatter and returns the bytes in memory.
    ''' ConvertByteToObject reverses this.
    ''' </summary>
    Public Function ConvertObjectToByte(ByVal objects() As Object) As Byte()
        Dim binary_format As New BinaryFormatter
        Dim mstream As New MemoryStream()
        binary_format.Serialize(mstream, objects)
        Return mstream.ToArray
    End Function
    ''' <summary>
    ''' The bytes must hold a serialized Object() such as ConvertObjectToByte produces. Any other
    ''' graph fails when the result is assigned to Object(). The stream is rewound to position 0
    ''' after writing, because Deserialize reads from the current position.
    ''' </summary>
    Public Function ConvertByteToObject(ByVal bytes() As Byte) As Object()
        Dim binary_format As New BinaryFormatter
        Dim mstream As New MemoryStream()
        mstream.Write(bytes, 0, bytes.Length)
        mstream.Seek(0, SeekOrigin.Begin)
        Dim obj() As Object = binary_format.Deserialize(mstream)
        Return obj
    End Function
    Private Function DeptNode(ByRef tv As TreeView) As Boolean
        Try

            ' tree node 
            Dim Deptid As Integer = 0
            Dim sSelectString As String = ""
            ' Each row pairs a user with the department in USERINFO.DEFAULTDEPTID and that
            ' department's company. The inner joins drop users whose department or company has no
            ' matching row.
            sSelectString = " SELECT  USERINFO.USERID, USERINFO.Name, DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, COMPANY.COMID, COMPANY.COMNAMETH"
            sSelectString &= " FROM         DEPARTMENTS INNER JOIN"
            sSelectString &= "  COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID INNER JOIN"
            sSelectString &= "  USERINFO ON DEPARTMENTS.DEPTID = USERINFO.DEFAULTDEPTID"
            Dim myDataAdapter As New OleDbDataAdapter(sSelectString, Conn_n)
            Dim myDataSet As New DataSet

            myDataAdapter.Fill(myDataSet, "Tdp")
            Dim tvd As New TreeNode
            If myDataSet.Tables(0).Rows.Count <> 0 Then


            End If

        Catch ex As Exception

        End Try

    End Function
    Private Function UserNode(ByRef tv As TreeView) As Boolean
        Try

            ' tree node 
            Dim Deptid As Integer = 0
            Dim sSelectString As String = ""
            sSelectString = " SELECT  USERINFO.USERID, USERINFO.Name, DEPARTMENTS.DEPTID, DEPARTMENTS.DEPTNAME, COMPANY.COMID, COMPANY.COMNAMETH"
            sSelectString &= " FROM         DEPARTMENTS INNER JOIN"
            sSelectString &= "  COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID INNER JOIN"
            sSelectString &= "  USERINFO ON DEPARTMENTS.DEPTID = USERINFO.DEFAULTDEPTID"
            Dim myDataAdapter As New OleDbDataAdapter(sSelectString, Conn_n)
            Dim myDataSet As New DataSet

            myDataAdapter.Fill(myDataSet, "Tdp")
            If myDataSet.Tables(0).Rows.Count <> 0 Then


            End If

        Catch ex As Exception

        End Try

    End Function
    ''' <summary>
    ''' Saves a photo row on clsConn.DBConn. Errors are swallowed, and the Function always returns
    ''' Nothing.
    ''' </summary>
    Public Function InsertPhotoLog(ByVal Badg As String, ByVal NamePic As String, ByVal DN As String, ByVal Image1 As Byte()) As Object
        Dim sSelectString As String = ""
        Try
            Dim cmm As New OleDbCommand("INSERT INTO IMGONLINE ([Badgenumber],[IMAGENAME],[DATEIMG],[INSIDE],[IMAG1]) VALUES (@param1, @param2, @param3, @param4, @param5)", clsConn.DBConn)
            ' CInt normalizes the badge, so "00123" is stored as "123"; a non-numeric badge throws
            ' and no row is written.
            cmm.Parameters.Add("@param1", SqlDbType.Text).Value = CInt(Badg).ToString
            ' The image name is stored with every "-" removed, so "2024-03-05" becomes "20240305".
            cmm.Parameters.Add("@param2", SqlDbType.Text).Value = NamePic.Replace("-", "").Trim
            cmm.Parameters.Add("@param3", SqlDbType.Text).Value = Varmoduls.cutstringSq1(NamePic)
            cmm.Parameters.Add("@param4", SqlDbType.Text).Value = DN
            cmm.Parameters.Add("@param5", SqlDbType.Image).Value = Image1
            cmm.CommandType = CommandType.Text
            cmm.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Function


    ''' <summary>
    ''' Tw is late bound and must expose a Nodes collection, such as a TreeView. It is cleared and
    ''' rebuilt with one root whose children carry the keys A1 to A5.
    ''' </summary>
    Public Sub ReportMenuOfDay(ByVal Tw As Object)
        Tw.Nodes.Clear()
        Dim tv As TreeNode = Tw.Nodes.Add(mdtext.m136)
        tv.Nodes.Add("A1", mdtext.m137)
        tv.Nodes.Add("A2", mdtext.m138)
        tv.Nodes.Add("A3", mdtext.m17)
        tv.Nodes.Add("A4", mdtext.m143)
        tv.Nodes.Add("A5", mdtext.m420)


        tv.ExpandAll()

    End Sub
    ''' <summary>
    ''' Rebuilds two roots, each using image 0. Their children use image 1, and image 2 when
    ''' selected, so the control needs an ImageList with at least three images. Here the text
    ''' mdtext.m17 sits under key A4, while ReportMenuOfDay gives it key A3, so code that reacts to
    ''' node keys sees different keys for the same entry.
    ''' </summary>
    Public Sub MENUTreeview(ByVal Tw As Object)
        Tw.Nodes.Clear()
        Dim tv As TreeNode = Tw.Nodes.Add(mdtext.m136, 0, 0)
        tv.Nodes.Add("A1", mdtext.m137, 1, 2)
        tv.Nodes.Add("A2", mdtext.m138, 1, 2)
        tv.Nodes.Add("A4", mdtext.m17, 1, 2)
        tv.Nodes.Add("A5", mdtext.m143, 1, 2)
        tv.ExpandAll()
        Dim tp As TreeNode = Tw.Nodes.Add(mdtext.m123, 0, 0)
        tp.Nodes.Add("B1", mdtext.m124, 1, 2)
        tp.Nodes.Add("B2", mdtext.m125, 1, 2)

        tp.ExpandAll()
    End Sub
    ''' <summary>
    ''' Maps a report option number from 0 to 6 to its caption. Any other number matches no Case, so
    ''' the Function returns Nothing.
    ''' </summary>
    Public Function DateText(ByVal sv As Integer) As String
        Try
            Select Case sv
                Case 1
                    DateText = mdtext.m103 ' กำหนดช่วงเวลา
                Case 2
                    DateText = mdtext.m104 'เลือกพนักงาน
                Case 3
                    DateText = mdtext.m105 ' ชื่อrow
                Case 4
                    DateText = mdtext.m106
                Case 5
                    DateText = mdtext.m107 ' order by ....
                Case 6
                    DateText = mdtext.m108
                Case 0
                    DateText = mdtext.m109
            End Select
            Return DateText
        Catch ex As Exception

        End Try
    End Function

End Class
