''' <summary>
''' The splash the start shows first: the program's name and version, then it closes itself and
''' reports _showfrom = True so the start goes on.
''' </summary>
Public Class frm_show
    Inherits System.Windows.Forms.Form
    Public _showfrom As Boolean
    Private WithEvents Timer1 As New Timer With {.Interval = 1500}

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.None
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Size = New Size(420, 160)
        Me.Controls.Add(New Label With {.Text = "Premium Time" & vbCrLf & "V 1.3.7 (build 29/07/2015)", .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Font = New Font(FontFamily.GenericSansSerif, 16)})
    End Sub

    Private Sub frm_show_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Timer1.Start()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        _showfrom = True
        Me.Close()
    End Sub
End Class
