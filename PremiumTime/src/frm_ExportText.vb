' Sets up a full-screen export form: it captions its labels, buttons, tabs and grid columns from
' shared text variables, restores the date range and duty times from user settings, and loads the
' company list from the database. Each setup step runs in its own Try block, so a failure in one
' step is ignored and the later steps still run. Loading the company combo box triggers its
' selection events, and those refill the department combo box for the chosen company. Both queries
' share the DBConn connection, which is opened through ConnectDBsql and closed again once the
' adapter has filled its DataSet.
Imports System.Data.OleDb
Partial Public Class frm_ExportText
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The WithEvents declarations let Handles clauses attach event handlers to these controls.
    ''' </summary>
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents gridLogView As System.Windows.Forms.ListView
    Friend WithEvents ImageList2 As System.Windows.Forms.ImageList
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents Column16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column22 As System.Windows.Forms.DataGridViewImageColumn

    ' add combobox company
    Private Sub frm_ExportText_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.Text = m6
            Label3.Text = m111
            Label4.Text = m112
            btsearh.Text = m120
            ToolStripButton10.Text = m121
            Label6.Text = m222
            btselectall.Text = m118
            btcancelall.Text = m119
            CheckBox1.Text = m132
            CheckBox2.Text = m365
            Me.TabControl1.TabPages(0).Text = m6
            Me.TabControl1.TabPages(1).Text = m399
            Me.TabControl1.TabPages(2).Text = m400
            ' The caption for index 4 must be set before RemoveAt(3), because the removal shifts
            ' that page down to index 3. If there are fewer than five pages, the resulting
            ' exception ends this block, and both the caption and the removal are skipped.
            Me.TabControl1.TabPages(4).Text = m391
            TabControl1.TabPages.RemoveAt(3)
        Catch ex As Exception
        End Try
        Try
            ' Rebuilds ListView1's columns before the form is shown. An exception here is ignored.
            Call Detailview()
        Catch ex As Exception

        End Try

        Try
            ' Docking to Fill takes up the whole parent area, so the Top and Left values matter
            ' only until the dock takes effect.
            Me.Top = 0
            Me.Left = 0
            Me.Dock = DockStyle.Fill 'จอเต็ม
            Try
                ToolStripButton10.Enabled = False

            Catch ex As Exception
            End Try
        Catch ex As Exception

        End Try
        Try
            ' The start date comes from the saved dstart setting and the end date is the current
            ' time, so the default range runs from the last saved start up to now.
            DateTimePicker1.Value = My.Settings.dstart
            DateTimePicker2.Value = Now
        Catch ex As Exception

        End Try
        Try
            ToolStripButton10.Enabled = False


        Catch ex As Exception

        End Try
        Try
            Call DepartmenNode()
            If Lnk = "" Then

            Else

            End If
            ' With CheckOnClick, a single click toggles an item's check box instead of first
            ' selecting the item.
            CheckedListBox1.CheckOnClick = True
        Catch ex As Exception
        End Try
        Try
            ' An index that does not exist throws and skips the rest of this grid's headers only,
            ' because each grid has its own Try block.
            DataGridView1.Columns(0).HeaderText = m224
            DataGridView1.Columns(1).HeaderText = m223
            DataGridView1.Columns(2).HeaderText = m160
            DataGridView1.Columns(3).HeaderText = m221
            DataGridView1.Columns(4).HeaderText = m202
            ' Shows the timestamp column day-first with a 24-hour clock, for example 05/03/2024
            ' 14:07:09.
            DataGridView1.Columns(4).DefaultCellStyle.Format = "dd/MM/yyyy HH:mm:ss"
            DataGridView1.Columns(5).HeaderText = m48
            DataGridView1.Columns(6).HeaderText = m347
            DataGridView1.Columns(7).HeaderText = m394
            DataGridView1.Columns(8).HeaderText = m393
            DataGridView1.Columns(9).HeaderText = m14


        Catch ex As Exception

        End Try
        Try
            DataGridView2.Columns(0).HeaderText = m224
            DataGridView2.Columns(1).HeaderText = m223
            DataGridView2.Columns(2).HeaderText = m160
            DataGridView2.Columns(3).HeaderText = m221
            DataGridView2.Columns(4).HeaderText = m202
            DataGridView2.Columns(5).HeaderText = m48
            DataGridView2.Columns(6).HeaderText = m394
            DataGridView2.Columns(7).HeaderText = m14
        Catch ex As Exception

        End Try
        Try
            DataGridView5.Columns(0).HeaderText = m224
            DataGridView5.Columns(1).HeaderText = m223
            DataGridView5.Columns(2).HeaderText = m160
            DataGridView5.Columns(3).HeaderText = m221
            DataGridView5.Columns(4).HeaderText = m202
            DataGridView5.Columns(5).HeaderText = m263
            DataGridView5.Columns(6).HeaderText = m264
            DataGridView5.Columns(7).HeaderText = m401

        Catch ex As Exception

        End Try
        Try
            DataGridView3.Columns(0).HeaderText = m159
            DataGridView3.Columns(1).HeaderText = m162
            DataGridView3.Columns(2).HeaderText = m203
            DataGridView3.Columns(3).HeaderText = m221
            DataGridView3.Columns(4).HeaderText = m233
            DataGridView3.Columns(5).HeaderText = m202
            DataGridView3.Columns(6).HeaderText = "Pic"
        Catch ex As Exception

        End Try

        Try
            ' Binding the company list raises ComboBox1's selection events, and those load the
            ' departments for the first company. This is why it runs after the grids are set up.
            AddCompany()
        Catch ex As Exception

        End Try
        Try
            ' Restores the four on-duty and off-duty time masks from user settings.
            MaskedTextBox3.Text = My.Settings.Oduty
            MaskedTextBox1.Text = My.Settings.Oduty1
            MaskedTextBox2.Text = My.Settings.Offduty
            MaskedTextBox4.Text = My.Settings.Offduty1
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Rebuilds ListView1 from scratch with seven columns: six text captions and a fixed Mode
    ''' column. Clearing the columns as well as the items keeps a second call from appending
    ''' duplicate columns.
    ''' </summary>
    Sub Detailview()
        Call ListView1.Items.Clear()
        Dim dd As String()
        dd = {m224, m223, m160, m221, m202, m48, "Mode"}


        Dim lw As ListView = ListView1
        lw.Items.Clear()
        lw.Columns.Clear()
        For Each s As String In dd
            ' Every column starts 80 wide and centred. The lines below then widen column 4 to 150
            ' and left-align columns 0, 1 and 4.
            lw.Columns.Add(s, 80, HorizontalAlignment.Center)
        Next

        lw.Columns(0).Width = 80
        lw.Columns(0).TextAlign = HorizontalAlignment.Left
        lw.Columns(1).Width = 80
        lw.Columns(1).TextAlign = HorizontalAlignment.Left
        lw.Columns(4).Width = 150
        lw.Columns(4).TextAlign = HorizontalAlignment.Left
        ' Only the local reference is cleared; ListView1 itself is unaffected.
        lw = Nothing


    End Sub
    '*** Function Add Company To Combobox***!
    Sub AddCompany()

        ' Fills ComboBox1 with companies sorted by name, using COMID as the value and COMNAMETH as
        ' the display text.
        Dim da As OleDbDataAdapter
        Dim ds As DataSet
        Dim strSQL As String
        Try
            Call ConnectDBsql(DBConn)
            strSQL = "  SELECT COMID,COMNAMETH From COMPANY" _
                & " ORDER BY COMNAMETH"
            da = New OleDbDataAdapter(strSQL, DBConn)
            ds = New DataSet
            da.Fill(ds, "Tdp")

            ' The connection is closed once the adapter has filled the DataSet, because the combo
            ' box binds to the in-memory table rather than to the database.
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            ' With no companies, ComboBox1 stays unbound, and no department load is triggered.
            If ds.Tables(0).Rows.Count = 0 Then Exit Sub

            ' ValueMember and DisplayMember are set before DataSource, so the selection events
            ' raised by binding already see SelectedValue as the COMID instead of a whole row.
            Me.ComboBox1.ValueMember = ds.Tables(0).Columns(0).ColumnName
            Me.ComboBox1.DisplayMember = ds.Tables(0).Columns(1).ColumnName
            Me.ComboBox1.DataSource = ds.Tables(0)


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Loads the departments of the given company ID into ComboBox2. A fixed DEPTALL entry comes
    ''' first, followed by one row per department.
    ''' </summary>
    Private Function ESelectcompany(_compay As String)
        Dim table As New DataTable
        Dim row As DataRow
        table.Columns.Add("Id", GetType(String))
        table.Columns.Add("name", GetType(String))

        ' The table has just been created, so this Clear only runs on an empty table.
        table.Clear()
        Try

            ' Runs in its own Try, so a failure to clear the items does not stop the reload.
            Me.ComboBox2.Items.Clear()
        Catch ex As Exception

        End Try
        Try
            Call ConnectDBsql(DBConn)
        Catch ex As Exception

        End Try

        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim strSQL As String
            strSQL = ""
            strSQL = "  SELECT DEPTID,DEPTNAME"
            ' OleDb binds parameters by position, so the single ? is filled by the one value added
            ' below, whatever name it is given.
            strSQL = strSQL & " FROM DEPARTMENTS WHERE COMID=?"
            da = New OleDbDataAdapter(strSQL, DBConn)
            da.SelectCommand.Parameters.AddWithValue("?", _compay)
            ds = New DataSet
            da.Fill(ds, "Tdp")

            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            ' When the company has no departments, this returns before any row is added, so
            ' ComboBox2 is left unbound and empty, with no DEPTALL entry.
            If ds.Tables(0).Rows.Count = 0 Then
                Me.ComboBox2.DataSource = Nothing
                Exit Function
            End If
            Try

                row = table.NewRow()
                row("Id") = "DEPTALL"
                ' This row uses the fixed ID DEPTALL, so code reading ComboBox2's SelectedValue
                ' can tell it apart from a real DEPTID.
                row("name") = "-ดูแผนกทั้งหมด-"
                table.Rows.Add(row)
            Catch ex As Exception

            End Try
            ' For example, a company with departments D01 and D02 yields three entries: DEPTALL,
            ' D01 and D02. A row that fails to copy is skipped, and the others are still added.
            For i As Integer = 0 To ds.Tables(0).Rows.Count - 1
                Try

                    row = table.NewRow()
                    ' A null DEPTID or DEPTNAME becomes an empty string through DBNull's ToString.
                    row("Id") = ds.Tables(0).Rows(i).Item("DEPTID").ToString
                    row("name") = ds.Tables(0).Rows(i).Item("DEPTNAME").ToString
                    table.Rows.Add(row)
                Catch ex As Exception

                End Try

            Next
            ' The combo box is rebound to a new table on every call, so entries from the previous
            ' company never remain.
            Me.ComboBox2.DataSource = table
            Me.ComboBox2.ValueMember = table.Columns(0).ColumnName
            Me.ComboBox2.DisplayMember = table.Columns(1).ColumnName

        Catch ex As Exception

        End Try


    End Function

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        Try

            ' If there is no selection, SelectedValue is Nothing; the resulting exception is
            ' caught, and ComboBox2 keeps its previous contents.
            Call ESelectcompany(ComboBox1.SelectedValue.ToString)
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ComboBox1_SelectedValueChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedValueChanged
        Try

            ' A selection change that also changes the value raises this event as well as
            ' SelectedIndexChanged, so the department query can run twice for one change.
            Call ESelectcompany(ComboBox1.SelectedValue.ToString)
        Catch ex As Exception

        End Try
    End Sub
End Class
