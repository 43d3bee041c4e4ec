Imports System.Data.OleDb
''' <summary>
''' Door rights: the checked employees get, on the chosen terminal, up to three door time zones
''' (ACTimeZoneLog: Badgenumber, IDSUB, TableZone1 to TableZone3), as gardezo_addpassingdoorUpload
''' lists and sends them.
''' </summary>
Public Class gardezo_addpassingdoorsettinguser

    Private Sub gardezo_addpassingdoorsettinguser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The blank first item lets each combo start at index 0, meaning no zone; on save only
            ' ComboBox2 must be non-blank, and a blank ComboBox3 or ComboBox4 is stored as Null.
            Dim zones As New List(Of String)
            zones.Add("")
            For Each row As DataRow In FunctionMain.GetData("SELECT TimeZoneID FROM ACTimeZones ORDER BY TimeZoneID").Rows
                zones.Add(row("TimeZoneID").ToString)
            Next
            For Each cb As ComboBox In New ComboBox() {ComboBox2, ComboBox3, ComboBox4}
                cb.Items.AddRange(zones.ToArray)
                cb.SelectedIndex = 0
            Next
            ' DisplayMember and ValueMember are set before DataSource, so the binding uses them at
            ' once: the list shows the machine names and SelectedValue is the IDSUB.
            ComboBox1.DisplayMember = "MNameMachine"
            ComboBox1.ValueMember = "IDSUB"
            ComboBox1.DataSource = FunctionMain.GetData("SELECT IDSUB, MNameMachine FROM Menusubview ORDER BY Mnum")
            ' UserList reads ComboBox1.SelectedValue, so it runs only after the terminals are
            ' bound.
            Call UserList()
        Catch ex As Exception
        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only when the user picks a terminal, not by the binding
    ''' in Load, so the list is rebuilt once per choice.
    ''' </summary>
    Private Sub ComboBox1_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectionChangeCommitted
        Call UserList()
    End Sub

    ''' <summary>
    ''' Every employee, with the time zones the chosen terminal gives them.
    ''' </summary>
    Private Sub UserList()
        DataGridView1.Rows.Clear()
        Dim da As New OleDbDataAdapter("SELECT * FROM ACTimeZoneLog WHERE IDSUB=?", clsConn.DBConn)
        ' Val("" & ...) turns a missing selection into 0 rather than throwing, so the query then
        ' looks up IDSUB 0.
        da.SelectCommand.Parameters.AddWithValue("@IDSUB", CInt(Val("" & ComboBox1.SelectedValue)))
        Dim zones As New DataTable
        da.Fill(zones)
        ' Grid columns are 0 check box, 1 badge number, 2 name, then 3 to 5 the three zones; an
        ' employee with no row for this terminal keeps those cells empty.
        For Each row As DataRow In FunctionMain.GetData("SELECT Badgenumber, Name FROM USERINFO ORDER BY Badgenumber").Rows
            Dim i As Integer = DataGridView1.Rows.Add(False, row("Badgenumber").ToString, row("Name").ToString)
            ' Every zone row is scanned for each employee, and if several rows share a badge, the
            ' last one read fills the cells.
            For Each z As DataRow In zones.Rows
                If z("Badgenumber").ToString = row("Badgenumber").ToString Then
                    DataGridView1.Item(3, i).Value = z("TableZone1").ToString
                    DataGridView1.Item(4, i).Value = z("TableZone2").ToString
                    DataGridView1.Item(5, i).Value = z("TableZone3").ToString
                End If
            Next
        Next
    End Sub

    ''' <summary>
    ''' The badge numbers of the checked rows.
    ''' </summary>
    Private Function CheckedUsers() As List(Of String)
        ' EndEdit commits a check box that is still being edited, so the last click counts.
        DataGridView1.EndEdit()
        Dim list As New List(Of String)
        For Each r As DataGridViewRow In DataGridView1.Rows
            ' CBool of an unset cell gives False, so rows never ticked are skipped.
            If CBool(r.Cells(0).Value) Then list.Add(r.Cells(1).Value.ToString)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Refused until a terminal, the first time zone and at least one employee are chosen.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Dim users As List(Of String) = CheckedUsers()
            If ComboBox1.SelectedValue Is Nothing Or ComboBox2.Text = "" Or users.Count = 0 Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            ' For each badge the old row for this terminal is deleted before the new one is
            ' inserted, so this screen keeps at most one row per badge and terminal; rows for
            ' other terminals are not touched.
            For Each badge As String In users
                Call DeleteZones(badge)
                Dim cmd As New OleDbCommand("INSERT INTO ACTimeZoneLog (Badgenumber, IDSUB, TableZone1, TableZone2, TableZone3) VALUES (?, ?, ?, ?, ?)", clsConn.DBConn)
                cmd.Parameters.AddWithValue("@Badgenumber", badge)
                cmd.Parameters.AddWithValue("@IDSUB", CInt(ComboBox1.SelectedValue))
                ' CInt throws on text that is not a number, which ends the loop with the message
                ' below; badges handled earlier stay saved.
                cmd.Parameters.AddWithValue("@TableZone1", CInt(ComboBox2.Text))
                cmd.Parameters.AddWithValue("@TableZone2", If(ComboBox3.Text = "", DBNull.Value, CObj(CInt(ComboBox3.Text))))
                cmd.Parameters.AddWithValue("@TableZone3", If(ComboBox4.Text = "", DBNull.Value, CObj(CInt(ComboBox4.Text))))
                cmd.ExecuteNonQuery()
            Next
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            Call UserList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub DeleteZones(ByVal badge As String)
        ' Only the row for this badge on the chosen terminal is removed.
        Dim cmd As New OleDbCommand("DELETE FROM ACTimeZoneLog WHERE Badgenumber=? AND IDSUB=?", clsConn.DBConn)
        cmd.Parameters.AddWithValue("@Badgenumber", badge)
        cmd.Parameters.AddWithValue("@IDSUB", CInt(ComboBox1.SelectedValue))
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' The checked employees lose their time zones on the chosen terminal.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            Dim users As List(Of String) = CheckedUsers()
            If ComboBox1.SelectedValue Is Nothing Or users.Count = 0 Then
                MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
                Exit Sub
            End If
            ' One confirmation covers all the checked employees.
            If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) <> MsgBoxResult.Ok Then Exit Sub
            For Each badge As String In users
                Call DeleteZones(badge)
            Next
            Call UserList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Close()
    End Sub
End Class
