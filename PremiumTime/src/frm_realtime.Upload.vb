' Pushes the credentials of the checked users from the local OleDb database to an attendance
' device, and fills a filter combo box from the same database. uploadUSER builds one of three
' queries depending on which of RadioButton5, 6 or 7 is checked: fingerprint templates, card
' numbers or PINs. It sends each returned row to the device as an Enroll attached to a User.
' Models whose DMODEL ends in "U" go through deviceConnectionG2, between enable and disable calls;
' other models go through Connection between OpenDevice and CloseDevice. Every result is logged to
' recordListBox, and the shared Rset flag is checked after each row so the upload can be stopped.
Imports System.Threading
Imports System.Data.OleDb
Imports Riss.Devices

Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form


#Region " Upload User "
    ''' <summary>
    ''' Runs the whole upload and expects ComboBox-independent state only: the checked list items,
    ''' the three radio buttons and the shared connections; errors are caught at every level, so the
    ''' closing block at the end always restores the buttons.
    ''' </summary>
    Sub uploadUSER()
        Try
            ' While the upload runs, Button9 and Button10 are disabled and Button11 is enabled;
            ' the same three calls are reversed at the end and when Rset stops the loop.
            SetButtonEnable(False, Button9)
            SetButtonEnable(False, Button10)
            SetButtonEnable(True, Button11)
        Catch ex As Exception

        End Try

        ' The last character of DMODEL picks the device API: "U" uses deviceConnectionG2 with
        ' deviceG2, and any other value uses Connection with OpenDevice and CloseDevice.
        If Microsoft.VisualBasic.Right(DMODEL, 1) = "U" Then
            Try
                extraData = 1L
                ' The device is enabled once (extraData 1L) for the whole batch; if this call
                ' returns False, no user is sent and the matching disable further down is skipped
                ' too.
                If deviceConnectionG2.SetProperty(DeviceProperty.Enable, extraProperty, deviceG2, extraData) Then

                    ' The CheckState test skips items that are only indeterminate, so only fully
                    ' checked users are uploaded.
                    For Each i In CheckedListBox2.CheckedIndices
                        If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then
                            Dim SQL As String = ""

                            If RadioButton5.Checked Then
                                ' The fingerprint query joins TEMPLATE to USERINFO, giving one row
                                ' per stored finger; the card and PIN queries return the user's
                                ' row only when that field is not empty.
                                SQL = " SELECT TEMPLATE.Badgenumber, TEMPLATE.FINGERID, TEMPLATE.MachineNumber, TEMPLATE.TEMPLATE, TEMPLATE.TEMPLATE2, USERINFO.Name, USERINFO.CardNo, USERINFO.Pin1, USERINFO.privilege"
                                SQL += " FROM TEMPLATE INNER JOIN USERINFO ON TEMPLATE.Badgenumber = USERINFO.Badgenumber"
                                SQL &= " WHERE TEMPLATE.Badgenumber = ?"
                            End If
                            If RadioButton6.Checked Then
                                SQL = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                                SQL += " FROM Userinfo"
                                SQL &= " WHERE USERINFO.CardNo<>'' AND USERINFO.Badgenumber = ?"
                            End If
                            If RadioButton7.Checked Then
                                SQL = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                                SQL += " FROM Userinfo"
                                SQL &= " WHERE USERINFO.Pin1<>'' AND USERINFO.Badgenumber = ?"
                            End If

                            Dim Da As OleDbDataAdapter = New OleDbDataAdapter(SQL, DBConn)
                            ' The single positional parameter is the badge number that cutstring
                            ' takes from the list item text; OleDb binds parameters by position,
                            ' so the "?" name plays no part in matching.
                            Da.SelectCommand.Parameters.AddWithValue("?", cutstring(CheckedListBox2.Items(i).ToString))

                            Dim Ds As DataSet = New DataSet
                            Da.Fill(Ds, "Mc")

                            ' A user with no matching rows jumps to ExitsbU, just before Next i,
                            ' so the loop moves on to the next checked user without any device
                            ' call.
                            If Ds.Tables(0).Rows.Count = 0 Then GoTo ExitsbU
                            Dim Index As Integer
                            ' Each row is one credential, so a user with three stored fingers
                            ' leads to three separate enroll commands.
                            For Index = 0 To Ds.Tables(0).Rows.Count - 1 Step 1
                                ' An error in one row is ignored here so the remaining rows and
                                ' users still run; the inner Try blocks show their own message box
                                ' first.
                                Try
                                    If RadioButton5.Checked Then
                                        Dim extraProperty1 As Object = New Object
                                        Dim extraData1 As Object = New Object

                                        extraData1 = 1L
                                        Dim re As Boolean
                                        Try
                                            ' Each fingerprint row sends its own enable, and the
                                            ' Finally below pairs it with a disable.
                                            re = deviceConnectionG2.SetProperty(DeviceProperty.Enable, extraProperty1, deviceG2, extraData1)

                                            Dim CurrentUser As New User
                                            Dim Enroll As Enroll = New Enroll
                                            ' DIN comes from the list text, not from the query
                                            ' row; Convert.ToUInt64 throws on text that is not a
                                            ' non-negative whole number, which lands in the Catch
                                            ' and shows a message box.
                                            CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox2.Items(i).ToString))
                                            ' Privilege is fixed at 1 in every case of this
                                            ' branch, whereas the other device branch reads it
                                            ' from the query row.
                                            CurrentUser.Privilege = 1

                                            Enroll.DIN = CurrentUser.DIN
                                            ' FINGERID is passed straight through as the enroll
                                            ' type here, with no Select Case mapping as in the
                                            ' other branch.
                                            Enroll.EnrollType = CInt(Ds.Tables(0).Rows(Index)("FINGERID").ToString)
                                            ' The buffer holds 498 bytes per finger slot up to and
                                            ' including this finger. For example, FINGERID 2 gives
                                            ' 1494 bytes with the template copied from offset 996,
                                            ' and the earlier slots are left zero.
                                            Dim byteTemp(498 * (CInt(Ds.Tables(0).Rows(Index)("FINGERID").ToString) + 1) - 1) As Byte
                                            ' A converted template longer than 498 bytes overruns
                                            ' its slot, which makes Array.Copy throw into the
                                            ' Catch below.
                                            Array.Copy(ConvertStrToByte(Ds.Tables(0).Rows(Index)("TEMPLATE").ToString, 0), 0, byteTemp, CInt(Ds.Tables(0).Rows(Index)("FINGERID").ToString) * 498, ConvertStrToByte(Ds.Tables(0).Rows(Index)("TEMPLATE").ToString, 0).Length)
                                            Enroll.Fingerprint = byteTemp
                                            CurrentUser.Enrolls.Add(Enroll)
                                            ' extraProperty1 is reused: it was passed to the
                                            ' enable call above and now carries the enroll
                                            ' command, while extraData1 still holds 1L.
                                            extraProperty1 = UserEnrollCommand.Enroll_Update
                                            If deviceConnectionG2.SetProperty(UserProperty.CommandEnroll, extraProperty1, CurrentUser, extraData1) Then
                                                ' The log line gives the badge, then the finger
                                                ' number as the integer enroll type, then the
                                                ' outcome text.
                                                SetLisboxText(mdtext.m159 & "  :" & Enroll.DIN & "  :" & mdtext.m55 & "  :" & CType(Enroll.EnrollType, Integer) & mdtext.txtSuccess, recordListBox)
                                            Else
                                                SetLisboxText(mdtext.m159 & "  :" & Enroll.DIN & "  :" & mdtext.m55 & "  :" & CType(Enroll.EnrollType, Integer) & mdtext.txtNonSuccess, recordListBox)
                                            End If

                                        Catch ex As Exception
                                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        Finally
                                            ' Runs after success, failure or exception alike, so
                                            ' every fingerprint row ends with a disable
                                            ' (extraData1 = 0L).
                                            extraData1 = 0L
                                            deviceConnectionG2.SetProperty(DeviceProperty.Enable, extraProperty1, deviceG2, extraData1)
                                        End Try


                                    End If

                                    ' Unlike the fingerprint branch, no enable or disable is sent
                                    ' per row here; only the batch enable sent before the loop
                                    ' applies.
                                    If RadioButton7.Checked = True Then
                                        Try

                                            Dim extraProperty6 As Object = New Object()
                                            extraProperty6 = UserEnrollCommand.EnrollPassword_Update

                                            ' extraData6 is passed as a new Object with no value
                                            ' set.
                                            Dim extraData6 As Object = New Object
                                            Dim CurrentUser As New User

                                            CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox2.Items(i).ToString))
                                            CurrentUser.Privilege = 1
                                            Dim PasswordEnroll As New Enroll

                                            PasswordEnroll.DIN = CurrentUser.DIN
                                            ' The PIN is sent as stored, so leading zeros are
                                            ' kept.
                                            PasswordEnroll.Password = Ds.Tables(0).Rows(Index)("Pin1").ToString
                                            CurrentUser.Enrolls.Add(PasswordEnroll)

                                            ' The log line here has only the badge number and the
                                            ' outcome, without the finger fields.
                                            If deviceConnectionG2.SetProperty(UserProperty.CommandEnroll, extraProperty6, CurrentUser, extraData6) Then
                                                SetLisboxText(PasswordEnroll.DIN & "  :" & mdtext.txtSuccess, recordListBox)
                                            Else
                                                SetLisboxText(PasswordEnroll.DIN & "  :" & mdtext.txtNonSuccess, recordListBox)
                                            End If

                                        Catch ex As Exception
                                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End Try
                                    End If

                                    If RadioButton6.Checked = True Then
                                        Try

                                            Dim extraProperty8 As Object = New Object()
                                            ' Same flow as the PIN branch, with
                                            ' EnrollCardNum_Update and CardID in place of the
                                            ' password.
                                            extraProperty8 = UserEnrollCommand.EnrollCardNum_Update

                                            Dim extraData8 As Object = New Object

                                            Dim CurrentUser As New User
                                            CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox2.Items(i).ToString))
                                            CurrentUser.Privilege = 1
                                            Dim CardNoEnroll As New Enroll
                                            CardNoEnroll.DIN = CurrentUser.DIN
                                            ' The card number is sent as stored, with no numeric
                                            ' conversion.
                                            CardNoEnroll.CardID = Ds.Tables(0).Rows(Index)("CardNo").ToString
                                            CurrentUser.Enrolls.Add(CardNoEnroll)

                                            If deviceConnectionG2.SetProperty(UserProperty.CommandEnroll, extraProperty8, CurrentUser, extraData8) Then
                                                SetLisboxText(CardNoEnroll.DIN & "  :" & mdtext.txtSuccess, recordListBox)
                                            Else
                                                SetLisboxText(CardNoEnroll.DIN & "  :" & mdtext.txtNonSuccess, recordListBox)
                                            End If

                                        Catch ex As Exception
                                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                                        End Try
                                    End If

                                Catch ex As Exception
                                End Try

                                ' Rset is checked after each row, so a stop request takes effect
                                ' between rows; the buttons are restored before newThread.Abort is
                                ' called.
                                If Rset Then
                                    SetButtonEnable(True, Button9)
                                    SetButtonEnable(True, Button10)
                                    SetButtonEnable(False, Button11)
                                    newThread.Abort()
                                End If
                            Next Index

                        End If
ExitsbU:
                    Next i
                    ' The batch-wide disable is sent only when the loop over checked users
                    ' finishes without an exception reaching the outer Catch.
                    extraData = 0L
                    deviceConnectionG2.SetProperty(DeviceProperty.Enable, extraProperty, deviceG2, extraData)
                End If
            Catch ex As Exception
            End Try


        Else

            Try
                ' OpenDevice gates the whole batch; if it returns False nothing is read or sent,
                ' though CloseDevice is still called after the branches.
                If OpenDevice() Then
                    For Each i In CheckedListBox2.CheckedIndices
                        If CheckedListBox2.GetItemCheckState(i) = CheckState.Checked Then

                            Dim SQL As String = ""
                            If RadioButton5.Checked Then
                                SQL = " SELECT TEMPLATE.Badgenumber, TEMPLATE.FINGERID, TEMPLATE.MachineNumber, TEMPLATE.TEMPLATE, TEMPLATE.TEMPLATE2, USERINFO.Name, USERINFO.CardNo, USERINFO.Pin1, USERINFO.privilege"
                                SQL += " FROM TEMPLATE INNER JOIN USERINFO ON TEMPLATE.Badgenumber = USERINFO.Badgenumber"
                                SQL &= " WHERE TEMPLATE.Badgenumber = ?"
                            End If
                            If RadioButton6.Checked Then

                                SQL = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                                SQL += " FROM Userinfo"
                                SQL &= " WHERE USERINFO.CardNo<>'' AND USERINFO.Badgenumber = ?"
                            End If
                            If RadioButton7.Checked Then

                                SQL = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                                SQL += " FROM Userinfo"
                                SQL &= " WHERE USERINFO.Pin1<>'' AND USERINFO.Badgenumber = ?"
                            End If

                            Dim Da As OleDbDataAdapter = New OleDbDataAdapter(SQL, DBConn)
                            Da.SelectCommand.Parameters.AddWithValue("?", cutstring(CheckedListBox2.Items(i).ToString))

                            Dim Ds As DataSet = New DataSet
                            Da.Fill(Ds, "Mc")

                            ' Exitsb sits just before Next, so an empty result skips to the next
                            ' checked user.
                            If Ds.Tables(0).Rows.Count = 0 Then GoTo Exitsb
                            Dim Index As Integer
                            For Index = 0 To Ds.Tables(0).Rows.Count - 1 Step 1
                                Try
                                    ' CurrentUser is not declared in this method, and a new User
                                    ' is made for every row so enrolls from earlier rows are not
                                    ' sent again.
                                    CurrentUser = Nothing
                                    CurrentUser = New User()
                                    CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox2.Items(i).ToString))
                                    ' UserName is taken from the list item text through
                                    ' cutstringName, not from the queried Name column.
                                    CurrentUser.UserName = cutstringName(CheckedListBox2.Items(i).ToString)
                                    ' CDate parses these literals with the current culture's date
                                    ' format; with "01/01" the day and month read the same in
                                    ' either order.
                                    CurrentUser.ValidDate = CDate("01/01/2000")
                                    CurrentUser.InvalidDate = CDate("01/01/2099")
                                    CurrentUser.Enable = True
                                    ' Privilege comes from the queried row; CInt throws on a
                                    ' database null, and the Catch below then skips the row.
                                    CurrentUser.Privilege = CInt(Ds.Tables(0).Rows(Index)("privilege"))

                                    Dim Enroll As Enroll = New Enroll
                                    Enroll.DIN = CurrentUser.DIN

                                    If RadioButton5.Checked Then
                                        Dim tem As String = Ds.Tables(0).Rows(Index)("TEMPLATE").ToString

                                        ' FINGERID 0 to 9 maps to the ten finger types, as
                                        ' left/right pairs from thumb to little finger; any other
                                        ' value leaves EnrollType unset by this Select.
                                        Select Case CInt(Ds.Tables(0).Rows(Index)("FINGERID"))
                                            Case 0
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Thumb_Left
                                            Case 1
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Thumb_Right
                                            Case 2
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Index_Left
                                            Case 3
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Index_Right
                                            Case 4
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Middle_Left
                                            Case 5
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Middle_Right
                                            Case 6
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Ring_Left
                                            Case 7
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Ring_Right
                                            Case 8
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Pinky_Left
                                            Case 9
                                                Enroll.EnrollType = Riss.Devices.EnrollType.Finger_Pinky_Right
                                        End Select
                                        ' GetByteOffFingerprint converts the stored template text,
                                        ' and its result is used directly, with no slot buffer as
                                        ' in the other branch.
                                        Enroll.Fingerprint = GetByteOffFingerprint(tem)

                                        CurrentUser.Enrolls.Add(Enroll)
                                        extraProperty = True
                                        ' The User is written with property 1 and extraProperty
                                        ' True; property 5 is sent for the same user only when
                                        ' that write succeeds, and a failure of the second call is
                                        ' ignored, so success is still logged.
                                        If Not Connection.SetProperty(CType(1, UserProperty), extraProperty, CurrentUser, Nothing) Then
                                            SetLisboxText(mdtext.m159 & "  :" & Enroll.DIN & "  :" & mdtext.m55 & "  :" & CType(Enroll.EnrollType, Integer) & mdtext.txtNonSuccess, recordListBox)
                                        Else
                                            Try
                                                Connection.SetProperty(CType(5, UserProperty), extraProperty, CurrentUser, Nothing)
                                            Catch ex As Exception
                                            End Try
                                            SetLisboxText(mdtext.m159 & "  :" & Enroll.DIN & "  :" & mdtext.m55 & "  :" & CType(Enroll.EnrollType, Integer) & mdtext.txtSuccess, recordListBox)
                                        End If
                                    End If

                                    If RadioButton7.Checked = True Then
                                        Dim pass As String = Ds.Tables(0).Rows(Index)("Pin1").ToString
                                        ' Enroll types 10 and 11 are set as plain numbers for the
                                        ' password and card cases, followed by the same property 1
                                        ' write but without the second call used for fingerprints.
                                        Enroll.EnrollType = 10
                                        Enroll.Password = pass
                                        CurrentUser.Enrolls.Add(Enroll)
                                        extraProperty = True
                                        If Not Connection.SetProperty(CType(1, UserProperty), extraProperty, CurrentUser, Nothing) Then
                                            SetLisboxText(Enroll.DIN & "  :" & mdtext.txtNonSuccess, recordListBox)
                                        Else
                                            SetLisboxText(Enroll.DIN & "  :" & mdtext.txtSuccess, recordListBox)
                                        End If
                                    End If

                                    If RadioButton6.Checked Then
                                        Dim card As String = Ds.Tables(0).Rows(Index)("CardNo").ToString
                                        Enroll.EnrollType = 11
                                        Enroll.CardID = card
                                        CurrentUser.Enrolls.Add(Enroll)
                                        extraProperty = True
                                        If Not Connection.SetProperty(CType(1, UserProperty), extraProperty, CurrentUser, Nothing) Then
                                            SetLisboxText(Enroll.DIN & "  :" & mdtext.txtNonSuccess, recordListBox)
                                        Else
                                            SetLisboxText(Enroll.DIN & "  :" & mdtext.txtSuccess, recordListBox)
                                        End If
                                    End If
                                Catch ex As Exception
                                End Try

                                ' Same stop check as in the other branch, run once per row.
                                If Rset Then
                                    SetButtonEnable(True, Button9)
                                    SetButtonEnable(True, Button10)
                                    SetButtonEnable(False, Button11)
                                    newThread.Abort()
                                End If
                            Next Index
                        End If
Exitsb:
                    Next
                    ' CloseDevice runs here and again after the branches, so on the normal path it
                    ' is called twice.
                    CloseDevice()
                End If
            Catch ex As Exception
            End Try
        End If

        Try
            ' Reached after either branch, because their errors are caught, and returns the
            ' buttons to the idle state.
            SetButtonEnable(True, Button9)
            SetButtonEnable(True, Button10)
            SetButtonEnable(False, Button11)
        Catch ex As Exception

        End Try

        Try
            ' Called for both branches; on the deviceConnectionG2 path this is the only
            ' CloseDevice call.
            CloseDevice()
        Catch ex As Exception
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Index 0 disables ComboBox2, and index 1 enables it and reloads it with departments; any
    ''' other index changes nothing, and byMachine is not called from here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try
            Select Case ComboBox1.SelectedIndex
                Case 0
                    ComboBox2.Enabled = False
                Case 1
                    ComboBox2.Enabled = True
                    byDepartment()
            End Select
        Catch ex As Exception
        End Try
    End Sub

