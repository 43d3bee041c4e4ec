' Wraps an embedded Crystal Reports layout in a typed report class and pairs it with a cache
' component that builds instances of it. A_CALL002Thai inherits ReportClass, which loads its
' layout from the assembly resource named by FullResourceName. It exposes each layout section
' through a property that reads ReportDefinition.Sections by position. CachedA_CALL002Thai
' implements ICachedReport, so a Crystal report cache calls CreateReport for a fresh A_CALL002Thai
' and reads fixed caching settings from its properties. The section properties depend on the order
' of sections inside the .rpt layout.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

Public Class A_CALL002Thai
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The getter returns the short .rpt file name, and the setter drops any value, so the name is
    ''' the same for every instance.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get

            Return "A_CALL001Thai.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True; as with every overridden property in this file, assigning a value has no
    ''' effect.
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
    ''' ReportClass finds the layout by this namespace-qualified resource name, so it has to match
    ''' the embedded resource in the assembly; renaming the root namespace or the .rpt file without
    ''' changing this string stops the layout from loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get

            Return "PremiumTime.A_CALL001Thai.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) keeps this property out of the designer's property grid, and Hidden stops
    ''' the designer from serializing it; every section property below carries the same pair.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Sections are chosen by position, not by name: index 0 is the first section in the
            ' layout, so adding, removing or reordering sections in the .rpt file changes what
            ' each property returns.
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
    Public ReadOnly Property GroupHeaderSection1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Index 2 is the third section, the first one the layout names as a group header; if
            ' groups are added or removed, the indexes of every later property shift together.
            reportSection = Me.ReportDefinition.Sections(2)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(3)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property GroupFooterSection1() As CrystalDecisions.CrystalReports.Engine.Section

        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Index 4 is the fifth section; Section4 and Section5 follow at 5 and 6, so this class
            ' reads seven positions, 0 through 6.
            reportSection = Me.ReportDefinition.Sections(4)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(5)
            Return reportSection
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            reportSection = Me.ReportDefinition.Sections(6)
            Return reportSection
        End Get
    End Property


End Class

''' <summary>
''' ToolboxBitmap takes its toolbox icon from the report.bmp resource stored alongside the
''' ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedA_CALL002Thai
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' True lets the cache keep and reuse instances of this report; the setter discards changes, so
    ''' caching cannot be turned off through this property.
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
    ''' Always reports False for sharing database logon information, and ignores any value set.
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
    ''' Returns the library's default timeout constant, so cached copies expire on the cache's
    ''' standard schedule; setting another TimeSpan has no effect.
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
    ''' Each call constructs a new report object, so each cache entry gets its own instance, which
    ''' loads the layout from the embedded resource.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As A_CALL002Thai = New A_CALL002Thai()

        ' Passing this component's Site gives the new report the same container the component sits
        ' in; an unsited component hands on Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing makes the cache use its default key.
        Dim key As String = Nothing

        Return key
    End Function
End Class
