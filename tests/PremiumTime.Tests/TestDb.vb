Imports PremiumTime

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Points the program at a new database in a temporary folder, as a user's first start does.
''' </summary>
Public Module TestDb
    Public Function NewDatabase() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "pt-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Varmoduls.DeleteFile(Application.StartupPath & "\dbconn.ini")
        PremiumTime.My.MySettings.Default.DBConnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & Path.Combine(dir, "Pm.mdb") & ";Persist Security Info=False"
        clsConn.DBConn.Close()
        clsConn.ConnectDBsql(clsConn.DBConn)
        Return dir
    End Function

    Public Function Scalar(ByVal sql As String) As Object
        Return FunctionMain.GetData(sql).Rows(0)(0)
    End Function
End Module
