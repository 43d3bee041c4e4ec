' Wraps the embedded A_EMP001 Crystal Reports layout in a typed report class and provides a cache
' component that creates it. A_EMP001 inherits ReportClass, which loads the layout from the
' resource named by FullResourceName. It exposes five sections and one parameter field, each
' looked up by position. CachedA_EMP001 implements ICachedReport, so a report cache calls
' CreateReport for new instances and reads fixed caching settings whose setters ignore input. Any
' reordering of sections or parameters in the .rpt layout changes what the positional properties
' return.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

Public Class A_EMP001
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short file name of the layout; the setter ignores assignments, so it stays constant.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get

            Return "A_EMP001.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Returns True regardless of any assignment.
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
    ''' Must match the embedded resource name exactly, because ReportClass loads the layout by this
    ''' string; moving the .rpt file or changing the root namespace breaks loading.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get

            Return "PremiumTime.A_EMP001.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property


    ''' <summary>
    ''' Hidden from the property grid and from designer serialization, like each section and
    ''' parameter property in this class.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Position 0 in the layout's section list; these properties return sections by index,
            ' not by name.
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
            ' Index 4 is the fifth and last position this class reads; a layout with fewer
            ' sections leaves no section at this index.
            reportSection = Me.ReportDefinition.Sections(4)
            Return reportSection
        End Get
    End Property

    ''' <summary>
    ''' Exposes the report's first parameter field through the IParameterField interface, so callers
    ''' can set its value before the report runs.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Parameter_rptname() As CrystalDecisions.[Shared].IParameterField
        Get
            Dim rptParameter As IParameterField
            ' ParameterFields(0) is whatever parameter is defined first in the layout; inserting
            ' another parameter ahead of it would make this property return that one instead.
            rptParameter = Me.DataDefinition.ParameterFields(0)
            Return rptParameter
        End Get
    End Property
End Class

''' <summary>
''' The toolbox icon comes from the report.bmp resource stored alongside the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedA_EMP001
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' Always True, so the cache may keep and reuse instances; assignments are discarded.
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
    ''' Always False for sharing database logon information; the setter does nothing.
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
    ''' Cached entries use the library's default timeout; this cannot be changed through the setter.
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
    ''' Returns a brand-new A_EMP001 on every call, so cached entries never share one report object.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As A_EMP001 = New A_EMP001()

        ' The new report takes this component's Site, so it lives in the same container; Nothing
        ' is passed on when the component is unsited.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing makes the cache use its default key.
        Dim key As String = Nothing

        Return key
    End Function


End Class
