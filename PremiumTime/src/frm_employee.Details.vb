Imports System.Data.OleDb
Imports System.IO

Partial Public Class frm_employee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each setup step has its own Try, so a failed layout, connection or text step does not stop
    ''' the tree and department list from loading. The header loop below is outside any Try, so
    ''' DataGridView2 must have at least 15 columns; with fewer, Columns(i) throws and Load ends
    ''' before the tree is built.
    ''' </summary>
    Private Sub frm_employee_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Top = 0
            Me.Left = 0
            Me.Dock = DockStyle.Fill
        Catch ex As Exception
        End Try
        Try
            ' The shared connection is opened only when it is Closed; an already open connection
            ' is reused as it is.
            If clsConn.DBConn.State = ConnectionState.Closed Then
                clsConn.ConnectDBsql(clsConn.DBConn)
            End If
        Catch ex As Exception
        End Try
        Try
            Me.Text = mdtext.m18
            btadd.Text = mdtext.m214
            btedit.Text = mdtext.m215
            btdelete.Text = mdtext.m216
            btaccept.Text = mdtext.m217
            btcancel.Text = mdtext.m218
            ToolStripMenuItem1.Text = mdtext.m215
            ลบพนกงานToolStripMenuItem.Text = mdtext.m216
            bteditdept.Text = mdtext.m121
            ToolStripLabel1.Text = mdtext.m18
            ToolStripButton2.Text = mdtext.m147
            ToolStripButton4.Text = mdtext.m253
            Label13.Text = mdtext.m221
            Label10.Text = mdtext.m224
            Label1.Text = mdtext.m223
            Button4.Text = mdtext.m120
            Button5.Text = mdtext.m120
            TabPage3.Text = mdtext.m138
            tname.Text = mdtext.m160
            Label9.Text = mdtext.m221
            Label11.Text = mdtext.m167
            Label12.Text = mdtext.m395
            Label15.Text = mdtext.m175
            Label16.Text = mdtext.m176
            Label17.Text = mdtext.m171
            Button1.Text = mdtext.m79
            Button6.Text = mdtext.m216
            ' The three ComboBox3 entries reuse the texts of the first three grid headings set
            ' below, and the first entry is preselected.
            ComboBox3.Items.AddRange(New Object() {mdtext.m224, mdtext.m223, mdtext.m160})
            ComboBox3.SelectedIndex = 0
        Catch ex As Exception
        End Try
        ' The grid's columns follow the field mirrors of the TextChanged handlers; 10, 12, 13 and 14
        ' show the card, province, postcode and department.
        Dim heads() As String = {mdtext.m224, mdtext.m223, mdtext.m160, "Gender", "Title", "Home Phone", "Birthday", "Start Date", mdtext.m395, "Office Phone", mdtext.m167, "Nationality", mdtext.m175, mdtext.m176, mdtext.m221}
        For i As Integer = 0 To heads.Length - 1
            DataGridView2.Columns(i).HeaderText = heads(i)
        Next
        Try
            ' Order matters here: the toolbar is set to idle and the fields are locked first, then
            ' the tree is built before Nodes(0) is selected, and DeptList fills ComboBox2 so
            ' SelectDept has rows to match. With no COMPANY rows, Nodes(0) throws and the Catch
            ' leaves the grid empty.
            EDitEnable("")
            DataEnableFalse()
            DepartmenNode()
            DeptList()
            ' Selecting the first company lists its employees through AfterSelect.
            TreeView1.SelectedNode = TreeView1.Nodes(0)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Companies (node Name = COMID) with their departments below them (node Name = DEPTID).
    ''' </summary>
    Private Sub DepartmenNode()
        ' Each company runs its own DEPARTMENTS query on the shared connection, with COMID passed
        ' as a parameter rather than joined into the SQL text.
        TreeView1.Nodes.Clear()
        Dim dtCom As DataTable = FunctionMain.GetData("SELECT COMID, COMNAMETH FROM COMPANY")
        For Each rc As DataRow In dtCom.Rows
            ' The key argument becomes the node's Name, which AfterSelect passes on to
            ' SearchEmployee.
            Dim nd As TreeNode = TreeView1.Nodes.Add(rc("COMID").ToString, rc("COMNAMETH").ToString)
            Dim da As New OleDbDataAdapter("SELECT DEPTID, DEPTNAME FROM DEPARTMENTS WHERE COMID = ?", clsConn.DBConn)
            da.SelectCommand.Parameters.AddWithValue("@COMID", rc("COMID").ToString)
            Dim dtDp As New DataTable
            da.Fill(dtDp)
            For Each rd As DataRow In dtDp.Rows
                nd.Nodes.Add(rd("DEPTID").ToString, rd("DEPTNAME").ToString)
            Next
        Next
        TreeView1.ExpandAll()
    End Sub

    ''' <summary>
    ''' ComboBox2 lists the departments; its value is the employee's DEFAULTDEPTID.
    ''' </summary>
    Private Sub DeptList()
        ' DisplayMember and ValueMember are set before DataSource, so SelectedValue yields DEPTID
        ' from the first binding; btaccept writes that value to DEFAULTDEPTID.
        ComboBox2.DisplayMember = "DEPTNAME"
        ComboBox2.ValueMember = "DEPTID"
        ComboBox2.DataSource = FunctionMain.GetData("SELECT DEPTID, DEPTNAME FROM DEPARTMENTS ORDER BY DEPTNAME")
    End Sub

    Private Sub SelectDept(ByVal sDept As String)
        ' The loop does not stop at a match, so with duplicate DEPTIDs the last one wins; with no
        ' match the previous selection stays.
        For i As Integer = 0 To ComboBox2.Items.Count - 1
            If CType(ComboBox2.Items(i), DataRowView)("DEPTID").ToString = sDept Then
                ComboBox2.SelectedIndex = i
            End If
        Next
    End Sub

    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Try
            ' The node Name is a COMID at level 0 and a DEPTID at level 1; SearchEmployee tells
            ' them apart by whether the text parses as an integer.
            SearchEmployee(e.Node.Name)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists the employees of a department (a numeric key, a DEPTID) or else of a company (COMID).
    ''' </summary>
    Private Sub SearchEmployee(ByVal sDept As String)
        DataGridView2.Rows.Clear()
        Dim tsql As String = "SELECT USERINFO.*, DEPARTMENTS.DEPTNAME"
        ' The inner joins leave out any employee whose DEFAULTDEPTID has no DEPARTMENTS row, or
        ' whose department has no COMPANY row.
        tsql &= " FROM (USERINFO INNER JOIN DEPARTMENTS ON USERINFO.DEFAULTDEPTID = DEPARTMENTS.DEPTID) INNER JOIN COMPANY ON DEPARTMENTS.COMID = COMPANY.COMID"
        Dim oKey As Object
        Try
            ' Key "12" filters on DEFAULTDEPTID = 12, while "C01" makes CInt throw and filters on
            ' COMID = 'C01'. Any key CInt can parse, including a numeric COMID, takes the
            ' department branch.
            oKey = CInt(sDept)
            tsql &= " WHERE USERINFO.DEFAULTDEPTID = ? ORDER BY int(Badgenumber)"
        Catch ex As Exception
            oKey = sDept
            tsql &= " WHERE COMPANY.COMID = ? ORDER BY int(Badgenumber)"
        End Try
        Dim da As New OleDbDataAdapter(tsql, clsConn.DBConn)
        da.SelectCommand.Parameters.AddWithValue("@KEY", oKey)
        Dim dt As New DataTable
        da.Fill(dt)
        ' Values are added in grid-column order; cell 0 holds Badgenumber, which DetailEmployee
        ' and the move button read back.
        For Each r As DataRow In dt.Rows
            DataGridView2.Rows.Add(r("Badgenumber").ToString, r("SSN").ToString, r("Name").ToString, r("Gender").ToString, r("TITLE").ToString,
                                   r("FPHONE").ToString, ShortDate(r("BIRTHDAY")), ShortDate(r("HIREDDAY")), r("street").ToString, r("OPHONE").ToString,
                                   r("CardNo").ToString, r("MINZU").ToString, r("STATE").ToString, r("ZIP").ToString, r("DEPTNAME").ToString)
        Next
    End Sub

    ''' <summary>
    ''' DBNull becomes an empty cell. Any other value must convert through CDate and is shown in the
    ''' current culture's short date form.
    ''' </summary>
    Private Function ShortDate(ByVal d As Object) As String
        If IsDBNull(d) Then Return ""
        Return FormatDateTime(CDate(d), DateFormat.ShortDate)
    End Function

    ''' <summary>
    ''' Fills the detail fields from the employee's USERINFO row.
    ''' </summary>
    Private Sub DetailEmployee(ByVal sUserId As String)
        ' The fields mirror into the current grid row, so another employee's row must not be current.
        If DataGridView2.CurrentRow IsNot Nothing AndAlso DataGridView2.CurrentRow.Cells(0).Value & "" <> sUserId Then
            DataGridView2.CurrentCell = Nothing
        End If
        Dim da As New OleDbDataAdapter("SELECT * FROM USERINFO WHERE Badgenumber = ?", clsConn.DBConn)
        da.SelectCommand.Parameters.AddWithValue("@Badgenumber", sUserId)
        Dim dt As New DataTable
        da.Fill(dt)
        ' An unknown badge number returns here before any field is written, so the previous
        ' employee's details stay on screen.
        If dt.Rows.Count = 0 Then Exit Sub
        Dim r As DataRow = dt.Rows(0)
        txtidmachine.Text = r("Badgenumber").ToString
        txtuserid.Text = r("SSN").ToString
        txtname.Text = r("Name").ToString
        ComboBox1.Text = r("Gender").ToString
        txtTitle.Text = r("TITLE").ToString
        txtn.Text = r("PAGER").ToString
        ' A null date leaves the control's previous value unchanged instead of clearing it.
        If Not IsDBNull(r("BIRTHDAY")) Then txtbrithday.Value = CDate(r("BIRTHDAY"))
        If Not IsDBNull(r("HIREDDAY")) Then txtstartwork.Value = CDate(r("HIREDDAY"))
        txtaddress.Text = r("street").ToString
        txtumper.Text = r("CITY").ToString
        txtprovice.Text = r("STATE").ToString
        txtzipcode.Text = r("ZIP").ToString
        txtPhoneOffice.Text = r("OPHONE").ToString
        txtPhoneHome.Text = r("FPHONE").ToString
        txtMinzu.Text = r("MINZU").ToString
        txtCardID.Text = r("CardNo").ToString
        SelectDept(r("DEFAULTDEPTID").ToString)
    End Sub

    ''' <summary>
    ''' The image and Photopath are cleared first, so a missing row or a null PHOTO shows no
    ''' picture. A later accept then saves no photo unless a new file is chosen.
    ''' </summary>
    Private Sub VUserImage(ByVal sUserId As String)
        PictureBox1.Image = Nothing
        Photopath = ""
        Dim da As New OleDbDataAdapter("SELECT PHOTO FROM USERINFO WHERE Badgenumber = ?", clsConn.DBConn)
        da.SelectCommand.Parameters.AddWithValue("@Badgenumber", sUserId)
        Dim dt As New DataTable
        da.Fill(dt)
        If dt.Rows.Count <> 0 AndAlso Not IsDBNull(dt.Rows(0)("PHOTO")) Then
            ' PHOTO must hold bytes that Image.FromStream can decode. The MemoryStream is left
            ' open because the Image may read from it for as long as it exists.
            PictureBox1.Image = Image.FromStream(New MemoryStream(CType(dt.Rows(0)("PHOTO"), Byte())))
        End If
    End Sub

    ''' <summary>
    ''' "ADD" and "EDIT" leave only Accept and Cancel; any other flag restores the idle toolbar.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        ' Any other flag, including "" and "CANCEL", gives the idle state: Add, Edit, Delete and
        ' the move button on, Accept and Cancel off.
        Dim bEdit As Boolean = (Flag = "ADD" Or Flag = "EDIT")
        btadd.Enabled = Not bEdit
        btedit.Enabled = Not bEdit
        btdelete.Enabled = Not bEdit
        ToolStripButton2.Enabled = Not bEdit
        btaccept.Enabled = bEdit
        btcancel.Enabled = bEdit
    End Sub

    Private Sub DataEnableTrue()
        DataEnable(True)
    End Sub

    Private Sub DataEnableFalse()
        DataEnable(False)
    End Sub

    ''' <summary>
    ''' Locks or frees the detail fields; when they are locked the badge box is the search box.
    ''' </summary>
    Private Sub DataEnable(ByVal bOn As Boolean)
        ' Labels are skipped so their text stays readable. Only controls placed directly on
        ' TabPage3 are touched; a disabled container also disables what it holds.
        For Each c As Control In TabPage3.Controls
            If Not TypeOf c Is Label Then c.Enabled = bOn
        Next
        txtuserid.Enabled = bOn
        Button1.Enabled = bOn
        ' Whether or not it lies on TabPage3, the badge box always ends up enabled, even when
        ' every other field is locked.
        txtidmachine.Enabled = True
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            EDitEnable("ADD")
            ' FagAction holds the mode; btaccept saves only when it is "ADD" or "EDIT".
            FagAction = "ADD"
            DataEnableTrue()
            ' No row is current while the new employee is typed, so the field mirrors write nowhere.
            DataGridView2.CurrentCell = Nothing
            ' This loop empties only TextBox controls placed directly on TabPage3; text boxes
            ' inside nested containers keep their text.
            For Each c As Control In TabPage3.Controls
                If TypeOf c Is TextBox Then c.Text = ""
            Next
            txtidmachine.Text = ""
            txtuserid.Text = ""
            ComboBox1.Text = ""
            txtbrithday.Value = Today
            txtstartwork.Value = Today
            PictureBox1.Image = Nothing
            Photopath = ""
            DataGridView1.Rows.Clear()
            ' Level 1 nodes are departments, so adding while one is selected preselects it in
            ' ComboBox2. With a company selected, the combo keeps its previous choice.
            If TreeView1.SelectedNode IsNot Nothing AndAlso TreeView1.SelectedNode.Level = 1 Then
                SelectDept(TreeView1.SelectedNode.Name)
            End If
            txtidmachine.Focus()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            ' The form is returned to idle before the reload, so it is reset even if SelectedNode
            ' is Nothing and the reload throws.
            EDitEnable("CANCEL")
            FagAction = ""
            DataEnableFalse()
            ' Reloading drops what the field mirrors wrote into the grid.
            SearchEmployee(TreeView1.SelectedNode.Name)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' Any other FagAction, such as "" after Cancel, leaves without saving.
        If FagAction <> "ADD" And FagAction <> "EDIT" Then Exit Sub
        ' The badge number is the employee's key here, on the terminals and in every other table.
        If txtidmachine.Text.Trim = "" Then
            MsgBox(mdtext.txtNonSuccess & ": " & mdtext.m224, MsgBoxStyle.Exclamation, Varmoduls.HeaderMsg)
            Exit Sub
        End If
        ' cols and vals are parallel lists, so each name must sit at the same index as its value.
        ' Badgenumber must stay first, because SaveUserinfo reuses vals(0) as the UPDATE key.
        Dim cols As New List(Of String)(New String() {"Badgenumber", "SSN", "Name", "Gender", "TITLE", "PAGER", "BIRTHDAY", "HIREDDAY", "street", "CITY", "STATE", "ZIP", "OPHONE", "FPHONE", "MINZU", "CardNo"})
        ' .Date drops the time part, so only the calendar day is stored. The badge is trimmed, but
        ' all other text is saved as typed.
        Dim vals As New List(Of Object)(New Object() {txtidmachine.Text.Trim, txtuserid.Text, txtname.Text, ComboBox1.Text, txtTitle.Text, txtn.Text, txtbrithday.Value.Date, txtstartwork.Value.Date,
                                                     txtaddress.Text, txtumper.Text, txtprovice.Text, txtzipcode.Text, txtPhoneOffice.Text, txtPhoneHome.Text, txtMinzu.Text, txtCardID.Text})
        Try
            ' DEFAULTDEPTID is written only when a department is selected; on an edit with
            ' SelectedValue Nothing, the stored department is left untouched.
            If ComboBox2.SelectedValue IsNot Nothing Then
                cols.Add("DEFAULTDEPTID")
                vals.Add(ComboBox2.SelectedValue)
            End If
            ' PHOTO is written only when a new file was chosen, so editing without choosing a
            ' photo keeps the stored image.
            If Photopath <> "" Then
                cols.Add("PHOTO")
                vals.Add(Varmoduls.GetPhoto(Photopath))
            End If
            ' On "EDIT" the WHERE key is the badge text now in txtidmachine, so the row updated is
            ' the one carrying that badge number.
            SaveUserinfo(FagAction = "ADD", cols, vals)
        Catch ex As Exception
            ' A badge number that is already taken ends here (Badgenumber is unique).
            MsgBox(mdtext.txtNonSuccess, MsgBoxStyle.Exclamation, Varmoduls.HeaderMsg)
            Exit Sub
        End Try
        ' This success message is reached only when SaveUserinfo did not throw. The reload below
        ' has its own Try, so a missing tree selection does not undo the idle state already set.
        MsgBox(mdtext.txtSaveok, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
        EDitEnable("")
        FagAction = ""
        DataEnableFalse()
        Photopath = ""
        Try
            SearchEmployee(TreeView1.SelectedNode.Name)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Inserts (bNew) or updates, by the badge number in cols(0), the USERINFO row of the given
    ''' columns and values. Also used by Gardezo_ImportOld.
    ''' </summary>
    Friend Shared Sub SaveUserinfo(ByVal bNew As Boolean, ByVal cols As List(Of String), ByVal vals As List(Of Object))
        ' The method is Shared and uses no form state; everything comes from its arguments and the
        ' shared connection.
        If clsConn.DBConn.State = ConnectionState.Closed Then
            clsConn.ConnectDBsql(clsConn.DBConn)
        End If
        Dim Sqlstr As String
        If bNew Then
            ' cols are joined unquoted into the SQL text, so they must be USERINFO column names
            ' supplied by code. OleDb binds parameters by position, so each ? takes the value at
            ' the same index: cols {Badgenumber, Name} gives INSERT INTO
            ' USERINFO(Badgenumber,Name) VALUES (?,?).
            Sqlstr = "INSERT INTO USERINFO(" & String.Join(",", cols) & ") VALUES (" & String.Join(",", cols.Select(Function(c) "?")) & ")"
        Else
            ' For cols {Badgenumber, Name} this gives UPDATE USERINFO SET Badgenumber=?,Name=?
            ' WHERE Badgenumber=?, which needs three parameters.
            Sqlstr = "UPDATE USERINFO SET " & String.Join(",", cols.Select(Function(c) c & "=?")) & " WHERE Badgenumber=?"
        End If
        Dim com As New OleDbCommand(Sqlstr, clsConn.DBConn)
        For Each v As Object In vals
            com.Parameters.AddWithValue("?", v)
        Next
        ' The extra parameter fills the WHERE placeholder with vals(0), so the SET writes
        ' Badgenumber back to the same value it matched on.
        If Not bNew Then com.Parameters.AddWithValue("?", vals(0))
        ' Errors such as a duplicate key are not caught here; they reach the caller.
        com.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Moves the selected employees to the department picked in Gardezo_employeeMove.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            Dim ids As String = ""
            ' Only whole-row selections count, and cell 0 is the badge number. Two selected rows
            ' give, for example, "101,102," with a trailing comma.
            For i As Integer = 0 To DataGridView2.SelectedRows.Count - 1
                ids = ids & DataGridView2.SelectedRows(i).Cells(0).Value & ","
            Next
            If ids = "" Then
                MsgBox(mdtext.txtPleasSelect, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
                Exit Sub
            End If
            Dim frmMove As New Gardezo_employeeMove
            ' The selected badges reach the move form as one comma-separated string, set before
            ' the dialog opens.
            frmMove.sDeptvalue = ids
            frmMove.ShowDialog()
            ' ShowDialog is modal, so the grid is reloaded only after the move form closes,
            ' whether or not anything was moved.
            SearchEmployee(TreeView1.SelectedNode.Name)
        Catch ex As Exception
        End Try
    End Sub
End Class
