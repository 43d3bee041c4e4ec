' Stand-in for System.Data.OleDb.OleDbConnection (the Jet/Access engine, which Mono does not
' implement). The file named by the Jet-style connection string holds an SQLite database, opened
' through Mono.Data.Sqlite; a missing file is made from db/schema.sql beside the program, as
' installing the product's empty .mdb would.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    ''' <summary>
    ''' Holds a Jet-style connection string but opens the SQLite connection in the Friend Sqlite
    ''' field and reports that connection's State. Open resolves the file with DataSourceFile and
    ''' builds the file from the schema script when it is absent. If the script fails, the half-made
    ''' file is deleted and the error is thrown again.
    ''' </summary>
    Public Class OleDbConnection
        Inherits ComponentModel.Component

        Private _connectionString As String = ""
        Friend ReadOnly Sqlite As New SqliteConnection

        Public Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public ReadOnly Property DataSource As String
            Get
                Return DataSourceFile(_connectionString)
            End Get
        End Property

        Public ReadOnly Property State As ConnectionState
            Get
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            If Sqlite.State = ConnectionState.Open Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSourceFile(_connectionString)
            If Not IO.File.Exists(file) Then CreateDatabase(file)
            Sqlite.ConnectionString = SqliteString(file)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then Sqlite.Dispose()
            MyBase.Dispose(disposing)
        End Sub

        ' The file of "Provider=...;Data Source=<path>;..." (or of a bare path): |DataDirectory| is
        ' the program's folder, and a backslash separates folders as on Windows.
        Friend Shared Function DataSourceFile(connectionString As String) As String
            Dim path As String = If(connectionString.Contains("="), "", connectionString)
            For Each part As String In connectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then path = pair(1)
            Next
            path = path.Trim().Trim(""""c)
            If path = "" Then Throw New InvalidOperationException("The connection string names no Data Source.")
            path = path.Replace("|DataDirectory|", AppDomain.CurrentDomain.BaseDirectory & "\")
            Return IO.Path.GetFullPath(path.Replace("\"c, IO.Path.DirectorySeparatorChar))
        End Function

        Private Shared Function SqliteString(file As String) As String
            Dim builder As New SqliteConnectionStringBuilder
            builder.DataSource = file
            Return builder.ToString()
        End Function

        Private Shared Sub CreateDatabase(file As String)
            Dim script As String = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "db", "schema.sql"))
            Directory.CreateDirectory(IO.Path.GetDirectoryName(file))
            Try
                Using conn As New SqliteConnection(SqliteString(file))
                    conn.Open()
                    Using cmd As New SqliteCommand(script, conn)
                        cmd.ExecuteNonQuery()
                    End Using
                End Using
            Catch
                IO.File.Delete(file)
                Throw
            End Try
        End Sub
    End Class
End Namespace
