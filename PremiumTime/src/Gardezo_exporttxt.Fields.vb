Imports System.IO
Imports System.Runtime.Serialization.Formatters.Binary

Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    Public dgviewExport As DataGridView
    Public _index As Integer

    ''' <summary>
    ''' Takes the caller's grid and view, lists the grid's columns, and applies the saved settings
    ''' (the Loan file) with the view's exported columns; without them every column is exported.
    ''' </summary>
    Private Sub Gardezo_exporttxt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            dgv = dgviewExport
            _td = _index
            FileName = "ExportText.dat"
            Export_advance()
        Catch ex As Exception
        End Try
        TestLoan = New Loan
        Try
            If File.Exists(Application.StartupPath & "\" & FileName) Then
                Using Files As Stream = File.OpenRead(Application.StartupPath & "\" & FileName)
                    TestLoan = CType(New BinaryFormatter().Deserialize(Files), Loan)
                End Using
                CheckBox1.Checked = TestLoan._Opentext
                RadioButton1.Checked = TestLoan._Texport1
                RadioButton2.Checked = TestLoan._Texport2
                RadioButton3.Checked = TestLoan._Texport3
                RadioButton4.Checked = TestLoan._Texport4
                TextBox4.Text = TestLoan._numformat
                TextBox6.Text = TestLoan._dateformat
                CheckBox2.Checked = TestLoan._extractdt
                TextBox2.Text = TestLoan._date
                comboBox2.Text = TestLoan._time
                RadioButton5.Checked = TestLoan._Toption1
                RadioButton6.Checked = TestLoan._Toption2
                RadioButton7.Checked = TestLoan._Toption3
                RadioButton8.Checked = TestLoan._Toption4
                txtChboxfont.Checked = TestLoan._frontsymbol
                txtaciifont.Text = TestLoan._frontsymbolvalue
                txtChboxmidle.Checked = TestLoan._midlesymbol
                txtaciimidle.Text = TestLoan._midlesymbolvalue
                txtRdascii.Checked = TestLoan._symbol
                txtsingle.Checked = TestLoan._space
                txtChboxback.Checked = TestLoan._backsymbol
                txtaciiback.Text = TestLoan._backsymbolvalue
            End If
        Catch ex As Exception
            TestLoan = New Loan
        End Try
        ' The saved path is shown after the saved type: restoring the type runs ChkPath, which
        ' would rewrite the path while no type is checked yet.
        Try
            Txtdir.Text = My.Settings.strex
        Catch ex As Exception
        End Try
        Try
            Dim saved As List(Of String) = Nothing
            Select Case _td
                Case 0
                    saved = TestLoan._listR2
                Case 1
                    saved = TestLoan._listF2
                Case 2
                    saved = TestLoan._listL2
            End Select
            If saved Is Nothing Then saved = ListBox1.Items.Cast(Of Object).Select(Function(o) o.ToString).ToList
            For Each s As String In saved
                If ListBox1.Items.Contains(s) Then
                    ListBox1.Items.Remove(s)
                    ListBox2.Items.Add(s)
                End If
            Next
            SampleText(ListBox2)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub releaseObject(ByVal o As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(o)
        Catch ex As Exception
        Finally
            o = Nothing
            GC.Collect()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the grid to the path in Txtdir with the chosen type: Excel through TestExport, any
    ''' other type as text lines through StartExpCSVFile.
    ''' </summary>
    Private Sub StartExp(ByVal lst As ListBox)
        ChkPath()
        If RadioButton2.Checked Then
            TestExport(My.Settings.strex)
        Else
            StartExpCSVFile(lst)
        End If
        MsgBox(txtSuccess & " : " & My.Settings.strex, MsgBoxStyle.Information, HeaderMsg)
    End Sub

    ''' <summary>
    ''' The custom text as a character code, e.g. "124" gives "|"; d when it is no code.
    ''' </summary>
    Private Function ckstr(ByVal s As String, ByVal d As String) As String
        Try
            Return ChrW(CInt(s.Trim))
        Catch ex As Exception
            Return d
        End Try
    End Function

    ''' <summary>
    ''' A date cell of the grid: the searches write it as day/month/year text in the current
    ''' culture, so it is read back the same way.
    ''' </summary>
    Private Function GridDate(ByVal v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        Return DateTime.ParseExact(CStr(v), {"dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy H:mm:ss", "dd/MM/yyyy"}, Nothing, Globalization.DateTimeStyles.None)
    End Function

    Private Sub MoveItems(ByVal from As ListBox, ByVal [to] As ListBox, ByVal all As Boolean)
        Dim items As List(Of Object) = If(all, from.Items.Cast(Of Object).ToList, from.SelectedItems.Cast(Of Object).ToList)
        For Each o As Object In items
            from.Items.Remove(o)
            [to].Items.Add(o)
        Next
        SampleText(ListBox2)
    End Sub

    Private Sub btadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btadd.Click, ListBox1.DoubleClick
        MoveItems(ListBox1, ListBox2, False)
    End Sub

    Private Sub btremove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btremove.Click, ListBox2.DoubleClick
        MoveItems(ListBox2, ListBox1, False)
    End Sub

    Private Sub btaddall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btaddall.Click
        MoveItems(ListBox1, ListBox2, True)
    End Sub

    Private Sub btremoveall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btremoveall.Click
        MoveItems(ListBox2, ListBox1, True)
    End Sub

    Private Sub btbrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btbrowse.Click
        SaveFileDialog1.FileName = Txtdir.Text
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            Txtdir.Text = SaveFileDialog1.FileName
            ChkPath()
        End If
    End Sub

    Private Sub btexport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btexport.Click
        ExportList2()
    End Sub

    Private Sub btsave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btsave.Click
        _SaveConfig()
        MsgBox(txtSaveok, MsgBoxStyle.Information, HeaderMsg)
    End Sub

    Private Sub btclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btclose.Click
        Me.Close()
    End Sub
End Class
