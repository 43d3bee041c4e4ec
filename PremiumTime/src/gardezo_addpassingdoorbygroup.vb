''' <summary>
''' Shows rows of ACUnlockComb in a grid, each with an ID, a name and up to five group choices
''' offered from ACGroup. Load and every button that changes data call TimeByGroup, which rebuilds
''' the grid from the database. Adding, saving and deleting are passed to shared methods of
''' gardezo_addpassingdoorgroup, which get the grid and the table and key names. A save or a
''' successful delete is followed by a reload, so the grid shows what the database now holds.
''' </summary>
Public Class gardezo_addpassingdoorbygroup

    ''' <summary>
    ''' Any exception is swallowed, so a failed load opens the form with an empty or partly filled
    ''' grid and no message.
    ''' </summary>
    Private Sub gardezo_addpassingdoorbygroup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call TimeByGroup()
        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' Three separate Try blocks clear the grid, build the combo columns and fill the rows, so a
    ''' failure in one does not stop the next.
    ''' </summary>
    Private Sub TimeByGroup()
        Try
            ' The rows and the combo columns of a previous call go, so the groups are read anew.
            DataGridView1.Rows.Clear()
            ' Removing index 2 again and again keeps only the first two columns. With seven
            ' columns, this takes five removals.
            While DataGridView1.Columns.Count > 2
                DataGridView1.Columns.RemoveAt(2)
            End While
        Catch ex As Exception

        End Try
        Try
            ' All five combo columns share one table. Value and display both use Columns(0), which
            ' is GroupID, so a cell shows the group ID and not its Name.
            Dim comboboxColumn1 As New DataGridViewComboBoxColumn
            Dim comboboxColumn2 As New DataGridViewComboBoxColumn
            Dim comboboxColumn3 As New DataGridViewComboBoxColumn
            Dim comboboxColumn4 As New DataGridViewComboBoxColumn
            Dim comboboxColumn5 As New DataGridViewComboBoxColumn
            Dim tbTimezone As New DataTable
            ' DataColumTimezone returns Nothing when ACGroup has no rows or the query fails.
            ' The first Columns(0) access then throws, the Catch swallows it, and no combo
            ' columns are added.
            tbTimezone = DataColumTimezone(tbTimezone)

            comboboxColumn1.HeaderText = "ตารางที่1"
            comboboxColumn1.DataSource = tbTimezone
            comboboxColumn1.ValueMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn1.DisplayMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The order of these Add calls gives the combo columns indices 2 to 6, which the row
            ' loop below maps to Group01 to Group05.
            Me.DataGridView1.Columns.Add(comboboxColumn1)

            comboboxColumn2.HeaderText = "ตารางที่2"
            comboboxColumn2.DataSource = tbTimezone
            comboboxColumn2.ValueMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn2.DisplayMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn2.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridView1.Columns.Add(comboboxColumn2)

            comboboxColumn3.HeaderText = "ตารางที่3"
            comboboxColumn3.DataSource = tbTimezone
            comboboxColumn3.ValueMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn3.DisplayMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn3.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridView1.Columns.Add(comboboxColumn3)


            comboboxColumn4.HeaderText = "ตารางที่4"
            comboboxColumn4.DataSource = tbTimezone
            comboboxColumn4.ValueMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn4.DisplayMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn4.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridView1.Columns.Add(comboboxColumn4)

            comboboxColumn5.HeaderText = "ตารางที่5"
            comboboxColumn5.DataSource = tbTimezone
            comboboxColumn5.ValueMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn5.DisplayMember = tbTimezone.Columns(0).ColumnName
            comboboxColumn5.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.DataGridView1.Columns.Add(comboboxColumn5)
        Catch ex As Exception

        End Try
        Try
            Dim sql As String
            sql = ""
            sql = "  SELECT *"
            sql = sql & " FROM ACUnlockComb Order by UnlockCombID ASC"
            Try

            Catch ex As Exception

            End Try
            ' The DataSet is new, so after Fill, Tables(0) is the "Tdp" table just read.
            Dim objAdapter1 As New OleDb.OleDbDataAdapter(sql, clsConn.DBConn)
            Dim objDataSet1 As DataSet = New DataSet()

            objAdapter1.Fill(objDataSet1, "Tdp")
            If objDataSet1.Tables(0).Rows.Count <> 0 Then
                For i As Integer = 0 To objDataSet1.Tables(0).Rows.Count - 1 Step +1
                    ' Each new row is addressed as Rows.Count - 1, the row just added.
                    Me.DataGridView1.Rows.Add()
                    Try
                        ' The ID and Name cells each have their own Try, so a missing field leaves
                        ' that cell blank and the row still gets its groups.
                        Me.DataGridView1.Item(0, (Me.DataGridView1.Rows.Count - 1)).Value = objDataSet1.Tables(0).Rows(i).Item("UnlockCombID").ToString()
                    Catch ex As Exception

                    End Try

                    Try
                        Me.DataGridView1.Item(1, (Me.DataGridView1.Rows.Count - 1)).Value = objDataSet1.Tables(0).Rows(i).Item("Name").ToString()
                    Catch ex As Exception

                    End Try
                    ' Cells 2 to 6 are the groups of columns Group01 to Group05.
                    For g As Integer = 2 To Me.DataGridView1.Columns.Count - 1
                        ' g - 1 builds the field name: g = 2 gives "Group01" and g = 6 gives
                        ' "Group05". If no combo columns were added, Columns.Count is 2 and this
                        ' loop does not run. A missing field throws to the outer Catch and ends
                        ' filling, keeping the rows already added.
                        Me.DataGridView1.Item(g, (Me.DataGridView1.Rows.Count - 1)).Value = objDataSet1.Tables(0).Rows(i).Item("Group0" & (g - 1))
                    Next


                Next

            Else
                ' The rows were already cleared above, so an empty ACUnlockComb leaves an empty
                ' grid.
                Me.DataGridView1.DataSource = Nothing
            End If
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The dt argument is never read; the caller's table is simply replaced by the returned one.
    ''' With no As clause, the function returns Object.
    ''' </summary>
    Public Function DataColumTimezone(ByVal dt As DataTable)
        Try
            Dim sql As String
            sql = ""
            sql = "  SELECT GroupID,Name"
            sql = sql & " FROM ACGroup Order by GroupID ASC"
            Try

            Catch ex As Exception

            End Try
            Dim objAdapter1 As New OleDb.OleDbDataAdapter(sql, clsConn.DBConn)
            Dim objDataSet1 As DataSet = New DataSet()

            objAdapter1.Fill(objDataSet1, "Tdp")
            ' When there are no rows, control falls through to End Function and the result is
            ' Nothing.
            If objDataSet1.Tables(0).Rows.Count <> 0 Then
                Return objDataSet1.Tables(0)
            End If
        Catch ex As Exception

        End Try
    End Function
    ''' <summary>
    ''' The grid is read again after this dialog closes, so it offers the groups as changed there.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try
            ' A new dialog is made on each click, and ShowDialog blocks until it closes.
            Dim f As New gardezo_addpassingdoorgroup
            f.ShowDialog()
            Call TimeByGroup()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A new row numbered one past the highest, for its name and groups to be filled in.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            gardezo_addpassingdoorgroup.AddRow(DataGridView1)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Try
            ' The names follow the grid's column order: index 0 UnlockCombID, 1 Name, then 2 to 6
            ' Group01 to Group05.
            gardezo_addpassingdoorgroup.SaveRows(DataGridView1, "ACUnlockComb", {"UnlockCombID", "Name", "Group01", "Group02", "Group03", "Group04", "Group05"})
            ' The message is reached only if SaveRows does not throw. Otherwise the exception's
            ' message is shown and the grid is not reloaded.
            MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
            Call TimeByGroup()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Try
            ' The grid is reloaded only when DeleteRow returns True.
            If gardezo_addpassingdoorgroup.DeleteRow(DataGridView1, "ACUnlockComb", "UnlockCombID") Then Call TimeByGroup()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Closes without calling SaveRows.
        Me.Close()
    End Sub


End Class
