' Stand-in for System.Data.OleDb.OleDbDataAdapter: fills a DataSet table with the rows of its
' SelectCommand from the SQLite file, naming the columns as Jet does.
Imports System.Linq

Namespace Global.System.Data.OleDb
    ''' <summary>
    ''' Runs the SelectCommand in its SQLite form and adds any column the target table lacks, under
    ''' the names ColumnNames gives. It adds one row per row read and returns that count. Fill by
    ''' DataSet and table name first adds the named table if the DataSet lacks it.
    ''' </summary>
    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ' As DbDataAdapter does, a closed connection is opened for the fill and closed after it.
        Public Function Fill(dataTable As DataTable) As Integer
            Dim conn As OleDbConnection = SelectCommand.Connection
            Dim opened As Boolean = conn IsNot Nothing AndAlso conn.State <> ConnectionState.Open
            If opened Then conn.Open()
            Try
                Using cmd = SelectCommand.ToSqlite(), reader = cmd.ExecuteReader()
                    Dim names() As String = ColumnNames(reader)
                    For i As Integer = 0 To names.Length - 1
                        If Not dataTable.Columns.Contains(names(i)) Then dataTable.Columns.Add(names(i), reader.GetFieldType(i))
                    Next
                    Dim count As Integer = 0
                    While reader.Read()
                        Dim row As DataRow = dataTable.NewRow()
                        For i As Integer = 0 To names.Length - 1
                            row(names(i)) = reader.GetValue(i)
                        Next
                        dataTable.Rows.Add(row)
                        count += 1
                    End While
                    Return count
                End Using
            Finally
                If opened Then conn.Close()
            End Try
        End Function

        ' A name that the query returns from two tables becomes Table.Column (USERINFO.Badgenumber
        ' beside IMGONLINE.*); a name still repeated gets a number (SSN, SSN1, SSN2).
        Private Shared Function ColumnNames(reader As IDataReader) As String()
            Dim given() As String = Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetName(i)).ToArray()
            Dim names() As String = CType(given.Clone(), String())
            Dim schema As DataTable = Nothing
            For i As Integer = 0 To given.Length - 1
                Dim name As String = given(i)
                Dim same() As Integer = Enumerable.Range(0, given.Length).Where(Function(j) String.Equals(given(j), name, StringComparison.OrdinalIgnoreCase)).ToArray()
                If same.Length < 2 Then Continue For
                If schema Is Nothing Then schema = reader.GetSchemaTable()
                Dim tables = same.Select(Function(j) schema.Rows(j)("BaseTableName").ToString()).Distinct(StringComparer.OrdinalIgnoreCase)
                If tables.Count() > 1 Then names(i) = schema.Rows(i)("BaseTableName").ToString() & "." & name
            Next
            For i As Integer = 1 To names.Length - 1
                Dim name As String = names(i)
                Dim k As Integer = 0
                While names.Take(i).Contains(name, StringComparer.OrdinalIgnoreCase)
                    k += 1
                    name = names(i) & k
                End While
                names(i) = name
            Next
            Return names
        End Function
    End Class
End Namespace
