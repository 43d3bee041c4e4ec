''' <summary>
''' About: the program's name, version and build, as the main window's title shows them.
''' </summary>
Public Class Gardezo_about

    Private Sub Gardezo_about_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Text = m32
            btok.Text = m217
        Catch ex As Exception
        End Try
    End Sub
End Class
