' Saves the export dialog's settings and exports table data as text. _SaveConfig copies the state
' of the check boxes, radio buttons, text boxes and list boxes into the Loan object held in
' TestLoan, then writes that object with BinaryFormatter to a file in the application's startup
' folder. Export_advance fills ListBox1 with the header texts of the shared grid's columns.
' exporttextfile writes a DataTable as tab-separated lines, with an optional header row. CheckITem
' maps a header text to a column name.
Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txtChboxback As System.Windows.Forms.CheckBox
    Friend WithEvents txtaciiback As System.Windows.Forms.TextBox
    Friend WithEvents txtChboxfont As System.Windows.Forms.CheckBox
    Friend WithEvents txtaciifont As System.Windows.Forms.TextBox
    Friend WithEvents txtsingle As System.Windows.Forms.RadioButton
    Friend WithEvents txtRdascii As System.Windows.Forms.RadioButton
    Friend WithEvents txtChboxmidle As System.Windows.Forms.CheckBox
    Friend WithEvents txtaciimidle As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents comboBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton

    ''' <summary>
    ''' Shared, so every instance of the form reads the same grid; it must be assigned before
    ''' Export_advance runs, or the loop over its columns throws.
    ''' </summary>
    Private Shared dgv As DataGridView

    ''' <summary>
    ''' Name of the settings file, relative to Application.StartupPath, that _SaveConfig overwrites.
    ''' </summary>
    Dim FileName As String
    ''' <summary>
    ''' Settings object that _SaveConfig fills and serializes; it must be set before saving, because
    ''' every field assignment below goes through it.
    ''' </summary>
    Dim TestLoan As Loan

    ''' <summary>
    ''' Chooses which pair of lists on TestLoan receives the two list boxes' items: 0 for
    ''' _listR1/_listR2, 1 for _listF1/_listF2, 2 for _listL1/_listL2.
    ''' </summary>
    Dim _td As Integer
    ''' <summary>
    ''' Each setting is copied in its own Try, so a failure on one control stores a default (False
    ''' or an empty string) for that field and the rest are still copied.
    ''' </summary>
    Public Sub _SaveConfig()
        Try
            Try
                TestLoan._Opentext = CheckBox1.CheckState
            Catch ex As Exception
                TestLoan._Opentext = False
            End Try

            Try
                TestLoan._Texport1 = RadioButton1.Checked
            Catch ex As Exception
                TestLoan._Texport1 = False
            End Try
            Try
                TestLoan._Texport2 = RadioButton2.Checked
            Catch ex As Exception
                TestLoan._Texport2 = False
            End Try
            Try
                TestLoan._Texport3 = RadioButton3.Checked
            Catch ex As Exception
                TestLoan._Texport3 = False
            End Try
            Try
                TestLoan._Texport4 = RadioButton4.Checked
            Catch ex As Exception
                TestLoan._Texport4 = False
            End Try
            Try
                TestLoan._numformat = TextBox4.Text
            Catch ex As Exception
                TestLoan._numformat = ""
            End Try
            Try
                TestLoan._dateformat = TextBox6.Text
            Catch ex As Exception
                TestLoan._dateformat = ""
            End Try
            Try
                TestLoan._extractdt = CheckBox2.Checked
            Catch ex As Exception
                TestLoan._extractdt = False
            End Try
            Try
                TestLoan._date = TextBox2.Text
            Catch ex As Exception
                TestLoan._date = ""
            End Try
            Try
                TestLoan._time = comboBox2.Text
            Catch ex As Exception
                TestLoan._time = ""
            End Try
            'extract data options
            Try
                TestLoan._Toption1 = RadioButton5.Checked
            Catch ex As Exception
                TestLoan._Toption1 = False
            End Try
            Try
                TestLoan._Toption2 = RadioButton6.Checked
            Catch ex As Exception
                TestLoan._Toption2 = False
            End Try
            Try
                TestLoan._Toption3 = RadioButton7.Checked
            Catch ex As Exception
                TestLoan._Toption3 = False
            End Try
            Try
                TestLoan._Toption4 = RadioButton8.Checked
            Catch ex As Exception
                TestLoan._Toption4 = False
            End Try
            Try
                TestLoan._frontsymbol = txtChboxfont.Checked
            Catch ex As Exception
                TestLoan._frontsymbol = False
            End Try
            Try
                TestLoan._frontsymbolvalue = txtaciifont.Text
            Catch ex As Exception
                TestLoan._frontsymbolvalue = ""
            End Try
            Try
                TestLoan._midlesymbol = txtChboxmidle.Checked
            Catch ex As Exception
                TestLoan._midlesymbol = False
            End Try
            Try
                TestLoan._midlesymbolvalue = txtaciimidle.Text
            Catch ex As Exception
                TestLoan._midlesymbolvalue = ""
            End Try
            Try
                TestLoan._symbol = txtRdascii.Checked
            Catch ex As Exception
                TestLoan._symbol = False
            End Try
            Try
                TestLoan._space = txtsingle.Checked
            Catch ex As Exception
                TestLoan._space = False
            End Try
            Try
                TestLoan._backsymbol = txtChboxback.CheckState
            Catch ex As Exception
                TestLoan._backsymbol = False
            End Try
            Try
                TestLoan._backsymbolvalue = txtaciiback.Text
            Catch ex As Exception
                TestLoan._backsymbolvalue = ""
            End Try
        Catch ex As Exception
        End Try
        Try
            ' Only the pair chosen by _td is replaced with fresh lists; the other two pairs keep
            ' whatever TestLoan already held, and any other value of _td changes no list.
            Select Case _td
                Case 0
                    TestLoan._listR1 = New List(Of String)
                    TestLoan._listR2 = New List(Of String)
                    Try
                        TestLoan._listR1.Clear()
                        TestLoan._listR2.Clear()
                    Catch ex As Exception
                    End Try
                    ' Items are stored by ToString, so list order and duplicates are kept exactly
                    ' as they appear in the list box.
                    For i = 0 To ListBox1.Items.Count - 1
                        TestLoan._listR1.Add(ListBox1.Items(i).ToString)
                    Next
                    For i = 0 To ListBox2.Items.Count - 1
                        TestLoan._listR2.Add(ListBox2.Items(i).ToString)
                    Next
                Case 1
                    TestLoan._listF1 = New List(Of String)
                    TestLoan._listF2 = New List(Of String)
                    Try
                        TestLoan._listF1.Clear()
                        TestLoan._listF2.Clear()
                    Catch ex As Exception
                    End Try
                    For i = 0 To ListBox1.Items.Count - 1
                        TestLoan._listF1.Add(ListBox1.Items(i).ToString)
                    Next
                    For i = 0 To ListBox2.Items.Count - 1
                        TestLoan._listF2.Add(ListBox2.Items(i).ToString)
                    Next
                Case 2
                    TestLoan._listL1 = New List(Of String)
                    TestLoan._listL2 = New List(Of String)
                    Try
                        TestLoan._listL1.Clear()
                        TestLoan._listL2.Clear()
                    Catch ex As Exception
                    End Try
                    For i = 0 To ListBox1.Items.Count - 1
                        TestLoan._listL1.Add(ListBox1.Items(i).ToString)
                    Next
                    For i = 0 To ListBox2.Items.Count - 1
                        TestLoan._listL2.Add(ListBox2.Items(i).ToString)
                    Next
            End Select
        Catch ex As Exception
        End Try
        Try
            ' File.Create overwrites any existing file of that name; every error while writing is
            ' swallowed, so a failed save gives no message.
            Dim Files As Stream = File.Create(Application.StartupPath & "\" & FileName)
            Dim _binaryFormatter As New BinaryFormatter
            _binaryFormatter.Serialize(Files, TestLoan)
            Files.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds ListBox1 from scratch, one entry per grid column in the grid's column order, using
    ''' the visible header text rather than the column name.
    ''' </summary>
    Sub Export_advance()
        ListBox1.Items.Clear()
        For Each col As DataGridViewColumn In dgv.Columns
            ListBox1.Items.Add(col.HeaderText)
        Next
    End Sub
    ''' <summary>
    ''' Compares the text against the mdtext members in order, and the first equal one decides the
    ''' result; text that matches none falls off the end, so the function returns Nothing.
    ''' </summary>
    Private Function CheckITem(ByVal v As String) As String
        Try
            Select Case v
                Case mdtext.m224
                    Return "BADGENUMBER"
                Case mdtext.m222
                    Return "SSN"
                Case mdtext.m203
                    Return "Name"

                Case mdtext.m221
                    Return "DEFAULTDEPTID"
                Case mdtext.m202
                    Return "CHECKTIME"
                Case mdtext.m1
                    Return "SENSORID"
                Case mdtext.m167
                    Return "CardNo"

            End Select
        Catch ex As Exception
        End Try
    End Function

    ''' <summary>
    ''' Writes the header row (if showheader) and then each row, with values joined by a tab
    ''' followed by spacefiled spaces. dgsetting does not affect the output. Any error, including a
    ''' negative spacefiled rejected by Space, is reported in a message box instead of being raised.
    ''' </summary>
    Sub exporttextfile(ByVal dtexport As DataTable, ByVal savepath As String, Optional ByVal dgsetting As DataGridView = Nothing, Optional ByVal showheader As Boolean = True, Optional ByVal spacefiled As Integer = 0)
        Dim sw As System.IO.StreamWriter = Nothing
        Try
            ' Passing False for append overwrites any file at savepath.
            sw = New System.IO.StreamWriter(savepath, False)
            'export file
            If showheader Then

                'Export header
                For i = 0 To dtexport.Columns.Count - 2
                    ' Every column but the last is followed by the separator, so the line ends
                    ' with no trailing tab; for example, columns A, B, C with spacefiled 2 give
                    ' "A", tab, two spaces, "B", tab, two spaces, "C".
                    sw.Write(dtexport.Columns(i).ColumnName & vbTab & Space(spacefiled))
                Next
                ' With zero columns this index is -1 and the lookup throws, which ends in the
                ' error message box.
                sw.Write(dtexport.Columns(dtexport.Columns.Count - 1).ColumnName)
                sw.WriteLine()

            End If
            For Each dr As DataRow In dtexport.Rows
                ' ItemArray holds the values in column order, so each value lines up under its
                ' header.
                Dim arrr As Object() = dr.ItemArray
                ' Values in a row are separated by a tab and spacefiled spaces. A DBNull value
                ' writes as an empty string.
                For i As Integer = 0 To arrr.Length - 2
                    sw.Write(arrr(i).ToString & vbTab & Space(spacefiled))
                Next
                ' A table with no columns gives an empty ItemArray, so this index is -1 and
                ' throws, and the error message box is shown.
                sw.Write(arrr(arrr.Length - 1).ToString)
                sw.WriteLine()
            Next
            ' The writer is closed before the message box, so the file is complete on disk by the
            ' time the user is told where it is.
            sw.Close()

            ' Shows an information message that includes savepath, once the whole table has been
            ' written.
            MsgBox("ส่งออกข้อมูลเรียบร้อยแล้วที่ : '" & savepath & "'", MsgBoxStyle.Information)

        Catch ex As Exception
            ' ex.ToString includes the exception type and stack trace as well as the message.
            MessageBox.Show("Invalid Operation : " & vbLf + ex.ToString, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
