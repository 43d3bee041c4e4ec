Partial Public Class Gardezo_exporttxt
    Inherits System.Windows.Forms.Form

    Public dgviewExport As DataGridView
    Public _index As Integer

    Private Sub releaseObject(ByVal o As Object)
    End Sub

    Private Sub StartExp(ByVal lst As ListBox)
    End Sub

    Private Function ckstr(ByVal s As String, ByVal d As String) As String
        Return s
    End Function
End Class
