Imports System.Data.OleDb
Imports System.IO

Public Module FunctionMain
    ''' <summary>
    ''' The rows of a query on the program's database, or Nothing when it fails.
    ''' </summary>
    Public Function GetData(ByVal sql As String) As DataTable
        Try
            If DBConn.State = ConnectionState.Closed Then ConnectDBsql(DBConn)
            Dim dt As New DataTable
            Dim da As New OleDbDataAdapter(sql, DBConn)
            da.Fill(dt)
            Return dt
        Catch ex As Exception
            ErrorLog(ex.ToString)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Appends a dated line to ErrorLog.txt beside the program.
    ''' </summary>
    Public Sub ErrorLog(ByVal s As String)
        Try
            File.AppendAllText(Application.StartupPath & "\ErrorLog.txt", Format(Now, "yyyy-MM-dd HH:mm:ss") & " " & s & Environment.NewLine)
        Catch ex As Exception
        End Try
    End Sub
End Module
