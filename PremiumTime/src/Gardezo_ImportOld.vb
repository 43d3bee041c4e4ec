Imports System.Data.OleDb
Imports System.IO
Imports System.Text

''' <summary>
''' Imports employees from a file in the layout Gardezo_ExportSelect writes of the employee grid:
''' a header row, then one employee a row in the grid's column order (badge number, code, name,
''' gender, title, home phone, birthday, start date, address, office phone, card, nationality,
''' province, postcode, department name). A known badge number is updated, a new one added.
''' </summary>
Public Class Gardezo_ImportOld
    Inherits System.Windows.Forms.Form

    Private Sub Gardezo_ImportOld_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = mdtext.m253
            Button1.Text = mdtext.m253
            Button2.Text = mdtext.m218
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        OpenFileDialog1.Filter = "Excel (*.xls)|*.xls|Text (*.txt)|*.txt"
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Function ReadRows(ByVal sPath As String) As List(Of String())
        Dim rows As New List(Of String())
        ' An extension starting with .xls covers both .xls and .xlsx, which are read through
        ' Excel. Any other file is read as tab-separated UTF-8 text.
        If Path.GetExtension(sPath).ToLower.StartsWith(".xls") Then
            Dim objExcel As New Excel.Application
            Dim oBook As Excel.Workbook = objExcel.Workbooks.Open(sPath)
            ' Rows are read up to the first empty one.
            Do
                ' Each row has fifteen cells, columns 1 to 15. rows.Count + 1 is the next sheet
                ' row, so the first pass reads row 1.
                Dim v(14) As String
                For c As Integer = 0 To 14
                    v(c) = Convert.ToString(objExcel.Cells(rows.Count + 1, c + 1).Value)
                Next
                ' A row whose 15 cells are all empty ends the read, so a blank row in the middle
                ' hides every row after it.
                If String.Concat(v) = "" Then Exit Do
                rows.Add(v)
            Loop
            oBook.Close()
            objExcel.Quit()
        Else
            For Each line As String In File.ReadAllLines(sPath, Encoding.UTF8)
                ' The 14 extra tabs give at least 15 fields, so a short line reads as blanks. For
                ' example, "7<tab>A" becomes 16 fields, with v(0) "7", v(1) "A" and the rest
                ' empty. Fields after the 15th are ignored.
                rows.Add((line & New String(ControlChars.Tab, 14)).Split(ControlChars.Tab))
            Next
        End If
        Return rows
    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text.Trim = "" Then Button3.PerformClick()
        If TextBox1.Text.Trim = "" Then Exit Sub
        Dim n As Integer = 0
        Try
            Dim rows As List(Of String()) = ReadRows(TextBox1.Text.Trim)
            ' Row 0 holds the headers.
            For i As Integer = 1 To rows.Count - 1
                Dim v() As String = rows(i)
                ' Rows without a badge number are skipped and not counted.
                If v(0).Trim = "" Then Continue For
                ' The two lists stay parallel: each column name pairs with the value at the same
                ' position. Fields 6, 7 and 14 are handled below.
                Dim cols As New List(Of String)(New String() {"Badgenumber", "SSN", "Name", "Gender", "TITLE", "FPHONE", "street", "OPHONE", "CardNo", "MINZU", "STATE", "ZIP"})
                Dim vals As New List(Of Object)(New Object() {v(0).Trim, v(1), v(2), v(3), v(4), v(5), v(8), v(9), v(10), v(11), v(12), v(13)})
                ' A date that doesn't parse is left out of the lists, so that column is not part
                ' of the save.
                If IsDate(v(6)) Then
                    cols.Add("BIRTHDAY")
                    vals.Add(CDate(v(6)))
                End If
                If IsDate(v(7)) Then
                    cols.Add("HIREDDAY")
                    vals.Add(CDate(v(7)))
                End If
                ' The department is matched by name, and the first match gives DEFAULTDEPTID. An
                ' unknown name leaves that column out.
                Dim da As New OleDbDataAdapter("SELECT DEPTID FROM DEPARTMENTS WHERE DEPTNAME = ?", clsConn.DBConn)
                da.SelectCommand.Parameters.AddWithValue("@DEPTNAME", v(14))
                Dim dt As New DataTable
                da.Fill(dt)
                If dt.Rows.Count <> 0 Then
                    cols.Add("DEFAULTDEPTID")
                    vals.Add(dt.Rows(0)("DEPTID"))
                End If
                Dim daU As New OleDbDataAdapter("SELECT USERID FROM USERINFO WHERE Badgenumber = ?", clsConn.DBConn)
                daU.SelectCommand.Parameters.AddWithValue("@Badgenumber", v(0).Trim)
                Dim dtU As New DataTable
                daU.Fill(dtU)
                ' The first argument is True when no employee has this badge number yet.
                frm_employee.SaveUserinfo(dtU.Rows.Count = 0, cols, vals)
                n += 1
            Next
        Catch ex As Exception
            ' An error stops the import at that row, after earlier rows have already gone to
            ' SaveUserinfo, and the form stays open.
            MsgBox(mdtext.txtNonSuccess & ": " & ex.Message, MsgBoxStyle.Exclamation, Varmoduls.HeaderMsg)
            Exit Sub
        End Try
        MsgBox(mdtext.txtSaveok & " (" & n & ")", MsgBoxStyle.OkOnly, Varmoduls.HeaderMsg)
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
