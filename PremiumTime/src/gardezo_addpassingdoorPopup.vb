' Edits one row of the ACTimeZones table: a name plus a start and end time for each weekday, shown
' in fourteen date-time pickers. The caller sets IDZone and eventZone before the form loads, since
' Load reads both fields to choose a mode. With eventZone 0 the user picks the zone number and
' Button1 inserts a new row; with eventZone 1 the number is fixed, bindv fills the controls from
' the stored row, and Button1 updates it. Pickers 1 to 12 hold Monday to Saturday in start/end
' pairs, and pickers 13 and 14 hold Sunday.
Imports System.Data.OleDb
Imports Microsoft.Win32
Public Class gardezo_addpassingdoorPopup
    ''' <summary>
    ''' Holds the zone number, used as the WHERE key in bindv and in the update, and as the combo
    ''' box index in edit mode.
    ''' </summary>
    Dim _idzone As Integer
    ''' <summary>
    ''' The String value is converted implicitly to Integer on assignment, so a non-numeric string
    ''' throws in the setter itself.
    ''' </summary>
    Public WriteOnly Property IDZone As String
        Set(ByVal value As String)
            _idzone = value
        End Set
    End Property
    Dim _idevent As Integer
    ''' <summary>
    ''' Also converted from String to Integer; Load treats any nonzero value as edit mode, but
    ''' Button1 acts only on 0 and 1.
    ''' </summary>
    Public WriteOnly Property eventZone As String
        Set(ByVal value As String)
            _idevent = value
        End Set
    End Property
    Private Sub gardezo_addpassingdoorPopup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A failure here is swallowed; both branches below set the selection again.
            ComboBox1.SelectedIndex = 0
        Catch ex As Exception
        End Try

        ' eventZone 0 is a new schedule whose number is picked in the combo box. Otherwise the
        ' number is fixed and the stored row is loaded.
        If _idevent = 0 Then
            ComboBox1.Enabled = True
            ComboBox1.SelectedIndex = 0
        Else
            ' Locking the combo keeps the shown number matched to _idzone, which the update uses
            ' as its key rather than the combo's selection.
            ComboBox1.Enabled = False
            ' Combo items are "0" to "31", so an IDZone above 31 throws here, outside any Try.
            ComboBox1.SelectedIndex = _idzone
            Try
                ' Load errors are ignored so the form still opens, with its controls at their
                ' designer defaults.
                bindv()
            Catch ex As Exception
            End Try
        End If
    End Sub
    Sub bindv()
        Try
            Dim strSql As String = ""
            strSql = "  SELECT *"
            strSql += " FROM ACTimeZones "
            ' _idzone is an Integer, so only digits reach the query text.
            strSql += "  Where TimeZoneID=" & _idzone
            Try
            Catch ex As Exception
            End Try
            ' Fill opens the connection itself if it is closed and returns it to that state
            ' afterwards.
            Dim adp As New OleDbDataAdapter(strSql, clsConn.DBConn)
            Dim ds As New DataSet
            adp.Fill(ds, "Tdp")
            ' No matching row leaves every control at its default, so editing a missing zone later
            ' runs an update that changes no rows.
            If ds.Tables(0).Rows.Count = 0 Then
            Else
                ' Each field sits in its own Try so a null or unconvertible column, or a time
                ' outside a picker's allowed range, skips only that control; Convert.ToDateTime
                ' throws on DBNull.
                Try
                    TextBox1.Text = ds.Tables(0).Rows(0)("name").ToString
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker1.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("MonStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker2.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("MonEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker3.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("TuesStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker4.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("TuesEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker5.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("WedStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker6.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("WedEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker7.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("ThursStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker8.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("ThursEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker9.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("FriStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker10.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("FriEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker11.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("SatStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker12.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("SatEnd"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker13.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("SunStart"))
                Catch ex As Exception
                End Try
                Try
                    DateTimePicker14.Value = Convert.ToDateTime(ds.Tables(0).Rows(0)("SunEnd"))
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try

    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Any eventZone other than 0 or 1 matches no case, so the click does nothing and the form
        ' stays open.
        Select Case _idevent
            Case 0
                Try
                    Dim cmd As OleDbCommand
                    Dim sql As String = ""
                    sql = "INSERT INTO ACTimeZones([TimeZoneID],[Name],[SunStart],[SunEnd],[MonStart],[MonEnd]"
                    sql += " ,[TuesStart],[TuesEnd],[WedStart],[WedEnd],[ThursStart],[ThursEnd],[FriStart],[FriEnd],[SatStart],[SatEnd])Values("
                    ' With no item selected, SelectedItem is Nothing and the exception ends the
                    ' insert with its message, the dialog still open.
                    sql += "" & CInt(ComboBox1.SelectedItem.ToString) & " ,"
                    ' The name goes in as a positional parameter; OleDb binds "?" markers by
                    ' order, so the "@Name" label added below is not matched by name.
                    sql += "? ,"
                    ' Values follow the column list, which starts with Sunday, so pickers 13 and
                    ' 14 come first and pickers 1 to 12 follow. Each time is written as a #...#
                    ' date literal built from the DateTime's default string form.
                    sql += "#" & Convert.ToDateTime(DateTimePicker13.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker14.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker1.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker2.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker3.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker4.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker5.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker6.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker7.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker8.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker9.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker10.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker11.Value) & "# ,"
                    sql += "#" & Convert.ToDateTime(DateTimePicker12.Value) & "# )"
                    Try
                    Catch ex As Exception
                    End Try

                    ' ExecuteNonQuery needs clsConn.DBConn already open; otherwise it throws and
                    ' the catch shows the message.
                    cmd = New OleDbCommand(sql, clsConn.DBConn)
                    cmd.Parameters.AddWithValue("@Name", TextBox1.Text)
                    ' The message and Close run only when the command succeeds. A failure shows
                    ' its message and the dialog stays open.
                    cmd.ExecuteNonQuery()
                    MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, HeaderMsg)
                    Me.Close()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
                End Try

            Case 1
                Try
                    Dim cmd2 As OleDbCommand
                    Dim sql As String = ""
                    sql = "Update ACTimeZones SET"
                    ' Name is the only parameter, again bound by position to the value added
                    ' below; the times use the same #...# literal form as the insert.
                    sql += " [Name]=?,"
                    sql += " [SunStart]=#" & DateTimePicker13.Value & "#,"
                    sql += " [SunEnd]=#" & DateTimePicker14.Value & "#,"
                    sql += " [MonStart]=#" & DateTimePicker1.Value & "#,"
                    sql += " [MonEnd]=#" & DateTimePicker2.Value & "#,"
                    sql += " [TuesStart]=#" & DateTimePicker3.Value & "#,"
                    sql += " [TuesEnd]=#" & DateTimePicker4.Value & "#,"
                    sql += " [WedStart]=#" & DateTimePicker5.Value & "#,"
                    sql += " [WedEnd]=#" & DateTimePicker6.Value & "#,"
                    sql += " [ThursStart]=#" & DateTimePicker7.Value & "#,"
                    sql += " [ThursEnd]=#" & DateTimePicker8.Value & "#,"
                    sql += " [FriStart]=#" & DateTimePicker9.Value & "#,"
                    sql += " [FriEnd]=#" & DateTimePicker10.Value & "#,"
                    sql += " [SatStart]=#" & DateTimePicker11.Value & "#,"
                    sql += " [SatEnd]=#" & DateTimePicker12.Value & "#"
                    ' The key is _idzone, not the combo, so the row's TimeZoneID itself never
                    ' changes.
                    sql += " Where TimeZoneID=" & _idzone
                    Try
                    Catch ex As Exception
                    End Try

                    cmd2 = New OleDbCommand(sql, clsConn.DBConn)
                    cmd2.Parameters.AddWithValue("@Name", TextBox1.Text)
                    ' An update that matches no row still succeeds with zero rows affected and
                    ' shows the success message.
                    cmd2.ExecuteNonQuery()
                    MsgBox(mdtext.txtOperationTH, MsgBoxStyle.OkOnly, HeaderMsg)
                    Me.Close()

                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
                End Try
        End Select

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' Closes without writing anything, so edits in the controls are discarded.
            Me.Close()
        Catch ex As Exception
        End Try
    End Sub
End Class
