' Lets the user pick a terminal from a machine list and upload the access time zones stored in the
' database to it as pass times. On load, one grid is filled with every machine and another with
' every user's time zone assignment. Clicking a machine row refilters the assignment grid to that
' machine and stores its address, port, number, type and connection values in the form's fields.
' The upload button reads those fields, so a machine row must be clicked first; the upload runs on
' the UI thread, and Application.DoEvents lets the stop button set the flag that ends it. The
' delegate types and Set* helpers move control updates onto the UI thread through Invoke.
Imports System.Drawing.Drawing2D
Imports System.Data.OleDb
Imports System.Threading
Public Class gardezo_addpassingdoorUpload
    Private _ip As String
    Private _macnum As Integer
    Private _mtype As String
    Private _mports As String
    Private _mcon As String
    Dim newThread As Thread
    ''' <summary>
    ''' Stop flag: cleared when an upload starts, set by Button2, and checked before each time zone
    ''' is sent.
    ''' </summary>
    Dim RsetThread As Boolean
    ''' <summary>
    ''' Handle index returned by FK_ConnectNet; every later FK_ call in the upload passes it back.
    ''' </summary>
    Dim fnCommHandleIndex As Long
    Private mPassCtrlInfo As PASSCTRLTIME
    Private mUserPassInfo As USERPASSINFO
    Private mGroupPassInfo As GROUPPASSINFO
    Private mGroupMatchInfo As GROUPMATCHINFO
    Dim ftxtStartHour(6) As TextBox
    Dim ftxtStartMinute(6) As TextBox
    Dim ftxtEndHour(6) As TextBox
    Dim ftxtEndMinute(6) As TextBox
    Dim ftxtUserPassTime(2) As TextBox
    Dim ftxtGroupPassTime(2) As TextBox
    Dim ftxtGroupMatch(9) As TextBox

    ''' <summary>
    ''' Signatures matching the Set* helpers and _ViewRealtime below, so each helper can re-invoke
    ''' itself through Me.Invoke when called from a non-UI thread.
    ''' </summary>
    Public Delegate Sub ButtonEnable(ByVal text As Boolean, ByVal obj As Button)
    Public Delegate Sub GroupboxEnable(ByVal text As Boolean, ByVal obj As GroupBox)
    Public Delegate Sub Panelvisible(ByVal text As Boolean, ByVal obj As Panel)
    Public Delegate Sub ProgressEnable(ByVal text As Boolean, ByVal obj As ProgressBar)
    Public Delegate Sub SetGridCallbackRealtime(ByVal text1 As DataTable, ByVal obj1 As DataGridView)
    Public Delegate Sub SetLabelCallback(ByVal text As String, ByVal obj As Label)
    Public Delegate Sub SetListCallback(ByVal text As String, ByVal obj As ListBox)
    Public Delegate Sub SetTextCallback(ByVal text As String, ByVal obj As TextBox)
    Public Delegate Sub TreeviewEnable(ByVal text As Boolean, ByVal obj As TreeView)
    Public Delegate Sub _CheckboxEnable(ByVal text As Boolean, ByVal obj As RadioButton)
    Public Delegate Sub _GridViewEnable(ByVal text As Boolean, ByVal obj As DataGridView)
    Public Delegate Sub _SetGridCallback(ByVal b As Boolean, ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal obj1 As DataGridView)

    Private Sub gardezo_addpassingdoorUpload_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Each load step has its own Try, so a failed user query still lets the machine list load.
        Try
            UserinTimeZone("")

        Catch ex As Exception

        End Try
        Try
            Call MachineAll()

        Catch ex As Exception

        End Try
    End Sub

    Private Sub MachineAll()
        Try
            DataGridView2.DataSource = Nothing
        Catch ex As Exception
        End Try


        Try


            Dim sql As String = ""

            sql = sql & "  SELECT     Menusubview.IDSUB, Menusubview.MID, Menusubview.Mnum, Menusubview.MType, Menusubview.MGenerate, Menusubview.MNameMachine, "
            sql = sql & "    Menusubview.MDetail, Menusubview.MPicture, Menusubview.MIPaddress, Menusubview.MPort, Menusubview.MCon, Menuview.MName "
            sql = sql & " FROM  Menuview INNER JOIN"
            sql = sql & " Menusubview ON Menuview.MID = Menusubview.MID"

            Dim da As New OleDbDataAdapter(sql, clsConn.DBConn)
            Dim ds As New DataSet()


            da.Fill(ds, "Tdp")

            If ds.Tables(0).Rows.Count <> 0 Then

                For i As Integer = 0 To ds.Tables(0).Rows.Count - 1

                    ' Rows are added by hand and read back by column index in
                    ' DataGridView2_CellMouseClick (0 IDSUB, 2 IP, 3 port, 4 machine number, 5
                    ' type, 6 connection), so this order must match there.
                    DataGridView2.Rows.Add()
                    DataGridView2.Item(0, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("IDSUB").ToString
                    DataGridView2.Item(1, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("MNameMachine").ToString
                    DataGridView2.Item(2, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("MIPaddress").ToString
                    DataGridView2.Item(3, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("MPort").ToString
                    DataGridView2.Item(4, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("Mnum").ToString
                    DataGridView2.Item(5, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("MType").ToString
                    DataGridView2.Item(6, DataGridView2.Rows.Count - 1).Value = ds.Tables(0).Rows(i).Item("MCon").ToString
                Next
                ' Headers are relabelled only when at least one machine row was found.
                DataGridView2.Columns.Item(2).HeaderText = m47
                DataGridView2.Columns.Item(3).HeaderText = m49
                DataGridView2.Columns.Item(4).HeaderText = m48
            End If

        Catch ex As Exception

        End Try

    End Sub
    Private Sub _ViewRealtime(ByVal b As Boolean, ByVal text1 As String, ByVal text2 As String, ByVal text3 As String, ByVal text4 As String, ByVal text5 As String, ByVal text6 As String, ByVal text7 As String, ByVal obj1 As DataGridView)

        ' Off the UI thread, the method re-invokes itself on the form's thread with the same
        ' arguments; the added row's first cell is ticked.
        If obj1.InvokeRequired Then
            Dim d As New _SetGridCallback(AddressOf _ViewRealtime)
            Me.Invoke(d, New Object() {b, text1, text2, text3, text4, text5, text6, text7, obj1})
        Else
            Try
                obj1.Rows.Add(True, text1, text2, text3, text4, text5, text6, text7)

            Catch ex As Exception

            End Try

        End If

    End Sub

    ''' <summary>
    ''' Ticks the check box column col on every row of g.
    ''' </summary>
    Private Sub GridCheckTrue(ByVal g As DataGridView, ByVal col As Integer)
        For Each r As DataGridViewRow In g.Rows
            r.Cells(col).Value = True
        Next
    End Sub

    Private Sub SetPanelvisible(ByVal text As Boolean, ByVal obj As Panel)
        Try


            ' Same pattern as _ViewRealtime: off the UI thread the call is re-sent through
            ' Me.Invoke, which waits until the control has been updated.
            If obj.InvokeRequired Then
                Dim d As New Panelvisible(AddressOf SetPanelvisible)
                Me.Invoke(d, New Object() {text, obj})
            Else
                obj.Visible = text
            End If
        Catch ex As Exception

        End Try
    End Sub
    'TreeviewEnable
    Private Sub SetTreeviewEnable(ByVal text As Boolean, ByVal obj As TreeView)
        Try


            If obj.InvokeRequired Then
                Dim d As New TreeviewEnable(AddressOf SetTreeviewEnable)
                Me.Invoke(d, New Object() {text, obj})
            Else
                obj.Enabled = text
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SetDatagridviewEnable(ByVal text As Boolean, ByVal obj As DataGridView)
        Try


            If obj.InvokeRequired Then
                Dim d As New _GridViewEnable(AddressOf SetDatagridviewEnable)
                Me.Invoke(d, New Object() {text, obj})
            Else
                obj.Enabled = text
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub SetRadiobuttonEnable(ByVal text As Boolean, ByVal obj As RadioButton)
        Try


            If obj.InvokeRequired Then
                Dim d As New _CheckboxEnable(AddressOf SetRadiobuttonEnable)
                Me.Invoke(d, New Object() {text, obj})
            Else
                obj.Enabled = text
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills DataGridView1 with users' time zone assignments joined to their machines; an empty
    ''' idsub lists every machine, otherwise only the machine with that IDSUB.
    ''' </summary>
    Sub UserinTimeZone(ByVal idsub As String)
        Try


            ' The grid is cleared first, so a query with no rows leaves it empty rather than
            ' showing the previous machine's users.
            DataGridView1.Rows.Clear()
        Catch ex As Exception

        End Try

        Try


            Dim sql As String = ""
            sql = sql & "  SELECT USERINFO.Badgenumber, USERINFO.Name, Menusubview.MNameMachine, ACTimeZoneLog.TableZone1, ACTimeZoneLog.TableZone2, ACTimeZoneLog.TableZone3,Menusubview.IDSUB, Menusubview.MIPaddress, Menusubview.MPort, Menusubview.MCon, Menusubview.MType, Menusubview.MNUM"
            sql = sql & " FROM (ACTimeZoneLog INNER JOIN USERINFO ON ACTimeZoneLog.Badgenumber = USERINFO.Badgenumber) INNER JOIN Menusubview ON ACTimeZoneLog.IDSUB = Menusubview.IDSUB"
            If idsub = "" Then
            Else
                sql = sql & " WHERE Menusubview.IDSUB=?"
            End If


            ' OleDb binds ? placeholders by position, so the parameter name is not matched; the
            ' parameter is added only when the WHERE clause is.
            Dim Da As New OleDbDataAdapter(sql, clsConn.DBConn)
            If idsub <> "" Then
                Da.SelectCommand.Parameters.AddWithValue("@IDSUB", idsub)
            End If

            Dim DS As New DataSet()

            Da.Fill(DS, "Tdp")
            If DS.Tables(0).Rows.Count = 0 Then
                Exit Sub
            Else
                For i As Integer = 0 To DS.Tables(0).Rows.Count - 1

                    ' Column 3 is left blank here and ticked on every row by GridCheckTrue after
                    ' the loop; columns 4 to 6 get the three zone values.
                    DataGridView1.Rows.Add()
                    DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("Badgenumber").ToString
                    DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("Name").ToString
                    DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("MNUM").ToString
                    DataGridView1.Item(4, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("TableZone1").ToString
                    DataGridView1.Item(5, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("TableZone2").ToString
                    DataGridView1.Item(6, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("TableZone3").ToString
                    DataGridView1.Item(7, DataGridView1.Rows.Count - 1).Value = DS.Tables(0).Rows(i).Item("MNameMachine").ToString
                Next
                Try

                    GridCheckTrue(DataGridView1, 3)


                Catch ex As Exception

                End Try

            End If
        Catch ex As Exception

        End Try



    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try


            ' Only a type of 2 from the clicked machine row starts an upload; the other listed
            ' types do nothing.
            Select Case _mtype
                Case 0

                Case 1

                Case 2
                    Call SetpasstimeG6()

                Case 3

            End Select
        Catch ex As Exception

        End Try
    End Sub

    Public Sub SetpasstimeG6()

        Dim nRval As Integer
        Dim nBufferSize As Integer

        ' Lets pending UI events run before the blocking device calls; clearing RsetThread here
        ' means a Stop clicked before this upload does not cancel it.
        Application.DoEvents()
        RsetThread = False
        ' Connects first, as clsMachineFunction.PoweroffDeviceG6 does: the other calls take the
        ' handle index it returns.
        fnCommHandleIndex = FK_ConnectNet(_macnum, _ip, _mports, 500, 0, 0, 1261)
        ' Disabling the device (argument 0) must return 1 before anything is sent; on failure the
        ' IP is logged and the method returns without the final re-enable.
        nRval = FK_EnableDevice(fnCommHandleIndex, 0)
        If nRval <> 1 Then
            ListBox1.Items.Add(_ip & " : " & txtNonSuccess)
            Exit Sub
        End If

        Dim sBuffer As String
        Dim i As Integer
        ' Prefixes of the ACTimeZones column names: for i = 0, day i reads the columns SunStart
        ' and SunEnd.
        Dim days() As String = {"Sun", "Mon", "Tues", "Wed", "Thurs", "Fri", "Sat"}
        ' Each time zone of ACTimeZones is sent as the pass time of the same number, its seven
        ' days from Sunday; Stop ends the upload after the zone being sent.
        For Each row As DataRow In FunctionMain.GetData("SELECT * FROM ACTimeZones ORDER BY TimeZoneID").Rows
            If RsetThread Then Exit For
            For i = 0 To 6
                ' Only the hour and minute of each stored time are sent; for example, a MonStart
                ' of 08:30 gives StartHour 8 and StartMinute 30 in slot 1.
                Dim tStart As Date = row(days(i) & "Start"), tEnd As Date = row(days(i) & "End")
                mPassCtrlInfo.mPassCtrlTime(i) = New PASSTIME With {.StartHour = tStart.Hour, .StartMinute = tStart.Minute, .EndHour = tEnd.Hour, .EndMinute = tEnd.Minute}
            Next
            ' The seven entries are appended after 256 padding spaces, each followed by a space;
            ' Trim then drops the padding and the final separator.
            sBuffer = Space(256)

            For i = 0 To 6
                sBuffer = sBuffer & ConvertMarshalStructureToString(mPassCtrlInfo.mPassCtrlTime(i)) & " "
            Next
            sBuffer = Trim(sBuffer)

            ' nBufferSize holds the zone ID, which is sent as the pass time number; IDs outside 0
            ' to 50, such as 51, are skipped without a log line.
            nBufferSize = row("TimeZoneID")
            If nBufferSize < 0 Or nBufferSize > 50 Then
                Continue For
            End If
            nRval = FK_SetPassTimeWithString(fnCommHandleIndex, nBufferSize, sBuffer)
            ' Logs one line per zone sent: the zone ID, its name, then the success text if the
            ' call returned 1 and the failure text otherwise.
            ListBox1.Items.Add(nBufferSize & " " & row("Name").ToString & " : " & If(nRval = 1, txtSuccess, txtNonSuccess))
            ' Lets a Stop click be handled between zones; it takes effect at the next row.
            Application.DoEvents()
        Next

        ' Re-enables the device after the loop, whether the loop finished or was stopped.
        FK_EnableDevice(fnCommHandleIndex, 1)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Only sets the flag; a running upload sees it before its next time zone.
        RsetThread = True
    End Sub

    Private Sub DataGridView2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick

        Try
            ' Each value is read in its own Try, so one bad cell leaves the others set; a header
            ' click gives RowIndex -1, every lookup throws, and every stored field keeps its
            ' previous value.
            UserinTimeZone(Me.DataGridView2.Rows(e.RowIndex).Cells(0).Value)
        Catch ex As Exception

        End Try
        Try

            _ip = Me.DataGridView2.Rows(e.RowIndex).Cells(2).Value
        Catch ex As Exception

        End Try


        Try

            _mports = Me.DataGridView2.Rows(e.RowIndex).Cells(3).Value
        Catch ex As Exception

        End Try


        Try
            ' _macnum is an Integer, so the cell text is converted; a non-numeric value throws and
            ' the old number is kept.
            _macnum = Me.DataGridView2.Rows(e.RowIndex).Cells(4).Value
        Catch ex As Exception

        End Try

        Try

            ' Button1_Click reads this value to choose the upload routine.
            _mtype = Me.DataGridView2.Rows(e.RowIndex).Cells(5).Value
        Catch ex As Exception

        End Try

        Try

            _mcon = Me.DataGridView2.Rows(e.RowIndex).Cells(6).Value
        Catch ex As Exception

        End Try


    End Sub
End Class
