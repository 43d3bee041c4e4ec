' Builds a delimited text export from the grid dgv and writes it to the path in My.Settings.strex,
' with handlers that keep the option controls and SampleText in step with the chosen settings.
' StartExpCSVFile walks every grid row and, for each entry of the given list box, appends the
' value of the column whose header text matches, formatted by column position and followed by the
' chosen separator. Each row's text is then trimmed or wrapped and stored in an array, and the
' array is written line by line as UTF-8, replacing the file, after which Notepad may open it.
' ExportList1 and ExportList2 pass ListBox1 or ListBox2 to StartExp and show any error in a
' message box. The CheckedChanged handlers enable the matching controls and then call SampleText
' with ListBox2.
Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The handlers below switch these containers and labels on and off: GroupBox3, GroupBox4 and
    ''' GroupBox8 follow RadioButton8, and Label6 to Label8 follow CheckBox2.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Listb is late bound, so any object with an Items collection works. Its items decide which
    ''' columns appear and in what order: a name listed twice is written twice, and a name that
    ''' matches no header adds nothing. Column 0 is treated as an integer, column 4 as a date and
    ''' every other column as text. The separator is a tab for RadioButton5, a comma for
    ''' RadioButton6, a space for RadioButton7 and the custom settings for RadioButton8. Each append
    ''' has its own Try, so a value that fails to convert drops that field together with its
    ''' separator, and the row is still written.
    ''' </summary>
    Private Sub StartExpCSVFile(ByVal Listb As Object)
        Const conStrNULL As String = ""
        Try
            ' The array has one slot per grid row, including the new-row placeholder when the grid
            ' lets users add rows. With no rows the array is empty and the file is written empty.
            Dim strData As String() = New String(dgv.Rows.Count - 1) {}
            Dim strTemp As String = conStrNULL
            Dim CountI As Integer = 0
            Try
                ' Seeds every slot with an empty string, so no slot is Nothing before the row loop
                ' fills it.
                For i As Integer = 0 To strData.Count - 1
                    strData(i) = ""
                Next
            Catch ex As Exception

            End Try
            ' Fields follow the order of the list box entries, not the grid's column order. Every
            ' column is scanned for each entry, so two columns with the same header both
            ' contribute.
            For j As Integer = 0 To dgv.Rows.Count - 1
                For I2 As Integer = 0 To Listb.Items.Count - 1
                    For Each column As DataGridViewColumn In dgv.Columns
                        If (Listb.Items(I2).ToString.Equals(column.HeaderText)) Then
                            Select Case column.Index
                                Case 0
                                    If RadioButton5.Checked Then
                                        Try
                                            ' The format is "#" followed by TextBox4's text. With
                                            ' "000", the value 7 becomes "007" and 1234 stays
                                            ' "1234". With an empty box the format is just "#", so
                                            ' 0 becomes an empty field; CInt also gives 0 for
                                            ' Nothing. A value CInt cannot convert, such as "abc",
                                            ' throws, and the whole field is left out.
                                            strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & vbTab
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    If RadioButton6.Checked Then
                                        Try
                                            strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & ","
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    If RadioButton7.Checked Then
                                        Try
                                            strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & " "
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    If RadioButton8.Checked Then
                                        ' With the middle option on, the separator comes from
                                        ' txtaciimidle, either as typed (txtRdascii) or passed
                                        ' through ckstr (txtsingle). If neither is checked, the
                                        ' field is not written.
                                        If txtChboxmidle.Checked Then
                                            If txtRdascii.Checked Then
                                                Try
                                                    strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & txtaciimidle.Text
                                                Catch ex As Exception
                                                End Try
                                            End If
                                            If txtsingle.Checked Then
                                                Try
                                                    strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & ckstr(txtaciimidle.Text, "")
                                                Catch ex As Exception
                                                End Try
                                            End If
                                        Else
                                            ' Without the middle option, column 0 still gets a
                                            ' space after it. The other columns in custom mode get
                                            ' no separator at all.
                                            Try
                                                strTemp = strTemp & CInt(dgv.Rows(j).Cells(column.Index).Value).ToString("#" + TextBox4.Text.Trim) & " "
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If

                                Case 4
                                    If RadioButton5.Checked Then
                                        ' With CheckBox2 off, one field is written using
                                        ' TextBox6's format. With it on, the same cell value is
                                        ' written twice as two separate fields, first with
                                        ' TextBox2's format and then with comboBox2's.
                                        If CheckBox2.Checked = False Then
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox6.Text.Trim) & vbTab
                                            Catch ex As Exception
                                            End Try
                                        Else
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox2.Text.Trim) & vbTab & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(comboBox2.Text.Trim) & vbTab
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    End If
                                    If RadioButton6.Checked Then
                                        If CheckBox2.Checked = False Then
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox6.Text.Trim) & ","
                                            Catch ex As Exception
                                            End Try
                                        Else
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox2.Text.Trim) & "," & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(comboBox2.Text.Trim) & ","
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    End If
                                    If RadioButton7.Checked Then
                                        If CheckBox2.Checked = False Then
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox6.Text.Trim) & " "
                                            Catch ex As Exception
                                            End Try
                                        Else
                                            Try
                                                strTemp = strTemp & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(TextBox2.Text.Trim) & " " & GridDate(dgv.Rows(j).Cells(column.Index).Value).ToString(comboBox2.Text.Trim) & " "
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    End If
                                    ' In custom mode the date column is written as plain text
                                    ' through Convert.ToString, so none of the date formats apply.
                                    If RadioButton8.Checked Then
                                        If txtChboxmidle.Checked = True Then
                                            If txtRdascii.Checked = True Then
                                                Try
                                                    strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & txtaciimidle.Text
                                                Catch ex As Exception
                                                End Try
                                            End If
                                            If txtsingle.Checked = True Then
                                                Try
                                                    strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & ckstr(txtaciimidle.Text, "")
                                                Catch ex As Exception
                                                End Try
                                            End If

                                        Else
                                            Try
                                                ' Value.ToString throws when the cell is empty. The
                                                ' exception is swallowed and nothing is appended for
                                                ' that field.
                                                strTemp = strTemp & dgv.Rows(j).Cells(column.Index).Value.ToString
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    End If

                                Case Else

                                    If RadioButton5.Checked Then
                                        Try
                                            ' A cell whose Value is Nothing gives an empty field,
                                            ' and its separator is still written.
                                            strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & vbTab
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    If RadioButton6.Checked Then
                                        Try
                                            strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & ","
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    If RadioButton7.Checked Then
                                        Try
                                            strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & " "
                                        Catch ex As Exception
                                        End Try
                                    End If
                                    ' Text columns in custom mode follow the same separator rules
                                    ' as the date column above.
                                    If RadioButton8.Checked Then
                                        If txtChboxmidle.Checked Then
                                            If txtRdascii.Checked Then
                                                Try
                                                    strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & txtaciimidle.Text
                                                Catch ex As Exception
                                                End Try
                                            End If
                                            If txtsingle.Checked Then
                                                Try
                                                    strTemp = strTemp & Convert.ToString(dgv.Rows(j).Cells(column.Index).Value) & ckstr(txtaciimidle.Text, "")
                                                Catch ex As Exception
                                                End Try
                                            End If
                                        Else
                                            Try
                                                strTemp = strTemp & dgv.Rows(j).Cells(column.Index).Value.ToString
                                            Catch ex As Exception
                                            End Try
                                        End If
                                    End If

                            End Select
                        End If
                    Next
                Next

                ' strfont is what gets stored for the row. It stays empty when none of
                ' RadioButton5 to RadioButton8 is checked.
                Dim strfont As String = ""
                If RadioButton5.Checked Then
                    Try
                        ' Drops the single trailing separator character: "7", tab, "ab", tab
                        ' becomes "7", tab, "ab". If nothing was appended, the Substring length is
                        ' -1; the exception is caught and the row is stored as an empty line.
                        strfont = strTemp.Substring(0, strTemp.Length - 1)
                    Catch ex As Exception
                    End Try

                End If
                If RadioButton6.Checked Then
                    Try
                        strfont = strTemp.Substring(0, strTemp.Length - 1)
                    Catch ex As Exception

                    End Try
                End If
                If RadioButton7.Checked Then
                    Try
                        strfont = strTemp.Substring(0, strTemp.Length - 1)

                    Catch ex As Exception
                    End Try
                End If
                ' The custom separator is not trimmed, so a line ends with it.
                If RadioButton8.Checked Then
                    ' The optional prefix and suffix wrap the whole row. With prefix "<",
                    ' separator "|" and suffix ">", the fields 7 and ab become "<7|ab|>".
                    If txtChboxfont.Checked Then
                        Try
                            strTemp = txtaciifont.Text & strTemp
                        Catch ex As Exception
                        End Try
                    End If
                    If txtChboxback.Checked Then
                        Try
                            strTemp = strTemp & txtaciiback.Text
                        Catch ex As Exception
                        End Try
                    End If
                    strfont = strTemp
                End If
                strData(j) = strfont
                ' Clears the buffer so the next row starts empty. Without this, each line would
                ' also carry all earlier rows.
                strTemp = conStrNULL
            Next
            Try
                ' False means the file is overwritten rather than appended to. Encoding.UTF8
                ' writes a byte order mark at the start of the file.
                Dim thisWriter As New System.IO.StreamWriter(My.Settings.strex, False, System.Text.Encoding.UTF8)
                For Cou As Integer = 0 To dgv.Rows.Count - 1
                    Try
                        ' WriteLine ends each row with the platform newline, so the file has one
                        ' line per grid row, empty lines included.
                        thisWriter.WriteLine(strData(Cou))
                    Catch ex As Exception
                    End Try
                Next
                thisWriter.Close()
            Catch ex As Exception
                ' Errors from opening or closing the file, such as an invalid path in
                ' My.Settings.strex, leave here. The inner Try only covers the individual
                ' WriteLine calls.
                Throw
            End Try
        Catch ex As Exception
            Throw
        End Try
        ' A failure to build or write the file is passed on to the caller, so Notepad opens only
        ' after a written file.
        If CheckBox1.Checked Then
            ' Either RadioButton1 or RadioButton4 makes Notepad open the same file. A failure to
            ' start Notepad is ignored, since the file is already written by then.
            If RadioButton1.Checked Then
                Try
                    Process.Start("notepad", My.Settings.strex)
                Catch ex As Exception
                End Try
            End If
            If RadioButton4.Checked Then
                Try
                    Process.Start("notepad", My.Settings.strex)
                Catch ex As Exception
                End Try
            End If
        End If
    End Sub
    ''' <summary>
    ''' Whatever StartExp throws for ListBox1 ends here as a message box showing the exception text,
    ''' so the caller never sees the exception.
    ''' </summary>
    Public Sub ExportList1()
        Try
            StartExp(ListBox1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Same as ExportList1, but with ListBox2.
    ''' </summary>
    Public Sub ExportList2()
        Try
            StartExp(ListBox2)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches the date options between a single format (Label8 and TextBox6) and the split pair
    ''' (Label6 with TextBox2, and Label7 with comboBox2), matching the CheckBox2 branches in
    ''' StartExpCSVFile. SampleText is then called with ListBox2 in its own Try, so a failure there
    ''' does not undo the enabling.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Try
            If CheckBox2.Checked = True Then
                Label6.Enabled = True
                TextBox2.Enabled = True
                Label7.Enabled = True
                comboBox2.Enabled = True
                Label8.Enabled = False
                TextBox6.Enabled = False
            Else
                Label6.Enabled = False
                TextBox2.Enabled = False
                Label7.Enabled = False
                comboBox2.Enabled = False
                Label8.Enabled = True
                TextBox6.Enabled = True
            End If
        Catch ex As Exception
        End Try
        Try
            SampleText(ListBox2)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' GroupBox3, GroupBox8 and GroupBox4 are usable only while RadioButton8 is checked.
    ''' StartExpCSVFile reads the middle, front and back settings only in that mode.
    ''' </summary>
    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged
        Try
            If RadioButton8.Checked Then
                GroupBox3.Enabled = True
                GroupBox8.Enabled = True
                GroupBox4.Enabled = True
            Else

                GroupBox3.Enabled = False
                GroupBox8.Enabled = False
                GroupBox4.Enabled = False
            End If
        Catch ex As Exception
        End Try
        Try
            SampleText(ListBox2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires both when the button is checked and when it is unchecked, so
    ''' SampleText(ListBox2) runs on either side of a change. Errors from it are ignored.
    ''' </summary>
    Private Sub RadioButton5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton5.CheckedChanged
        Try
            SampleText(ListBox2)
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Calls SampleText with ListBox2 whenever the comma option changes, ignoring any error.
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged
        Try
            SampleText(ListBox2)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Calls SampleText with ListBox2 whenever the space option changes, ignoring any error.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged
        Try
            SampleText(ListBox2)
        Catch ex As Exception
        End Try
    End Sub
End Class
