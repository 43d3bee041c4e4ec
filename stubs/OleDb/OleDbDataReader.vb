' Stand-in for System.Data.OleDb.OleDbDataReader: the rows of OleDbCommand.ExecuteReader, read
' from the SQLite file.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    ''' <summary>
    ''' Passes Read, Close and the by-name indexer straight to the wrapped SQLite reader.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly reader As SqliteDataReader

        Friend Sub New(reader As SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return reader(name)
            End Get
        End Property

        Public Sub Close()
            reader.Close()
        End Sub
    End Class
End Namespace
