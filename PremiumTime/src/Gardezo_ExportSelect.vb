Imports System.IO
Imports System.Text

Public Class Gardezo_ExportSelect
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The grid the caller hands over. Its visible columns are saved as they stand, headers in
    ''' the first row, one grid row a line.
    ''' </summary>
    Public dgviewexcel As DataGridView

    Private Sub Gardezo_ExportSelect_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = mdtext.m121
            Button1.Text = mdtext.m217
            Button2.Text = mdtext.m218
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The filter follows the chosen format, so the suggested extension matches what
        ' Button1_Click writes.
        SaveFileDialog1.Filter = If(RadioButton1.Checked, "Excel (*.xls)|*.xls", "Text (*.txt)|*.txt")
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' With no path typed, the save dialog is offered once. Cancelling it ends the export with
        ' nothing written.
        If TextBox1.Text.Trim = "" Then Button3.PerformClick()
        If TextBox1.Text.Trim = "" Then Exit Sub
        Dim cols As New List(Of DataGridViewColumn)
        ' Hidden columns are skipped. Columns come in the collection's order, not the order in
        ' which they may be displayed.
        For Each c As DataGridViewColumn In dgviewexcel.Columns
            If c.Visible Then cols.Add(c)
        Next
        Dim rows As New List(Of DataGridViewRow)
        For Each r As DataGridViewRow In dgviewexcel.Rows
            ' The grid's blank entry row for new data is left out.
            If Not r.IsNewRow Then rows.Add(r)
        Next
        Try
            If RadioButton1.Checked Then
                Dim objExcel As New Excel.Application
                Dim oBook As Excel.Workbook = objExcel.Workbooks.Add
                ' Excel's Cells is 1-based. For example, 3 visible columns and 10 rows fill
                ' columns 1-3 and sheet rows 1-11 of the new workbook's active sheet.
                For j As Integer = 0 To cols.Count - 1
                    objExcel.Cells(1, j + 1) = cols(j).HeaderText
                    For i As Integer = 0 To rows.Count - 1
                        ' Data goes under the header row: grid row 0 to sheet row 2.
                        objExcel.Cells(i + 2, j + 1) = rows(i).Cells(cols(j).Index).Value
                    Next
                Next
                oBook.SaveAs(TextBox1.Text.Trim)
                oBook.Close()
                objExcel.Quit()
            Else
                Dim lines As New List(Of String)
                ' Fields are tab-separated, one grid row a line, and Convert.ToString turns a null
                ' cell into an empty field. The file is written as UTF-8 without a byte-order
                ' mark.
                lines.Add(String.Join(vbTab, cols.Select(Function(c) c.HeaderText)))
                For Each r As DataGridViewRow In rows
                    lines.Add(String.Join(vbTab, cols.Select(Function(c) Convert.ToString(r.Cells(c.Index).Value))))
                Next
                File.WriteAllLines(TextBox1.Text.Trim, lines, New UTF8Encoding(False))
            End If
        Catch ex As Exception
            ' On any failure the form stays open and the success message is not shown.
            MsgBox(mdtext.txtNonSuccess & ": " & ex.Message, MsgBoxStyle.Exclamation, Varmoduls.HeaderMsg)
            Exit Sub
        End Try
        MsgBox(mdtext.txtSaveok, MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
