Imports System.Data.OleDb
''' <summary>
''' Groups of time zones (ACGroup): each a number, a name and up to three door time zones
''' (TimeZone1 to TimeZone3, numbers of ACTimeZones). gardezo_addpassingdoorbygroup edits its rows
''' through the Shared helpers below.
''' </summary>
Public Class gardezo_addpassingdoorgroup

    Private Sub gardezo_addpassingdoorgroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call GroupList()
        Catch ex As Exception
        End Try
        Try
            Call clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' The time zone columns offer "" (none) and each number of ACTimeZones.
    ''' </summary>
    Private Sub GroupList()
        DataGridView1.Rows.Clear()
        Dim zones As New List(Of String)
        zones.Add("")
        For Each row As DataRow In FunctionMain.GetData("SELECT TimeZoneID FROM ACTimeZones ORDER BY TimeZoneID").Rows
            zones.Add(row("TimeZoneID").ToString)
        Next
        For c As Integer = 2 To 4
            CType(DataGridView1.Columns(c), DataGridViewComboBoxColumn).Items.Clear()
            CType(DataGridView1.Columns(c), DataGridViewComboBoxColumn).Items.AddRange(zones.ToArray)
        Next
        For Each row As DataRow In FunctionMain.GetData("SELECT * FROM ACGroup ORDER BY GroupID").Rows
            Dim i As Integer = DataGridView1.Rows.Add(row("GroupID").ToString, row("Name").ToString)
            For c As Integer = 2 To 4
                Dim v As String = row("TimeZone" & (c - 1)).ToString
                If zones.Contains(v) Then DataGridView1.Item(c, i).Value = v
            Next
        Next
    End Sub

    ''' <summary>
    ''' Adds a row numbered one past the highest number in the grid's first column.
    ''' </summary>
    Friend Shared Sub AddRow(ByVal grid As DataGridView)
        Dim n As Integer = 0
        For Each r As DataGridViewRow In grid.Rows
            n = Math.Max(n, CInt(Val("" & r.Cells(0).Value)))
        Next
        Dim i As Integer = grid.Rows.Add()
        grid.Item(0, i).Value = (n + 1).ToString
        grid.CurrentCell = grid.Item(1, i)
    End Sub

    ''' <summary>
    ''' Writes each row of grid to table, cell i to column cols(i), the first being the number
    ''' that names the row; an empty cell is written as Null.
    ''' </summary>
    Friend Shared Sub SaveRows(ByVal grid As DataGridView, ByVal table As String, ByVal cols() As String)
        grid.EndEdit()
        For Each r As DataGridViewRow In grid.Rows
            Dim n As Integer = Math.Min(cols.Length, r.Cells.Count)
            Dim cmd As New OleDbCommand("DELETE FROM " & table & " WHERE " & cols(0) & "=?", clsConn.DBConn)
            cmd.Parameters.AddWithValue("@" & cols(0), CInt(r.Cells(0).Value))
            cmd.ExecuteNonQuery()
            Dim marks(n - 1) As String
            cmd = New OleDbCommand("", clsConn.DBConn)
            For i As Integer = 0 To n - 1
                marks(i) = "?"
                Dim v As Object = r.Cells(i).Value
                cmd.Parameters.AddWithValue("@" & cols(i), If(v Is Nothing OrElse v.ToString = "", DBNull.Value, v))
            Next
            cmd.CommandText = "INSERT INTO " & table & " (" & String.Join(",", cols, 0, n) & ") VALUES (" & String.Join(",", marks) & ")"
            cmd.ExecuteNonQuery()
        Next
    End Sub

    ''' <summary>
    ''' Deletes the row of table named by the selected row's number, once the user agrees.
    ''' </summary>
    Friend Shared Function DeleteRow(ByVal grid As DataGridView, ByVal table As String, ByVal key As String) As Boolean
        If grid.CurrentRow Is Nothing Then
            MsgBox(txtPleasSelect, MsgBoxStyle.OkOnly, HeaderMsg)
            Return False
        End If
        If MsgBox(txtDeletNow, MsgBoxStyle.OkCancel, HeaderMsg) <> MsgBoxResult.Ok Then Return False
        Dim cmd As New OleDbCommand("DELETE FROM " & table & " WHERE " & key & "=?", clsConn.DBConn)
        cmd.Parameters.AddWithValue("@" & key, CInt(grid.CurrentRow.Cells(0).Value))
        cmd.ExecuteNonQuery()
        Return True
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            AddRow(DataGridView1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            SaveRows(DataGridView1, "ACGroup", {"GroupID", "Name", "TimeZone1", "TimeZone2", "TimeZone3"})
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            Call GroupList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            If DeleteRow(DataGridView1, "ACGroup", "GroupID") Then Call GroupList()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Close()
    End Sub
End Class
