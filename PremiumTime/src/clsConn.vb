Imports System.Data.OleDb
Imports System.IO

''' <summary>
''' The program's one database connection and the helpers around it. The connection string is
''' the one the program last saved: dbconn.ini beside the program (a whole connection string, or
''' a bare .mdb path as Dia_frmDBseting saves it), else My.Settings.DBConnect.
''' </summary>
Public Module clsConn
    Public DBConn As New OleDbConnection

    Public Function LinkConnectionString() As String
        Dim s As String = ""
        Try
            If File.Exists(Application.StartupPath & "\dbconn.ini") Then s = File.ReadAllText(Application.StartupPath & "\dbconn.ini").Trim()
        Catch ex As Exception
        End Try
        If s = "" Then s = My.Settings.DBConnect
        If s <> "" AndAlso Not s.Contains("=") Then s = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & s & ";Persist Security Info=False"
        Return s
    End Function

    ''' <summary>
    ''' Opens conn on the saved link. An open connection on another link is reopened on the new
    ''' one; an open connection on the same link is left as it is.
    ''' </summary>
    Public Sub ConnectDBsql(ByVal conn As OleDbConnection)
        Try
            Dim s As String = LinkConnectionString()
            If conn.State = ConnectionState.Open Then
                If conn.ConnectionString = s Then Exit Sub
                conn.Close()
            End If
            conn.ConnectionString = s
            conn.Open()
        Catch ex As Exception
            ErrorLog(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Saves a database file (or a whole connection string) as the link the program uses, and
    ''' closes the connection so the next ConnectDBsql opens the new one.
    ''' </summary>
    Public Sub WriteLinkConDb(ByVal path As String)
        File.WriteAllText(Application.StartupPath & "\dbconn.ini", path & Environment.NewLine)
        My.Settings.DBConnect = LinkConnectionString()
        If Not path.Contains("=") Then My.Settings.DataPath = path
        My.Settings.Save()
        DBConn.Close()
    End Sub

    Function SaveTextToFile(ByVal strData As String, ByVal FullPath As String, Optional ByVal ErrInfo As String = "") As Boolean
        Try
            File.WriteAllText(FullPath, strData & Environment.NewLine)
            Return True
        Catch ex As Exception
            ErrInfo = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>
    ''' A row in SYSTEMLOG for each form a user opens.
    ''' </summary>
    Public Sub InsertSystemLog(ByVal UserName As String, ByVal FormName As String, ByVal Badgenumber As String)
        If DBConn.State = ConnectionState.Closed Then ConnectDBsql(DBConn)
        Dim cmd As New OleDbCommand("INSERT INTO SYSTEMLOG (USERNAME, Badgenumber, FORMNAME, LOGTIME) VALUES (?, ?, ?, ?)", DBConn)
        cmd.Parameters.AddWithValue("?", If(UserName, ""))
        cmd.Parameters.AddWithValue("?", If(Badgenumber, ""))
        cmd.Parameters.AddWithValue("?", If(FormName, ""))
        cmd.Parameters.AddWithValue("?", Now)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Stored passwords are kept as Base64 of their UTF-8 bytes; DeCryPassword reverses it.
    ''' </summary>
    Public Function Encrypassword(ByVal s As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(If(s, "")))
    End Function

    Public Function DeCryPassword(ByVal s As Object) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(s.ToString))
        Catch ex As Exception
            Return ""
        End Try
    End Function
End Module
