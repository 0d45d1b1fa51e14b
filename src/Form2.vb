''' <summary>
''' The Monthly Financial Report Writer: the lines of the month being written (FinancialReport rows
''' still marked MonthYear = 'e') or of a saved month opened, the previous balance, and the buttons
''' that add lines through addExpense and save, open and print months through SaveDetailsForm.
''' </summary>
Public Class Form2
    Inherits System.Windows.Forms.Form

    Friend WithEvents linesGrid As New DataGridView
    Friend WithEvents balanceLabel As New Label
    Friend WithEvents expenseButton As New Button
    Friend WithEvents incomeButton As New Button
    Friend WithEvents saveButton As New Button
    Friend WithEvents openButton As New Button
    Friend WithEvents printButton As New Button
    ''' <summary>
    ''' Holds the balance shown above the lines and handed to each SaveDetailsForm by detailsForm;
    ''' showLines sets it every time it runs.
    ''' </summary>
    Private PrevBalance As Double
    ''' <summary>
    ''' Empty while the month being written is shown. The Open dialog fills openedMonth and
    ''' openedYear with a saved month, and adding a line or saving clears openedMonth again.
    ''' </summary>
    Private openedMonth As String = ""
    Private openedYear As String = ""

    Public Sub New()
        MyBase.New()
        Dim buttons As New FlowLayoutPanel
        Text = "Monthly Financial Report Writer"
        Size = New Size(640, 420)
        linesGrid.Dock = DockStyle.Fill
        linesGrid.ReadOnly = True
        linesGrid.AllowUserToAddRows = False
        balanceLabel.Dock = DockStyle.Top
        buttons.Dock = DockStyle.Bottom
        buttons.Height = 36
        expenseButton.Text = "Add Expense"
        incomeButton.Text = "Add Income"
        saveButton.Text = "Save"
        openButton.Text = "Open"
        printButton.Text = "Print"
        buttons.Controls.AddRange(New Control() {expenseButton, incomeButton, saveButton, openButton, printButton})
        Controls.Add(linesGrid)
        Controls.Add(balanceLabel)
        Controls.Add(buttons)
        FromForm2 = "1"
        showLines()
    End Sub

    ''' <summary>
    ''' Gives CurrYear when it is set, else the year of today's date. New income lines, and
    ''' addExpense lines that still have no year, are stamped with this value.
    ''' </summary>
    Private ReadOnly Property reportYear() As String
        Get
            If CurrYear <> "" Then Return CurrYear
            Return Today.Year.ToString
        End Get
    End Property

    ''' <summary>
    ''' Shows the lines, income first, and the previous balance: that of the last saved month for the
    ''' month being written, the beginning balance for a saved month.
    ''' </summary>
    Private Sub showLines()
        Dim balance As DataRowCollection
        ' addExpense writes its lines without the year that saving reads them by.
        m_dbConn.updateCommand("update FinancialReport set Spare1 = ? where MonthYear = 'e' And Spare1 Is Null", "", Nothing, New OleDbParameter() {New OleDbParameter("@Spare1", reportYear)})
        If openedMonth = "" Then
            ' Sorting AmountType descending puts 'Income' ahead of any type name that sorts before
            ' it. Within a type, ID keeps the order the lines were added in.
            linesGrid.DataSource = m_dbConn.SelectCommand("Select FRDate, Description, Amount, AmountType from FinancialReport where MonthYear = 'e' Order By AmountType Desc, ID").Tables(0)
            ' The highest ID is the most recently saved month, so row 0 holds the ending balance
            ' that the month being written starts from.
            balance = m_dbConn.SelectCommand("Select EndingBalance from FinancialReportDetails Order By ID Desc").Tables(0).Rows
        Else
            ' Bound by position: the month name goes to MonthYear and the year to Spare1, in both
            ' queries below.
            Dim month() As OleDbParameter = {New OleDbParameter("@MonthYear", openedMonth), New OleDbParameter("@Spare1", openedYear)}
            linesGrid.DataSource = m_dbConn.SelectCommand("Select FRDate, Description, Amount, AmountType from FinancialReport where MonthYear = ? And Spare1 = ? Order By AmountType Desc, ID", Nothing, month).Tables(0)
            balance = m_dbConn.SelectCommand("Select BeginBalance from FinancialReportDetails where MonthYear = ? And Spare1 = ?", Nothing, month).Tables(0).Rows
        End If
        ' Reset first so that, with no saved month or no details row, the label shows a zero
        ' balance. Val reads only the leading number of the stored text.
        PrevBalance = 0
        If balance.Count > 0 Then PrevBalance = Val(balance(0)(0).ToString)
        balanceLabel.Text = "Previous Balance: " & Format(PrevBalance, "c") & "   " & openedMonth & " " & openedYear
    End Sub

    Private Sub expenseButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles expenseButton.Click
        Dim dlgExpense As New addExpense
        dlgExpense.ShowDialog()
        ' Goes back to the working month, which now includes any line the dialog added.
        openedMonth = ""
        showLines()
    End Sub

    Private Sub incomeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles incomeButton.Click
        Dim description As String = InputBox("Description of the income", "Add Income")
        ' InputBox gives an empty string on Cancel, so cancelling the first prompt writes nothing.
        ' An empty or non-numeric amount is refused below.
        If description = "" Then Exit Sub
        Dim amount As String = InputBox("Amount of the income", "Add Income")
        If Not IsNumeric(amount) Then
            MsgBox("Please enter an amount", , "Error")
            Exit Sub
        End If
        ' Spare1 is set to the year here, so this line needs no later stamping in showLines. The
        ' amount goes in as the typed text.
        m_dbConn.updateCommand("insert into FinancialReport (FRDate, Description, Amount, AmountType, Spare1) Values (?, ?, ?, 'Income', ?)", "", Nothing, New OleDbParameter() {New OleDbParameter("@FRDate", Today.ToShortDateString), New OleDbParameter("@Description", description), New OleDbParameter("@Amount", amount), New OleDbParameter("@Spare1", reportYear)})
        openedMonth = ""
        showLines()
    End Sub

    ''' <summary>
    ''' The function name serves as the return variable. Each dialog starts with the balance
    ''' currently shown.
    ''' </summary>
    Private Function detailsForm(ByVal mode As String) As SaveDetailsForm
        detailsForm = New SaveDetailsForm
        detailsForm.Mode = mode
        detailsForm.PrevBalance = PrevBalance
    End Function

    Private Sub saveButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles saveButton.Click
        detailsForm("save").ShowDialog()
        ' After saving, the view returns to the working month, and showLines rereads the latest
        ' ending balance.
        openedMonth = ""
        showLines()
    End Sub

    Private Sub openButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles openButton.Click
        Dim dlgOpen As SaveDetailsForm = detailsForm("open")
        ' Only OK switches the view. The month and year are the texts of the dialog's combos.
        If dlgOpen.ShowDialog() = DialogResult.OK Then
            openedMonth = dlgOpen.monthCombo.Text
            openedYear = dlgOpen.YearCombo.Text
            showLines()
        End If
    End Sub

    Private Sub printButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles printButton.Click
        Dim dlgPrint As SaveDetailsForm = detailsForm("print")
        dlgPrint.tabularreport1 = New TabularReport
        ' When a saved month is open, the shared month and year are pointed at it before printing;
        ' otherwise they keep whatever they already hold. Setting CurrYear also changes
        ' reportYear, so lines added later take this year.
        If openedMonth <> "" Then
            currReportMonth = openedMonth
            CurrYear = openedYear
        End If
        dlgPrint.ShowDialog()
    End Sub
End Class
