Imports System.Data.OleDb

''' <summary>
''' The shifts of employees: departments in TreeView1, the department's employees in DataGridView2
''' with one row per shift given (USER_OF_RUN), an employee without a shift on a row of his own.
''' Assigning opens Gardezo_employeeOption for the clicked employee's USERID or for "allUser".
''' </summary>
Public Class frm_employeeTable
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' USERID of the clicked employee, "allUser" after Select All, "" after Clear All.
    ''' </summary>
    Dim IDUser As String = ""

    ''' <summary>
    ''' The three Try blocks are separate, so a missing caption text cannot stop the department tree
    ''' from loading, and a failed query cannot stop the system-log entry.
    ''' </summary>
    Private Sub frm_employeeTable_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Dock = DockStyle.Fill
            If m5 <> "" Then Me.Text = m5
            ToolbtSearch.Text = m117
            ToolStripButton4.Text = m118
            ToolbtDeleteLog.Text = m119
            Column1.HeaderText = m223
            Column2.HeaderText = m160
            Column3.HeaderText = m221
            Column4.HeaderText = m351
            Column5.HeaderText = m111
            Column6.HeaderText = m112
        Catch ex As Exception
        End Try
        Try
            ' The connection is opened only when it is closed. SearchEmployee later builds its
            ' adapter on the same clsConn.DBConn.
            If clsConn.DBConn.State = ConnectionState.Closed Then clsConn.ConnectDBsql(clsConn.DBConn)
            TreeView1.Nodes.Clear()
            For Each r As DataRow In GetData("Select DEPTID,DEPTNAME from DEPARTMENTS order by DEPTID").Rows
                ' Each node's key is DEPTID and its text is DEPTNAME. AfterSelect passes that key,
                ' through SelectedNode.Name, to SearchEmployee, which converts it with CInt.
                TreeView1.Nodes.Add(r("DEPTID").ToString, r("DEPTNAME").ToString)
            Next
        Catch ex As Exception
        End Try
        Try
            ' Records the opening of this form under the logged-in user's name and badge.
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            ' Any error is swallowed, such as a key that CInt cannot convert or a failed query.
            ' When SearchEmployee had already started, the grid may be left empty.
            SearchEmployee(TreeView1.SelectedNode.Name)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The grid and IDUser are reset first, so a row clicked in the previous department is never
    ''' carried over into an assignment for the new one.
    ''' </summary>
    Private Sub SearchEmployee(ByVal sDept As String)
        DataGridView2.Rows.Clear()
        IDUser = ""
        Dim tsql As String = "SELECT USERINFO.USERID, USERINFO.Badgenumber, USERINFO.Name, DEPARTMENTS.DEPTNAME, NUM_RUN.NAME AS SHIFTNAME, USER_OF_RUN.STARTDATE, USER_OF_RUN.ENDDATE"
        tsql &= " FROM ((USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID)"
        ' The LEFT JOINs keep employees who have no shift. Their shift and date columns come back
        ' null and show as empty cells. An employee with two USER_OF_RUN rows is listed twice.
        tsql &= " LEFT JOIN USER_OF_RUN ON USERINFO.USERID = USER_OF_RUN.USERID)"
        tsql &= " LEFT JOIN NUM_RUN ON USER_OF_RUN.NUM_OF_RUN_ID = NUM_RUN.NUM_RUNID"
        ' int() sorts badge numbers numerically, so "9" comes before "10". The "?" placeholder is
        ' filled by position, so the "@DEPTID" name below does not matter to OleDb.
        tsql &= " Where USERINFO.DEFAULTDEPTID=? ORDER BY int(USERINFO.Badgenumber), USER_OF_RUN.STARTDATE"
        Dim da As New OleDbDataAdapter(tsql, clsConn.DBConn)
        da.SelectCommand.Parameters.AddWithValue("@DEPTID", CInt(sDept))
        Dim dt As New DataTable
        da.Fill(dt)
        For Each r As DataRow In dt.Rows
            ' A null start or end date shows as an empty cell. Any other value is cast with CDate
            ' and formatted as year/month/day.
            Dim sStart As String = If(IsDBNull(r("STARTDATE")), "", Format(CDate(r("STARTDATE")), "yyyy/MM/dd"))
            Dim sEnd As String = If(IsDBNull(r("ENDDATE")), "", Format(CDate(r("ENDDATE")), "yyyy/MM/dd"))
            ' The seventh value, USERID, lands in Cells(6), the cell that CellMouseClick reads
            ' back.
            DataGridView2.Rows.Add(r("Badgenumber").ToString, r("Name").ToString, r("DEPTNAME").ToString, r("SHIFTNAME").ToString, sStart, sEnd, r("USERID").ToString)
        Next
    End Sub

    Private Sub DataGridView2_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick
        Try
            ' A click on the header row gives RowIndex -1. The resulting exception is swallowed,
            ' and IDUser keeps its previous value.
            IDUser = DataGridView2.Rows(e.RowIndex).Cells(6).Value.ToString
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Gives the clicked employee (or, after Select All, every employee) a shift, then shows the
    ''' department again with the shifts now given.
    ''' </summary>
    Private Sub ToolbtSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolbtSearch.Click
        Try
            ' An empty IDUser means no row was clicked since the last load, Clear All or
            ' department change.
            If IDUser = "" Then
                MsgBox(mdtext.txtPleasSelect, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
            Else
                Dim frm As New Gardezo_employeeOption
                frm.vSallID = IDUser
                frm.ShowDialog()
                ' The department is queried again once the dialog closes, so new shifts appear.
                ' This also resets IDUser, so the next assignment needs a fresh click.
                SearchEmployee(TreeView1.SelectedNode.Name)
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        ' SelectAll only changes what is highlighted. What reaches Gardezo_employeeOption is the
        ' "allUser" value, not the selected rows.
        DataGridView2.SelectAll()
        IDUser = "allUser"
    End Sub

    Private Sub ToolbtDeleteLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolbtDeleteLog.Click
        ' Undoes Select All or a clicked row, so ToolbtSearch asks for a selection again.
        DataGridView2.ClearSelection()
        IDUser = ""
    End Sub
End Class
