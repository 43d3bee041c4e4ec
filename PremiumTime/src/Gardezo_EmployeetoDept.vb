Imports System.Data.OleDb
''' <summary>
''' Departments of each company (DEPARTMENTS with COMID): add, rename, delete one that no employee
''' uses, and move the employees picked in the grid to another department (Gardezo_employeeMove).
''' </summary>
Public Class Gardezo_EmployeetoDept

    ''' <summary>
    ''' "ADD", "EDIT" or "". btaccept_Click acts only on "ADD" or "EDIT".
    ''' </summary>
    Dim FagAction As String = ""

    Private Sub Gardezo_EmployeetoDept_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m15
            btadd.Text = m214
            btedit.Text = m215
            btdelete.Text = m216
            btaccept.Text = m217
            btcancel.Text = m218
            btmove.Text = m147
            Label1.Text = m221
        Catch ex As Exception
        End Try
        Try
            EDitEnable("")
            DepartmenNode()
        Catch ex As Exception
        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Companies (node key COMID) with their departments below them (node key DEPTID).
    ''' </summary>
    Sub DepartmenNode()
        Try
            TreeView1.Nodes.Clear()
            Dim ds As New DataSet
            Dim da As New OleDbDataAdapter("SELECT COMID, COMNAMETH FROM COMPANY", DBConn)
            da.Fill(ds, "Tcom")
            da = New OleDbDataAdapter("SELECT DEPTID, DEPTNAME, COMID FROM DEPARTMENTS ORDER BY DEPTID ASC", DBConn)
            da.Fill(ds, "Tdp")
            For Each rc As DataRow In ds.Tables("Tcom").Rows
                Dim nc As TreeNode = TreeView1.Nodes.Add(rc("COMID").ToString, rc("COMNAMETH").ToString)
                For Each rd As DataRow In ds.Tables("Tdp").Select("COMID='" & rc("COMID").ToString.Replace("'", "''") & "'")
                    nc.Nodes.Add(rd("DEPTID").ToString, rd("DEPTNAME").ToString)
                Next
            Next
            TreeView1.ExpandAll()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists the employees of a department (Badgenumber, Name); Nothing empties the list.
    ''' </summary>
    Private Sub SearchEmployee(ByVal sDept As String)
        Try
            DataGridView1.DataSource = Nothing
            If sDept Is Nothing Then Exit Sub
            Dim da As New OleDbDataAdapter("SELECT Badgenumber, Name FROM USERINFO WHERE DEFAULTDEPTID=? ORDER BY int(Badgenumber)", DBConn)
            da.SelectCommand.Parameters.AddWithValue("@DEFAULTDEPTID", CInt(sDept))
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            DataGridView1.DataSource = ds.Tables(0)
            DataGridView1.Columns(0).HeaderText = m223
            DataGridView1.Columns(1).HeaderText = m160
            DataGridView1.Columns(1).Width = 220
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The DEPTID of the selected department node, or Nothing when a company or nothing is selected.
    ''' </summary>
    Private Function SelectedDept() As String
        If TreeView1.SelectedNode Is Nothing OrElse TreeView1.SelectedNode.Level <> 1 Then Return Nothing
        Return TreeView1.SelectedNode.Name
    End Function

    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        If FagAction = "" Then txtname.Text = If(SelectedDept() Is Nothing, "", e.Node.Text)
        SearchEmployee(SelectedDept())
    End Sub

    ''' <summary>
    ''' "ADD" and "EDIT" lock the other commands until Accept or Cancel; any other value restores them.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        Dim bEdit As Boolean = (Flag = "ADD" Or Flag = "EDIT")
        btadd.Enabled = Not bEdit
        btedit.Enabled = Not bEdit
        btdelete.Enabled = Not bEdit
        btmove.Enabled = Not bEdit
        btaccept.Enabled = bEdit
        btcancel.Enabled = bEdit
        txtname.Enabled = bEdit
        FagAction = If(bEdit, Flag, "")
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        ' The new department goes to the selected company, or to the company of the selected
        ' department.
        If TreeView1.SelectedNode Is Nothing Then
            MsgBox(m14, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        EDitEnable("ADD")
        txtname.Text = ""
        txtname.Focus()
    End Sub

    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        If SelectedDept() Is Nothing Then Exit Sub
        EDitEnable("EDIT")
        txtname.Focus()
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        EDitEnable("")
        txtname.Text = If(SelectedDept() Is Nothing, "", TreeView1.SelectedNode.Text)
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' A department without a name is not saved.
        If txtname.Text.Trim = "" Then
            txtname.Focus()
            Exit Sub
        End If
        Try
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            Dim cmd As OleDbCommand
            If FagAction = "ADD" Then
                Dim nCom As TreeNode = TreeView1.SelectedNode
                If nCom.Level = 1 Then nCom = nCom.Parent
                cmd = New OleDbCommand("INSERT INTO DEPARTMENTS(DEPTNAME,SUPDEPTID,COMID) Values(?,0,?)", DBConn)
                cmd.Parameters.AddWithValue("@DEPTNAME", txtname.Text.Trim)
                cmd.Parameters.AddWithValue("@COMID", nCom.Name)
            ElseIf FagAction = "EDIT" Then
                cmd = New OleDbCommand("Update DEPARTMENTS SET DEPTNAME=? Where DEPTID=?", DBConn)
                cmd.Parameters.AddWithValue("@DEPTNAME", txtname.Text.Trim)
                cmd.Parameters.AddWithValue("@DEPTID", CInt(SelectedDept()))
            Else
                Exit Sub
            End If
            cmd.ExecuteNonQuery()
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            EDitEnable("")
            DepartmenNode()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected department; one that an employee still belongs to is refused.
    ''' </summary>
    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Dim sDept As String = SelectedDept()
        If sDept Is Nothing Then Exit Sub
        Try
            Dim da As New OleDbDataAdapter("SELECT USERID FROM USERINFO WHERE DEFAULTDEPTID=?", DBConn)
            da.SelectCommand.Parameters.AddWithValue("@DEFAULTDEPTID", CInt(sDept))
            Dim dt As New DataTable
            da.Fill(dt)
            If dt.Rows.Count <> 0 Then
                MsgBox("ไม่สามารถลบแผนกนี้ได้ เนื่องจากมีพนักงานอยู่ในแผนก", MsgBoxStyle.Exclamation, HeaderMsg)
                Exit Sub
            End If
            If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
                If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                Dim cmd As New OleDbCommand("Delete From DEPARTMENTS Where DEPTID=?", DBConn)
                cmd.Parameters.AddWithValue("@DEPTID", CInt(sDept))
                cmd.ExecuteNonQuery()
                txtname.Text = ""
                DepartmenNode()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Moves the employees picked in the grid to the department chosen in Gardezo_employeeMove.
    ''' </summary>
    Private Sub btmove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btmove.Click
        Dim sBadge As String = ""
        For Each r As DataGridViewRow In DataGridView1.SelectedRows
            sBadge &= r.Cells(0).Value.ToString & ","
        Next
        If sBadge = "" Then
            MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        Dim frm As New Gardezo_employeeMove
        frm.sDeptvalue = sBadge
        frm.ShowDialog()
        SearchEmployee(SelectedDept())
    End Sub
End Class
