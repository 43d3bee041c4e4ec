Imports System.Data.OleDb
Imports System.Globalization

''' <summary>
''' Timetables (SCHCLASS): the working period, the windows in which the first and the last punch
''' of the day are taken, the minutes a late arrival or an early leave is let pass, and overtime
''' before and after work. Times are typed as HH:mm; the shifts (frm_Table) use them by weekday.
''' </summary>
Public Class Gardezo_Table
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' "ADD", "EDIT" or "". btaccept_Click acts only on "ADD" or "EDIT".
    ''' </summary>
    Dim FagAction As String = ""

    Private Sub Gardezo_Table_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m3
            Me.btadd.Text = m214
            Me.btedit.Text = m215
            Me.btdelete.Text = m216
            Me.btaccept.Text = m217
            Me.btcancel.Text = m218
        Catch ex As Exception
        End Try
        Try
            ' The form opens read-only: nothing can be typed until Add or Edit is pressed.
            EDitEnable("")
            callValue()
            DataEnable(False)
        Catch ex As Exception

        End Try
        Try
            ' Records the login user and this form's title through clsConn.InsertSystemLog; a
            ' failure there is ignored.
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' "ADD" and "EDIT" lock the other commands until Accept or Cancel is pressed.
    ''' </summary>
    Private Sub EDitEnable(ByVal Flag As String)
        ' Only the buttons change here, and callers set FagAction themselves. Any other flag, such
        ' as "CANCEL", restores the normal buttons.
        Dim bEdit As Boolean = (Flag = "ADD" Or Flag = "EDIT")
        btadd.Enabled = Not bEdit
        btedit.Enabled = Not bEdit
        btdelete.Enabled = Not bEdit
        btaccept.Enabled = bEdit
        btcancel.Enabled = bEdit
    End Sub

    Private Sub DataEnable(ByVal bFlag As Boolean)
        ' Only controls placed directly on the form are reached; controls inside a container are
        ' not.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is CheckBox Then c.Enabled = bFlag
        Next
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click
        Try
            EDitEnable("ADD")
            FagAction = "ADD"
            DataEnable(True)
            ' A new timetable starts from an ordinary day: 08:00-17:00, the first punch taken
            ' 06:00-10:00 and the last 16:00-20:00, no overtime.
            txtID.Text = ""
            txtname.Text = ""
            txtstart.Text = "08:00"
            txtend.Text = "17:00"
            txtlate.Text = "0"
            txtearly.Text = "0"
            txtin1.Text = "06:00"
            txtin2.Text = "10:00"
            txtout1.Text = "16:00"
            txtout2.Text = "20:00"
            ckbot.Checked = False
            ' The overtime windows get times even while unchecked, because btaccept_Click requires
            ' every time box to parse.
            txtbot1.Text = "06:00"
            txtbot2.Text = "08:00"
            ckaot.Checked = False
            txtaot1.Text = "17:30"
            txtaot2.Text = "20:00"
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btedit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btedit.Click
        ' txtID is filled only by clicking a grid row, so Edit and Delete need a row chosen first.
        If txtID.Text = "" Then
            MsgBox("Please select any before.", 0, HeaderMsg)
            Exit Sub
        End If
        EDitEnable("EDIT")
        FagAction = "EDIT"
        DataEnable(True)
    End Sub

    Private Sub btcancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btcancel.Click
        ' Values typed during the edit stay in the boxes until another row is clicked; the grid is
        ' not reloaded.
        EDitEnable("CANCEL")
        FagAction = ""
        DataEnable(False)
    End Sub

    Private Sub btdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btdelete.Click
        If txtID.Text = "" Then
            MsgBox("Please select any before.", 0, HeaderMsg)
            Exit Sub
        End If
        ' Errors from the delete are not shown, and the grid is reloaded even when the user
        ' cancels.
        If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) = MsgBoxResult.Ok Then
            Try
                If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
                Dim cmd As New OleDbCommand("Delete From SCHCLASS Where SCHCLASSID=?", DBConn)
                cmd.Parameters.AddWithValue("@SCHCLASSID", CInt(txtID.Text))
                cmd.ExecuteNonQuery()
                txtID.Text = ""
            Catch ex As Exception

            End Try
        End If
        callValue()
    End Sub

    ''' <summary>
    ''' Every time must read as H:mm and both grace periods as numbers, else nothing is saved. A
    ''' timetable left without a name is named by its working period.
    ''' </summary>
    Private Sub btaccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaccept.Click
        ' Pressing Accept outside Add or Edit does nothing.
        If FagAction <> "ADD" And FagAction <> "EDIT" Then Exit Sub
        Dim sTimes() As TextBox = {txtstart, txtend, txtin1, txtin2, txtout1, txtout2, txtbot1, txtbot2, txtaot1, txtaot2}
        Dim dTime As Date
        For Each t As TextBox In sTimes
            ' Both patterns need two minute digits. "8:05" is accepted and rewritten as "08:05",
            ' while "8:5" or "24:00" stops the save.
            If Not Date.TryParseExact(t.Text.Trim, {"H:mm", "HH:mm"}, CultureInfo.InvariantCulture, DateTimeStyles.None, dTime) Then
                MsgBox("Date / Time incorrect", MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            ' Rewriting the text gives every saved time, and the default name, a two-digit hour.
            t.Text = dTime.ToString("HH:mm")
        Next
        ' IsNumeric lets through values such as "2.5", which CInt below rounds to the nearest even
        ' whole number, 2.
        If Not IsNumeric(txtlate.Text) Or Not IsNumeric(txtearly.Text) Then
            MsgBox("Date / Time incorrect", MsgBoxStyle.OkOnly, HeaderMsg)
            Exit Sub
        End If
        ' With the defaults from btadd_Click this gives "08:00-17:00".
        If txtname.Text.Trim = "" Then txtname.Text = txtstart.Text & "-" & txtend.Text
        Try
            If DBConn.State = ConnectionState.Closed Then Call ConnectDBsql(DBConn)
            Dim strSql As String
            If FagAction = "ADD" Then
                strSql = "INSERT INTO SCHCLASS(SCHNAME,STARTTIME,ENDTIME,LATEMINUTES,EARLYMINUTES,CHECKINTIME1,CHECKINTIME2,"
                strSql &= "CHECKOUTTIME1,CHECKOUTTIME2,CBOT,BOT1,BOT2,CAOT,AOT1,AOT2)Values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
            Else
                strSql = "Update SCHCLASS SET SCHNAME=?,STARTTIME=?,ENDTIME=?,LATEMINUTES=?,EARLYMINUTES=?,CHECKINTIME1=?,CHECKINTIME2=?,"
                strSql &= "CHECKOUTTIME1=?,CHECKOUTTIME2=?,CBOT=?,BOT1=?,BOT2=?,CAOT=?,AOT1=?,AOT2=? Where SCHCLASSID=?"
            End If
            ' The ? placeholders are bound by position: the parameters follow the column list.
            Dim cmd As New OleDbCommand(strSql, DBConn)
            cmd.Parameters.AddWithValue("@SCHNAME", txtname.Text.Trim)
            cmd.Parameters.Add("@STARTTIME", SqlDbType.DateTime).Value = txtstart.Text
            cmd.Parameters.Add("@ENDTIME", SqlDbType.DateTime).Value = txtend.Text
            cmd.Parameters.AddWithValue("@LATEMINUTES", CInt(txtlate.Text))
            cmd.Parameters.AddWithValue("@EARLYMINUTES", CInt(txtearly.Text))
            cmd.Parameters.Add("@CHECKINTIME1", SqlDbType.DateTime).Value = txtin1.Text
            cmd.Parameters.Add("@CHECKINTIME2", SqlDbType.DateTime).Value = txtin2.Text
            cmd.Parameters.Add("@CHECKOUTTIME1", SqlDbType.DateTime).Value = txtout1.Text
            cmd.Parameters.Add("@CHECKOUTTIME2", SqlDbType.DateTime).Value = txtout2.Text
            ' Overtime flags are stored as 1 or 0, and T1_CellMouseClick treats only "1" as
            ' checked.
            cmd.Parameters.AddWithValue("@CBOT", If(ckbot.Checked, 1, 0))
            cmd.Parameters.Add("@BOT1", SqlDbType.DateTime).Value = txtbot1.Text
            cmd.Parameters.Add("@BOT2", SqlDbType.DateTime).Value = txtbot2.Text
            cmd.Parameters.AddWithValue("@CAOT", If(ckaot.Checked, 1, 0))
            cmd.Parameters.Add("@AOT1", SqlDbType.DateTime).Value = txtaot1.Text
            cmd.Parameters.Add("@AOT2", SqlDbType.DateTime).Value = txtaot2.Text
            ' The ID goes last because its placeholder is in the WHERE clause at the end of the
            ' UPDATE.
            If FagAction = "EDIT" Then cmd.Parameters.AddWithValue("@SCHCLASSID", CInt(txtID.Text))
            cmd.ExecuteNonQuery()
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            ' Edit mode ends only after a successful save. On failure the entries stay, so the
            ' user can try again.
            FagAction = ""
            EDitEnable("")
            DataEnable(False)
            callValue()
        Catch ex As Exception
            MsgBox(txtNonSuccess, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    ''' <summary>
    ''' Columns 0-2 (name, start, end) are shown; the rest stay hidden for T1_CellMouseClick.
    ''' </summary>
    Private Sub callValue()
        Try
            ' GetData returns Nothing when the query fails; Columns(0) below then throws and the
            ' grid is left without columns.
            Dim dt As DataTable = GetData("Select SCHNAME,STARTTIME,ENDTIME,SCHCLASSID,LATEMINUTES,EARLYMINUTES,CHECKINTIME1,CHECKINTIME2,CHECKOUTTIME1,CHECKOUTTIME2,CBOT,BOT1,BOT2,CAOT,AOT1,AOT2 from SCHCLASS order by SCHCLASSID")
            T1.DataSource = dt
            For i As Integer = 0 To T1.Columns.Count - 1
                ' The first three columns follow the SELECT order: SCHNAME, STARTTIME and ENDTIME.
                ' Among these, the HH:mm format changes only the two times; the name is text and
                ' is not affected.
                T1.Columns(i).Visible = i < 3
                T1.Columns(i).DefaultCellStyle.Format = "HH:mm"
            Next
            T1.Columns(0).HeaderText = Label1.Text
            T1.Columns(1).HeaderText = Label2.Text
            T1.Columns(2).HeaderText = Label3.Text
        Catch ex As Exception

        End Try
    End Sub

    Private Sub T1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles T1.CellMouseClick
        ' Clicks are ignored while adding or editing, so they can't overwrite unsaved input. A
        ' header click has RowIndex -1.
        If FagAction <> "" Or e.RowIndex < 0 Then Exit Sub
        Try
            ' Values are read from the bound row by column name, so the hidden columns supply what
            ' the grid doesn't show.
            Dim r As DataRowView = CType(T1.Rows(e.RowIndex).DataBoundItem, DataRowView)
            txtID.Text = r("SCHCLASSID").ToString
            txtname.Text = r("SCHNAME").ToString
            txtlate.Text = r("LATEMINUTES").ToString
            txtearly.Text = r("EARLYMINUTES").ToString
            ckbot.Checked = r("CBOT").ToString = "1"
            ckaot.Checked = r("CAOT").ToString = "1"
            For Each t As TextBox In {txtstart, txtend, txtin1, txtin2, txtout1, txtout2, txtbot1, txtbot2, txtaot1, txtaot2}
                ' Each time box's Tag must hold a column name, such as STARTTIME. A Tag that names
                ' no column throws, and the catch leaves the boxes part-filled.
                Dim v As Object = r(CStr(t.Tag))
                ' A null time shows as an empty box, which btaccept_Click refuses until a time is
                ' typed.
                t.Text = If(IsDBNull(v), "", Format(CDate(v), "HH:mm"))
            Next
        Catch ex As Exception

        End Try
    End Sub
End Class
