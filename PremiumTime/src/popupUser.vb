''' <summary>
''' Lists users whose SECURITYFLAGS is below 1, with badge number, name and department, and marks a
''' user by setting that flag to '1' when their row is double-clicked. On load the form sets its
''' caption, fills the grid and writes a system log entry, in that order. Each step sits in its own
''' Try, so a failure is swallowed and the later steps still run. Both the query and the update use
''' the shared connection in clsConn.DBConn.
''' </summary>
Public Class popupUser

    Private Sub popupUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Text = m222
        Catch ex As Exception
        End Try
        Try
            USERView()
        Catch ex As Exception
        End Try
        Try
            ' The log entry takes Me.Text, so the caption has to be set first.
            clsConn.InsertSystemLog(My.Settings.USerNameLogin, Me.Text, USerBagLogin)
        Catch ex As Exception
        End Try
    End Sub
    Private Sub USERView()
        Try
            ' Clearing first keeps a repeated call from appending duplicate rows.
            DataGridView1.Rows.Clear()
        Catch ex As Exception
        End Try

        Try


            Dim strsql As String = ""
            Dim Da As OleDb.OleDbDataAdapter
            Dim Ds As DataSet
            Try

            Catch ex As Exception
            End Try

            strsql = " SELECT  USERINFO.Badgenumber, USERINFO.SSN, USERINFO.Name, DEPARTMENTS.DEPTNAME"
            strsql = strsql & " FROM DEPARTMENTS INNER JOIN"
            ' Being an inner join, users whose DEFAULTDEPTID matches no department are left out of
            ' the list.
            strsql = strsql & " USERINFO ON DEPARTMENTS.DEPTID = USERINFO.DEFAULTDEPTID"
            ' Only users not yet flagged are listed, so anyone marked by the double-click drops
            ' off the next time the list is loaded.
            strsql = strsql & " WHERE  USERINFO.SECURITYFLAGS < 1  "
                Da = New OleDb.OleDbDataAdapter(strsql, clsConn.DBConn)
                Ds = New DataSet
                Da.Fill(Ds, "Tdp")
                If Ds.Tables(0).Rows.Count <> 0 Then
                    For i As Integer = 0 To Ds.Tables(0).Rows.Count - 1
                        ' Each value goes into the row just added: badge number in column 0, name
                        ' in column 1, department in column 2. SSN is selected but never shown.
                        DataGridView1.Rows.Add()
                        Try
                            DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = Ds.Tables(0).Rows(i).Item("Badgenumber").ToString
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = Ds.Tables(0).Rows(i).Item("Name").ToString
                        Catch ex As Exception
                        End Try

                        Try
                            DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = Ds.Tables(0).Rows(i).Item("DEPTNAME").ToString
                        Catch ex As Exception
                        End Try
                    Next
                    With DataGridView1
                        .Columns(0).HeaderText = m223   'Personnel ID
                        .Columns(1).HeaderText = m160   '"ชื่อ - สกุล"
                        .Columns(2).HeaderText = m221    'Department
                    End With
                Else
                    ' Headers are also set on an empty result, so the grid still shows labelled
                    ' columns.
                    With DataGridView1
                        .Columns(0).HeaderText = m223   'Personnel ID
                        .Columns(1).HeaderText = m160   '"ชื่อ - สกุล"
                        .Columns(2).HeaderText = m221    'Department
                    End With
                End If

        Catch ex As Exception
            ' On a query failure the message is shown, and any rows added before the failure stay
            ' in the grid.
            MsgBox(ex.Message, MsgBoxStyle.Critical, HeaderMsg)
        End Try
    End Sub


    ''' <summary>
    ''' Double-clicking the header row gives RowIndex -1 and is ignored. A failed update shows
    ''' the error and leaves the window open with nothing saved.
    ''' </summary>
    Private Sub DataGridView1_CellMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.CellMouseDoubleClick
        Try
            Try
               
                If e.RowIndex < 0 Then Exit Sub
                Dim cmd As New OleDb.OleDbCommand
                Dim strsql As String = ""
                strsql = ""
                strsql = "Update  USERINFO SET"
                strsql = strsql & " SECURITYFLAGS='1' "
                strsql = strsql & " Where Badgenumber=?"
                cmd = New OleDb.OleDbCommand(strsql, clsConn.DBConn)
                ' OleDb binds ? placeholders by position, not by name. Appending "" turns a
                ' Nothing cell into a string, so CStr does not fail.
                cmd.Parameters.AddWithValue("@Badgenumber", CStr(DataGridView1.Rows(e.RowIndex).Cells(0).Value & ""))
                ' ExecuteNonQuery needs the shared connection to be open already, whereas Fill
                ' opens a closed connection by itself.
                cmd.ExecuteNonQuery()
                MsgBox(txtSaveok, MsgBoxStyle.OkOnly, HeaderMsg)
                Me.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, HeaderMsg)
            End Try
        Catch ex As Exception

        End Try
    End Sub

   
End Class
