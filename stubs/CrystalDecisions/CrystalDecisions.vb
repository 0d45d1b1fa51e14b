' Plain stand-in for the Crystal Reports engine and its Windows Forms viewer, which can't be had
' here; the .rpt layouts are not rebuilt. A report keeps the data source and the parameter values
' it is given, and the viewer shows them: the rows in a grid, the parameter values beside it.
Namespace Global.CrystalDecisions.Shared
    Public Interface IParameterField
        ReadOnly Property Name() As String
    End Interface

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource
    Public Interface ICachedReport
        Property IsCacheable() As Boolean
        Property ShareDBLogonInfo() As Boolean
        Property CacheTimeOut() As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(2)
    End Class
End Namespace

Namespace Global.CrystalDecisions.CrystalReports.Engine
    Public Class Section
    End Class

    Public Class ReportDefinition
        Public ReadOnly Sections As New List(Of Section)
    End Class

    Public Class ParameterField
        Implements CrystalDecisions.Shared.IParameterField

        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub

        Public ReadOnly Property Name() As String Implements CrystalDecisions.Shared.IParameterField.Name
        Public Property Value() As Object
    End Class

    Public Class DataDefinition
        Public ReadOnly ParameterFields As New List(Of ParameterField)
    End Class

    Public Class Table
        Private ReadOnly m_report As ReportDocument

        Friend Sub New(ByVal report As ReportDocument)
            m_report = report
        End Sub

        Public Sub SetDataSource(ByVal dataSource As Object)
            m_report.SetDataSource(dataSource)
        End Sub
    End Class

    Public Class Database
        Public ReadOnly Tables As New List(Of Table)
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Public ReadOnly ReportDefinition As New ReportDefinition
        Public ReadOnly DataDefinition As New DataDefinition
        Public ReadOnly Database As New Database
        Public Property DataSource() As DataTable

        Public Sub New()
            ' Each report gets exactly one table here, whatever the layout. The real engine builds
            ' Database.Tables from the tables of the loaded .rpt.
            Database.Tables.Add(New Table(Me))
        End Sub

        ' A DataSet gives its first table, as the report's only table reads it.
        Public Sub SetDataSource(ByVal dataSource As Object)
            If TypeOf dataSource Is DataSet Then dataSource = CType(dataSource, DataSet).Tables(0)
            Me.DataSource = CType(dataSource, DataTable)
        End Sub

        Public Sub SetParameterValue(ByVal name As String, ByVal value As Object)
            Dim field As ParameterField = DataDefinition.ParameterFields.Find(Function(f) f.Name = name)
            ' A name not yet known is added here as a new field. The real engine accepts only
            ' parameters defined in the report and throws for any other name.
            If field Is Nothing Then
                field = New ParameterField(name)
                DataDefinition.ParameterFields.Add(field)
            End If
            field.Value = value
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument

        Public Overridable Property ResourceName() As String
        Public Overridable Property NewGenerator() As Boolean
        Public Overridable Property FullResourceName() As String
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.UserControl

        Public Property ActiveViewIndex() As Integer
        Public ReadOnly Grid As New System.Windows.Forms.DataGridView
        Public ReadOnly Parameters As New System.Windows.Forms.ListBox
        Private m_source As Object

        Public Sub New()
            Grid.Dock = System.Windows.Forms.DockStyle.Fill
            Grid.ReadOnly = True
            Grid.AllowUserToAddRows = False
            Parameters.Dock = System.Windows.Forms.DockStyle.Right
            Parameters.Width = 250
            Controls.Add(Grid)
            Controls.Add(Parameters)
        End Sub

        Public Property ReportSource() As Object
            Get
                Return m_source
            End Get
            Set(ByVal value As Object)
                m_source = value
                Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(value, CrystalDecisions.CrystalReports.Engine.ReportDocument)
                Parameters.Items.Clear()
                If report Is Nothing Then
                    Grid.DataSource = Nothing
                    Return
                End If
                Grid.DataSource = report.DataSource
                For Each field As CrystalDecisions.CrystalReports.Engine.ParameterField In report.DataDefinition.ParameterFields
                    Parameters.Items.Add(field.Name & ": " & CStr(field.Value))
                Next
            End Set
        End Property
    End Class
End Namespace
