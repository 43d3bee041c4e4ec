' Reads the device's user list into CheckedListBox1, downloads photos for the checked users,
' clears device data, reads and sets the device clock, and disconnects the current device. The
' clearing and clock handlers branch on whether DMODEL ends in "U": that branch works through
' deviceConnectionG2 and deviceG2, while the other calls OpenDevice, makes one call on the shared
' Connection and CurrentDevice with the shared extraProperty and extraData, then calls
' CloseDevice. Downloads and uploads run on newThread as background threads. Empty Catch blocks
' swallow most failures, so the branch without "U" shows no error to the user.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Riss.Devices
Imports PremiumTime.Zkmodule

Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    Public Sub ReadImag()
        Try
            ' Start time for the elapsed-milliseconds figure that is written to C:\rep.txt after
            ' the read.
            Dim timeMesure As DateTime = DateTime.Now
            If OpenDevice = True Then
                Dim UsersCount As Integer
                ' A fresh 8-byte buffer is used for the first USER_COUNT call. That call returns
                ' the total number of users in extraData.
                extraProperty = New Byte(7) {}
                If Connection.GetProperty(DeviceProperty.USER_COUNT, extraProperty, CurrentDevice, extraData) = True Then
                    UsersCount = Convert.ToInt32(extraData.ToString())
                    If UsersCount > 0 Then
                        ' Each user record on the device is 24 bytes wide, so this buffer is sized
                        ' for every record. The records are actually read in batches below.
                        Dim userList As Byte() = New Byte(UsersCount * 24 - 1) {}
                        Dim userDataList As List(Of Byte) = New List(Of Byte)()
                        ' Users are fetched in batches of at most 1024. For example, 1500 users
                        ' gives 1500\1024+1 = 2 batches: the first reads 1024 rows from offset 0
                        ' and the second reads 476 rows from offset 1024.
                        Dim getUserTimes As Integer = UsersCount \ 1024 + 1
                        ' With exactly 1024 users the formula gives 2 batches, so one is removed
                        ' to keep a single full batch.
                        If UsersCount = 1024 Then
                            getUserTimes -= 1
                        End If
                        For i As Integer = 0 To getUserTimes - 1
                            Dim users As Integer = i * 1024
                            Dim rowCount As Integer = UsersCount - users
                            If rowCount > 1024 Then
                                rowCount = 1024
                            End If
                            ' The request holds the starting offset in bytes 0-3 and the row count
                            ' in bytes 4-7, both in BitConverter's byte order. The same USER_COUNT
                            ' property then returns the record data instead of a count.
                            Dim propertyValue As Byte() = New Byte(7) {}
                            Array.Copy(BitConverter.GetBytes(users), propertyValue, 4)
                            Array.Copy(BitConverter.GetBytes(rowCount), 0, propertyValue, 4, 4)
                            If Connection.GetProperty(DeviceProperty.USER_COUNT, propertyValue, CurrentDevice, extraData) = True Then ' Connects to the device and retrieves the users' data.
                                Dim users1 As Byte() = CType(extraData, Byte())
                                For j As Integer = 0 To rowCount - 1
                                    ' Only the first 23 bytes of each 24-byte record are decoded
                                    ' as ASCII text. That text becomes the list item that
                                    ' DownloadImag later sends back to the device as the user key.
                                    Dim user1 As Byte() = New Byte(22) {}
                                    Array.Copy(users1, j * 24, user1, 0, 23)
                                    SetCheckedListboxText(System.Text.Encoding.ASCII.GetString(user1), CheckedListBox1)
                                Next
                            End If
                        Next
                    End If

                    Dim Timx As String = "C:\rep.txt"
                    Dim Timediv = (DateTime.Now - timeMesure).TotalMilliseconds
                    Try
                        ' The elapsed time is appended without a line break, and any write error
                        ' is ignored.
                        File.AppendAllText(Timx, Timediv.ToString())
                    Catch ex As Exception
                    End Try
                Else

                End If
                ' The device is closed only when the count query ran, whether or not it succeeded.
                ' An exception skips the close.
                CloseDevice()
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            ' Rset is reset before the worker starts. The background flag lets the application
            ' exit while a download is still running.
            Rset = False
            newThread = New Thread(AddressOf DownloadImag)
            newThread.IsBackground = True
            newThread.Start()
        Catch ex As Exception

        End Try
    End Sub



    Public Sub DownloadImag()
        Dim allSaved As Boolean = True
        Try
            ' Control changes are marshalled to the UI thread because this method runs on
            ' newThread.
            Me.Invoke(New MethodInvoker(Sub()
                                            SplitContainer7.Panel2Collapsed = False
                                            gridLogView.Items.Clear()
                                        End Sub))
        Catch ex As Exception

        End Try
        Try
            Try
                ImageList1.Images.Clear()
            Catch ex As Exception

            End Try
            If OpenDevice() = True Then
                ' The checked indices are copied on the UI thread before the loop, which then
                ' reads item text and check state by these indices.
                Dim checkedIdx As New List(Of Integer)()
                Me.Invoke(New MethodInvoker(Sub()
                                                For Each idx As Integer In CheckedListBox1.CheckedIndices
                                                    checkedIdx.Add(idx)
                                                Next
                                            End Sub))
                For Each Itm In checkedIdx
                    If CheckedListBox1.GetItemCheckState(Itm) = CheckState.Checked Then
                        ' The request string is "5;" followed by the user's list text, the same
                        ' text ReadImag decoded from the device.
                        Dim dataValue As String = String.Format("{0};{1}", 5, CheckedListBox1.Items(Itm).ToString()) ''get the user image
                        If Connection.GetProperty(DeviceProperty.USER_IMAGE, dataValue, CurrentDevice, extraData) = True Then ' Connects to the device and retrieves the user image.

                            Dim imageBinary As Byte() = CType(extraData, Byte())

                            Dim entryPhoto As New MemoryStream(imageBinary)

                            ' When SetImagebk is "0", the photo is stored through
                            ' zmd.InsertPhotoLog and also shown in ImageList1 under the user's
                            ' text. Otherwise it is written as a .jpg file.
                            If My.Settings.SetImagebk = "0" Then
                                Try
                                    zmd.InsertPhotoLog(cutstringSq(CheckedListBox1.Items(Itm).ToString()), CheckedListBox1.Items(Itm).ToString(), CurrentDevice.DN, imageBinary)
                                Catch ex As Exception
                                    ' A failed store clears allSaved, but a failed image decode
                                    ' below does not.
                                    allSaved = False
                                End Try


                                Try
                                    Dim myim As Image = Image.FromStream(entryPhoto)
                                    ImageList1.Images.Add(CheckedListBox1.Items(Itm).ToString(), myim)
                                Catch ex As Exception
                                End Try

                            Else
                                Try
                                    ' The primary target is <ImageDri>\<user text>.jpg. If that
                                    ' write fails, the file goes to ImageEnroll under the startup
                                    ' path, and allSaved is cleared only when both writes fail.
                                    System.IO.File.WriteAllBytes(My.Settings.ImageDri + "\" + CheckedListBox1.Items(Itm).ToString() + ".jpg", imageBinary)
                                Catch ex As Exception
                                    Try
                                        File.WriteAllBytes(Application.StartupPath + "\ImageEnroll\" + CheckedListBox1.Items(Itm).ToString() + ".jpg", imageBinary)
                                    Catch ex2 As Exception
                                        allSaved = False
                                    End Try
                                End Try
                            End If

                        Else
                            ' A user whose image could not be fetched also blocks the final
                            ' success message.
                            allSaved = False
                        End If
                    End If
                Next
                Try
                    ' The collected images are pushed to gridLogView once, after all checked users
                    ' have been processed.
                    vSetListviewViewRealtimeImage(ImageList1, gridLogView)
                Catch ex As Exception
                End Try
                CloseDevice()
            End If
        Catch ex As Exception
            allSaved = False
        End Try
        Try
            ' txtSuccess is added to recordListBox only when no fetch or save failed.
            If allSaved Then
                SetLisboxText(txtSuccess, Me.recordListBox)
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click

        ' A model ending in "U" uses the G2 connection. There, USERS is set to 1 before the clear
        ' and back to 0 in the Finally block, so it is reset even when SetProperty throws.
        If Strings.Right(DMODEL, 1) = "U" Then
            If MsgBox(txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Dim val = New Object()
                Dim val2 = New Object()
                val2 = 1L
                Try
                    Dim result As Boolean = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.USERS, val, deviceG2, val2)
                    val2 = 0UL
                    ' Only the result of this ADMAIN_COUNT call decides which message is shown.
                    ' The result of the preceding USERS call is overwritten.
                    result = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.ADMAIN_COUNT, val, deviceG2, val2)
                    If result Then
                        MessageBox.Show("Clear All User Success", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Clear All User Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    val2 = 0L
                    deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.USERS, val, deviceG2, val2)
                End Try
            End If
        Else
            Try

                If MsgBox(txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    If OpenDevice() = True Then

                        ' This branch sends the shared extraProperty and extraData as they stand
                        ' and ignores the returned result.
                        Connection.SetProperty(DeviceProperty.ADMAIN_COUNT, extraProperty, CurrentDevice, extraData)
                        CloseDevice()
                    End If

                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click

        If Strings.Right(DMODEL, 1) = "U" Then
            If MsgBox(txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                Dim val = New Object()
                Dim value2 = New Object()
                ' value2 stays 1L for both the USERS call and the DOOR_STATE call. The Finally
                ' block then sets USERS back to 0L.
                value2 = 1L
                Try
                    Dim result As Boolean = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.USERS, val, deviceG2, value2)
                    ' Connects to the device and removes ALL the attendance logs.
                    result = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.DOOR_STATE, val, deviceG2, value2)
                    If result Then
                        MessageBox.Show("Clear All Glog Success", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Clear All Glog Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                Catch ex As Exception
                    ' Displays the error message if something happens wrong.
                    MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    value2 = 0L
                    deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.USERS, val, deviceG2, value2)
                End Try

            End If
        Else
            Try
                If MsgBox(txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    If OpenDevice() = True Then

                        ' The result of this call is ignored, and any error is swallowed by the
                        ' Catch below.
                        Connection.SetProperty(DeviceProperty.DOOR_STATE, extraProperty, CurrentDevice, extraData)
                        CloseDevice()
                    End If

                End If
            Catch ex As Exception
            End Try
        End If

    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If Strings.Right(DMODEL, 1) = "U" Then
            Try

                Dim val As New Object()
                Dim value As New Object()

                ' In the G2 branch the time comes back through value and is shown as dd/MM/yyyy
                ' HH:mm:ss. The other branch uses CDate's default ToString format, so the two
                ' branches display the time differently.
                Dim result As Boolean = deviceConnectionG2.[GetProperty](DeviceProperty.RTC_TIME, val, deviceG2, value)
                If result Then
                    Dim time As DateTime = CDate(value)

                    operateTextBox.Text = time.ToString("dd/MM/yyyy HH:mm:ss")
                Else
                    MessageBox.Show("Get Device Time Settings Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Warning)

                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            Try
                If OpenDevice() = True Then
                    If Connection.GetProperty(DeviceProperty.RTC_TIME, extraProperty, CurrentDevice, extraData) Then
                        operateTextBox.Text = CDate(extraData).ToString()
                    End If
                    CloseDevice()
                End If
            Catch ex As Exception
            End Try

        End If
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        If Strings.Right(DMODEL, 1) = "U" Then
            Try

                Dim valu = New Object()
                Dim value = New Object()

                ' The value passed is a new empty Object, so no explicit time is supplied. On
                ' success the displayed time is refreshed by calling Button12_Click directly.
                Dim result As Boolean = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.RTC_TIME, valu, deviceG2, value)
                If result Then
                    MessageBox.Show("Synchronize the Device Time Success", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Button12_Click(Button12, e)
                Else
                    MessageBox.Show("Synchronize the Device Time Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

        Else
            Try
                If OpenDevice() = True Then
                    ' This branch does not re-read the clock afterwards, so operateTextBox keeps
                    ' its old value.
                    Connection.SetProperty(DeviceProperty.RTC_TIME, extraProperty, CurrentDevice, extraData)
                    CloseDevice()
                End If
            Catch ex As Exception
            End Try


        End If
    End Sub

    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try
            ' Selecting RadioButton1 disables GroupBox2, and RadioButton2 enables it again.
            SetGroupboxEnable(False, Me.GroupBox2)

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            SetGroupboxEnable(True, Me.GroupBox2)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The stop button's state is always the inverse of the four download and machine buttons, so
    ''' monitoring can be stopped only while they are disabled.
    ''' </summary>
    Private Sub EnableButtonMoniter(ByVal Eb As Boolean)
        stopmoniter.Enabled = Not Eb
        btdownloadfinger.Enabled = Eb
        btAddmachine.Enabled = Eb
        btdownload.Enabled = Eb
        btDeletemachine.Enabled = Eb
    End Sub

    Private Sub btDeletemachine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btDeletemachine.Click

        Try
            ' Each step has its own Try so that a failure in one does not skip the rest of the
            ' teardown. The list row is marked by DDN here, before DDN is reset to 0 below.
            vSetListviewStatus(DDN, False, ListView1)
        Catch ex As Exception

        End Try
        Try
            CloseDevice()
        Catch ex As Exception

        End Try
        Try
            Connection.Close()
            ' Both the connection field and CurrentDevice are cleared so later calls cannot reuse
            ' the closed device.
            _connection = Nothing
            CurrentDevice = Nothing

        Catch ex As Exception

        End Try
        Try
            EnableButton(False)
        Catch ex As Exception

        End Try
        Try
            vSetListviewEnable(True, ListView1)
        Catch ex As Exception

        End Try
        Try

            ' The connection settings return to zero or empty defaults. Because DMODEL becomes "",
            ' later handlers take the branch without "U".
            DCONNECTTYPE = 0
            DDN = 0
            DIP = ""
            DPORT = 0
            DSERIALPORT = 0
            DBROUDRAT = 0
            DMODEL = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Try
            Rset = False
            ' uploadUSER runs on the shared newThread as a background thread, replacing the
            ' previous thread reference, with Rset reset first as in Button4_Click.
            newThread = New Thread(AddressOf uploadUSER)
            newThread.IsBackground = True
            newThread.Start()
        Catch ex As Exception

        End Try
    End Sub
End Class
