' Stand-in for System.Data.OleDb.OleDbParameter, OleDbParameterCollection and OleDbType: the
' values a command binds, in the order they were added, and the type the caller named for each.
Imports System.Collections.ObjectModel
Imports System.Linq

Namespace Global.System.Data.OleDb
    Public Enum OleDbType
        [Date] = 7
    End Enum

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
        ' What Parameters.Add named: an OleDbType or, as the program passes it, a SqlDbType.
        Friend TypeHint As Object

        ' The value as it is stored: a date (or text given for a date) in the one text form.
        Friend Function SqliteValue() As Object
            If Value Is Nothing OrElse TypeOf Value Is DBNull Then Return DBNull.Value
            If TypeOf Value Is DateTime Then Return JetSql.DateText(CDate(Value))
            If TypeOf Value Is String AndAlso {"Date", "DateTime", "DateTime2", "SmallDateTime"}.Contains(If(TypeHint, "").ToString()) Then
                If CStr(Value).Trim() = "" Then Return DBNull.Value
                Return JetSql.DateText(JetSql.ParseDate(CStr(Value)))
            End If
            If TypeOf Value Is [Enum] Then Return Convert.ToInt64(Value)
            Return Value
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits Collection(Of OleDbParameter)

        ' Option Strict Off makes VB pick this overload for Add(name, SqlDbType.X) too.
        Public Overloads Function Add(parameterName As String, type As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .TypeHint = type}
            MyBase.Add(p)
            Return p
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            MyBase.Add(p)
            Return p
        End Function
    End Class
End Namespace
