' Wraps the crt_attendanceReport Crystal report for the report cache through ICachedReport. Its
' fixed property values tell the cache whether to keep the report and for how long, and
' CreateReport builds a new report instance whenever the cache needs one.
Imports System
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class Cachedcrt_attendanceReport
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New
    End Sub
    ''' <summary>
    ''' Always returns True, so the report is cacheable; the setter ignores any value assigned.
    ''' </summary>
    Public Overridable Property IsCacheable As Boolean Implements ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    ''' <summary>
    ''' Always returns False, so database logon info is not shared; assignments are ignored.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
        End Set
    End Property
    Public Overridable Property CacheTimeOut As TimeSpan Implements ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
        End Set
    End Property

    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport

        Dim report As New crt_attendanceReport
        ' Passes this component's Site on, so the report sits in the same host container.
        report.Site = Site
        Return report
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing adds no request-specific part to the cache key.
        Dim key As String = Nothing
        Return key
    End Function
End Class
