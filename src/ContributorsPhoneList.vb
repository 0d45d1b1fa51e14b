' Presents the embedded definition ContributorsPhoneList.rpt as a typed ReportDocument, along with
' a component that creates it for the report cache. ContributorsPhoneList derives from
' ReportClass, which reads the resource name properties to load the .rpt, and its Section
' properties return sections of that definition by position. CachedContributorsPhoneList
' implements ICachedReport, and a viewer calls its CreateReport for each report instance. No
' setter here stores anything, so every setting returned is constant.
Imports System.ComponentModel
Imports CrystalDecisions.CrystalReports.Engine

Public Class ContributorsPhoneList
    Inherits ReportClass

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' Resource file name; the setter discards any assigned value.
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "ContributorsPhoneList.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Returns True whatever is assigned.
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
    ''' Manifest name of the embedded .rpt, built from the root namespace prefix and ResourceName;
    ''' it must match the resource's actual name in the assembly.
    ''' </summary>
    Public Overrides Property FullResourceName() As String
        Get
            Return "church.ContributorsPhoneList.rpt"
        End Get
        Set(ByVal value As String)
        End Set
    End Property

    ''' <summary>
    ''' Not shown in the property grid and not serialized by the designer. Each SectionN maps to
    ''' index N - 1, so Section4 yields ReportDefinition.Sections(3).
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
Public Class CachedContributorsPhoneList
    Inherits System.ComponentModel.Component
    Implements CrystalDecisions.ReportSource.ICachedReport

    Public Sub New()
        MyBase.New()
    End Sub

    ''' <summary>
    ''' True allows the viewer to cache reports from CreateReport; assignments are ignored.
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
    ''' Fixed False, so database logon details are not shared among cached instances.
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
    ''' Library default cache timeout; the setter has no effect.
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
    ''' Returns a new ContributorsPhoneList on every call, carrying this component's Site into the
    ''' same container.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As ContributorsPhoneList = New ContributorsPhoneList
        rpt.Site = Site
        Return rpt
    End Function

    ''' <summary>
    ''' The request argument goes unread, so nothing in it varies the key; returning Nothing leaves
    ''' keying to the viewer.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' The key used for caching the report will be the ReportSource property of crystalReportViewer.
        Dim key As String = Nothing
        Return key
    End Function

End Class
