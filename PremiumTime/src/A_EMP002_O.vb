' Wraps the embedded A_EMP002 Crystal Reports layout in a typed report class and adds a cache
' component that creates it. A_EMP002 inherits ReportClass, which loads the layout from the
' resource named by FullResourceName. It exposes five sections, Section1 to Section5, read from
' positions 0 to 4 of ReportDefinition.Sections. CachedA_EMP002 implements ICachedReport, so a
' report cache calls CreateReport for new instances and reads caching settings that ignore
' assignment.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.[Shared]
Imports System.ComponentModel

Public Class A_EMP002
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' The .rpt file name; its setter does nothing, so the value is fixed.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get

            Return "A_EMP002.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Constant True; assignments are ignored.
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
    ''' ReportClass loads the layout through this namespace-qualified name, so it must stay in step
    ''' with the embedded resource's name and the project's root namespace.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get

            Return "PremiumTime.A_EMP002.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides the property in the property grid, and Hidden keeps the designer from
    ''' serializing it; the same applies to each section property here.
    ''' </summary>
    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Dim reportSection As CrystalDecisions.CrystalReports.Engine.Section
            ' Index 0 is the first section of the layout; the properties map names to indexes
            ' one-to-one, for example Section3 to index 2.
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
            ' Index 4 is the fifth section; if the layout's sections are reordered, this property
            ' follows the position, not the content.
            reportSection = Me.ReportDefinition.Sections(4)
            Return reportSection
        End Get
    End Property

End Class



''' <summary>
''' Toolbox icon taken from the report.bmp resource beside the ExportOptions type.
''' </summary>
<System.Drawing.ToolboxBitmapAttribute(GetType(CrystalDecisions.[Shared].ExportOptions), "report.bmp")> _
Public Class CachedA_EMP002
    Inherits Component
    Implements ICachedReport

    Public Sub New()
    End Sub

    ''' <summary>
    ''' True tells the cache it may store this report; assignments are dropped.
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
    ''' Always False for sharing database logon information; the setter is empty.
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
    ''' Uses the library's default timeout constant for how long cached copies live.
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
    ''' Creates a separate A_EMP002 per call, so each cache entry owns its own instance.
    ''' </summary>
    Public Overridable Function CreateReport() As ReportDocument Implements ICachedReport.CreateReport
        Dim rpt As A_EMP002 = New A_EMP002()

        ' Copies this component's Site to the report so both sit in the same container; an unsited
        ' component passes Nothing.
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.[Shared].RequestContext) As String Implements ICachedReport.GetCustomizedCacheKey

        ' Returning Nothing makes the cache use its default key.
        Dim key As String = Nothing

        Return key
    End Function
End Class
