' Manages an employee's fingerprint template records and search on this form. The delete handler
' collects the TEMPLATEID values of the rows selected in DataGridView1. It removes each matching
' TEMPLATE row for the badge number in txtidmachine, then calls SearchFingerEmployee to reload the
' grid from the database. The camera handler shows a capture dialog and moves the image it leaves
' in the shared ImgOnWebCam into PictureBox1. The search handler walks DataGridView2, selects rows
' whose chosen column equals TextBox1, and shows their details.
Imports System.Data.OleDb
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths
#Disable Warning BC42105 ' Function doesn't return a value on all code paths

Partial Public Class frm_employee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ComboBox3's selected index (0, 1 or 2) picks which DataGridView2 column Button5_Click
    ''' compares against the text in TextBox1; DataGridView1 holds one template per row with
    ''' TEMPLATEID in column 0.
    ''' </summary>
    Friend WithEvents ComboBox3 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView

    '-------------------------------
#Region " Trnsformation des Cartes...."

    '-------------------------------------------------------------

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' ShowDialog blocks until the capture window closes, so ImgOnWebCam is read only after the
        ' dialog has had its chance to set it.
        Try
            Dim Camera As Gardezo_camera
            Camera = New Gardezo_camera
            Camera.ShowDialog()
        Catch ex As Exception
        End Try
        Try
            With PictureBox1
                .Image = ImgOnWebCam
                ' Clearing the shared image means a later call starts without the previous
                ' capture.
                ImgOnWebCam = Nothing
            End With

        Catch ex As Exception

        End Try

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            PictureBox1.Image = Nothing
        Catch ex As Exception
            Dim sss As String
            sss = ex.Message
        End Try
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim i As Integer
        Dim UserIDSec As String
        Dim CNCMD As OleDb.OleDbCommand
        Try

            ' Builds a comma-terminated list of column 0 values of the selected rows, e.g. two
            ' selected rows with ids 12 and 15 give "12,15,".
            For i = 0 To DataGridView1.SelectedRows.Count - 1
                UserIDSec = UserIDSec + (DataGridView1.SelectedRows.Item(i).Cells(0).Value) & ","
            Next
        Catch ex As Exception
        End Try

        Try
            If MsgBox(mdtext.txtDeletNow & HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then

                Dim A() As String
                Dim idx As Integer
                ' The trailing comma makes the last element empty ("12,15," splits into "12",
                ' "15", ""), which the check below skips.
                A = Split(UserIDSec, ",")
                For idx = 0 To UBound(A)
                    If A(idx) <> "" Then
                        Try
                            CNCMD = New OleDb.OleDbCommand
                            Dim SQl As String = ""
                            ' CInt throws on a non-numeric id; the inner Catch shows the message
                            ' and the loop goes on to the next id.
                            SQl = "Delete From [TEMPLATE] Where [TEMPLATEID]=" & CInt(A(idx))
                            ' Also matching the badge number limits each delete to templates of
                            ' the employee currently shown.
                            SQl = SQl & " and [Badgenumber]=?"
                            CNCMD = New OleDb.OleDbCommand(SQl, DBConn)
                            CNCMD.Parameters.AddWithValue("@Badgenumber", txtidmachine.Text.Trim)
                            CNCMD.ExecuteNonQuery()
                        Catch ex As Exception
                            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
                        End Try
                    End If

                Next

            End If
        Catch ex As Exception
        End Try
        Try
            ' The grid is reloaded whether the user confirmed or cancelled, so it always reflects
            ' the table.
            SearchFingerEmployee(txtidmachine.Text.Trim)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Fills DataGridView1 with one row per TEMPLATE record for the given badge, ordered by
    ''' FINGERID, and localizes the column headers first.
    ''' </summary>
    Private Function SearchFingerEmployee(ByVal bgen As String) As Boolean
        Try
            DataGridView1.Columns(1).HeaderText = mdtext.m303
            DataGridView1.Columns(2).HeaderText = mdtext.m224
        Catch ex As Exception
        End Try

        Try
            ' Rows are cleared before reloading so repeated searches do not append onto earlier
            ' results.
            DataGridView1.Rows.Clear()
            DataGridView1.Refresh()
        Catch ex As Exception
        End Try

        Try
            Dim Sq As String = ""

            Sq = "   SELECT *"
            Sq &= " FROM TEMPLATE"
            ' OleDb binds "?" placeholders by position, so the parameter name added below is not
            ' what matches it.
            Sq &= " Where Badgenumber= ? ORDER BY FINGERID ASC"
            Dim CMD As New OleDb.OleDbDataAdapter(Sq, DBConn)
            CMD.SelectCommand.Parameters.AddWithValue("@Badgenumber", bgen)
            Dim DataT As New DataSet
            Dim i As Integer = 0
            CMD.Fill(DataT, "Tdp")
            If DataT.Tables(0).Rows.Count <> 0 Then

                For i = 0 To DataT.Tables(0).Rows.Count - 1

                    DataGridView1.Rows.Add()
                    ' Each cell is filled in its own Try, so a missing or failing column leaves
                    ' only that cell empty rather than stopping the load.
                    Try
                        DataGridView1.Item(0, DataGridView1.Rows.Count - 1).Value = DataT.Tables(0).Rows(i).Item("TEMPLATEID").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        ' Column 1 shows the finger number behind the localized label, e.g. the
                        ' m303 text followed by ": 3".
                        DataGridView1.Item(1, DataGridView1.Rows.Count - 1).Value = mdtext.m303 & ": " & DataT.Tables(0).Rows(i).Item("FINGERID").ToString
                    Catch ex As Exception

                    End Try
                    Try
                        DataGridView1.Item(2, DataGridView1.Rows.Count - 1).Value = DataT.Tables(0).Rows(i).Item("MachineNumber").ToString
                    Catch ex As Exception

                    End Try

                Next
            Else
                DataGridView1.DataSource = Nothing
            End If


        Catch ex As Exception
            ' Query or connection failures are shown to the user; rows already added stay in the
            ' grid.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "")
        End Try
    End Function

#End Region


    ''' <summary>
    ''' Every matching row is processed in turn, so when several rows match, the last one ends up
    ''' selected, and DetailEmployee runs once per match with that row's column 0 value.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Try

            Dim DataGR As DataGridViewRow
            Dim i As Integer = 0
            For Each DataGR In DataGridView2.Rows
                Select Case ComboBox3.SelectedIndex

                    Case 0
                        ' The comparison is an exact, case-sensitive string match; a cell with no
                        ' value throws at ToString and the outer Catch ends the whole search.
                        If DataGridView2.Rows(i).Cells(0).Value.ToString = TextBox1.Text Then
                            If i > -1 Then
                                DataGridView2.ClearSelection()
                                DataGridView2.Rows(i).Selected = True
                                ' Setting CurrentCell to column 1 of the match moves the grid's
                                ' focus to that row.
                                DataGridView2.CurrentCell = DataGridView2(1, i)
                                Try
                                    DetailEmployee(DataGridView2.Rows(i).Cells(0).Value.ToString)
                                Catch ex As Exception

                                End Try
                            End If

                        End If

                    Case 1
                        If DataGridView2.Rows(i).Cells(1).Value.ToString = TextBox1.Text Then
                            If i > -1 Then
                                DataGridView2.ClearSelection()
                                DataGridView2.Rows(i).Selected = True
                                DataGridView2.CurrentCell = DataGridView2(1, i)
                                Try
                                    DetailEmployee(DataGridView2.Rows(i).Cells(0).Value.ToString)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    Case 2
                        If DataGridView2.Rows(i).Cells(2).Value.ToString = TextBox1.Text Then
                            If i > -1 Then
                                DataGridView2.ClearSelection()
                                DataGridView2.Rows(i).Selected = True
                                DataGridView2.CurrentCell = DataGridView2(1, i)
                                Try
                                    DetailEmployee(DataGridView2.Rows(i).Cells(0).Value.ToString)
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                End Select
                ' i tracks the index of DataGR, since the cases address rows through
                ' DataGridView2.Rows(i).
                i = i + 1
            Next


        Catch ex As Exception

        End Try
    End Sub

End Class
