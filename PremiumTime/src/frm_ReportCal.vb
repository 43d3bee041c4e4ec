Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Shows the report named by sRptName over sDset.Tables(sDtname), or over the whole set when
''' sDtname is empty, titled sHDText.
''' </summary>
Public Class frm_ReportCal
    Public sDset As DataSet
    Public sHDText As String
    Public sDtname As String
    Public sRptName As String

    Private Sub frm_ReportCal_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rpt As ReportDocument
        Select Case sRptName
            Case "A_EMP001.rpt"
                rpt = New A_EMP001
                ' This layout asks for its title as the parameter rptname.
                rpt.SetParameterValue("rptname", sHDText)
            Case "A_EMP002.rpt"
                rpt = New A_EMP002
            Case "A_HOLIDAY.rpt"
                rpt = New A_HOLIDAY
            Case "A_LEAVE.rpt"
                rpt = New A_LEAVE
            Case "A_SUMTIME.rpt"
                rpt = New A_SUMTIME
            Case Else
                MsgBox(sRptName, MsgBoxStyle.Exclamation, HeaderMsg)
                Me.Close()
                Exit Sub
        End Select
        Try
            If String.IsNullOrEmpty(sDtname) Then
                rpt.SetDataSource(sDset)
            Else
                rpt.SetDataSource(sDset.Tables(sDtname))
            End If
            Me.Text = sHDText
            CrystalReportViewer1.ReportSource = rpt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly, HeaderMsg)
        End Try
    End Sub
End Class
