' Binds the embedded report definition Contributors.rpt to a strongly typed ReportDocument, and
' adds a component that builds that report on demand for report caching. Contributors inherits
' ReportClass, which finds the .rpt through the resource name properties, and its Section
' properties index into the loaded definition. CachedContributors implements ICachedReport, so a
' viewer holding it calls CreateReport to get a fresh Contributors. The viewer reads its cache
' settings from properties whose setters ignore every assignment.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class Contributors
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Short file name of the report resource; the setter discards any value, so the report always
    ''' loads this same definition.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "Contributors.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed at True; assigning to it has no effect.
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
    ''' Manifest name of the resource, the root namespace prefix followed by ResourceName; it has to
    ''' match the name under which the .rpt is embedded in the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "church.Contributors.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Browsable(False) hides this property from the property grid, and Hidden keeps the designer
    ''' from writing it into serialized code. Section1 to Section5 map to zero-based indices 0 to 4
    ''' of ReportDefinition.Sections, so Section3 returns Sections(2).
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
Public Class CachedContributors
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True, so the viewer may keep built reports in its cache; the setter ignores values.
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
    ''' False, so cached instances do not share database logon details; this cannot be changed
    ''' through the setter.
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
    ''' Uses the library's default cache timeout; assignments are ignored.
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
    ''' Builds a new Contributors on each call and hands it this component's Site, so the report
    ''' sits in the same container as its wrapper.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As Contributors = New Contributors
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument is never read, so nothing in the request varies the key, and the
    ''' Nothing result leaves keying to the viewer.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used for caching the report will be the ReportSource property of crystalReportViewer.
        Dim key As String = Nothing
        Return key
    End Function

End Class
