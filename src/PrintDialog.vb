''' <summary>
''' Lets the user pick a date range from lstDateRange and then print or preview a TransactionReport
''' built from the Transactions list, which the caller must set before either button is used. Each
''' button click turns the selected list text into a DateRange value through GetDateRange and passes
''' both to a new report. Printing closes the dialog, while previewing leaves it open so another
''' range can be tried.
''' </summary>
Public Class PrintDialog
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region
    Private _transactions As TransactionList
    ''' <summary>
    ''' Holds the last range mapped, so list text with no matching case returns the previous choice.
    ''' </summary>
    Private _dateRange As TransactionReport.DateRange
    Public Property Transactions() As TransactionList
        Get
            Return _transactions
        End Get
        Set(ByVal Value As TransactionList)
            _transactions = Value
        End Set
    End Property


    Private Sub PrintDialog_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Selects the first entry so a range is already chosen before any button is clicked.
        lstDateRange.SelectedIndex = 0
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim report As New TransactionReport(Transactions, GetDateRange)
        report.Print()
        Me.Close()
    End Sub

    Private Sub btnPrintPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintPreview.Click
        Dim report As New TransactionReport(Transactions, GetDateRange())
        ' The dialog stays open after the preview, unlike printing.
        report.PrintPreview(PrintPreviewDialog1)

    End Sub
    Private Function GetDateRange() As transactionReport.DateRange

        ' Matching is by exact item text, so renaming a list entry without changing its case
        ' leaves _dateRange unchanged.
        Select Case lstDateRange.SelectedItem
            Case "All Transactions"
                _dateRange = TransactionReport.DateRange.AllDates

            Case "Current Month"
                _dateRange = TransactionReport.DateRange.CurrentMonth

            Case "Current Year"
                _dateRange = TransactionReport.DateRange.CurrentYear

            Case "Last 30 Days"
                _dateRange = TransactionReport.DateRange.Last30Days

            Case "Last 3 Months"
                _dateRange = TransactionReport.DateRange.Last3Months

            Case "Last 6 Months"
                _dateRange = TransactionReport.DateRange.Last6MOnths

            Case "Last 12 Months"
                _dateRange = TransactionReport.DateRange.Last12Months

            Case "Month To Date"
                _dateRange = TransactionReport.DateRange.MonthToDate

            Case "Year To Date"
                _dateRange = TransactionReport.DateRange.YearToDate

        End Select
        Return _dateRange
    End Function

    Private Sub lstDateRange_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstDateRange.SelectedIndexChanged

    End Sub
End Class
