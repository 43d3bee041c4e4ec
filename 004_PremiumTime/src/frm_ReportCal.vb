Public Class frm_ReportCal
    Inherits System.Windows.Forms.Form
    Public sDset As DataSet
    Public sHDText As String
    Public sDtname As String
    Public sRptName As String
End Class
