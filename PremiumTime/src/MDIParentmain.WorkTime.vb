Partial Public Class MDIParentmain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Calculate working time: the report dialog picks the employees and the dates, and offers its
    ''' work-time node only.
    ''' </summary>
    Private Sub ToolStripButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        Dim f As New pupup_reportofDay
        f.WorkTime = True
        f.ShowDialog()
    End Sub
End Class
