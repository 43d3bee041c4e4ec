' Reads users' enrollment data (fingerprint templates, passwords and card numbers) from a
' connected device into the database, and lists device status counters, for the real-time form.
' Button2 starts DownloadbyList or DownloadbyCustom on a background thread kept in newThread;
' Button19 starts ReadImag in the same field, and Button2 will not start a download while that
' thread is alive. When DMODEL ends in "U" the device is reached through deviceConnectionG2 and
' deviceG2; otherwise through Connection, bracketed by OpenDevice and CloseDevice. Enroll types 0
' to 9 carry fingerprint templates, 10 a password and 11 a card number, and the converters turn
' each into the text passed to zmd.INserUserINFOFB.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Collections.Generic
Imports System.Text
Imports System.BitConverter

Imports Riss.Devices


Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Turns hex fingerprint text back into bytes, reversing GetFingerprintString. It reads 351
    ''' groups of 8 hex digits, parses each as a 32-bit integer and appends its 4 bytes in
    ''' BitConverter order. For example, "0000000A" gives 10, which is 0A 00 00 00 on a
    ''' little-endian machine. The result is always 1404 bytes. Any parse error lands in the Catch,
    ''' and the function then returns Nothing.
    ''' </summary>
    Private Function GetByteOffFingerprint(ByVal fingerPrint As String) As Byte()
        Try
            ' 351 groups × 8 characters = 2808, so shorter text cannot fill the loop below and
            ' yields Nothing instead of a Substring exception.
            If fingerPrint.Length < 2808 Then
                Return Nothing
            End If

            Dim byteLength As Integer = If(SB100 = False, ARM9Size, Arm7Size)

            Dim initList = New List(Of Byte)()

            Dim i = 0
            ' The bound is inclusive, so i runs 0..350, which is 351 iterations. Characters beyond
            ' 2808 are ignored.
            While i <= 350
                initList.AddRange(BitConverter.GetBytes(Convert.ToInt32(fingerPrint.Substring(i * 8, 8), 16)))
                i += 1
            End While

            Return initList.ToArray()
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Each download runs on its own background thread so the form stays responsive. IsBackground
    ''' lets the process exit without waiting for it. A click while a download still runs does
    ''' nothing.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' newThread is shared with Button19's ReadImag thread, so this also blocks a download
            ' while an image read is still running.
            If newThread IsNot Nothing AndAlso newThread.IsAlive Then Exit Sub
            If RadioButton1.Checked = True Then

                Try

                    ' Rset is cleared before the list download starts. Only this path resets it.
                    Rset = False

                    newThread = New Thread(New ThreadStart(AddressOf DownloadbyList))
                    newThread.IsBackground = True

                    newThread.Start()
                Catch ex As Exception

                End Try

            End If
            If RadioButton2.Checked = True Then

                Try

                    newThread = New Thread(New ThreadStart(AddressOf DownloadbyCustom))
                    newThread.IsBackground = True
                    newThread.Start()


                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Runs on the background thread. For each ticked row of CheckedListBox1, it parses the DIN and
    ''' counts out of the row text with the cutstring helpers, reads the matching enrollments from
    ''' the device and reports each one in recordListBox. The device model picks between two
    ''' protocols. When the work ends, a closing message is always appended, even if an exception
    ''' was swallowed along the way.
    ''' </summary>
    Public Sub DownloadbyList()
        Try


            ' Models whose DMODEL ends in "U" use the deviceConnectionG2/deviceG2 pair and do not
            ' call OpenDevice or CloseDevice.
            If Strings.Right(DMODEL, 1) = "U" Then

                For Each item As Object In CheckedListBox1.CheckedIndices

                    ' CheckedIndices also lists items in the Indeterminate state, so this test
                    ' keeps only rows that are fully checked.
                    If CheckedListBox1.GetItemCheckState(item) = CheckState.Checked Then

                        Dim propertyObject As Object = New Object()
                        Dim addPassword As Object = New Object()
                        ' The value 1 is sent with DeviceGetEnrollDataCmd before the reads. The
                        ' Finally block sends 0 with the same command, so the device is always
                        ' returned to that state even when a read throws.
                        addPassword = 1L

                        Try
                            Dim getFingerPrint = deviceConnectionG2.SetProperty(DeviceProperty.DeviceGetEnrollDataCmd, propertyObject, deviceG2, addPassword)

                            Dim zuserG1 = New Riss.Devices.User()
                            Dim fingerByte As Byte() = New Byte(497) {}
                            Dim zenrollG1 = New Riss.Devices.Enroll

                            ' In this branch the number parsed from the row is a count: enroll
                            ' types 0 through tsint-1 are requested one by one.
                            Dim tsint As Object = CInt(cutstringFinger(CheckedListBox1.Items(item)))
                            zuserG1.DIN = Convert.ToUInt64(cutstring(CheckedListBox1.Items(item)).ToString)
                            Dim i As Integer

                            ' With tsint = 3, the loop requests enroll types 0, 1 and 2. All of
                            ' these are below 10, so each is rendered with ConvertByteToStr.
                            For i = 0 To (tsint - 1)


                                zenrollG1.DIN = zuserG1.DIN
                                zenrollG1.EnrollType = i
                                ' A fresh 498-byte buffer is attached before every request. This
                                ' is the same size that ConvertStrToByte allocates per finger.
                                zenrollG1.Fingerprint = New Byte(497) {}
                                zuserG1.Enrolls.Add(zenrollG1)

                                propertyObject = UserEnrollCommand.GetFingerprint
                                getFingerPrint = deviceConnectionG2.GetProperty(UserProperty.UserEnroll, propertyObject, zuserG1, addPassword)

                                If getFingerPrint = True Then

                                    ' fpBytes is a form-level field, so it keeps the first
                                    ' enrollment's template from the last successful read.
                                    fpBytes = zuserG1.Enrolls(0).Fingerprint

                                    Dim zmm As Riss.Devices.Enroll
                                    zmm = zuserG1.Enrolls(0)

                                    Dim fpstring As String = String.Empty
                                    ' Types 0 to 9 are fingerprints shown as dash-separated
                                    ' decimals, 10 is the password, and anything higher is the
                                    ' card number.
                                    If i < 10 Then
                                        fpstring = ConvertByteToStr(zmm.Fingerprint)
                                    ElseIf i = 10 Then
                                        fpstring = zmm.Password
                                    Else
                                        fpstring = zmm.CardID

                                    End If

                                    ' A line is written only when the device returned non-empty
                                    ' data. Empty enrollments are read but not reported.
                                    If fpstring <> "" Then
                                        SetLisboxText(mdtext.m159 & " :" & zuserG1.DIN & " " & mdtext.m303 & " :" & CStr(i), recordListBox)
                                        Try
                                            Label11.Text = LogUser
                                        Catch ex As Exception
                                        End Try
                                    End If
                                Else
                                End If
                            Next

                            ' The row text also carries flags for password and card. A value of 1
                            ' triggers the extra GetPassword or GetCardID request for the same
                            ' DIN.
                            If CInt(cutstringPass(CheckedListBox1.Items(item))) = 1 Then
                                zenrollG1.DIN = zuserG1.DIN

                                zuserG1.Enrolls.Add(zenrollG1)
                                propertyObject = UserEnrollCommand.GetPassword
                                getFingerPrint = deviceConnectionG2.GetProperty(UserProperty.UserEnroll, propertyObject, zuserG1, addPassword)

                                If getFingerPrint = True Then
                                    Dim zmm As Riss.Devices.Enroll
                                    zmm = zuserG1.Enrolls(0)
                                    Dim fpstring As String = String.Empty
                                    fpstring = zmm.Password
                                    If fpstring <> "" Then
                                        SetLisboxText(mdtext.m159 & " :" & zuserG1.DIN & " " & mdtext.m305, recordListBox)
                                        Try

                                        Catch ex As Exception
                                        End Try

                                    End If
                                Else
                                End If
                            End If
                            If CInt(cutstringCard(CheckedListBox1.Items(item))) = 1 Then
                                zenrollG1.DIN = zuserG1.DIN

                                zuserG1.Enrolls.Add(zenrollG1)
                                propertyObject = UserEnrollCommand.GetCardID
                                getFingerPrint = deviceConnectionG2.GetProperty(UserProperty.UserEnroll, propertyObject, zuserG1, addPassword)

                                If getFingerPrint = True Then
                                    Dim zmm As Riss.Devices.Enroll
                                    zmm = zuserG1.Enrolls(0)
                                    Dim fpstring As String = String.Empty
                                    fpstring = zmm.CardID
                                    If fpstring <> "" Then
                                        SetLisboxText(mdtext.m159 & " :" & zuserG1.DIN & " " & mdtext.m304, recordListBox)
                                        Try

                                        Catch ex As Exception
                                        End Try

                                    End If
                                Else
                                End If
                            End If
                        Catch ex As Exception
                            ' An error on one row is shown and then the loop moves to the next
                            ' checked row. Finally still sends the 0 command.
                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                        Finally
                            addPassword = 0L

                            deviceConnectionG2.SetProperty(DeviceProperty.DeviceGetEnrollDataCmd, propertyObject, deviceG2, addPassword)
                        End Try
                    End If
                Next
            Else

                ' The other models go through Connection. Nothing is read if OpenDevice fails, and
                ' the closing message is still appended.
                If OpenDevice() Then
                    Dim i As Integer = 0
                    Dim yy As Integer
                    ' yy numbers the lines written to recordListBox, starting at 1, and counts
                    ' only enrollments that returned data.
                    yy = 1
                    Try
                        For Each item As Object In CheckedListBox1.CheckedIndices

                            If CheckedListBox1.GetItemCheckState(item) = CheckState.Checked Then
                                Try
                                    CurrentUser = New Riss.Devices.User
                                    CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox1.Items(item)).ToString)
                                    CurrentUser.UserName = nameTextBox.Text
                                    CurrentUser.Privilege = CInt(0)

                                    ' Here the number parsed from the row is used directly as the
                                    ' single enroll type to fetch, not as a count.
                                    Dim tsint As Object = CInt(cutstringFinger(CheckedListBox1.Items(item)))
                                    Dim enroll As New Enroll
                                    enroll.DIN = CurrentUser.DIN
                                    enroll.EnrollType = tsint
                                    CurrentUser.Enrolls.Add(enroll)
                                    extraData = Nothing

                                    ' extraData is cleared before each call so a value left from
                                    ' an earlier request is not reused.
                                    If Connection.GetProperty(UserProperty.Enroll, Nothing, CurrentUser, extraData) = True Then
                                        Dim zmm As Riss.Devices.Enroll
                                        zmm = CurrentUser.Enrolls(0)
                                        Dim fpstring As String = String.Empty
                                        ' The same type split as the "U" path, but fingerprints
                                        ' are rendered as hex through GetFingerprintString. That
                                        ' hex form can be turned back into bytes with
                                        ' GetByteOffFingerprint.
                                        If tsint < 10 Then
                                            fpstring = GetFingerprintString(zmm.Fingerprint)
                                        ElseIf tsint = 10 Then
                                            fpstring = zmm.Password
                                        Else
                                            fpstring = zmm.CardID
                                        End If
                                        Dim len = fpstring.Length
                                        Dim NewStr = fpstring
                                        For z = 0 To NewStr.Length - 1
                                            If z Mod 24 = 0 Then
                                                NewStr = NewStr.Insert(z, vbCrLf)
                                            End If
                                        Next
                                        If fpstring <> "" Then
                                            Call SetLisboxText(yy & " " & mdtext.m159 & " :" & CStr(CurrentUser.DIN) & " " & mdtext.m303 & " :" & tsint, recordListBox)
                                            yy = yy + 1
                                            Dim ll As String = ""
                                            If ll <> CurrentUser.DIN.ToString Then
                                                ll = CurrentUser.DIN.ToString
                                            End If

                                            Dim USER_NAME As String = ""
                                            ' The name stored with the record comes from the row
                                            ' text only when CheckBox1 is ticked. Otherwise an
                                            ' empty name is saved.
                                            If CheckBox1.CheckState = CheckState.Checked Then
                                                USER_NAME = cutstringName(CheckedListBox1.Items(item))
                                            End If

                                            Try
                                                ' The enroll type is passed in two argument
                                                ' positions and DDN in two. i counts only the rows
                                                ' the insert reports as successful, and that count
                                                ' is shown in Label11.
                                                If zmd.INserUserINFOFB(CStr(CurrentUser.DIN), USER_NAME, CStr(tsint), DDN, CStr(tsint), CStr(CurrentUser.Privilege), fpstring, DDN, True) = True Then
                                                    i = i + 1
                                                    Call SetLabelbox(i.ToString, Label11)
                                                End If
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    Else
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        Next
                    Finally
                        ' Runs in Finally, so an exception while walking the list does not skip it.
                        CloseDevice()
                    End Try
                End If
            End If
        Catch ex As Exception
        End Try
        ' This sits outside the main Try, so the final message is appended after success, after a
        ' failed OpenDevice, and after any swallowed exception.
        Try

            Call SetLisboxText(mdtext.m204, recordListBox)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the background thread. It fetches all 12 enroll types (0 to 11) for the single DIN
    ''' in dinTextBox and stores each one that the device returns. For example, DIN 5 makes 12
    ''' requests, and every successful one is logged and inserted even if its data is empty.
    ''' </summary>
    Public Sub DownloadbyCustom()
        Try
            If OpenDevice() Then
                Dim i As Integer = 0

                ' Each pass builds a new CurrentUser with exactly one Enroll, so
                ' CurrentUser.Enrolls(0) below is always the enrollment that was just requested.
                For i = 0 To 11
                    Try
                        CurrentUser = New Riss.Devices.User
                        CurrentUser.DIN = Convert.ToUInt64(dinTextBox.Value.ToString)
                        CurrentUser.UserName = nameTextBox.Text
                        CurrentUser.Privilege = CInt(0)

                        Dim tsint As Object = i
                        Dim enroll As New Enroll
                        enroll.DIN = CurrentUser.DIN
                        enroll.EnrollType = tsint
                        CurrentUser.Enrolls.Add(enroll)
                        extraData = Nothing

                        If Connection.GetProperty(UserProperty.Enroll, Nothing, CurrentUser, extraData) = True Then
                            ' The user name returned by the device is copied into nameTextBox on
                            ' the UI thread through Invoke. That box is then read again for the
                            ' insert below.
                            Me.Invoke(New MethodInvoker(Sub() nameTextBox.Text = CurrentUser.UserName))
                            Dim zmm As Riss.Devices.Enroll
                            zmm = CurrentUser.Enrolls(0)
                            Dim fpstring As String = String.Empty
                            If i < 10 Then
                                fpstring = GetFingerprintString(zmm.Fingerprint)
                            ElseIf i = 10 Then
                                fpstring = zmm.Password
                            Else
                                fpstring = zmm.CardID
                            End If
                            Dim len = fpstring.Length
                            Dim NewStr = fpstring
                            For z = 0 To NewStr.Length - 1
                                If z Mod 24 = 0 Then
                                    NewStr = NewStr.Insert(z, vbCrLf)
                                End If
                            Next
                            Call SetLisboxText(mdtext.m159 & CStr(CurrentUser.DIN) & mdtext.m303 & CStr(i), recordListBox)
                            Try
                                ' The insert's Boolean result is ignored here, and an exception
                                ' from it is swallowed so the remaining enroll types are still
                                ' fetched.
                                zmd.INserUserINFOFB(CStr(CurrentUser.DIN), nameTextBox.Text, CStr(i), DDN, CStr(i), CStr(0), fpstring, DDN, True)
                            Catch ex As Exception
                            End Try
                        Else
                        End If
                    Catch ex As Exception
                    End Try
                Next

                ' The loop body catches every exception, so this is reached whenever OpenDevice
                ' succeeded.
                CloseDevice()
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Joins the bytes as decimal numbers separated by dashes, dropping the leading dash. For
    ''' example, {1, 255} builds "-1-255" and returns "1-255". ToUpper changes nothing because the
    ''' text is only digits and dashes. An empty array leaves sz empty, and Remove(0, 1) then throws
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Public Function ConvertByteToStr(ByVal bytes As Byte()) As String
        Dim sz = String.Empty
        For i = 0 To bytes.Length - 1
            sz = sz & "-" & Convert.ToString(bytes(i))
        Next
        Return sz.Remove(0, 1).ToUpper
    End Function

    ''' <summary>
    ''' Does the reverse of ConvertByteToStr for 498-byte templates. The output size is 498 ×
    ''' (fingerIndex + 1), so index 0 gives 498 bytes and index 1 gives 996. Each dash-separated
    ''' token is converted to a byte implicitly. Fewer tokens than the output size throws
    ''' IndexOutOfRangeException, and a token above 255 or one that is not numeric throws.
    ''' </summary>
    Public Function ConvertStrToByte(ByVal Str As String, ByVal fingerIndex As Integer) As Byte()
        Dim dsf(498 * (fingerIndex + 1) - 1) As Byte
        Dim i As Integer = 0
        Dim Gh() As String = Str.Split("-")

        For i = 0 To dsf.Length - 1
            dsf(i) = Gh(i).ToString

        Next
        Return dsf
    End Function
    ''' <summary>
    ''' Parses two hex characters per byte using the invariant culture. For example, "0AFF" gives
    ''' {10, 255}. With odd-length input the integer division drops the final character.
    ''' </summary>
    Public Shared Function ConvertHexStringToByteArray(ByVal hexString As String) As Byte()

        Dim byteArray = New Byte(hexString.Length \ 2 - 1) {}

        Dim i = 0
        While i < byteArray.Length
            Dim hexVal As String = hexString.Substring(i * 2, 2)
            byteArray(i) = Byte.Parse(hexVal, System.Globalization.NumberStyles.HexNumber, System.Globalization.CultureInfo.InvariantCulture)
            i += 1
        End While

        Return byteArray

    End Function


    ''' <summary>
    ''' Encodes a template as uppercase hex, 8 digits per 32-bit word. PadLeft turns 10 into
    ''' "0000000A", so each word has a fixed width and can be split back every 8 characters. Arrays
    ''' of exactly ARM9Size bytes are encoded from the first word. Longer arrays skip the first two
    ''' words (8 bytes) and stop before word (length-4)\4, which leaves out the last 4 bytes and any
    ''' remainder. Null or shorter input returns an empty string.
    ''' </summary>
    Public Function GetFingerprintString(ByVal data As Byte()) As String
        Try
            If data Is Nothing OrElse data.Length < ARM9Size Then
                Return String.Empty
            End If

            Dim length As Integer = data.Length
            Dim sb = New StringBuilder()
            Dim beginIndex = If(length = ARM9Size, 0, 2)

            Dim loopLen As Integer = If(length = ARM9Size, length \ 4, (length - 4) \ 4)

            For i = beginIndex To loopLen - 1
                sb.Append(BitConverter.ToInt32(data, i * 4).ToString("X").PadLeft(8, "0"c))
            Next

            Return sb.ToString()
        Catch ex As Exception
        End Try

    End Function

    ''' <summary>
    ''' Fills ListView2 with device status counters. The "U" models return one UInteger array in a
    ''' single call. Other models are queried one status code at a time, and the label for each code
    ''' comes from Calldevicelabelinfo.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click


        If Strings.Right(DMODEL, 1) = "U" Then

            Try
                Dim PropertyObject As Object
                Dim extraData As Object
                PropertyObject = New Object
                extraData = New Object()
                Dim fi = deviceConnectionG2.GetProperty(DeviceProperty.DeviceStatus, PropertyObject, deviceG2, extraData)

                If fi = True Then

                    Try
                        ListView2.Items.Clear()
                    Catch ex As Exception
                    End Try
                    ' The rows are added in a fixed order, and element 6 is shown before element
                    ' 5. Each label text is paired with one array position.
                    Dim status As UInteger() = CType(extraData, UInteger())

                    Dim info As New ListViewItem()
                    info.Text = mdtext.m332
                    info.SubItems.Add(status(0).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m333
                    info.SubItems.Add(status(1).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m335
                    info.SubItems.Add(status(2).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m337
                    info.SubItems.Add(status(3).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m336
                    info.SubItems.Add(status(4).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m331
                    info.SubItems.Add(status(6).ToString)
                    ListView2.Items.Add(info)

                    info = New ListViewItem()
                    info.Text = mdtext.m419
                    info.SubItems.Add(status(5).ToString)
                    ListView2.Items.Add(info)

                Else
                    MessageBox.Show("Get Log Information Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try


        Else
            Try
                ListView2.Items.Clear()
            Catch ex As Exception
            End Try

            If OpenDevice() Then

                Dim i As Integer
                ' Status codes 2 to 9 are requested one at a time. An exception on one code is
                ' swallowed, so the remaining codes are still tried.
                For i = 2 To 9
                    Try
                        extraProperty = CType(i, DeviceZD100Status)
                        Dim success As Boolean = Connection.GetProperty(DeviceProperty.DeviceStatus, extraProperty, CurrentDevice, extraData)

                        Dim currentStatus As Byte() = CType(extraData, Byte())
                        ' Only replies of exactly 4 bytes are shown, read as one Int32. A null
                        ' reply throws on Length and is skipped by the Catch.
                        If currentStatus.Length = 4 Then
                            Dim info As New ListViewItem()
                            info.Text = Trim(Calldevicelabelinfo(i))


                            ' Only codes 2, 3, 4, 7 and 8 get a row. These are exactly the codes
                            ' that Calldevicelabelinfo maps, and they use the same label texts as
                            ' the "U" path, minus m333 and m419.
                            If i <> 6 And i <> 5 And i <> 9 Then
                                info.SubItems.Add(BitConverter.ToInt32(currentStatus, 0).ToString)
                                ListView2.Items.Add(info)
                            End If
                        Else
                        End If

                    Catch ex As Exception
                    End Try

                Next
                CloseDevice()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Maps a status code to its trimmed label by assigning to the function's own name. Codes other
    ''' than 2, 3, 4, 7 and 8 match no Case and return Nothing.
    ''' </summary>
    Private Function Calldevicelabelinfo(ByVal e As Integer) As String
        Try
            Select Case e
                Case 7
                    Calldevicelabelinfo = Trim(mdtext.m337)
                Case 8
                    Calldevicelabelinfo = Trim(mdtext.m331)
                Case 2
                    Calldevicelabelinfo = Trim(mdtext.m332)
                Case 4
                    Calldevicelabelinfo = Trim(mdtext.m336)
                Case 3
                    Calldevicelabelinfo = Trim(mdtext.m335)
            End Select
            Return Calldevicelabelinfo
        Catch ex As Exception
        End Try
    End Function


    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click

        Try
            CheckedListBox1.Items.Clear()
        Catch ex As Exception
        End Try

        Try
            ' ReadImag is stored in newThread, so Button2 will not start a download until it
            ' finishes. The list is cleared first, before the thread starts.
            newThread = New Thread(New ThreadStart(AddressOf ReadImag))
            newThread.IsBackground = True
            newThread.Start()
        Catch ex As Exception
        End Try

    End Sub

End Class
