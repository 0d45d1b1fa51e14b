''' <summary>
''' The Monthly Financial Report Writer: income, expenses, saved months and the printed report.
''' </summary>
Public Class WriterTests
    Private Function Writer() As church.Form2
        ' The program is started first, then the writer form is created and shown directly rather
        ' than through the main form's button.
        StartProgram()
        Dim shown As church.Form2 = New church.Form2
        shown.Show()
        Return shown
    End Function

    ''' <summary>
    ''' Answers the two questions of Add Income.
    ''' </summary>
    Private Sub AddIncome(ByVal shown As church.Form2, ByVal description As String, ByVal amount As String)
        ' Answers are dequeued in order, the description for the first Add Income prompt and the
        ' amount for the second. Dialogs with any other title are answered None.
        Dim answers As New Queue(Of String)({description, amount})
        WithDialogs(Sub() Click(shown.incomeButton),
                    Function(dialog)
                        If dialog.Text <> "Add Income" Then Return DialogResult.None
                        ' Each prompt must hold exactly one text box, otherwise Single throws.
                        AllControls(dialog).OfType(Of TextBox).Single().Text = answers.Dequeue()
                        Return DialogResult.OK
                    End Function)
    End Sub

    ''' <summary>
    ''' Lines come as name-then-amount pairs: "Rent", "200", "Power", "50.50" adds two expenses.
    ''' Message boxes are answered OK, and tests compare the returned list with those messages'
    ''' texts.
    ''' </summary>
    Private Function AddExpenses(ByVal shown As church.Form2, ByVal ParamArray lines() As String) As List(Of String)
        Return WithDialogs(Sub() Click(shown.expenseButton),
                           Function(dialog)
                               If dialog.GetType().Name.Contains("MessageBox") Then Return DialogResult.OK
                               Dim expense As church.addExpense = TryCast(dialog, church.addExpense)
                               If expense Is Nothing Then Return DialogResult.None
                               ' An odd-length list would fail on its last index, so pairs must be
                               ' complete.
                               For i As Integer = 0 To lines.Length - 1 Step 2
                                   expense.ComboBox1.SelectedIndex = -1
                                   expense.ComboBox1.Text = lines(i)
                                   expense.amount.Text = lines(i + 1)
                                   Click(expense.Button1)
                               Next
                               ' Button2 is pressed only after every pair is entered, and None
                               ' leaves closing the dialog to that button.
                               Click(expense.Button2)
                               Return DialogResult.None
                           End Function)
    End Function

    ''' <summary>
    ''' Opens SaveDetailsForm through button, chooses the month there and presses its first button;
    ''' returns the texts of the messages, answered with answer.
    ''' </summary>
    Private Function Details(ByVal button As Button, ByVal month As String, Optional ByVal answer As DialogResult = DialogResult.Yes, Optional ByVal preview As Action(Of PrintPreviewDialog) = Nothing) As List(Of String)
        Return WithDialogs(Sub() Click(button),
                           Function(dialog)
                               ' Every message box gets the same answer, so the default Yes
                               ' accepts any question a save asks.
                               If dialog.GetType().Name.Contains("MessageBox") Then Return answer
                               If TypeOf dialog Is PrintPreviewDialog Then
                                   ' Callers whose button opens a print preview must pass preview,
                                   ' which receives the dialog before it is answered OK.
                                   preview(dialog)
                                   Return DialogResult.OK
                               End If
                               Dim form As church.SaveDetailsForm = TryCast(dialog, church.SaveDetailsForm)
                               If form Is Nothing Then Return DialogResult.None
                               form.monthCombo.SelectedItem = month
                               ' The year is always 2026, so every save, open and print in these
                               ' tests uses that year.
                               form.YearCombo.SelectedItem = "2026"
                               Click(form.Button2)
                               Return DialogResult.None
                           End Function)
    End Function

    <Fact>
    Public Sub TheWriterOpensFromTheMainForm()
        Dim main As church.Form1 = StartProgram()
        Dim opened As Boolean = False
        WithDialogs(Sub() Click(main.Button11),
                    Function(dialog)
                        ' Button11 is expected to open the writer as a dialog, which is cancelled
                        ' once its type is recorded.
                        opened = TypeOf dialog Is church.Form2
                        Return DialogResult.Cancel
                    End Function)
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub AMonthIsWrittenSavedReopenedAndPrinted()
        Dim shown As church.Form2 = Writer()
        AddIncome(shown, "Offering", "500.25")
        AddIncome(shown, "Bake sale", "100")
        AddExpenses(shown, "Rent", "200", "Power", "50.50")
        Assert.Equal(4, CType(shown.linesGrid.DataSource, DataTable).Rows.Count)
        ' Income is 500.25 + 100 = 600.25 and expenses 200 + 50.50 = 250.50. Starting from 0 on an
        ' empty database, November should end at 600.25 - 250.50 = 349.75.
        Details(shown.saveButton, "November")
        Dim saved As DataRow = Sql("Select BeginBalance, EndingBalance from FinancialReportDetails where MonthYear = 'November' And Spare1 = '2026'").Rows(0)
        Assert.Equal(0.0, saved(0))
        Assert.Equal(349.75, saved(1))
        Assert.Equal(4, Sql("Select Count(*) from FinancialReport where MonthYear = 'November'").Rows(0)(0))
        ' After the save, the grid is emptied and the balance label carries the saved ending
        ' balance forward.
        Assert.Equal(0, CType(shown.linesGrid.DataSource, DataTable).Rows.Count)
        Assert.Contains("$349.75", shown.balanceLabel.Text)

        Details(shown.openButton, "November")
        ' Reopening November reloads its four lines, and the label is expected to show $0.00.
        Assert.Equal(4, CType(shown.linesGrid.DataSource, DataTable).Rows.Count)
        Assert.Contains("$0.00", shown.balanceLabel.Text)

        Dim printed As DataView = Nothing
        Details(shown.printButton, "November", preview:=Sub(dialog) printed = CType(dialog.Document, church.TabularReport).DataView)
        ' Every printed cell is flattened to text, so totals are matched as two-decimal strings.
        ' The cell right after "Ending Balance =" holds the ending balance.
        Dim cells As List(Of String) = printed.Cast(Of DataRowView).SelectMany(Function(r) r.Row.ItemArray.Select(Function(c) c.ToString)).ToList()
        Assert.Contains("600.25", cells)
        Assert.Contains("250.50", cells)
        Assert.Equal("349.75", cells(cells.IndexOf("Ending Balance =") + 1))
        shown.Close()
    End Sub

    <Fact>
    Public Sub AMonthSavedTwiceIsFoundThenOverwritten()
        Dim shown As church.Form2 = Writer()
        AddIncome(shown, "Offering", "100")
        Details(shown.saveButton, "October")
        AddIncome(shown, "Offering", "40")
        ' Saving October a second time shows one message containing "Report found". The next save
        ' shows one containing "overwrite", and after both saves a single October details row
        ' remains, ending at 100 + 40 = 140.
        Assert.Contains("Report found", Assert.Single(Details(shown.saveButton, "October")))
        Assert.Contains("overwrite", Assert.Single(Details(shown.saveButton, "October")))
        Assert.Equal(1, Sql("Select Count(*) from FinancialReportDetails").Rows(0)(0))
        Assert.Equal(140.0, Sql("Select EndingBalance from FinancialReportDetails").Rows(0)(0))
        ' The next month begins from October's balance.
        AddIncome(shown, "Offering", "60")
        ' November begins from October's 140, and 140 + 60 = 200.
        Details(shown.saveButton, "November")
        Assert.Equal(200.0, Sql("Select EndingBalance from FinancialReportDetails where MonthYear = 'November'").Rows(0)(0))
        ' A line written for another year stays to be saved with that year.
        church.DeclarationModule.CurrYear = "2025"
        AddIncome(shown, "Offering", "5")
        Details(shown.saveButton, "December")
        Assert.Equal(200.0, Sql("Select EndingBalance from FinancialReportDetails where MonthYear = 'December'").Rows(0)(0))
        ' The 2025 line stays in FinancialReport with Spare1 "2025", under the MonthYear value
        ' 'e'.
        Assert.Equal("2025", Sql("Select Spare1 from FinancialReport where MonthYear = 'e'").Rows(0)(0))
        shown.Close()
    End Sub

    <Fact>
    Public Sub AnExpenseNeedsANumberAndIsDatedAsTheCalendarDatesIt()
        Dim shown As church.Form2 = Writer()
        ' A non-numeric amount gives exactly one message, and no line is stored for it.
        Assert.Equal("Please enter an amount", Assert.Single(AddExpenses(shown, "Rent", "ten")))
        ' Under en-GB the stored FRDate is expected in dd/MM/yyyy form. The Finally block puts
        ' en-US back so a failure does not leave later tests running in another culture.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-GB")
        Try
            AddExpenses(shown, "Rent", "20")
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        End Try
        Assert.Equal(Today.ToString("dd/MM/yyyy"), Assert.Single(Sql("Select FRDate from FinancialReport").Rows.Cast(Of DataRow)).Item(0))
        shown.Close()
    End Sub
End Class
