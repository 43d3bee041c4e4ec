Imports System.Data.OleDb
''' <summary>
''' Holidays: add, edit and delete rows of HOLIDAYS (HOLIDAYNAME, STARTTIME), which the holiday
''' report reads.
''' </summary>
Public Class Gardezo_holidays

    ''' <summary>
    ''' "ADD", "EDIT" or "". btaccept_Click acts only on "ADD" or "EDIT".
    ''' </summary>
    Dim FagAction As String = ""

    ''' <summary>
    ''' The captions, the first grid load and the system-log entry each sit in their own Try, so a
    ''' failure in one still lets the later steps run.
    ''' </summary>
    Private Sub Gardezo_holidays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m17
            Me.btadd.Text = m214
            Me.btedit.Text = m215
            Me.btdelete.Text = m216
            Me.btaccept.Text = m217
            Me.btcancel.Text = m218
            Me.Label1.Text = m243
            Me.Label2.Text = m202
        Catch ex As Exception
        End Try
        Try
            ' Starting with "" leaves Add, Edit and Delete enabled with Accept and Cancel
            ' disabled, and the name and date fields stay locked until Add or Edit unlocks them.
            EDitEnable("")
            callValue()
            DataEnable(False)
        Catch ex As Exception

        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' "ADD" and "EDIT" lock the other commands until Accept or Cancel; any other value restores them.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        ' Any flag other than the two, including "", gives bEdit False and resets FagAction to "",
        ' which T1_CellMouseClick needs before it accepts row clicks again.
        Dim bEdit As Boolean = (Flag = "ADD" Or Flag = "EDIT")
        btadd.Enabled = Not bEdit
        btedit.Enabled = Not bEdit
        btdelete.Enabled = Not bEdit
        btaccept.Enabled = bEdit
        btcancel.Enabled = bEdit
        FagAction = If(bEdit, Flag, "")
    End Sub

    Private Sub DataEnable(ByVal bOn As Boolean)
        txtname.Enabled = bOn
        DateTimePicker1.Enabled = bOn
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        EDitEnable("ADD")
        DataEnable(True)
        txtname.Text = ""
        ' Today has a zero time part, matching the date-only value that Accept stores.
        DateTimePicker1.Value = Today
    End Sub

    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        ' Edit needs a clicked row: txtID holds its HOLIDAYID.
        If txtID.Text = "" Then Exit Sub
        EDitEnable("EDIT")
        DataEnable(True)
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        EDitEnable("")
        DataEnable(False)
    End Sub

    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Try
            ' Delete needs a clicked row; txtID is emptied after a delete, so a second click does
            ' nothing until another row is chosen.
            If txtID.Text = "" Then Exit Sub
            If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
                If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                Dim cmd As New OleDbCommand("Delete From HOLIDAYS Where HOLIDAYID=?", DBConn)
                ' CInt throws on a txtID that is not a number, and the Catch shows that as a
                ' message.
                cmd.Parameters.AddWithValue("@HOLIDAYID", CInt(txtID.Text))
                cmd.ExecuteNonQuery()
                ' Only the ID and name are cleared; the date picker keeps the deleted row's date.
                txtID.Text = ""
                txtname.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
        ' callValue sits outside the Try, so the grid reloads even after a cancelled or failed
        ' delete.
        callValue()
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' A holiday without a name is not saved.
        If txtname.Text.Trim = "" Then
            txtname.Focus()
            Exit Sub
        End If
        Try
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            Dim cmd As OleDbCommand
            If FagAction = "ADD" Then
                cmd = New OleDbCommand("INSERT INTO HOLIDAYS(HOLIDAYNAME,STARTTIME) Values(?,?)", DBConn)
            ElseIf FagAction = "EDIT" Then
                cmd = New OleDbCommand("Update HOLIDAYS SET HOLIDAYNAME=?,STARTTIME=? Where HOLIDAYID=?", DBConn)
            Else
                Exit Sub
            End If
            ' OLE DB binds the ? markers by position, not by parameter name, so the parameters
            ' must be added in the SQL's order; for EDIT the HOLIDAYID comes last to match the
            ' Where clause.
            cmd.Parameters.AddWithValue("@HOLIDAYNAME", txtname.Text.Trim)
            ' Only the date part is stored, so any time of day held by the picker is dropped.
            cmd.Parameters.AddWithValue("@STARTTIME", DateTimePicker1.Value.Date)
            If FagAction = "EDIT" Then cmd.Parameters.AddWithValue("@HOLIDAYID", CInt(txtID.Text))
            cmd.ExecuteNonQuery()
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            ' Edit mode ends only after a successful save; on an error the form stays in ADD or
            ' EDIT so the entry can be corrected and accepted again.
            EDitEnable("")
            DataEnable(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
        callValue()
    End Sub

    ''' <summary>
    ''' Fills the grid with the holidays by date: name, date, and the hidden HOLIDAYID.
    ''' </summary>
    Private Sub callValue()
        Try
            Dim da As New OleDbDataAdapter("Select HOLIDAYNAME,STARTTIME,HOLIDAYID from HOLIDAYS ORDER BY STARTTIME ASC", DBConn)
            Dim ds As New DataSet
            da.Fill(ds, "Tdp")
            T1.DataSource = ds.Tables(0)
            ' Columns are addressed by position, so the SELECT's order of name, date and ID must
            ' stay as it is; if the query fails, the grid keeps its previous contents.
            T1.Columns(0).HeaderText = m243
            T1.Columns(0).Width = 220
            T1.Columns(1).HeaderText = m202
            T1.Columns(1).DefaultCellStyle.Format = "dd/MM/yyyy"
            T1.Columns(2).Visible = False
        Catch ex As Exception

        End Try
    End Sub

    Private Sub T1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles T1.CellMouseClick
        ' A header click (RowIndex -1) or a click while adding or editing changes nothing.
        If e.RowIndex < 0 Or FagAction <> "" Then Exit Sub
        Try
            ' Cell 2 holds HOLIDAYID, cell 0 the name and cell 1 the date. A DBNull date makes
            ' CDate throw after the ID and name are already filled, and the Catch leaves them so.
            txtID.Text = T1.Rows(e.RowIndex).Cells(2).Value.ToString
            txtname.Text = T1.Rows(e.RowIndex).Cells(0).Value.ToString
            DateTimePicker1.Value = CDate(T1.Rows(e.RowIndex).Cells(1).Value)
        Catch ex As Exception

        End Try
    End Sub
End Class
