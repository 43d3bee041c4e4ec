' Wraps the embedded A_HOLIDAY Crystal Reports layout in a typed report class and supplies a cache
' component that builds it. A_HOLIDAY inherits ReportClass, which loads the layout from the
' resource named by FullResourceName. It exposes five sections by their position in
' ReportDefinition.Sections. CachedA_HOLIDAY implements ICachedReport, so a report cache calls
' CreateReport whenever it needs an instance, and reads caching settings that stay fixed however
' they are assigned.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

Public Class A_HOLIDAY
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short .rpt file name; assignments have no effect.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get

            Return "A_HOLIDAY.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Returns True no matter what is assigned.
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
    ''' The assembly resource name ReportClass loads the layout from; it must match the embedded
    ''' .rpt file, including the root namespace prefix.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get

            Return "PremiumTime.A_HOLIDAY.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid and out of designer serialization, like every section property
    ''' in this class.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Reads the section at position 0; since lookups go by index, changing the section
            ' order in the layout silently changes what each property returns.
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
            ' Position 4 is the fifth section; Section1 through Section5 map to indexes 0 through
            ' 4 in order.
            reportSection = Me.ReportDefinition.Sections(4)
            Return reportSection
        End Get
    End Property

End Class

''' <summary>
''' The toolbox icon is the report.bmp resource stored with the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedA_HOLIDAY
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' True allows the cache to hold and reuse this report; the setter ignores input.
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
    ''' Reports False for sharing database logon information; assignments are ignored.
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
    ''' Cached copies expire after the library's default timeout; no other value can be set.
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
    ''' Each call builds a new A_HOLIDAY, so no two cache entries share a report object.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As A_HOLIDAY = New A_HOLIDAY()

        ' Gives the report this component's Site so it joins the same container; Nothing is passed
        ' when the component is unsited.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing makes the cache use its default key.
        Dim key As String = Nothing

        Return key
    End Function
End Class
