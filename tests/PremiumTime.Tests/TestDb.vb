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

    ''' <summary>Calls a form's private handler or helper by name, as the event it handles would.</summary>
    Public Function CallPrivate(ByVal target As Object, ByVal name As String, ByVal ParamArray args() As Object) As Object
        Dim m = target.GetType().GetMethod(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.NonPublic)
        Try
            Return m.Invoke(target, args)
        Catch ex As Reflection.TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Runs a statement with ? parameters through the program's own OleDbCommand (the stand-in),
    ''' which System.Data's would hide here.</summary>
    Public Sub Exec(ByVal sql As String, ByVal ParamArray values() As Object)
        clsConn.ConnectDBsql(clsConn.DBConn)
        Dim cmd As Object = Activator.CreateInstance(GetType(clsConn).Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, clsConn.DBConn)
        For Each v In values
            cmd.Parameters.AddWithValue("?", v)
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Adds a terminal at 127.0.0.1 through Dia_fromnode as frm_realtime's btAddmachine does; family is
    ''' the index of its Groupmachine row (1 = G6).</summary>
    Public Sub AddTerminal(ByVal name As String, ByVal number As Integer, ByVal model As String, Optional ByVal family As Integer = 0)
        Dim d As New Dia_fromnode With {.ValueFromParent = "0"}
        d.Show()
        d.txtNewNodeName.Text = name
        d.txtmachinenum.Value = number
        d.txtmodel.Text = model
        d.txttypemodel.SelectedIndex = family
        d.txtIpaddress.Text = "127.0.0.1"
        d.btnSubmit.PerformClick()
        d.Dispose()
    End Sub

    Public Function Scalar(ByVal sql As String) As Object
        Return FunctionMain.GetData(sql).Rows(0)(0)
    End Function
End Module

''' <summary>
''' Answers the modal windows a handler opens (message boxes, dialogs), so no test waits on a user:
''' each modal form that shows while the handler runs is handed to answer, once.
''' </summary>
Public Class DialogAnswer
    Implements IDisposable
    Private WithEvents Tick As New Timer With {.Interval = 50}
    Private ReadOnly seen As New HashSet(Of Form)
    Private ReadOnly answer As Action(Of Form)
    Public ReadOnly Texts As New List(Of String)

    Public Sub New(ByVal answer As Action(Of Form))
        Me.answer = answer
        Tick.Start()
    End Sub

    ''' <summary>Closes every modal window with the given result (Yes/OK answers a question).</summary>
    Public Shared Function Always(ByVal result As DialogResult) As DialogAnswer
        Return New DialogAnswer(Sub(f)
                                    f.DialogResult = result
                                    f.Close()
                                End Sub)
    End Function

    Private Sub Tick_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Tick.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If f.Modal AndAlso f.Visible AndAlso seen.Add(f) Then
                Dim msg = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                Texts.Add(f.Text & " " & If(msg IsNot Nothing, msg.GetValue(f), String.Join(" ", f.Controls.Cast(Of Control)().Select(Function(c) c.Text))))
                answer(f)
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Tick.Stop()
    End Sub
End Class
