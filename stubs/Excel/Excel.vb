' Stand-in for the Excel primary interop assembly (Microsoft.Office.Interop.Excel): only the members
' PremiumTime calls. A workbook keeps its cells in memory; SaveAs/Save write them as tab-separated UTF-8
' text to the given path and Workbooks.Open reads that text back.
Imports System.Collections.Generic
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace Microsoft.Office.Interop.Excel

    <ProgId("Excel.Application")>
    Public Class Application
        Private ReadOnly _workbooks As New Workbooks()

        Public Property Visible As Boolean

        Public ReadOnly Property Workbooks As Workbooks
            Get
                Return _workbooks
            End Get
        End Property

        ''' <summary>The cells of the active sheet.</summary>
        Public ReadOnly Property Cells As Range
            Get
                If _workbooks.Active Is Nothing Then Throw New COMException("No workbook is open.")
                Return CType(_workbooks.Active.ActiveSheet, Worksheet).Cells
            End Get
        End Property

        Public Sub Quit()
            _workbooks.Active = Nothing
        End Sub
    End Class

    Public Class Workbooks
        Friend Active As Workbook

        Public Function Add(Optional Template As Object = Nothing) As Workbook
            Active = New Workbook(Nothing)
            Return Active
        End Function

        Public Function Open(Filename As String) As Workbook
            If Not File.Exists(Filename) Then Throw New COMException("'" & Filename & "' could not be found.")
            Dim book As New Workbook(Filename)
            Dim sheet = CType(book.ActiveSheet, Worksheet)
            Dim r As Integer = 0
            For Each line In File.ReadAllLines(Filename, Encoding.UTF8)
                r += 1
                Dim values = line.Split(ControlChars.Tab)
                For c = 0 To values.Length - 1
                    ' Every value read back is stored as a string, with no parsing into numbers or
                    ' dates, unlike Excel opening a text file.
                    If values(c) <> "" Then sheet.Cells(r, c + 1) = values(c)
                Next
            Next
            Active = book
            Return book
        End Function
    End Class

    Public Class Workbook
        Private ReadOnly _sheets As New Sheets()
        Private _path As String

        Friend Sub New(path As String)
            _path = path
            _sheets.Add(New Worksheet())
        End Sub

        Public ReadOnly Property ActiveSheet As Object
            Get
                Return _sheets(1)
            End Get
        End Property

        Public ReadOnly Property Worksheets As Sheets
            Get
                Return _sheets
            End Get
        End Property

        Public Sub SaveAs(Filename As Object)
            _path = CStr(Filename)
            Save()
        End Sub

        Public Sub Save()
            If _path Is Nothing Then Throw New COMException("The workbook has no file name; use SaveAs.")
            ' Writes only the active sheet's values as tab-separated text and drops all
            ' NumberFormat settings, where Excel would write a workbook in its own file format.
            File.WriteAllText(_path, CType(ActiveSheet, Worksheet).ToText(), New UTF8Encoding(False))
        End Sub

        ''' <summary>
        ''' SaveChanges is ignored and nothing is written, unlike Excel, which saves when it is
        ''' True.
        ''' </summary>
        Public Sub Close(Optional SaveChanges As Object = Nothing)
        End Sub
    End Class

    Public Class Sheets
        Private ReadOnly _list As New List(Of Worksheet)

        Friend Sub Add(sheet As Worksheet)
            _list.Add(sheet)
        End Sub

        ''' <summary>1-based, as in Excel.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Object
            Get
                Return _list(CInt(Index) - 1)
            End Get
        End Property
    End Class

    Public Class Worksheet
        Friend ReadOnly Values As New Dictionary(Of Point, Object)
        Friend ReadOnly Formats As New Dictionary(Of Point, Object)

        Public ReadOnly Property Cells As Microsoft.Office.Interop.Excel.Range
            Get
                Return New Microsoft.Office.Interop.Excel.Range(Me, 0, 0)
            End Get
        End Property

        Public ReadOnly Property Columns As Microsoft.Office.Interop.Excel.Range
            Get
                Return New Microsoft.Office.Interop.Excel.Range(Me, 0, 0)
            End Get
        End Property

        ''' <summary>One cell in A1 notation, e.g. "B3".</summary>
        Public ReadOnly Property Range(Cell1 As Object, Optional Cell2 As Object = Nothing) As Microsoft.Office.Interop.Excel.Range
            Get
                Dim a1 = CStr(Cell1).ToUpperInvariant()
                Dim i = 0, col = 0
                While i < a1.Length AndAlso Char.IsLetter(a1(i))
                    col = col * 26 + AscW(a1(i)) - AscW("A"c) + 1
                    i += 1
                End While
                Return New Microsoft.Office.Interop.Excel.Range(Me, Integer.Parse(a1.Substring(i), CultureInfo.InvariantCulture), col)
            End Get
        End Property

        ''' <summary>Rows 1..last used, tab-separated; strings as stored, other values in InvariantCulture.</summary>
        Friend Function ToText() As String
            Dim rows = 0, cols = 0
            For Each p In Values.Keys
                rows = Math.Max(rows, p.Row)
                cols = Math.Max(cols, p.Col)
            Next
            Dim sb As New StringBuilder()
            For r = 1 To rows
                Dim line(cols - 1) As String
                For c = 1 To cols
                    Dim v As Object = Nothing
                    Values.TryGetValue(New Point(r, c), v)
                    line(c - 1) = If(TypeOf v Is IFormattable, CType(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture), Convert.ToString(v))
                Next
                sb.Append(String.Join(ControlChars.Tab, line)).Append(ControlChars.Lf)
            Next
            Return sb.ToString()
        End Function
    End Class

    Friend Structure Point
        Public Row As Integer, Col As Integer
        Public Sub New(row As Integer, col As Integer)
            Me.Row = row
            Me.Col = col
        End Sub
    End Structure

    ''' <summary>A single cell, or (row 0) all cells of the sheet.</summary>
    Public Class Range
        Private ReadOnly _sheet As Worksheet
        Private ReadOnly _cell As Point

        Friend Sub New(sheet As Worksheet, row As Integer, col As Integer)
            _sheet = sheet
            _cell = New Point(row, col)
        End Sub

        Default Public Property Item(RowIndex As Object, Optional ColumnIndex As Object = Nothing) As Object
            Get
                Return New Range(_sheet, _cell.Row + CInt(RowIndex) - If(_cell.Row = 0, 0, 1), _cell.Col + CInt(ColumnIndex) - If(_cell.Col = 0, 0, 1))
            End Get
            Set(value As Object)
                CType(Item(RowIndex, ColumnIndex), Range).Value = value
            End Set
        End Property

        Public Property Value(Optional RangeValueDataType As Object = Nothing) As Object
            Get
                Dim v As Object = Nothing
                _sheet.Values.TryGetValue(_cell, v)
                Return v
            End Get
            Set(value As Object)
                If value Is Nothing OrElse TypeOf value Is DBNull Then
                    _sheet.Values.Remove(_cell)
                Else
                    _sheet.Values(_cell) = value
                End If
            End Set
        End Property

        ''' <summary>Kept per cell; "@" marks text.</summary>
        Public Property NumberFormat As Object
            Get
                Dim f As Object = Nothing
                _sheet.Formats.TryGetValue(_cell, f)
                Return f
            End Get
            Set(value As Object)
                _sheet.Formats(_cell) = value
            End Set
        End Property

        ''' <summary>
        ''' Column widths are not kept, so nothing is resized, unlike Excel, which fits the columns.
        ''' </summary>
        Public Function AutoFit() As Object
            Return True
        End Function
    End Class

End Namespace
