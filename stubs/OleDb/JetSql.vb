' Part of the stand-in for System.Data.OleDb (the Jet/Access engine): turns the program's Jet SQL
' into SQLite's, and Jet's date texts into the one form the database keeps ('yyyy-MM-dd HH:mm:ss').
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb
    Friend Module JetSql
        ' Text literals and [names] are matched first so that nothing inside them is rewritten.
        Private ReadOnly Token As New Regex(
            "'(?:[^']|'')*'|\[[^\]]*\]" &
            "|\bDateValue\s*\(\s*'([^']*)'\s*\)\s*\+\s*TimeValue\s*\(\s*'([^']*)'\s*\)" &
            "|#([^#']+)#" &
            "|\bint\s*\(([^()]*)\)" &
            "|\bformat\s*\(([^,()]+),\s*'([^']*)'\s*\)" &
            "|\?|@\w+", RegexOptions.IgnoreCase)

        Private ReadOnly DateForm As New Regex(
            "^\s*(?:(\d{1,4})[/.-]([a-z]+|\d{1,2})[/.-](\d{1,4}))?\s*(?:(\d{1,2}):(\d{1,2})(?::(\d{1,2}))?\s*([ap])?\.?m?\.?)?\s*$",
            RegexOptions.IgnoreCase)

        ' marks is the number of "?" and "@name" placeholders, now @p0, @p1, ... in their order.
        Function Translate(sql As String, ByRef marks As Integer) As String
            Dim n As Integer = 0
            Dim result As String = Token.Replace(sql,
                Function(m As Match) As String
                    Dim g As GroupCollection = m.Groups
                    If m.Value.StartsWith("'") OrElse m.Value.StartsWith("[") Then Return m.Value
                    If g(1).Success Then Return "'" & DateText(ParseDate(g(1).Value, True).Date + ParseDate(g(2).Value).TimeOfDay) & "'"
                    If g(3).Success Then Return "'" & DateText(ParseDate(g(3).Value)) & "'"
                    If g(4).Success Then Return "CAST(" & g(4).Value & " AS INTEGER)"
                    If g(5).Success Then
                        ' Jet compares format(date,'dd/MM/yyyy') with dates: the day at 00:00.
                        If Regex.IsMatch(g(6).Value, "[hHns]") Then Return g(5).Value
                        Return "strftime('%Y-%m-%d 00:00:00', " & g(5).Value & ")"
                    End If
                    n += 1
                    Return "@p" & (n - 1)
                End Function)
            marks = n
            Return result
        End Function

        Function DateText(d As DateTime) As String
            Return d.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        End Function

        ' Jet's reading of a date text: month first (day first for DateValue) unless that cannot
        ' be, yyyy-MM-dd, English month names, H:mm[:ss] with AM/PM, a time alone on 1899-12-30,
        ' two-digit years, and a Buddhist-era year from a Thai culture.
        Function ParseDate(text As String, Optional dayFirst As Boolean = False) As DateTime
            Try
                Dim m As Match = DateForm.Match(text)
                If Not m.Success OrElse Not (m.Groups(1).Success OrElse m.Groups(4).Success) Then Throw New FormatException()
                Dim d As New DateTime(1899, 12, 30)
                If m.Groups(1).Success Then
                    Dim a As Integer = CInt(m.Groups(1).Value), b As String = m.Groups(2).Value, y As Integer = CInt(m.Groups(3).Value)
                    Dim month, day As Integer
                    If m.Groups(1).Value.Length > 2 Then
                        y = a : month = CInt(b) : day = CInt(m.Groups(3).Value)
                    ElseIf Not Char.IsDigit(b(0)) Then
                        day = a
                        month = Array.FindIndex(CultureInfo.InvariantCulture.DateTimeFormat.AbbreviatedMonthNames,
                                                Function(s) s <> "" AndAlso b.StartsWith(s, StringComparison.OrdinalIgnoreCase)) + 1
                    Else
                        month = If(dayFirst, CInt(b), a) : day = If(dayFirst, a, CInt(b))
                        If month > 12 Then
                            Dim t As Integer = month : month = day : day = t
                        End If
                    End If
                    If y < 100 Then y += If(y < 30, 2000, 1900)
                    If y > 2400 Then y -= 543
                    d = New DateTime(y, month, day)
                End If
                If m.Groups(4).Success Then
                    Dim h As Integer = CInt(m.Groups(4).Value)
                    If m.Groups(7).Success Then h = h Mod 12 + If(m.Groups(7).Value.ToUpper() = "P", 12, 0)
                    d = d.AddHours(h).AddMinutes(CInt(m.Groups(5).Value)).AddSeconds(If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0))
                End If
                Return d
            Catch ex As Exception
                Throw New FormatException("Syntax error in date in query expression '#" & text & "#'.", ex)
            End Try
        End Function
    End Module
End Namespace
