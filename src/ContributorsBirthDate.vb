' Wraps the embedded definition ContributorsBirthDate.rpt in a typed ReportDocument, and pairs it
' with a component that supplies new instances to the report cache. ContributorsBirthDate extends
' ReportClass, which locates the .rpt through the two resource name properties, and its five
' Section properties reach into the loaded definition by position. CachedContributorsBirthDate
' implements ICachedReport, and a viewer calls its CreateReport whenever it needs a report. Every
' setter here ignores its value, so all of these settings stay fixed.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class ContributorsBirthDate
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Resource file name of the definition; the empty setter keeps it constant.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ContributorsBirthDate.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Always True; the setter does nothing.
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
    ''' Full manifest name, the root namespace prefix plus ResourceName; it must equal the embedded
    ''' resource's name for the definition to load.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "church.ContributorsBirthDate.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. Section1 through Section5
    ''' take zero-based positions 0 to 4 of ReportDefinition.Sections, so Section5 is Sections(4).
    ''' </summary>
    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(3)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return ReportDefinition.Sections(4)
        End Get
    End Property


End Class

''' <summary>
''' This class wraps your report and allows it to be used as an object in the VS.NET toolbox.
''' </summary>
<ToolboxBitmap(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedContributorsBirthDate
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Returns True so the viewer's cache may hold built reports; assignments are dropped.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do Nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed False, so database logon details are not shared between cached instances.
    ''' </summary>
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Do Nothing
        End Set
    End Property

    ''' <summary>
    ''' The library's default timeout for cached reports; the setter ignores its value.
    ''' </summary>
    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Do Nothing
        End Set
    End Property

    ''' <summary>
    ''' Creates a new ContributorsBirthDate on every call and copies this component's Site to it, so
    ''' the report and its wrapper share a container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As ContributorsBirthDate = New ContributorsBirthDate
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request is not inspected, so nothing in it changes the key; returning Nothing hands key
    ''' choice to the viewer.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used for caching the report will be the ReportSource property of crystalReportViewer.
        Dim key As String = Nothing
        Return key
    End Function

End Class