#Region "by Machine"

    Sub byMachine()
        Try
            ' Items.Clear throws while a DataSource is bound, so the error is ignored and the old
            ' list stays until DataSource is replaced below.
            ComboBox2.Items.Clear()
        Catch ex As Exception
        End Try

        Try
            Dim SQL As String
            SQL = "  SELECT MachineAlias,MachineNumber From MACHINE ORDER BY MachineAlias ASC"

            Dim Da As OleDbDataAdapter = New OleDbDataAdapter(SQL, DBConn)

            Dim Ds As DataSet = New DataSet
            Da.Fill(Ds, "Mc")

            ' With no machines, the method leaves early and ComboBox2 keeps whatever it showed
            ' before.
            If Ds.Tables(0).Rows.Count = 0 Then Exit Sub

            ' Columns are taken by position: column 0 is MachineAlias, which is shown, and column
            ' 1 is MachineNumber, which becomes the value.
            ComboBox2.DisplayMember = Ds.Tables(0).Columns(0).ColumnName
            ComboBox2.ValueMember = Ds.Tables(0).Columns(1).ColumnName

            ComboBox2.DataSource = Ds.Tables(0)
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
#End Region

#Region "by Department"
    Sub byDepartment()

        Try
            ' DataSource is cleared first, so an empty department table leaves ComboBox2 empty
            ' instead of showing the previous list.
            ComboBox2.DataSource = Nothing
        Catch ex As Exception
        End Try

        Try
            Dim SQL As String = "  SELECT DEPTID,DEPTNAME From DEPARTMENTS ORDER BY DEPTNAME ASC"

            Dim Da As OleDbDataAdapter = New OleDbDataAdapter(SQL, DBConn)

            Dim Ds As DataSet = New DataSet
            Da.Fill(Ds, "DP")

            If Ds.Tables(0).Rows.Count = 0 Then Exit Sub
            ComboBox2.DataSource = Ds.Tables(0)
            ' DEPTNAME is shown and DEPTID is the value, so SelectedValue gives the department id;
            ' unlike byMachine, the members are set after DataSource is bound.
            ComboBox2.DisplayMember = Ds.Tables(0).Columns(1).ColumnName
            ComboBox2.ValueMember = Ds.Tables(0).Columns(0).ColumnName
            Exit Sub
        Catch ex As Exception
        End Try
    End Sub
#End Region

End Class
