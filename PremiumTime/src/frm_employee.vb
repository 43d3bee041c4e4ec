' Maintains employee records on a Windows form whose grid, DataGridView2, lists employees while
' the detail controls write each edit straight into the grid's current row. Clicking a row loads
' that employee's details, image and fingerprint data, and keeps the row's first cell in idfinger.
' Deleting gathers the selected rows' first-cell values into ida, removes matching Badgenumber
' rows from several tables through the shared clsConn.DBConn connection, then reloads the grid for
' the tree node that is selected. Grid export and photo selection are also handled here, and
' nearly every step sits in an empty Catch, so failures pass silently.
Imports System.IO.File
Imports System.Data.OleDb.OleDbCommand
Imports System.Data.OleDb.OleDbConnection
Imports System.Data.OleDb.OleDbDataAdapter
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Threading
Imports Microsoft.VisualBasic
Imports System.Data.OleDb.OleDbDataReader
Imports System.Security.AccessControl
Imports System.Globalization
Imports adodb
Partial Public Class frm_employee
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to "EDIT" when edit mode is entered.
    ''' </summary>
    Private FagAction As String
    ''' <summary>
    ''' Reset to empty at the start of each photo browse and set only when a file is chosen, so it
    ''' stays empty after a cancelled dialog.
    ''' </summary>
    Private Photopath As String
    ''' <summary>
    ''' Comma-terminated list of first-cell values built by the delete handler; it is only appended
    ''' to there, so it relies on being cleared at the end of every delete attempt.
    ''' </summary>
    Private ida As String
    ''' <summary>
    ''' Split form of ida; a trailing empty element comes from the final comma.
    ''' </summary>
    Private astrSplitItems As String()
    ''' <summary>
    ''' First-cell value of the last clicked grid row, or empty when that cell could not be read.
    ''' </summary>
    Private idfinger As String

    Friend WithEvents txtCardID As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents txtstartwork As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtbrithday As System.Windows.Forms.DateTimePicker


    ''' <summary>
    ''' Copies the grid into a one-table DataSet, then writes that table cell by cell into a new
    ''' workbook through Excel automation. The grid is late-bound, so any object with matching
    ''' Columns/Rows members is accepted.
    ''' </summary>
    Private Function ExportToExcel(ByVal dw As Object) As Boolean
        Try

            ' An empty grid leaves without starting Excel.
            If dw.Columns.Count = 0 Or dw.Rows.Count = 0 Then
                Exit Function
            End If

            Dim dst As DataSet = New DataSet
            dst.Tables.Add()
            Dim i As Integer
            For i = 0 To dw.ColumnCount - 1
                Try
                    ' Header text becomes the column name. When Add fails, for example on a
                    ' duplicate header, the index is used instead: two columns both headed "Name"
                    ' at positions 2 and 5 give "Name" and "5".
                    dst.Tables(0).Columns.Add(dw.Columns(i).HeaderText.ToString)
                Catch ex As Exception
                    dst.Tables(0).Columns.Add(i)
                End Try
            Next
            Dim j As Integer
            Dim dstRow As DataRow
            For j = 0 To dw.RowCount - 1
                dstRow = dst.Tables(0).NewRow
                For i = 0 To dw.Columns.Count - 1

                    ' Values are copied by position, so DataSet column i always matches grid
                    ' column i.
                    dstRow(i) = dw.Rows(j).Cells(i).Value

                Next
                dst.Tables(0).Rows.Add(dstRow)
            Next

            Dim st As System.Threading.Thread = Thread.CurrentThread
            ' Forces en-US on the UI thread before automation. It is not restored, so later
            ' culture-dependent formatting on this thread, such as the FormatDateTime calls below,
            ' also follows en-US.
            st.CurrentCulture = New CultureInfo("en-US")
            Dim ObjExcel As New Excel.Application
            Dim oBk As Excel.Workbook = ObjExcel.Workbooks.Add()
            Dim oSt As Excel.Worksheet = oBk.ActiveSheet
            With oSt
                With dst.Tables(0)
                    Dim colCount As Integer = 0
                    Dim rowCount As Integer = 0
                    Dim dc As DataColumn
                    Dim dr As DataRow

                    For Each dc In .Columns
                        colCount += 1
                        ' Excel cells are 1-based, and row 1 holds the headers.
                        ObjExcel.Cells(1, colCount) = dc.ColumnName
                    Next

                    For Each dr In .Rows
                        rowCount += 1
                        colCount = 0
                        For Each dc In .Columns
                            colCount += 1
                            ' Data rows are shifted down one for the header: the first DataRow has
                            ' rowCount 1 and lands in Excel row 2.
                            ObjExcel.Cells(rowCount + 1, colCount) = dr(dc.ColumnName)
                        Next
                    Next

                End With
            End With
            ' The workbook is shown to the user unsaved; nothing here writes it to disk.
            ObjExcel.Visible = True
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Opens the Gardezo_ExportSelect dialog modally, handing it the grid through its dgviewexcel
    ''' field; ExportToExcel is not called from here.
    ''' </summary>
    Private Sub bteditdept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bteditdept.Click
        Try
            Dim frmexportselect As New Gardezo_ExportSelect
            frmexportselect.dgviewexcel = DataGridView2
            frmexportselect.ShowDialog()
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Enters edit mode and enables the data fields, then locks txtidmachine so the value used to
    ''' match grid rows cannot change while editing.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, btedit.Click
        Try
            EDitEnable("EDIT")
            FagAction = "EDIT"
            DataEnableTrue()
            txtidmachine.Enabled = False
        Catch ex As Exception

        End Try

    End Sub

    Private Sub ลบพนกงานToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ลบพนกงานToolStripMenuItem.Click, btdelete.Click
        Try
            EDitEnable("DELETE")
            Try
                For i = 0 To DataGridView2.SelectedRows.Count - 1
                    ' Builds the id list from column 0 of each selected row. Rows 12 and 15 give
                    ' "12,15,", which splits into "12", "15" and "", and the empty item is skipped
                    ' below.
                    ida = ida + DataGridView2.SelectedRows(i).Cells(0).Value & ","
                Next
            Catch ex As Exception
            End Try

            Try
                ' Nothing is deleted unless the user confirms with OK.
                If MsgBox(mdtext.txtDeletNow & Varmoduls.HeaderMsg, MsgBoxStyle.OkCancel, "") = MsgBoxResult.Ok Then
                    Try
                        astrSplitItems = Split(ida, ",")
                        For i = 0 To UBound(astrSplitItems)
                            If astrSplitItems(i) <> "" Then
                                Try
                                    Dim CmDeleteVerify As New System.Data.OleDb.OleDbCommand
                                    Dim strCDeletVerify As String
                                    strCDeletVerify = ""
                                    ' Each table is cleared by its own command in its own Try, in
                                    ' the order TEMPLATE, USERINFO, IMGONLINE, USER_OF_RUN,
                                    ' USER_SPEDAY. A failure in one table does not stop the
                                    ' others, and with no transaction an employee can end up
                                    ' partly deleted.
                                    strCDeletVerify = "Delete From [TEMPLATE] Where Badgenumber=?"
                                    Try
                                    Catch ex As Exception
                                    End Try
                                    CmDeleteVerify = New System.Data.OleDb.OleDbCommand(strCDeletVerify, clsConn.DBConn)
                                    ' OleDb binds ? placeholders by position, so the parameter
                                    ' name is ignored and only its order counts.
                                    CmDeleteVerify.Parameters.AddWithValue("@Badgenumber", astrSplitItems(i))
                                    CmDeleteVerify.ExecuteNonQuery()
                                Catch ex As Exception
                                End Try
                                Try
                                    Dim CmDeleteUser As New System.Data.OleDb.OleDbCommand
                                    Dim strCDeleteUser As String
                                    strCDeleteUser = ""
                                    strCDeleteUser = "Delete From USERINFO Where Badgenumber=?"
                                    Try
                                    Catch ex As Exception
                                    End Try
                                    CmDeleteUser = New System.Data.OleDb.OleDbCommand(strCDeleteUser, clsConn.DBConn)
                                    CmDeleteUser.Parameters.AddWithValue("@Badgenumber", astrSplitItems(i))
                                    CmDeleteUser.ExecuteNonQuery()
                                Catch ex As Exception
                                End Try

                                Try
                                    Dim CmDeleteImgOnline As New System.Data.OleDb.OleDbCommand
                                    Dim strCDeleteImgOnline As String
                                    strCDeleteImgOnline = ""
                                    strCDeleteImgOnline = "Delete From IMGONLINE Where Badgenumber=?"
                                    Try
                                    Catch ex As Exception
                                    End Try
                                    CmDeleteImgOnline = New System.Data.OleDb.OleDbCommand(strCDeleteImgOnline, clsConn.DBConn)
                                    CmDeleteImgOnline.Parameters.AddWithValue("@Badgenumber", astrSplitItems(i))
                                    CmDeleteImgOnline.ExecuteNonQuery()
                                Catch ex As Exception
                                End Try
                                Try
                                    Dim CmDeleteShift As New System.Data.OleDb.OleDbCommand
                                    Dim strCDeleteShift As String
                                    strCDeleteShift = ""
                                    strCDeleteShift = "Delete From USER_OF_RUN Where Badgenumber=?"
                                    Try
                                    Catch ex As Exception
                                    End Try
                                    CmDeleteShift = New System.Data.OleDb.OleDbCommand(strCDeleteShift, clsConn.DBConn)
                                    CmDeleteShift.Parameters.AddWithValue("@Badgenumber", astrSplitItems(i))
                                    CmDeleteShift.ExecuteNonQuery()
                                Catch ex As Exception
                                End Try
                                Try
                                    Dim CmDeleteSpecificDay As New System.Data.OleDb.OleDbCommand
                                    Dim strCDeleteSpecificDay As String
                                    strCDeleteSpecificDay = ""
                                    strCDeleteSpecificDay = "Delete From USER_SPEDAY Where Badgenumber=?"
                                    Try
                                    Catch ex As Exception
                                    End Try
                                    CmDeleteSpecificDay = New System.Data.OleDb.OleDbCommand(strCDeleteSpecificDay, clsConn.DBConn)
                                    CmDeleteSpecificDay.Parameters.AddWithValue("@Badgenumber", astrSplitItems(i))
                                    CmDeleteSpecificDay.ExecuteNonQuery()
                                Catch ex As Exception
                                End Try

                            End If
                        Next
                    Catch ex As Exception

                    End Try
                End If
            Catch ex As Exception

            End Try

        Catch ex As Exception
        End Try
        ' Runs whether or not the delete was confirmed; clearing ida keeps a cancelled selection
        ' from being added to the next delete.
        DataGridView2.Refresh()
        ida = ""

        Try
            ' Reloads the grid for the selected tree node; with no node selected the error is
            ' swallowed and the grid keeps its old rows.
            SearchEmployee(TreeView1.SelectedNode.Name.ToString)
        Catch ex As Exception

        End Try


    End Sub
    ''' <summary>
    ''' Shows the Gardezo_ImportOld dialog modally, then reloads the grid for the selected tree
    ''' node.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Try
            Dim frm_employ As New Gardezo_ImportOld
            frm_employ.ShowDialog()
            SearchEmployee(TreeView1.SelectedNode.Name)

        Catch ex As Exception

        End Try
    End Sub


    ''' <summary>
    ''' The text handlers below write through to fixed cells of the current row: 1 user id, 2 name,
    ''' 3 ComboBox1, 4 title, 5 home phone, 6 birthday, 7 start date, 8 address, 9 office phone, 11
    ''' txtMinzu, 14 ComboBox2. With no current row the write throws and is ignored.
    ''' </summary>
    Private Sub txtuserid_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtuserid.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(1).Value = txtuserid.Text

        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtTitle_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTitle.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(4).Value = txtTitle.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtname_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtname.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(2).Value = txtname.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComboBox1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(3).Value = ComboBox1.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtbrithday_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbrithday.ValueChanged
        Try
            ' The picker's text is parsed as a date and reformatted as a short date under the
            ' thread's current culture, which is en-US after an export.
            DataGridView2.CurrentRow.Cells(6).Value = FormatDateTime(txtbrithday.Text, DateFormat.ShortDate)
        Catch ex As Exception
        End Try

    End Sub

    Private Sub txtPhoneOffice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhoneOffice.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(9).Value = txtPhoneOffice.Text

        Catch ex As Exception
        End Try
    End Sub


    Private Sub txtMinzu_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMinzu.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(11).Value = txtMinzu.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub ComboBox2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.TextChanged
        Try
            ' Empty text is not written, so clearing the combo leaves the cell's old value.
            If ComboBox2.Text <> "" Then
                DataGridView2.CurrentRow.Cells(14).Value = ComboBox2.Text
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtstartwork_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtstartwork.ValueChanged
        Try
            DataGridView2.CurrentRow.Cells(7).Value = FormatDateTime(txtstartwork.Text, DateFormat.ShortDate).ToString
        Catch ex As Exception
        End Try
    End Sub
    Private Sub txtPhoneHome_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPhoneHome.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(5).Value = txtPhoneHome.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtaddress_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtaddress.TextChanged
        Try
            DataGridView2.CurrentRow.Cells(8).Value = txtaddress.Text

        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtumper_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtumper.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtn.TextChanged
        Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Lets only digits and Backspace through for the three boxes. Codes 48-57 are '0'-'9' and 8 is
    ''' Backspace, so typing 'a' (97) is blocked while '5' (53) passes.
    ''' </summary>
    Private Sub txtCardID_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCardID.KeyPress, txtidmachine.KeyPress, txtzipcode.KeyPress
        Try
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
            'Allow Backspace Key
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub
    Private Sub txtPw_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            If Asc(e.KeyChar) < 48 Or Asc(e.KeyChar) > 57 Then
                e.Handled = True
            End If
            'Allow Backspace Key
            If Asc(e.KeyChar) = 8 Then
                e.Handled = False
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Loads details, image and fingerprint data for the clicked row, each in its own Try so one
    ''' failure does not block the others. A header click has RowIndex -1, so every Rows(e.RowIndex)
    ''' lookup throws and idfinger becomes empty.
    ''' </summary>
    Private Sub DataGridView2_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView2.CellMouseClick
        Try
            DetailEmployee(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
        Catch ex As Exception

        End Try


        Try
            VUserImage(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
        Catch ex As Exception

        End Try

        Try
            SearchFingerEmployee(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
        Catch ex As Exception

        End Try
        Try
            idfinger = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        Catch ex As Exception
            idfinger = ""
        End Try
    End Sub


    Private Sub RadioButton1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged
        Try
            ' Limits the card ID to 8 characters; the other radio button allows 10.
            txtCardID.MaxLength = 8

        Catch ex As Exception

        End Try
    End Sub

    Private Sub RadioButton2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        Try
            txtCardID.MaxLength = 10

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Lets the user pick a JPEG, GIF or BMP and previews it; Photopath is set only when the dialog
    ''' returns OK.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            Photopath = ""
            dlgFile.Filter = "JPEG Images (*.jpg,*.jpeg)|*.jpg;*.jpeg|Gif Images (*.gif)|*.gif|Bitmaps (*.bmp)|*.bmp"
            dlgFile.InitialDirectory = Application.StartupPath

            Dim msgDlg As DialogResult
            msgDlg = dlgFile.ShowDialog
            If msgDlg = DialogResult.OK Then
                Photopath = dlgFile.FileName
                ' Image.FromFile keeps the file open for as long as the image is in use.
                PictureBox1.Image = Image.FromFile(dlgFile.FileName)
            End If

        Catch ex As Exception
        End Try
        Try
            Dim contntz() As Byte = Varmoduls.GetPhoto(Photopath)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Loads the employee whose id was typed into txtidmachine, then selects the matching grid row.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Try
            DetailEmployee(txtidmachine.Text)
        Catch ex As Exception
        End Try
        Try
            Dim K As Integer = 0
            For Each dgRow As DataGridViewRow In DataGridView2.Rows
                ' Matching uses the exact string of column 0. The scan goes on after a hit, so
                ' with duplicate ids the last one wins, and an empty cell throws and ends the
                ' search.
                If DataGridView2.Rows(K).Cells(0).Value.ToString = txtidmachine.Text Then
                    Dim index As Integer = K
                    If index > -1 Then
                        DataGridView2.ClearSelection()
                        DataGridView2.Rows(index).Selected = True
                        ' Column 1 is made current first so the row still becomes current if
                        ' moving to column 0 fails, as it does when that column is hidden.
                        DataGridView2.CurrentCell = DataGridView2(1, index)
                        Try
                            DataGridView2.CurrentCell = DataGridView2.Rows(index).Cells(0)
                        Catch ex As Exception
                        End Try

                    End If
                End If
                K = K + 1
            Next
        Catch ex As Exception
        End Try
    End Sub

End Class
