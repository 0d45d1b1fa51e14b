' Ties the embedded definition ContributorsDetails.rpt to a typed ReportDocument, and adds a
' component that builds it for the report cache. ContributorsDetails inherits ReportClass, which
' loads the .rpt by the resource names returned below, and its Section properties pick sections
' from that definition by index. CachedContributorsDetails implements ICachedReport, and a viewer
' calls its CreateReport to obtain each report. Setters throughout the file ignore their values,
' so all of these settings are constants.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class ContributorsDetails
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Resource file name of the definition; assigning to it is ignored.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ContributorsDetails.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Fixed True; the setter discards input.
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
    ''' Fully qualified manifest name, the root namespace prefix plus ResourceName; a mismatch with
    ''' the embedded resource name would leave the definition unfound.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "church.ContributorsDetails.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Hidden from the property grid and from designer serialization. Section1 to Section5 read
    ''' zero-based indices 0 to 4, so Section2 returns ReportDefinition.Sections(1).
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
Public Class CachedContributorsDetails
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Always True so built reports may be cached; the setter has no effect.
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
    ''' False keeps database logon details unshared across cached instances.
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
    ''' The library's default cache timeout; writes are ignored.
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
    ''' Builds a new ContributorsDetails per call and gives it this component's Site, keeping report
    ''' and wrapper in one container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As ContributorsDetails = New ContributorsDetails
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' Because request is never examined, nothing in the request varies the key, and Nothing leaves
    ''' the choice of key to the viewer.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used for caching the report will be the ReportSource property of crystalReportViewer.
        Dim key As String = Nothing
        Return key
    End Function

End Class
