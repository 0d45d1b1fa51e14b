' Lists the contributors whose birthday falls in the current month in a grid, and prints that list
' as a tabular report. On load, the form reads every contributor from an Access database in the
' working directory and keeps the rows whose birthday text begins with the current month number
' and a slash. The print button rebuilds the same filtered rows through GetData, feeds them to a
' TabularReport in SetupReport, and opens the preview. GetData locates the database through the
' working directory that the load handler sets.
Option Strict On
Option Explicit On 
Imports System.Data.OleDb
Imports System.Drawing.Printing
Public Class This_Month_Birthdays

    ''' <summary>
    ''' One report object is kept for the form's lifetime, so each print click reconfigures this
    ''' same instance rather than building a new one.
    ''' </summary>
    Dim tabularreport1 As TabularReport = New TabularReport

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub This_Month_Birthdays_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GetData later builds its database path from this working directory.
        Environment.CurrentDirectory = address.X
        FormBorderStyle = FormBorderStyle.Fixed3D
        MaximizeBox = False

        Dim current_month As String
        ' InStr returns a 1-based position, so only a match at the very start counts. In January
        ' the key is "1/", and a date such as "11/5/1990" gives position 2 and is excluded.
        current_month = DateTime.Today.Month.ToString & "/"

        'Query to get firstname, lastname and birthdate
        Dim cnString = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        Dim cmd = New OleDbCommand("Select FirstName, LastName, Birthday FROM Contributors", cnString)

        cnString.Open()
        Dim myReader As OleDbDataReader = cmd.ExecuteReader()
        Dim myTable1 As DataTable = New DataTable
        ' These spaced headings only label the grid; the report reads its own table from GetData.
        myTable1.Columns.Add("First Name")
        myTable1.Columns.Add("Last Name")
        myTable1.Columns.Add("Birthday")
        Dim birthday As String
        Dim newRow As DataRow

        Do While myReader.Read()
            birthday = myReader.GetValue(2).ToString
            ' The birthday is kept as a short date, so it falls in this month when it starts with "M/".
            If InStr(birthday, current_month) = 1 Then
                newRow = myTable1.NewRow
                newRow(0) = myReader.GetValue(0).ToString
                newRow(1) = myReader.GetValue(1).ToString
                newRow(2) = myReader.GetValue(2).ToString
                myTable1.Rows.Add(newRow)
            End If
        Loop
        DataGrid1.DataSource = myTable1
        cnString.Close()
        cnString.Dispose()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The report is attached and configured before the dialog is shown, so the preview renders
        ' the current settings.
        PrintPreviewDialog1.Document = tabularreport1
        tabularreport1.formlabel = False
        tabularreport1.countOfLabels = 4
        Call SetupReport()
        PrintPreviewDialog1.ShowDialog()
    End Sub
    Private Sub SetupReport()
        Dim myDataView As DataView = Me.GetData()
        ' Column names must match the DataTable columns created in GetData ("FirstName",
        ' "LastName", "Birthday"), not the spaced grid headings.
        Dim firstname As New ColumnInformation("FirstName", 2.0F, StringAlignment.Near)
        Dim lastname As New ColumnInformation("LastName", 2.0F, StringAlignment.Near)
        Dim birthday As New ColumnInformation("Birthday", 2.0F, StringAlignment.Near)

        With tabularreport1
            ' Columns are cleared first so a second click does not append three more.
            .ClearColumns()
            .AddColumn(firstname)
            .AddColumn(lastname)
            .AddColumn(birthday)
            .DataView = myDataView
            .HeaderHeight = 0.5F
            .FooterHeight = 0.3F
            .DetailFont = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
            .DetailBrush = Brushes.Black
            .DocumentName = "Birthdays This Month"
        End With
    End Sub
    Private Function GetData() As DataView
        Dim current_month As String
        current_month = DateTime.Today.Month.ToString & "/"

        'Query to get firstname, lastname and birthdate
        Dim cnString = New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb")
        Dim cmd = New OleDbCommand("Select FirstName, LastName, Birthday FROM Contributors", cnString)

        cnString.Open()
        Dim myReader As OleDbDataReader = cmd.ExecuteReader()
        Dim myTable1 As DataTable = New DataTable
        myTable1.Columns.Add("FirstName")
        myTable1.Columns.Add("LastName")
        myTable1.Columns.Add("Birthday")
        Dim birthday As String
        Dim newRow As DataRow

        Do While myReader.Read()
            birthday = myReader.GetValue(2).ToString
            If InStr(birthday, current_month) = 1 Then
                newRow = myTable1.NewRow
                newRow(0) = myReader.GetValue(0).ToString
                newRow(1) = myReader.GetValue(1).ToString
                newRow(2) = myReader.GetValue(2).ToString
                myTable1.Rows.Add(newRow)
            End If
        Loop
        cnString.Close()
        cnString.Dispose()

        ' The report reads the rows through the table's default view.
        Return myTable1.DefaultView
    End Function

    Private Sub PrintPreviewDialog1_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintPreviewDialog1.Disposed
        'Create a new PrintPreviewDialog using constructor.
        PrintPreviewDialog1 = New PrintPreviewDialog
        PrintPreviewDialog1.Focus()
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim g As Graphics = e.Graphics
        ' The grid paints itself onto the printer page's graphics, clipped to a rectangle the size
        ' of the form.
        InvokePaint(DataGrid1, New PaintEventArgs(g, New Rectangle(New Point(0, 0), Me.Size)))
    End Sub
End Class
