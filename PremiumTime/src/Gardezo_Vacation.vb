' Lists the rows of the LEAVECLASS table in T1 and lets the user add, edit and delete them, each
' row being a leave name and a report symbol. Loading sets the captions, puts the buttons in
' browse state, fills T1 through callValue and locks the text boxes. Add and Edit record the
' pending action in FagAction and unlock the inputs. Accept reads FagAction to choose between
' INSERT and UPDATE, then reloads T1. Clicking a row copies its ID, symbol and name into the text
' boxes, and Edit and Delete act on the row whose ID is in txtID. The shared DBConn is opened when
' closed and closed again after each statement.
Imports System.Data.OleDb
Public Class Gardezo_Vacation

    ''' <summary>
    ''' Holds "ADD", "EDIT" or "" and is the only link between the Add or Edit click and Accept;
    ''' when it is "" Accept matches no case and saves nothing.
    ''' </summary>
    Dim FagAction As String = ""

    ''' <summary>
    ''' The three Try blocks are separate so that a failure in the captions or the grid load still
    ''' lets the later steps, including the log call, run.
    ''' </summary>
    Private Sub Gardezo_Vacation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m152
            Me.btadd.Text = m214
            Me.btedit.Text = m215
            Me.btdelete.Text = m216
            Me.btaccept.Text = m217
            Me.btcancel.Text = m218
            Me.Label2.Text = m153
            Me.Label1.Text = m152
        Catch ex As Exception
        End Try
        Try
            EnableMenu()
            callValue()
            DataEnableFlase()
        Catch ex As Exception

        End Try
        Try
            ' Me.Text was set from m152 above, so the log records that caption; if the caption
            ' step failed, the designer's text is logged instead.
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Browse state: Accept and Cancel stay disabled until Add or Edit starts an action.
    ''' </summary>
    Private Sub EnableMenu()
        Try
            btadd.Enabled = True
            btedit.Enabled = True
            btdelete.Enabled = True
            btaccept.Enabled = False
            btcancel.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' ADD and EDIT both lock the three browse buttons, so only Accept or Cancel can end the
    ''' action. Any other flag, including the "DELETE" and "" passed elsewhere, returns to browse
    ''' state.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        Try
            Select Case Flag

                Case "ADD"
                    btadd.Enabled = False
                    btedit.Enabled = False
                    btdelete.Enabled = False
                    btaccept.Enabled = True
                    btcancel.Enabled = True
                Case "EDIT"
                    btadd.Enabled = False
                    btedit.Enabled = False
                    btdelete.Enabled = False
                    btaccept.Enabled = True
                    btcancel.Enabled = True
                Case "ACCEPT"
                    EnableMenu()
                Case "CANCEL"
                    EnableMenu()
                Case Else
                    EnableMenu()
            End Select

        Catch ex As Exception

        End Try
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            Call EDitEnable("ADD")
            FagAction = "ADD"
            Call DataEnableTrue()
            ' The boxes are emptied after they are unlocked, so a new row starts blank; txtID is
            ' left alone because the INSERT does not use it.
            Call txtClear()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        Try
            Call EDitEnable("EDIT")
            FagAction = "EDIT"
            ' The boxes keep the values from the last row click, and Accept updates the row whose
            ' LEAVEID is in txtID.
            Call DataEnableTrue()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Delete does not use FagAction. It asks for confirmation and deletes by txtID. If txtID is
    ''' empty or not numeric, CInt throws, the inner Catch swallows it and no row is removed.
    ''' </summary>
    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        Try
            Call EDitEnable("DELETE")
            Try
                If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
                    Try
                        If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                        Dim cmd As OleDbCommand = New OleDbCommand
                        Dim strSql As String = ""
                        strSql = "Delete From LEAVECLASS Where LEAVEID=" & CInt(txtID.Text)
                        cmd = New OleDbCommand(strSql, DBConn)
                        cmd.ExecuteNonQuery()
                        If DBConn.State = ConnectionState.Open Then DBConn.Close()
                    Catch ex As Exception

                    End Try
                End If
                ' The reload runs whether the user chose OK or Cancel.
                callValue()
            Catch ex As Exception

            End Try
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        Try
            Call EDitEnable("CANCEL")
            FagAction = ""
            ' The text stays in the boxes; they are only locked.
            Call DataEnableFlase()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        Try
            ' The leave code is required: without it nothing is saved and the hint Label3 shows.
            Label3.Visible = (txtcode.Text.Trim = "")
            If Label3.Visible Then Exit Sub
            Select Case FagAction
                Case "ADD"
                    Try
                        If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                        Dim cmd As OleDbCommand = New OleDbCommand
                        Dim strSql As String = ""
                        strSql = "INSERT INTO LEAVECLASS(LEAVENAME,REPORTSYMBOL)Values("
                        ' OleDb binds "?" placeholders by position, so the AddWithValue calls must
                        ' follow the column order LEAVENAME, REPORTSYMBOL; the "@" names are not
                        ' used for matching.
                        strSql = strSql & "? ,"
                        strSql = strSql & "? )"
                        cmd = New OleDbCommand(strSql, DBConn)
                        cmd.Parameters.AddWithValue("@LEAVENAME", txtname.Text)
                        cmd.Parameters.AddWithValue("@REPORTSYMBOL", txtcode.Text)
                        cmd.ExecuteNonQuery()
                        MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
                        ' The empty flag returns the buttons to browse state, which disables
                        ' Accept again.
                        Call EDitEnable("")
                        txtClear()
                        If DBConn.State = ConnectionState.Open Then DBConn.Close()
                        callValue()
                    Catch ex As Exception

                    End Try
                Case "EDIT"
                    Try
                        If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                        Dim cmd As OleDbCommand = New OleDbCommand
                        Dim strSql As String = ""
                        strSql = "Update  LEAVECLASS SET"
                        strSql = strSql & " LEAVENAME=? ,"
                        strSql = strSql & " REPORTSYMBOL=? "
                        ' The row ID is joined into the text as an integer. A non-numeric txtID
                        ' throws here, so the update and the success message are skipped.
                        strSql = strSql & " Where LEAVEID=" & CInt(txtID.Text.Trim)
                        cmd = New OleDbCommand(strSql, DBConn)
                        cmd.Parameters.AddWithValue("@LEAVENAME", txtname.Text)
                        cmd.Parameters.AddWithValue("@REPORTSYMBOL", txtcode.Text)
                        cmd.ExecuteNonQuery()
                        MsgBox(txtSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
                        Call EDitEnable("")
                        txtClear()
                        If DBConn.State = ConnectionState.Open Then DBConn.Close()
                        callValue()
                    Catch ex As Exception

                    End Try
            End Select
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtClear()
        Try
            txtcode.Text = ""
            txtname.Text = ""
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataEnableTrue()
        Try
            txtcode.Enabled = True
            txtname.Enabled = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub DataEnableFlase()
        Try
            txtcode.Enabled = False
            txtname.Enabled = False
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Reloads every row. The SELECT order fixes the T1 column indexes: 0 is REPORTSYMBOL, 1 is
    ''' LEAVENAME and 2 is LEAVEID. The headers below and T1_CellMouseClick rely on these indexes.
    ''' </summary>
    Private Sub callValue()
        Try

            Dim strSql As String = ""
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            strSql = "Select REPORTSYMBOL,LEAVENAME,LEAVEID from LEAVECLASS "
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(strSql, DBConn)
            Dim ds As DataSet = New DataSet
            da.Fill(ds, "Tdp")
            If DBConn.State = ConnectionState.Open Then DBConn.Close()
            ' The DataSource is replaced even when no rows come back, so a deleted last type
            ' leaves the grid.
            T1.DataSource = ds.Tables(0)
            ' Both branches set the same headers and hide column 2, so LEAVEID stays hidden even
            ' when the table is empty.
            If ds.Tables(0).Rows.Count <> 0 Then
                Me.T1.Columns(0).HeaderText = m153
                Me.T1.Columns(1).HeaderText = m154
                Me.T1.Columns(2).Visible = False
            Else
                Me.T1.Columns(0).HeaderText = m153
                Me.T1.Columns(1).HeaderText = m154
                Me.T1.Columns(2).Visible = False
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicking the header row gives a RowIndex of -1, so each Rows read throws and is swallowed
    ''' and the boxes keep their earlier values. Each copy has its own Try, so a failing cell does
    ''' not stop the others.
    ''' </summary>
    Private Sub T1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles T1.CellMouseClick
        Try
            Me.txtID.Text = Me.T1.Rows(e.RowIndex).Cells(2).Value
        Catch ex As Exception

        End Try
        Try
            Me.txtcode.Text = Me.T1.Rows(e.RowIndex).Cells(0).Value
        Catch ex As Exception

        End Try
        Try
            Me.txtname.Text = Me.T1.Rows(e.RowIndex).Cells(1).Value
        Catch ex As Exception

        End Try
    End Sub
End Class
