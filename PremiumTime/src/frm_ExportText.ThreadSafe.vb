Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    Dim Lnk As String = ""

    ' The Set* helpers may be called from the search thread: each one re-invokes itself on the
    ' form's thread.
    Public Sub SetButtonEnable(ByVal v As Boolean, ByVal obj As Button)
        ' Invoke waits until the form's thread has run the delegate, so the search thread goes on
        ' only after the control has changed.
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, Button)(AddressOf SetButtonEnable), v, obj) Else obj.Enabled = v
    End Sub

    Public Sub SetLabelbox(ByVal v As Object, ByVal obj As Label)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Object, Label)(AddressOf SetLabelbox), v, obj) Else obj.Text = CStr(v)
    End Sub

    Public Sub SetPanelvisible(ByVal v As Boolean, ByVal obj As Panel)
        If Me.InvokeRequired Then Me.Invoke(New Action(Of Boolean, Panel)(AddressOf SetPanelvisible), v, obj) Else obj.Visible = v
    End Sub

    ''' <summary>
    ''' Adds the day's first punch of the on-duty window (MaskedTextBox3 to MaskedTextBox1) marked
    ''' My.Settings.sCIN, and its last punch of the off-duty window (MaskedTextBox2 to
    ''' MaskedTextBox4) marked My.Settings.sCOUT, to DataGridView2. A window without a punch adds
    ''' no row.
    ''' </summary>
    Public Sub FIO(ByVal sBadge As String, ByVal sDate As String)
        ' Only the date part is kept, so each window below is counted from midnight of that day.
        ' This line is outside the Try, so a string CDate cannot read ends the whole call with an
        ' exception.
        Dim d As Date = CDate(sDate).Date
        ' Each entry holds the start time, the end time and the grid mark. Entry 0 is the on-duty
        ' window and entry 1 the off-duty one, and the loop index also decides below whether the
        ' first or the last punch is kept.
        Dim windows As String()() = {New String() {MaskedTextBox3.Text, MaskedTextBox1.Text, My.Settings.sCIN}, New String() {MaskedTextBox2.Text, MaskedTextBox4.Text, My.Settings.sCOUT}}
        For w As Integer = 0 To 1
            Try
                Dim strSQL As String = " SELECT USERINFO.Badgenumber, USERINFO.SSN, USERINFO.Name, DEPARTMENTS.DEPTNAME, CHECKINOUT.CHECKTIME, CHECKINOUT.SENSORID, COMPANY.COMNAMETH"
                strSQL &= " FROM ((CHECKINOUT INNER JOIN USERINFO ON CHECKINOUT.Badgenumber = USERINFO.Badgenumber) INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) LEFT JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
                ' BETWEEN includes both ends, and the ascending order puts the earliest punch in
                ' row 0 and the latest in the last row.
                strSQL &= " WHERE USERINFO.Badgenumber=? AND CHECKINOUT.CHECKTIME BETWEEN ? AND ? ORDER BY CHECKINOUT.CHECKTIME ASC"
                ConnectDBsql(DBConn)
                Dim da As New OleDbDataAdapter(strSQL, DBConn)
                da.SelectCommand.Parameters.AddWithValue("?", sBadge)
                ' Parameters bind in order: badge, then start, then end. A window of 08:00 to
                ' 09:30 becomes midnight plus 8 h to midnight plus 9 h 30 min. Both bounds fall on
                ' the same date, so a window whose end is before its start matches no rows. Text
                ' that TimeSpan.Parse cannot read throws, and the Catch skips only that window.
                da.SelectCommand.Parameters.AddWithValue("?", d.Add(TimeSpan.Parse(windows(w)(0))))
                da.SelectCommand.Parameters.AddWithValue("?", d.Add(TimeSpan.Parse(windows(w)(1))))
                Dim ds As New DataSet
                da.Fill(ds, "Tdp")
                If DBConn.State = ConnectionState.Open Then DBConn.Close()
                If ds.Tables(0).Rows.Count <> 0 Then
                    ' w = 0 takes the first row and w = 1 the last. With off-duty punches at
                    ' 17:05, 17:40 and 18:10, 18:10 is shown.
                    Dim r As DataRow = ds.Tables(0).Rows(If(w = 0, 0, ds.Tables(0).Rows.Count - 1))
                    ' The slashes in the pattern stand for the culture's date separator, so the
                    ' Replace turns a dash separator back into slashes. The eight values fill
                    ' DataGridView2's columns in order, with the window's mark seventh.
                    vSetGridViewRealtime2(r("Badgenumber").ToString, r("SSN").ToString, r("Name").ToString, r("DEPTNAME").ToString, Format(r("CHECKTIME"), "dd/MM/yyyy HH:mm:ss").Replace("-", "/"), r("SENSORID").ToString, windows(w)(2), r("COMNAMETH").ToString, DataGridView2)
                End If
            Catch ex As Exception
            End Try
        Next
    End Sub

    Public Sub vSetGridViewRealtime(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal s7 As String, ByVal s8 As String, ByVal s9 As String, ByVal s10 As String, ByVal obj As DataGridView)
        If Me.InvokeRequired Then
            ' From another thread the arguments pass through Invoke in this order, so the delegate
            ' type must take the same ten strings and grid. The values fill the columns in
            ' argument order.
            Me.Invoke(New SetGridCallbackRealtime1(AddressOf vSetGridViewRealtime), s1, s2, s3, s4, s5, s6, s7, s8, s9, s10, obj)
        Else
            obj.Rows.Add(s1, s2, s3, s4, s5, s6, s7, s8, s9, s10)
        End If
    End Sub

    Public Sub vSetGridViewRealtime2(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal s7 As String, ByVal s8 As String, ByVal obj As DataGridView)
        If Me.InvokeRequired Then
            Me.Invoke(New SetGridCallbackRealtime2(AddressOf vSetGridViewRealtime2), s1, s2, s3, s4, s5, s6, s7, s8, obj)
        Else
            obj.Rows.Add(s1, s2, s3, s4, s5, s6, s7, s8)
        End If
    End Sub

    Public Sub vSetGridViewShowImage(ByVal s1 As String, ByVal s2 As String, ByVal s3 As String, ByVal s4 As String, ByVal s5 As String, ByVal s6 As String, ByVal img As Image, ByVal obj As DataGridView)
        If Me.InvokeRequired Then
            Me.Invoke(New SetGridCallbackRealtimeShowImageLog(AddressOf vSetGridViewShowImage), s1, s2, s3, s4, s5, s6, img, obj)
        Else
            ' The image becomes the seventh cell, after the six strings.
            obj.Rows.Add(s1, s2, s3, s4, s5, s6, img)
        End If
    End Sub

    ''' <summary>
    ''' Runs the search of the shown tab on newThread, into an emptied grid; the stop buttons set
    ''' rset, which the search reads.
    ''' </summary>
    Private Sub btsearh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsearh.Click
        Try
            ' It is cleared before the new thread starts, so a stop from an earlier search does
            ' not end this one at once.
            rset = False
            If TabControl1.SelectedTab Is TabPage1 Then
                ' Each grid is emptied here, on the form's thread, before its search starts, so
                ' the worker only adds rows.
                DataGridView1.Rows.Clear()
                newThread = New Thread(AddressOf SerchOnValueRealtime)
            ElseIf TabControl1.SelectedTab Is TabPage2 Then
                DataGridView2.Rows.Clear()
                newThread = New Thread(AddressOf CHECKFIRTINOUT)
            ElseIf TabControl1.SelectedTab Is TabPage3 Then
                DataGridView5.Rows.Clear()
                newThread = New Thread(AddressOf SerchOnValueRealtimeEasy)
            ElseIf TabControl1.SelectedTab Is TabPage5 Then
                DataGridView3.Rows.Clear()
                ImageList2.Images.Clear()
                newThread = New Thread(AddressOf ShowImageWithProfile)
            Else
                Exit Sub
            End If
            ' A background thread does not keep the process alive, so a running search ends when
            ' the application's foreground threads do.
            newThread.IsBackground = True
            newThread.Start()
        Catch ex As Exception
        End Try
    End Sub
End Class
