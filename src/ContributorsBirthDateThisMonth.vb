' Exposes the embedded definition ContributorsBirthDateThisMonth.rpt as a typed ReportDocument,
' together with a component that produces new instances for the report cache.
' ContributorsBirthDateThisMonth derives from ReportClass, which finds the .rpt by the resource
' names returned here, and its Section properties index the loaded definition's sections.
' CachedContributorsBirthDateThisMonth implements ICachedReport, and a viewer asks its
' CreateReport for each new report. All property setters discard their input, so these values are
' constant.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class ContributorsBirthDateThisMonth
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Resource file name of this definition; the setter does nothing, so it cannot be redirected.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ContributorsBirthDateThisMonth.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Constant True; writes are ignored.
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
    ''' Manifest resource name, made of the root namespace prefix and ResourceName; it has to match
    ''' the embedded .rpt's name exactly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "church.ContributorsBirthDateThisMonth.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Kept out of the property grid and out of designer-generated code. SectionN returns
    ''' ReportDefinition.Sections(N - 1), so Section1 is the first section, at index 0.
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
Public Class CachedContributorsBirthDateThisMonth
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' True lets the viewer cache instances built by CreateReport; setting it has no effect.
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
    ''' False, so database logon information is kept separate per cached instance; this is fixed.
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
    ''' Returns the library's default cache timeout regardless of any value assigned.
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
    ''' Each call yields a new ContributorsBirthDateThisMonth that carries this component's Site,
    ''' placing it in the wrapper's container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As ContributorsBirthDateThisMonth = New ContributorsBirthDateThisMonth
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request parameter is unused, so no part of it varies the key; the Nothing result defers
    ''' keying to the viewer.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used for caching the report will be the ReportSource property of crystalReportViewer.
        Dim key As String = Nothing
        Return key
    End Function

End Class
