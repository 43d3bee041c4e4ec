' Wraps the embedded A_SUMTIME Crystal Reports layout in a typed report class, alongside a cache
' component that builds it. A_SUMTIME inherits ReportClass, which loads the layout from the
' resource named by FullResourceName. It exposes five sections by position in
' ReportDefinition.Sections. CachedA_SUMTIME implements ICachedReport, so a report cache calls
' CreateReport for new instances and reads caching settings whose setters ignore any value.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

Public Class A_SUMTIME
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short .rpt name; the setter ignores any value, so it never changes.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get

            Return "A_SUMTIME.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Returns True; assigning has no effect.
    ''' </summary>
    Public Overrides Property NewGenerator() As Boolean
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property
    ''' <summary>
    ''' Namespace-qualified resource name ReportClass uses to load the layout; a mismatch with the
    ''' embedded .rpt file's resource name stops the report from loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get

            Return "PremiumTime.A_SUMTIME.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Excluded from the property grid and from designer serialization, as are the other section
    ''' properties here.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Index 0, the first section; each property returns whatever section sits at its
            ' index, so the layout's order matters.
            reportSection = Me.ReportDefinition.Sections(0)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(1)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(2)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(3)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Index 4 is the fifth section; Section1 through Section5 map to indexes 0 through 4.
            reportSection = Me.ReportDefinition.Sections(4)
            Return reportSection
        End Get
    End Property

End Class

''' <summary>
''' Toolbox icon from the report.bmp resource stored with the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedA_SUMTIME
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' True lets the cache reuse instances of this report; assignments are dropped.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property IsCacheable() As Boolean Implements ICachedReport.IsCacheable
        Get

            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns False for sharing database logon information whatever is assigned.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements ICachedReport.ShareDBLogonInfo
        Get

            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Cached copies last for the library's default timeout; setting another value does nothing.
    ''' </summary>
    <Browsable(False)> _
    Public Overridable Property CacheTimeOut() As System.TimeSpan Implements ICachedReport.CacheTimeOut
        Get

            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As System.TimeSpan)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Builds a fresh A_SUMTIME on every call, so cache entries never share an instance.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As A_SUMTIME = New A_SUMTIME()

        ' Passing this component's Site puts the report in the same container; Nothing is passed
        ' when the component has no site.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing makes the cache use its default key.
        Dim key As String = Nothing

        Return key
    End Function
End Class
