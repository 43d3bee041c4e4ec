' Builds a live preview of exported text lines from the grid rows, using the columns named in a
' list box and the separator, number, date and framing options set on the form. SampleText walks
' grid rows 0 to 10 and picks the columns whose header matches each list entry, in list order. It
' formats each value by the column's position in the grid and joins the values with the chosen
' separator. It then trims the trailing separator, adds any custom prefix and suffix, and shows
' only the first line in Label1. Four change handlers re-run it with ListBox2, so the preview
' follows each edit of a format field.
Imports PremiumTime.LibCls
Imports PremiumTime.CLS

Imports ADODB
Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As System.Windows.Forms.Label

    ''' <summary>
    ''' Builds up to eleven preview lines, one per grid row, from the columns named in Listb. Listb
    ''' is untyped and used late-bound, so it only needs an Items collection whose entries print as
    ''' column headers. Every step sits in its own Try, so a missing row, an unparsable value or an
    ''' empty result drops only that piece, and the method never throws to its caller.
    ''' </summary>
    Private Sub SampleText(ByVal Listb)
        Try
            ' An upper bound of 10 gives eleven slots, indexes 0 to 10, one for each row index in
            ' the loop below.
            Dim arrayResult(10) As String
            Dim strResult As String = ""

            Dim pos As Integer = 0

            Try
                ' Sets every slot to an empty string instead of Nothing, so slots not reached when
                ' the outer Try exits early still hold text.
                For Index = 0 To arrayResult.Count - 1
                    arrayResult(Index) = ""
                Next

            Catch ex As Exception
            End Try

            ' Row indexes are fixed at 0 to 10 whatever the grid's row count. With three rows,
            ' rows 3 to 10 throw on access and their pieces are swallowed, so those lines come out
            ' empty or, with a date column, hold little more than separators.
            For i As Integer = 0 To 10
                ' Output order follows the list box, not the grid: for each list entry in turn,
                ' the inner loop finds grid columns whose header text equals it exactly. An entry
                ' with no matching header adds nothing, and an entry listed twice is output twice.
                For j As Integer = 0 To Listb.Items.Count - 1
                    For Each element As DataGridViewColumn In dgv.Columns
                        If Listb.Items(j).ToString.Equals(element.HeaderText) Then
                            ' The format is chosen by the column's position in the grid, not by
                            ' its header or its place in the list. Position 0 is treated as an
                            ' integer, position 4 as a date and time, and every other position as
                            ' plain text.
                            Select Case element.Index
                                Case 0

                                    ' RadioButton5, 6 and 7 end each value with a tab, a comma or
                                    ' a space, and RadioButton8 uses the custom separator
                                    ' settings. The four are tested independently, so the result
                                    ' relies on only one being checked at a time.
                                    If RadioButton5.Checked Then
                                        Try
                                            ' CInt converts the cell, then the custom format "#"
                                            ' plus TextBox4's trimmed text shapes the digits: with
                                            ' TextBox4 set to 0000 the format is #0000, and 42
                                            ' becomes 0042. With TextBox4 empty the format is just
                                            ' #, which turns 0 into an empty string. If the cell
                                            ' cannot convert, the Catch skips the value and its
                                            ' separator together.
                                            strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) & vbTab
                                        Catch ex As Exception

                                        End Try
                                    End If

                                    If RadioButton6.Checked Then
                                        Try
                                            strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) & ","
                                        Catch ex As Exception

                                        End Try
                                    End If

                                    If RadioButton7.Checked Then
                                        Try
                                            strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) & " "
                                        Catch ex As Exception

                                        End Try
                                    End If

                                    ' With the custom option, a middle separator is used only when
                                    ' txtChboxmidle is checked. txtRdascii takes txtaciimidle's
                                    ' text as typed, while txtsingle passes it through ckstr
                                    ' first.
                                    If RadioButton8.Checked Then

                                        If txtChboxmidle.Checked Then
                                            If txtRdascii.Checked Then
                                                Try
                                                    strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) + txtaciimidle.Text
                                                Catch ex As Exception
                                                End Try
                                            End If

                                            If txtsingle.Checked Then
                                                Try
                                                    strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) + ckstr(txtaciimidle.Text, "")
                                                Catch ex As Exception

                                                End Try
                                            End If

                                        Else
                                            ' Without a middle separator, the number still gets a
                                            ' trailing space, while the date and plain-text
                                            ' branches below add nothing between values.
                                            Try
                                                strResult = strResult + CInt(dgv.Rows.Item(i).Cells(element.Index).Value).ToString("#" & TextBox4.Text.Trim) & " "

                                            Catch ex As Exception

                                            End Try
                                        End If

                                    End If
                                ' Date column: the cell is parsed and reformatted into dateFormat,
                                ' dateExport, strDateExport and strTimeExport, which are not
                                ' declared in this method and are overwritten on each use.
                                ' CheckBox2 chooses between one combined format from TextBox6 and
                                ' separate date and time formats from TextBox2 and comboBox2.
                                ' Me.Tag equal to 2 limits the output to the date part.
                                Case 4

                                    Try
                                        If Not CheckBox2.Checked Then

                                            If Me.Tag = 2 Then
                                                dateFormat = TextBox6.Text
                                                ' Keeps only the part of the format before the first
                                                ' "h" or "H", because InStr with CompareMethod.Text
                                                ' ignores case and returns a 1-based position. For
                                                ' example, in "dd/MM/yyyy HH:mm" the first H is at
                                                ' 12, so Substring(0, 11) gives "dd/MM/yyyy " and
                                                ' Trim leaves "dd/MM/yyyy". With no "h", InStr
                                                ' returns 0 and the whole format is kept.
                                                If InStr(TextBox6.Text, "h", CompareMethod.Text) > 0 Then dateFormat = Trim(dateFormat.Substring(0, InStr(TextBox6.Text, "h", CompareMethod.Text) - 1))
                                                Try
                                                    ' Parses with the current culture, first against a
                                                    ' two-digit hour. If that throws, the second attempt
                                                    ' accepts a one-digit hour, such as 7 instead of 07.
                                                    ' If both fail, the outer Catch blanks the date and
                                                    ' time strings.
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy HH:mm:ss", Nothing)
                                                Catch
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try

                                                ' .Date sets the time to midnight before formatting,
                                                ' so only the calendar part carries real values.
                                                strDateExport = dateExport.Date.ToString(dateFormat)

                                            Else
                                                dateFormat = TextBox6.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy HH:mm:ss", Nothing)
                                                Catch
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                ' With Tag other than 2 the full TextBox6 format is
                                                ' kept, so one field can carry both parts; a format
                                                ' of dd/MM/yyyy HH:mm prints date and time together.
                                                strDateExport = dateExport.ToString(dateFormat)
                                            End If

                                        Else
                                            ' With CheckBox2 checked, TextBox2 holds the date
                                            ' format and comboBox2's text holds the time format.
                                            ' With Tag 2 only the date is produced, and
                                            ' strTimeExport is not written in this branch.
                                            If Me.Tag = 2 Then
                                                dateFormat = TextBox2.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy HH:mm:ss", Nothing)
                                                Catch
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                strDateExport = dateExport.Date.ToString(dateFormat)
                                            Else
                                                dateFormat = TextBox2.Text
                                                Try
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy HH:mm:ss", Nothing)
                                                Catch
                                                    dateExport = DateTime.ParseExact(dgv.Rows(i).Cells(element.Index).Value, "dd/MM/yyyy H:mm:ss", Nothing)
                                                End Try
                                                strDateExport = dateExport.ToString(dateFormat)
                                                ' A separate time string is made only in this
                                                ' branch, and it becomes a second field below with
                                                ' its own separator.
                                                strTimeExport = dateExport.ToString(comboBox2.Text)
                                            End If
                                        End If

                                    Catch ex As Exception
                                        ' Any parse or format failure, including a row index past
                                        ' the grid's last row, leaves both strings empty. The
                                        ' blocks below still append their separators, so the
                                        ' column keeps its place in the line.
                                        strDateExport = ""
                                        strTimeExport = ""
                                    End Try
                                    ' Each separator follows the same pattern: one date field, or,
                                    ' when CheckBox2 is checked and Tag is not 2, a date field and
                                    ' a time field, each followed by the separator. With a tab, a
                                    ' parsed time of 7:30:00 and a time format of HH:mm, this adds
                                    ' the date text, a tab, 07:30 and a tab.
                                    If RadioButton5.Checked Then
                                        If Not CheckBox2.Checked Then
                                            strResult = strResult + strDateExport & vbTab
                                        Else
                                            Try
                                                If Me.Tag = 2 Then
                                                    strResult = strResult + strDateExport & vbTab
                                                Else
                                                    strResult = strResult + strDateExport & vbTab + strTimeExport & vbTab

                                                End If

                                            Catch ex As Exception

                                            End Try
                                        End If

                                    End If
                                    If RadioButton6.Checked Then
                                        If Not CheckBox2.Checked Then
                                            strResult = strResult + strDateExport + ","
                                        Else
                                            Try
                                                If Me.Tag = 2 Then
                                                    strResult = strResult + strDateExport + ","
                                                Else
                                                    strResult = strResult + strDateExport & "," + strTimeExport + ","
                                                End If
                                            Catch ex As Exception

                                            End Try
                                        End If
                                    End If
                                    If RadioButton7.Checked Then

                                        If Not CheckBox2.Checked Then
                                            strResult = strResult + strDateExport + " "
                                        Else
                                            Try
                                                If Me.Tag = 2 Then
                                                    strResult = strResult + strDateExport + " "
                                                Else
                                                    strResult = strResult + strDateExport & " " + strTimeExport & " "

                                                End If

                                            Catch ex As Exception

                                            End Try

                                        End If
                                    End If
                                    ' The custom option uses the same layout, with txtaciimidle's
                                    ' text, either as typed or through ckstr, as the separator.
                                    If RadioButton8.Checked Then

                                        If txtChboxmidle.Checked Then
                                            If txtRdascii.Checked Then
                                                If Not CheckBox2.Checked Then
                                                    Try
                                                        strResult = strResult + strDateExport + txtaciimidle.Text
                                                    Catch ex As Exception

                                                    End Try
                                                Else
                                                    Try
                                                        If Me.Tag = 2 Then
                                                            strResult = strResult + strDateExport + txtaciimidle.Text
                                                        Else
                                                            strResult = strResult + strDateExport & txtaciimidle.Text + strTimeExport & txtaciimidle.Text

                                                        End If

                                                    Catch ex As Exception

                                                    End Try
                                                End If

                                            End If

                                            If txtsingle.Checked Then
                                                If Not CheckBox2.Checked Then
                                                    Try
                                                        strResult = strResult + strDateExport + ckstr(txtaciimidle.Text, "")

                                                    Catch ex As Exception
                                                        ' If building the piece throws, the raw cell text is
                                                        ' used with the same separator instead of the
                                                        ' formatted date.
                                                        strResult = strResult + dgv.Rows(i).Cells(element.Index).Value.ToString + ckstr(txtaciimidle.Text, "")
                                                    End Try
                                                Else
                                                    Try
                                                        If Me.Tag = 2 Then
                                                            strResult = strResult + strDateExport + ckstr(txtaciimidle.Text, "")
                                                        Else
                                                            strResult = strResult + strDateExport + ckstr(txtaciimidle.Text, "") + strTimeExport + ckstr(txtaciimidle.Text, "")

                                                        End If

                                                    Catch ex As Exception

                                                    End Try
                                                End If

                                            End If

                                        Else
                                            ' Without a middle separator, the raw cell text is
                                            ' appended unformatted with nothing after it, ignoring
                                            ' the date settings.
                                            Try
                                                strResult = strResult + dgv.Rows(i).Cells(element.Index).Value.ToString
                                            Catch ex As Exception

                                            End Try
                                        End If


                                    End If

                                ' Any other grid position is copied as text. Convert.ToString
                                ' turns a Nothing or DBNull cell into an empty string, so the
                                ' separator still follows.
                                Case Else
                                    If RadioButton5.Checked Then
                                        Try
                                            strResult = strResult + Convert.ToString(dgv.Rows(i).Cells(element.Index).Value) + vbTab
                                        Catch ex As Exception

                                        End Try
                                    End If
                                    If RadioButton6.Checked Then
                                        Try
                                            strResult = strResult + Convert.ToString(dgv.Rows(i).Cells(element.Index).Value) + ","
                                        Catch ex As Exception

                                        End Try
                                    End If
                                    If RadioButton7.Checked Then
                                        Try
                                            strResult = strResult + Convert.ToString(dgv.Rows(i).Cells(element.Index).Value) + " "
                                        Catch ex As Exception

                                        End Try
                                    End If

                                    If RadioButton8.Checked Then

                                        If txtChboxmidle.Checked Then
                                            If txtRdascii.Checked Then
                                                Try
                                                    strResult = strResult + Convert.ToString(dgv.Rows(i).Cells(element.Index).Value) + txtaciimidle.Text
                                                Catch ex As Exception

                                                End Try
                                            End If

                                            If txtsingle.Checked Then
                                                Try
                                                    strResult = strResult + Convert.ToString(dgv.Rows(i).Cells(element.Index).Value) + ckstr(txtaciimidle.Text, "")
                                                Catch ex As Exception

                                                End Try
                                            End If
                                        Else
                                            Try
                                                ' Unlike the branches above, this calls
                                                ' .Value.ToString directly, so a Nothing cell throws
                                                ' and adds nothing.
                                                strResult = strResult + dgv.Rows(i).Cells(element.Index).Value.ToString

                                            Catch ex As Exception

                                            End Try
                                        End If


                                    End If

                            End Select

                        End If
                    Next
                Next
                ' r stays empty when no separator option is checked or when trimming fails on an
                ' empty line.
                Dim r As String = ""

                ' For tab, comma and space, every appended piece ends with exactly one separator
                ' character, so cutting the last character removes only the trailing separator:
                ' a,b, becomes a,b. On an empty line, Substring gets length -1 and throws, and r
                ' stays empty.
                If RadioButton5.Checked Then
                    Try
                        r = strResult.Substring(0, strResult.Length - 1)
                    Catch ex As Exception

                    End Try

                End If
                If RadioButton6.Checked Then
                    Try
                        r = strResult.Substring(0, strResult.Length - 1)
                    Catch ex As Exception

                    End Try
                End If
                If RadioButton7.Checked Then
                    Try
                        r = strResult.Substring(0, strResult.Length - 1)
                    Catch ex As Exception

                    End Try
                End If
                If RadioButton8.Checked Then
                    ' The middle separator is removed only when it is in use and the line ends
                    ' with it.
                    If txtChboxmidle.Checked Then
                        ' Builds the separator to strip the same way it was appended, so txtsingle
                        ' compares against ckstr's result and txtRdascii against the raw text.
                        Dim sep As String = If(txtsingle.Checked, ckstr(txtaciimidle.Text, ""), txtaciimidle.Text)
                        If sep.Length > 0 AndAlso strResult.EndsWith(sep, StringComparison.Ordinal) Then
                            strResult = strResult.Substring(0, strResult.Length - sep.Length)
                        End If
                    End If
                    ' The prefix and suffix are added after the trailing separator is removed, so
                    ' they are never stripped; with prefix [ and suffix ], a,b becomes [a,b].
                    If txtChboxfont.Checked Then
                        Try
                            strResult = txtaciifont.Text + strResult
                        Catch ex As Exception

                        End Try

                    End If
                    If txtChboxback.Checked Then
                        Try
                            strResult = strResult + txtaciiback.Text
                        Catch ex As Exception

                        End Try
                    End If
                    ' Unlike the other options, the custom line is kept even when empty, in which
                    ' case it holds just the prefix and suffix.
                    r = strResult
                End If

                ' Each row's line lands at its own row index, and strResult is cleared so the next
                ' row starts fresh.
                arrayResult(i) = r
                strResult = ""
            Next
            Try
                ' Only row 0's line reaches the label; the other ten slots are built but not read
                ' in this method.
                Label1.Text = arrayResult(0)
            Catch ex As Exception

            End Try

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the preview from ListBox2's column list whenever the number format text changes.
    ''' </summary>
    Private Sub TextBox4_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox4.TextChanged
        Try
            SampleText(Me.ListBox2)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the preview when the combined date and time format in TextBox6 changes.
    ''' </summary>
    Private Sub TextBox6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox6.TextChanged
        Try
            SampleText(Me.ListBox2)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the preview when the date format used with CheckBox2 checked changes.
    ''' </summary>
    Private Sub TextBox2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        Try
            SampleText(Me.ListBox2)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the preview when the time format text in comboBox2 changes.
    ''' </summary>
    Private Sub comboBox2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboBox2.TextChanged
        Try
            SampleText(Me.ListBox2)
        Catch ex As Exception

        End Try
    End Sub

End Class
