' Exports the rows of the dgv grid to a new Excel workbook through COM automation, saves it at the
' given path and leaves Excel visible. TestExport writes only the grid columns whose header text
' matches an entry in ListBox2, in ListBox2 order. It reformats the first grid column as a padded
' number and grid column 4 as a date, using the date fields declared between the methods to hold
' each row's parsed values. ExportToExcel copies every column through an intermediate DataTable.
' Both set the calling thread's culture to en-US before adding the workbook, delete any file at
' the path before SaveAs, and pass their COM references to releaseObject in Finally.
Imports System.IO
Imports System.Data.OleDb
Imports System.Math
Imports System.Threading

Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Used only by TestExport, which shows it while rows are written and hides it afterwards.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar

    ''' <summary>
    ''' Row 1 of the sheet holds the ListBox2 entries; grid row i goes to sheet row i + 2, and
    ''' ListBox2 entry j gives sheet column j + 1. For example, if entry 0 matches grid column 3,
    ''' that grid column lands in sheet column 1. Errors in a single cell are swallowed, so that
    ''' cell stays empty, while errors elsewhere are rethrown to the caller.
    ''' </summary>
    Private Function TestExport(ByVal path As String) As Boolean

        Dim correctPathName As Boolean
        Dim objExcel As New Excel.Application
        Dim backthread As System.Threading.Thread

        'Save currentThread
        backthread = System.Threading.Thread.CurrentThread
        'แก้ไข Thread 
        backthread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

        ' The en-US culture set just above is never restored here, so it stays on this thread. It
        ' also governs the ParseExact calls below, which pass Nothing as the format provider.
        Dim oBook As Excel.Workbook = objExcel.Workbooks.Add
        Dim oSheet As Excel.Worksheet = oBook.ActiveSheet

        Try
            Dim str(dgv.Rows.Count - 1) As String
            Dim mystr As String = ""
            Dim xRow As Integer = 0
            Dim xCol As Integer = 0
            For i As Integer = 0 To ListBox2.Items.Count - 1
                ' The "@" number format marks a cell as text, so Excel keeps the value as written
                ' instead of converting it to a number or date.
                objExcel.Cells(1, i + 1).NumberFormat = "@"
                objExcel.Cells(1, i + 1) = ListBox2.Items(i).ToString
            Next
            xRow = 0

            ProgressBar1.Visible = True
            ' Value grows by one for each finished grid row, so it reaches Maximum exactly when
            ' the last row is written.
            ProgressBar1.Maximum = dgv.Rows.Count
            ProgressBar1.Value = 0

            For i As Integer = 0 To dgv.Rows.Count - 1
                For j As Integer = 0 To ListBox2.Items.Count - 1
                    For k As Integer = 0 To dgv.ColumnCount - 1
                        Try
                            ' A ListBox2 entry that matches no grid header leaves its sheet column
                            ' empty. If two grid columns share the same header, both write the
                            ' same cell and the later column wins.
                            If ListBox2.Items(j).ToString.Equals(dgv.Columns(k).HeaderText) Then
                                xRow = j + 1
                                objExcel.Cells(i + 2, xRow).NumberFormat = "@"
                                ' The first grid column is converted to an integer and formatted
                                ' with "#" followed by the TextBox4 text. With "00000" the format
                                ' is "#00000", so 42 becomes "00042". A value that does not
                                ' convert leaves the cell empty.
                                If k = 0 Then
                                    Try
                                        objExcel.Cells(i + 2, xRow) = CInt(dgv.Rows(i).Cells(k).Value).ToString("#" + TextBox4.Text.Trim)
                                    Catch ex As Exception

                                    End Try
                                ElseIf k = 4 And _td <> 1 Then
                                    ' Grid column index 4 gets date handling unless _td equals 1;
                                    ' in that case it falls through to the plain copy below.
                                    Try
                                        ' The date format comes from TextBox6 when CheckBox2 is
                                        ' unchecked and from TextBox2 when it is checked. When Tag
                                        ' is 2, only the date part is kept.
                                        If CheckBox2.Checked = False Then
                                            If Me.Tag = 2 Then
                                                dateFormat = TextBox6.Text
                                                ' The date part is the TextBox6 format up to its
                                                ' first "h" or "H", trimmed: "dd/MM/yyyy HH:mm"
                                                ' gives "dd/MM/yyyy". With no "h", InStr returns 0
                                                ' and the whole format is kept.
                                                If InStr(TextBox6.Text, "h", CompareMethod.Text) > 0 Then dateFormat = Trim(dateFormat.Substring(0, InStr(TextBox6.Text, "h", CompareMethod.Text) - 1))
                                                Try
                                                    ' The plain "dd/MM/yyyy" pattern is tried first. A
                                                    ' value that also carries a time such as 7:30:00
                                                    ' makes it throw and then matches the second
                                                    ' pattern. If both patterns fail, the outer Catch
                                                    ' clears both strings.
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy", Nothing)
                                                Catch ex As Exception
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                ' Dropping the time with .Date and cutting the
                                                ' format at its first "h" together make the output
                                                ' contain the date alone.
                                                strDateExport = dateExport.Date.ToString(dateFormat)
                                            Else
                                                dateFormat = TextBox6.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy", Nothing)
                                                Catch ex As Exception
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                strDateExport = dateExport.ToString(dateFormat)
                                            End If
                                        Else
                                            If Me.Tag = 2 Then
                                                dateFormat = TextBox2.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy", Nothing)
                                                Catch ex As Exception
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                strDateExport = dateExport.Date.ToString(dateFormat)
                                            Else
                                                dateFormat = TextBox2.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy", Nothing)
                                                Catch ex As Exception
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(k).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                strDateExport = dateExport.ToString(dateFormat)
                                                ' Only this branch sets strTimeExport, and only the
                                                ' write at 112, which is reached on the same
                                                ' CheckBox2 and Tag condition, reads it.
                                                strTimeExport = dateExport.ToString(comboBox2.Text)
                                            End If
                                        End If

                                    Catch ex As Exception
                                        strDateExport = ""
                                        strTimeExport = ""
                                    End Try

                                    ' Unchecked, or checked with Tag 2, writes the date alone.
                                    ' Otherwise the date and time are joined by one space, so a
                                    ' TextBox2 of "dd/MM/yyyy" and a comboBox2 of "HH:mm" give
                                    ' text shaped like "dd/MM/yyyy HH:mm".
                                    If CheckBox2.Checked = False Then
                                        objExcel.Cells(i + 2, xRow) = strDateExport
                                    Else
                                        Try
                                            If Me.Tag = 2 Then
                                                objExcel.Cells(i + 2, xRow) = strDateExport
                                            Else
                                                objExcel.Cells(i + 2, xRow) = strDateExport + " " + strTimeExport
                                            End If
                                        Catch ex As Exception

                                        End Try
                                    End If
                                Else
                                    ' Every other matched column is copied as its raw cell value
                                    ' into a cell already set to text format.
                                    objExcel.Cells(i + 2, xRow) = dgv.Rows(i).Cells(k).Value
                                End If
                            End If
                        Catch ex As Exception
                        End Try
                    Next
                Next
                xRow = 0
                ProgressBar1.Value += 1
            Next
            ProgressBar1.Visible = False
            ' AutoFit runs after all values are in place so the column widths match their final
            ' content.
            oSheet.Columns.AutoFit()
            correctPathName = False

            Try
                ' OpenWrite creates the file when it is missing, so a successful call leaves a
                ' file that the next step deletes.
                Dim FS As System.IO.FileStream = IO.File.OpenWrite(path)
                FS.Close()
            Catch ex As Exception
                correctPathName = False
            End Try

            ' Deleting first means SaveAs never finds an existing file at the path. A locked file
            ' makes Delete throw, and the outer Catch then rethrows.
            If IO.File.Exists(path) Then
                IO.File.Delete(path)
            End If

            oBook.SaveAs(path)

            objExcel.Visible = True

        Catch ex As Exception
            'excel ถูกยกเลิก
            Throw
        Finally
            ' This block runs after both a successful save and a rethrown exception.
            releaseObject(objExcel)
            releaseObject(oBook)
            releaseObject(oSheet)
        End Try

    End Function
    ''' <summary>
    ''' These fields are shared by all rows. When parsing throws, the date and time strings are
    ''' cleared, so that row's date cell is written empty.
    ''' </summary>
    Dim dateExport As DateTime
    Dim strTimeExport As String
    Dim strDateExport As String
    Dim dateFormat As String
    ''' <summary>
    ''' Returns early, before Excel is started, when the grid has no columns or no rows. Any
    ''' exception inside the Try is swallowed by the empty Catch, so the caller sees no error.
    ''' </summary>
    Private Function ExportToExcel(ByVal path As String) As Boolean
        Dim objExcel As Excel.Application = Nothing
        Dim oBook As Excel.Workbook = Nothing
        Dim oSheet As Excel.Worksheet = Nothing

        Try
            If dgv.Columns.Count = 0 Or dgv.Rows.Count = 0 Then Exit Function
            Dim ds As New DataSet ' เป็นที่เก็บ DataTable สามารถใส่ DataTable หลายๆอันได้
            ds.Tables.Add()
            'Insert Column Header
            For i As Integer = 0 To dgv.ColumnCount - 1
                Try
                    ' DataTable column names must be unique, so a repeated header throws and the
                    ' column is added under its index instead. For example, headers "A","A" give
                    ' columns "A" and "1".
                    ds.Tables(0).Columns.Add(dgv.Columns(i).HeaderText.ToString)
                Catch ex As Exception
                    ds.Tables(0).Columns.Add(i)
                End Try
            Next

            'Insert Row Item
            Dim mydr As DataRow
            For i As Integer = 0 To dgv.RowCount - 1
                mydr = ds.Tables(0).NewRow ' เป็น template แถว
                For j As Integer = 0 To dgv.Columns.Count - 1
                    ' Grid column j and DataTable column j line up because the columns were added
                    ' in grid order.
                    mydr.Item(j) = dgv.Rows(i).Cells(j).Value
                Next
                ds.Tables(0).Rows.Add(mydr)
            Next

            objExcel = New Excel.Application

            Dim backthread As System.Threading.Thread

            'Save currentThread
            backthread = System.Threading.Thread.CurrentThread
            'แก้ไข Thread 
            backthread.CurrentCulture = New System.Globalization.CultureInfo("en-US")

            oBook = objExcel.Workbooks.Add
            oSheet = oBook.ActiveSheet
            Dim xlsheet As Excel.Worksheet = oSheet
            'Loop Data เข้า Excel

            With xlsheet
                Dim dt As System.Data.DataTable 'ที่เก็บ ตาราง
                Dim dcol As DataColumn 'เป็นที่เก็บ column
                Dim _ds As DataRow
                dt = ds.Tables(0)
                Dim zcol As Integer = 0
                Dim zrow As Integer = 0
                For Each dcol In dt.Columns ' วน column ให้เต็ม
                    zcol += 1
                    ' The headers come from the grid again, not from the DataTable, so index-named
                    ' fallback columns still show their original header text.
                    objExcel.Cells(1, zcol) = dgv.Columns(zcol - 1).HeaderText
                Next
                For Each _ds In dt.Rows ' วน row ให้เต็ม
                    zrow += 1
                    zcol = 0
                    For Each dcol In dt.Columns ' วน column ให้เต็ม
                        zcol += 1
                        objExcel.Cells(zrow + 1, zcol).NumberFormat = "@"
                        ' The value is looked up by column name; since every name is unique, this
                        ' reads the same position that was filled from the grid.
                        objExcel.Cells(zrow + 1, zcol) = _ds(dcol.ColumnName)
                    Next
                Next

            End With
            xlsheet = Nothing
            oSheet.Columns.AutoFit()
            Dim correctPathName As Boolean
            correctPathName = False

            Try
                Dim FS As System.IO.FileStream = IO.File.OpenWrite(path)
                FS.Close()
            Catch ex As Exception
                correctPathName = False
            End Try

            If IO.File.Exists(path) Then
                IO.File.Delete(path)
            End If

            oBook.SaveAs(path)
            objExcel.Workbooks.Open(path)
            objExcel.Visible = True
        Catch ex As Exception
            'excel ถูกยกเลิก
        Finally
            ' The sheet is released first, then the book, then the application, whether or not the
            ' Try completed.
            releaseObject(oSheet)
            releaseObject(oBook)
            releaseObject(objExcel)
        End Try

    End Function
End Class
