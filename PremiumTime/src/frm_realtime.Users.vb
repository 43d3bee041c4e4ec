' Handles device-side user, log and privilege maintenance, plus the list filters and panel toggles
' on the real-time form. Device actions branch on DMODEL. Models ending in "U" go through
' deviceConnectionG2/deviceG2. Other models open a session with OpenDevice, act through Connection
' and CurrentDevice, then call CloseDevice. Userinfo refills CheckedListBox2 from the database
' whenever the tab, department combo or source radio changes. User deletion runs on a background
' thread that disables users on the device and reports each result to recordListBox through
' SetLisboxText, sharing CurrentUser, Rset and newThread with the rest of the form.
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Collections.Generic
Imports System.Threading
Imports System.Data.SqlClient
Imports AxSBXPCLib.AxSBXPC
Imports Riss.Devices
Imports System.Runtime.InteropServices
Imports System.IO.Ports
Partial Public Class frm_realtime
    Inherits System.Windows.Forms.Form

    '------------------------------------G2-----------------------------------------

#Region "---------------------------Glog G2--------------------"
    '-------------------------------------------Riss----------------------------------
    '------------------------------------------Riss---------------------------------------

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' "U" models set GLogSize to the value in extraData (1) before DeleteAllLogs. The Finally
        ' block sets it back to 0 whether the delete succeeds, fails or throws.
        If Strings.Right(DMODEL, 1) = "U" Then
            Dim extraProperty As New Object
            Dim extraData As New Object
            Dim Result As Boolean
            extraData = 1L
            Try
                Result = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.GLogSize, extraProperty, deviceG2, extraData)
                ' Result is overwritten here, so only the DeleteAllLogs outcome decides which
                ' message is shown.
                Result = deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.DeleteAllLogs, extraProperty, deviceG2, extraData)
                If Result Then
                    MessageBox.Show("Clear All Glog Success", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Clear All Glog Fail", "Prompt", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If

            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' This reset runs on every path through the Try, and its return value is ignored.
                extraData = 0L
                deviceConnectionG2.SetProperty(Riss.Devices.DeviceProperty.GLogSize, extraProperty, deviceG2, extraData)
            End Try
        Else
            Try
                ' Other models ask for confirmation first. CloseDevice sits in the Finally so the
                ' session is released even if DeleteAllTransaction throws. It runs only when
                ' OpenDevice returned True.
                If MsgBox(txtDeletNow + HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    If OpenDevice() Then
                        Try
                            Connection.SetProperty(Riss.Devices.DeviceProperty.DeleteAllTransaction, extraProperty, CurrentDevice, extraData)
                        Finally
                            CloseDevice()
                        End Try
                    End If
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        Try

            ' Each click flips the second panel between collapsed and shown.
            If SplitContainer3.Panel2Collapsed Then
                SplitContainer3.Panel2Collapsed = False
            Else
                SplitContainer3.Panel2Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub
#End Region

    Private Sub RadioButton3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        Try
            ' RadioButton3 disables GroupBox3 and RadioButton4 re-enables it. Neither handler acts
            ' when its own button becomes unchecked, so the pair relies on the radio grouping to
            ' switch state.
            If RadioButton3.Checked = True Then
                GroupBox3.Enabled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton4.CheckedChanged
        Try
            If RadioButton4.Checked = True Then
                GroupBox3.Enabled = True
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Try

            ' Same toggle as ToolStripButton9, applied to SplitContainer7.
            If SplitContainer7.Panel2Collapsed Then
                SplitContainer7.Panel2Collapsed = False
            Else
                SplitContainer7.Panel2Collapsed = True
            End If
        Catch ex As Exception

        End Try
    End Sub


    Private Sub ToolStripButton6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        Try
            Dim i As Integer
            ' Checks every item in CheckedListBox2. ToolStripButton7 below does the reverse.
            For i = 0 To CheckedListBox2.Items.Count - 1
                CheckedListBox2.SetItemChecked(i, True)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        Try
            Dim i As Integer
            For i = 0 To CheckedListBox2.Items.Count - 1
                CheckedListBox2.SetItemChecked(i, False)
            Next
        Catch ex As Exception

        End Try
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        Try
            ' The user list is re-queried when the tab changes and when the department combo
            ' changes, so it follows the current filters.
            Userinfo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Try
            Userinfo()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clears CheckedListBox2 and refills it with "Badgenumber:Name" items, all pre-checked. The
    ''' query is chosen by whichever of RadioButton5, 6 or 7 is checked. Any error is swallowed,
    ''' which leaves the list empty or partly filled.
    ''' </summary>
    Public Sub Userinfo()
        Try
            CheckedListBox2.Items.Clear()
        Catch ex As Exception

        End Try
        Try
            Dim sql As String
            Dim namePattern As String = Nothing
            ' RadioButton5 lists users that have at least one TEMPLATE row, joined to their
            ' department and company. DISTINCT collapses a user with several templates to a single
            ' row.
            If RadioButton5.Checked = True Then
                sql = "   SELECT DISTINCT USERINFO.Badgenumber, USERINFO.Name, DEPARTMENTS.DEPTNAME, COMPANY.COMID, COMPANY.COMNAMETH, USERINFO.SSN, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                sql = sql & " FROM ((TEMPLATE INNER JOIN USERINFO ON TEMPLATE.Badgenumber = USERINFO.Badgenumber) INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
                ' ComboBox1 index 0 means no department filter. Otherwise ComboBox2.SelectedValue
                ' is converted with CInt and appended, e.g. a value of 12 gives " WHERE
                ' USERINFO.DEFAULTDEPTID=12".
                If ComboBox1.SelectedIndex = 0 Then
                Else
                    sql = sql & " WHERE USERINFO.DEFAULTDEPTID=" & CInt(ComboBox2.SelectedValue)
                End If
            End If
            ' RadioButton6 lists users with a non-empty CardNo. The department filter is appended
            ' with AND because the WHERE already exists.
            If RadioButton6.Checked = True Then
                sql = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                sql = sql & " FROM Userinfo"
                sql = sql & " WHERE USERINFO.CardNo <> ''"
                If ComboBox1.SelectedIndex = 0 Then
                Else
                    sql = sql & " AND USERINFO.DEFAULTDEPTID =" & CInt(ComboBox2.SelectedValue)
                End If
                ' The name filter goes in as a positional parameter, not concatenated text. The
                ' pattern wraps the box text in %, so "an" matches any name containing "an".
                If CheckBox2.Checked = True Then
                    sql = sql & " AND USERINFO.Name  Like ?"
                    namePattern = "%" & TextBox1.Text & "%"
                End If
            End If

            ' RadioButton7 mirrors the card query but keeps users with a non-empty Pin1.
            If RadioButton7.Checked = True Then
                sql = "   SELECT USERINFO.Badgenumber, USERINFO.Name, USERINFO.privilege, USERINFO.CardNo, USERINFO.Pin1"
                sql = sql & " FROM Userinfo"
                sql = sql & " WHERE USERINFO.Pin1<>''"
                If ComboBox1.SelectedIndex = 0 Then
                Else
                    sql = sql & " AND USERINFO.DEFAULTDEPTID=" & CInt(ComboBox2.SelectedValue)
                End If
                If CheckBox2.Checked = True Then
                    sql = sql & " AND USERINFO.Name  Like ?"
                    namePattern = "%" & TextBox1.Text & "%"
                End If
            End If
            ' OleDb matches "?" placeholders by position, so the "?" name passed to AddWithValue
            ' has no effect. The query has at most one placeholder, added only when the name
            ' filter set namePattern.
            Dim da As New OleDb.OleDbDataAdapter(sql, clsConn.DBConn)
            If namePattern IsNot Nothing Then
                da.SelectCommand.Parameters.AddWithValue("?", namePattern)
            End If
            Dim ds As New DataSet
            da.Fill(ds, "DP")
            If ds.Tables(0).Rows.Count <> 0 Then
                ' The loop bound is Count inclusive. Each Add sits in its own Try, so an error at
                ' any index is swallowed and the loop carries on.
                For i = 0 To ds.Tables(0).Rows.Count
                    Try
                        ' Badge 1005 with name "Ann" becomes the checked item "1005:Ann".
                        CheckedListBox2.Items.Add(ds.Tables(0).Rows(i).Item("Badgenumber").ToString & ":" & ds.Tables(0).Rows(i).Item("Name").ToString, True)
                    Catch ex As Exception

                    End Try
                Next
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both for the radio that becomes checked and for the one that becomes
    ''' unchecked. Switching the source can therefore run Userinfo twice in a row.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Try
            Userinfo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        Try
            Userinfo()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        Try
            Userinfo()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Builds CurrentUser from txtid and txtname with one enroll. EnrollType is set to 0 just
    ''' before the Select, so only the Case Else fingerprint branch runs. Convert.ToUInt64 throws on
    ''' non-numeric text, and nothing here catches it.
    ''' </summary>
    Private Sub InitUserDel()
        CurrentUser = New Riss.Devices.User
        CurrentUser.DIN = Convert.ToUInt64(txtid.Text)
        CurrentUser.UserName = txtname.Text

        Dim Enrll As Riss.Devices.Enroll = New Riss.Devices.Enroll
        Enrll.DIN = CurrentUser.DIN
        Enrll.EnrollType = 0
        Select Case Enrll.EnrollType
            Case 10
                Enrll.Password = 0
            Case 11
                Enrll.CardID = 0
            Case Else
                Dim Str As String = ""
                Enrll.Fingerprint = GetByteOffFingerprint(Str)
        End Select
        CurrentUser.Enrolls.Add(Enrll)
    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' RadioButton1 deletes the checked users in CheckedListBox1 and RadioButton2 deletes the
        ' single DIN in dinTextBox. Each runs on a new background thread, with Rset cleared first.
        ' IsBackground means the thread does not keep the process alive on exit.
        Try
            If RadioButton1.Checked = True Then
                Try
                    Rset = False
                    newThread = New Threading.Thread(AddressOf DeletebyList)
                    newThread.IsBackground = True
                    newThread.Start()
                Catch ex As Exception

                End Try
            End If
            If RadioButton2.Checked = True Then
                Try
                    Rset = False
                    newThread = New Threading.Thread(AddressOf DeleteOneUser)
                    newThread.IsBackground = True
                    newThread.Start()
                Catch ex As Exception

                End Try
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, each checked item in CheckedListBox1 becomes a User. Its DIN comes from
    ''' cutstring and its enroll type from cutstringFinger. The user is then disabled by setting
    ''' UserEnable to False. A failure on one item is swallowed and the loop moves to the next.
    ''' </summary>
    Public Sub DeletebyList()
        Try
            If MsgBox(txtDeletNow + HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                If OpenDevice() Then
                    For Each Index In CheckedListBox1.CheckedIndices
                        ' CheckedIndices also includes indeterminate items. This test keeps only
                        ' fully checked ones.
                        If CheckedListBox1.GetItemCheckState(Index) = CheckState.Checked Then
                            Try
                                CurrentUser = New Riss.Devices.User
                                CurrentUser.DIN = Convert.ToUInt64(cutstring(CheckedListBox1.Items(Index)).ToString)
                                CurrentUser.UserName = txtname.Text
                                Dim Privi As Object = CInt(cutstringFinger(CheckedListBox1.Items(Index)))
                                'Set Enrolls
                                Dim Enrll As Riss.Devices.Enroll = New Riss.Devices.Enroll
                                Enrll.DIN = CurrentUser.DIN
                                Enrll.EnrollType = Privi
                                ' Type 10 fills Password, type 11 fills CardID, and any other type
                                ' fills Fingerprint with the bytes GetByteOffFingerprint returns
                                ' for an empty string.
                                Select Case Enrll.EnrollType
                                    Case 10
                                        Enrll.Password = 0
                                    Case 11
                                        Enrll.CardID = 0
                                    Case Else
                                        Dim Str As String = ""
                                        Enrll.Fingerprint = GetByteOffFingerprint(Str)
                                End Select
                                CurrentUser.Enrolls.Add(Enrll)

                                Dim Enable As New Boolean
                                Enable = False
                                ' A line is logged only when SetProperty returns True, built from
                                ' m159, the DIN, m84 and the enroll type. A False return logs
                                ' nothing.
                                If Connection.SetProperty(Riss.Devices.UserProperty.UserEnable, Enable, CurrentUser, Nothing) Then
                                    SetLisboxText(m159 & ":" & CurrentUser.DIN & " " & m84 & ":" & Privi.ToString, recordListBox)
                                End If
                            Catch ex As Exception
                            End Try
                        End If
                    Next
                End If
            End If
        Catch ex As Exception

        End Try
        ' CloseDevice runs whether the user cancelled, OpenDevice failed or the loop finished. The
        ' m204 line is always appended last.
        Try
            CloseDevice()
        Catch ex As Exception

        End Try
        Try
            SetLisboxText(m204, recordListBox)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Does the same as DeletebyList for one DIN read from dinTextBox, trying enroll types 0
    ''' through 11 in turn. The Conversion throws if dinTextBox holds no number.
    ''' </summary>
    Public Sub DeleteOneUser()
        Try
            If MsgBox(txtDeletNow + HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                If OpenDevice() Then
                    Try
                        CurrentUser = New Riss.Devices.User
                        CurrentUser.DIN = Convert.ToUInt64(dinTextBox.Value.ToString)
                        CurrentUser.UserName = txtname.Text
                        For i = 0 To 11
                            Dim Privi As Object = i
                            'Set Enrolls
                            Dim Enrll As Riss.Devices.Enroll = New Riss.Devices.Enroll
                            Enrll.DIN = CurrentUser.DIN
                            Enrll.EnrollType = Privi
                            Select Case Enrll.EnrollType
                                Case 10
                                    Enrll.Password = 0
                                Case 11
                                    Enrll.CardID = 0
                                Case Else
                                    Dim Str As String = ""
                                    Enrll.Fingerprint = GetByteOffFingerprint(Str)
                            End Select
                            ' The same CurrentUser is reused, so Enrolls grows each pass. The call
                            ' for i = 3 carries enrolls for types 0, 1, 2 and 3.
                            CurrentUser.Enrolls.Add(Enrll)
                            Dim Enable As New Boolean
                            Enable = False
                            ' Each type is tried in its own Try, so one rejected type does not
                            ' stop the remaining ones.
                            Try
                                If Connection.SetProperty(Riss.Devices.UserProperty.UserEnable, Enable, CurrentUser, Nothing) Then
                                    SetLisboxText(m159 & ":" & CurrentUser.DIN & " " & m84 & ":" & Privi.ToString, recordListBox)
                                End If
                            Catch ex As Exception
                            End Try
                        Next
                    Catch ex As Exception

                    End Try
                End If
            End If
        Catch ex As Exception

        End Try
        Try
            CloseDevice()
        Catch ex As Exception

        End Try
        Try
            SetLisboxText(m204, recordListBox)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' For "U" models, each checked user in CheckedListBox1 gets Privilege 1 through the G2
        ' connection. The result is logged per user. An exception shows a message box and the loop
        ' continues with the next user.
        If Strings.Right(DMODEL, 1) = "U" Then
            Try
                For Each index In CheckedListBox1.CheckedIndices
                    If CheckedListBox1.GetItemCheckState(index) = CheckState.Checked Then
                        Try
                            Dim extraProperty As New Object
                            Dim extraData As New Object
                            Dim Result As Boolean
                            Dim readuser As New Riss.Devices.User
                            readuser.DIN = cutstring(CheckedListBox1.Items(index).ToString)
                            readuser.Privilege = 1
                            Result = deviceConnectionG2.SetProperty(Riss.Devices.UserProperty.UserPrivilege, extraProperty, readuser, extraData)
                            If Result Then
                                SetLisboxText("User ID : " & readuser.DIN & " Clear Privilege Success", recordListBox)
                            Else
                                SetLisboxText("User ID : " & readuser.DIN & " Privilege Not Clear", recordListBox)
                            End If
                        Catch ex As Exception
                            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End Try
                    End If
                Next
            Catch ex As Exception

            End Try
        Else
            Try
                ' C806 is handed to ClearAdminDeviceG8. Other models read every user from the
                ' device, then rewrite each one with Privilege 0, Enable True and a single enroll
                ' of type 31.
                If DMODEL = "C806" Then
                    ClearAdminDeviceG8()
                Else
                    If OpenDevice() Then
                        Connection.GetProperty(Riss.Devices.DeviceProperty.AllUsers, extraProperty, CurrentDevice, extraData)
                        ' After the AllUsers call, extraData holds the device's user list, which
                        ' is treated as List(Of User).
                        Dim ls As List(Of User) = extraData
                        For Each CurrentU In ls
                            For Each Privi As Enroll In CurrentU.Enrolls
                            Next
                            CurrentUser = New Riss.Devices.User
                            CurrentUser.DIN = Convert.ToUInt64(CurrentU.DIN)
                            CurrentUser.Privilege = 0
                            CurrentUser.Enable = True
                            Dim Enrll As Riss.Devices.Enroll = New Riss.Devices.Enroll
                            Enrll.DIN = CurrentUser.DIN
                            Enrll.EnrollType = 31
                            CurrentUser.Enrolls.Add(Enrll)
                            Try
                                ' The True/False result is not used. Only an exception stops the
                                ' loop: it logs "Fail !!", closes the device and exits, leaving
                                ' the later users unchanged.
                                If Connection.SetProperty(Riss.Devices.UserProperty.UserPrivilege, Nothing, CurrentUser, Nothing) = True Then
                                Else
                                End If
                            Catch ex As Exception
                                SetLisboxText("Fail !!", recordListBox)
                                CloseDevice()
                                Exit Sub
                            End Try
                        Next
                        ' This message is reached only when every user was processed without an
                        ' exception.
                        SetLisboxText("All Admin is Clear", recordListBox)
                    End If
                End If
            Catch ex As Exception

            End Try
            Try
                ' This close also runs on the C806 path and when OpenDevice failed. The exception
                ' path above already closed the device and exited, so it skips this.
                CloseDevice()
            Catch ex As Exception

            End Try
        End If
    End Sub

End Class
