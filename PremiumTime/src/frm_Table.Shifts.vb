Imports System.Data.OleDb

Partial Public Class frm_Table
    Inherits System.Windows.Forms.Form

    Private Sub frm_Table_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            ' With no text in m4, the designer's title stays.
            If m4 <> "" Then Me.Text = m4
            ' The shared connection is opened only when it is closed. SiftTablevalue relies on it
            ' being open.
            If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
            listAuthors.ContextMenuStrip = ContextMenuStrip1
            ' tview runs first, so a saved NUMRUNID that no longer exists is already blanked.
            ' SiftTablevalue then gets an empty ID and only clears the view.
            tview()
            SiftTablevalue(My.Settings.NUMRUNID)
        Catch ex As Exception

        End Try
        ' This is a separate Try, so the system log is written even when loading fails.
        Try
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lists the shifts (NUM_RUN) with their IMGINDEX icon; SubItems(1) holds NUM_RUNID. A saved
    ''' NUMRUNID that is no longer in the list is forgotten, so no command acts on a deleted shift.
    ''' </summary>
    Private Sub tview()
        listAuthors.Items.Clear()
        listAuthors.LargeImageList = imagesLarge
        listAuthors.SmallImageList = imagesLarge
        ' Columns are added only once, so later refreshes of the list do not repeat them.
        If listAuthors.Columns.Count = 0 Then
            listAuthors.Columns.Add(m351, 200)
            listAuthors.Columns.Add(m102, 80)
        End If
        Dim bFound As Boolean = False
        For Each r As DataRow In GetData("Select NUM_RUNID,NAME,IMGINDEX from NUM_RUN order by NUM_RUNID").Rows
            ' Val turns empty or non-numeric IMGINDEX text into 0, the first image.
            Dim it As ListViewItem = listAuthors.Items.Add(r("NAME").ToString, CInt(Val(r("IMGINDEX").ToString)))
            it.SubItems.Add(r("NUM_RUNID").ToString)
            ' IDs are compared as text, so "7" and "07" do not match.
            If it.SubItems(1).Text = My.Settings.NUMRUNID Then
                it.Selected = True
                bFound = True
            End If
        Next
        If Not bFound And My.Settings.NUMRUNID <> "" Then
            My.Settings.NUMRUNID = ""
            SiftTablevalue("")
        End If
    End Sub

    ''' <summary>
    ''' Shows the timetables of the shift in the day grids T1 (Monday) .. T7 (Sunday), with the
    ''' overtime of each day's timetable beside them. NUM_RUN_DEIL.SDAYS numbers the days as
    ''' DayOfWeek does: 0 Sunday, 1 Monday .. 6 Saturday. iddp1 keeps the shift for Gardezo_Tableshift.
    ''' </summary>
    Private Sub SiftTablevalue(ByVal sNumRunId As String)
        ' The array index is SDAYS, so Grids(0) is T7, Sunday. An SDAYS outside 0 to 6 throws
        ' below, outside the per-row Try, and the exception leaves this method.
        Dim Grids() As DataGridView = {T7, T1, T2, T3, T4, T5, T6}
        iddp1.Text = sNumRunId
        TextClear()
        For Each g As DataGridView In Grids
            g.Rows.Clear()
        Next
        If sNumRunId = "" Then Exit Sub
        If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
        Dim strSql As String = "SELECT NUM_RUN_DEIL.SDAYS, SCHCLASS.SCHCLASSID, SCHCLASS.STARTTIME, SCHCLASS.ENDTIME, SCHCLASS.CBOT, SCHCLASS.BOT1, SCHCLASS.BOT2, SCHCLASS.CAOT, SCHCLASS.AOT1, SCHCLASS.AOT2"
        strSql &= " FROM NUM_RUN_DEIL INNER JOIN SCHCLASS ON NUM_RUN_DEIL.SCHCLASSID = SCHCLASS.SCHCLASSID"
        strSql &= " WHERE NUM_RUN_DEIL.NUM_RUNID=? ORDER BY NUM_RUN_DEIL.SDAYS, SCHCLASS.STARTTIME"
        Dim da As New OleDbDataAdapter(strSql, clsConn.DBConn)
        ' CInt throws for an ID that is not a whole number.
        da.SelectCommand.Parameters.AddWithValue("@NUM_RUNID", CInt(sNumRunId))
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            Dim d As Integer = CInt(r("SDAYS"))
            Grids(d).Rows.Add(Format(CDate(r("STARTTIME")), "HH:mm"), Format(CDate(r("ENDTIME")), "HH:mm"), r("SCHCLASSID").ToString)
            ' SDAYS 0 becomes suffix 7, so Sunday uses beforOTcheck7 and the other controls ending
            ' in 7. Days 1 to 6 keep their number.
            Dim n As String = CStr(If(d = 0, 7, d))
            ' A day can have several timetables, and each row overwrites the day's overtime
            ' controls, so the one with the latest start time is shown. A missing control or
            ' unreadable time skips the rest of that row's overtime, but its grid row is already
            ' added.
            Try
                ' Only the text "1" checks the box; any other value clears it. Controls.Find
                ' searches nested containers, and (0) throws when no control has the name.
                CType(Controls.Find("beforOTcheck" & n, True)(0), CheckBox).Checked = r("CBOT").ToString = "1"
                CType(Controls.Find("afterOTcheck" & n, True)(0), CheckBox).Checked = r("CAOT").ToString = "1"
                Controls.Find("beforTimeStart" & n, True)(0).Text = Format(CDate(r("BOT1")), "HH:mm")
                Controls.Find("beforTimeStop" & n, True)(0).Text = Format(CDate(r("BOT2")), "HH:mm")
                Controls.Find("afterTimeStart" & n, True)(0).Text = Format(CDate(r("AOT1")), "HH:mm")
                Controls.Find("afterTimeStop" & n, True)(0).Text = Format(CDate(r("AOT2")), "HH:mm")
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
