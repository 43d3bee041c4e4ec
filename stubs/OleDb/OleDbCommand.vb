' Stand-in for System.Data.OleDb.OleDbCommand: runs the program's Jet SQL, translated by JetSql,
' on the SQLite file of its OleDbConnection, with the parameters bound by position as Jet binds them.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbCommand
        Public Property CommandText As String = ""
        Public Property Connection As OleDbConnection
        Public Property CommandType As CommandType = CommandType.Text
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(cmdText As String, connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        ' The n-th "?" or "@name" of the text takes the n-th parameter added, whatever its name.
        Friend Function ToSqlite() As SqliteCommand
            If Connection Is Nothing Then Throw New InvalidOperationException("Connection property has not been initialized.")
            Dim marks As Integer
            Dim cmd As New SqliteCommand(JetSql.Translate(CommandText, marks), Connection.Sqlite)
            For i As Integer = 0 To Math.Min(marks, Parameters.Count) - 1
                cmd.Parameters.AddWithValue("@p" & i, Parameters(i).SqliteValue())
            Next
            Return cmd
        End Function
    End Class
End Namespace
