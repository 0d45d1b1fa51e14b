''' <summary>
''' The Checkbook tab: the register, its summary and its printed report.
''' </summary>
Public Class CheckbookTests
    ''' <summary>
    ''' Switches to the deposit tab before filling it, so the Enter click acts on that tab. The
    ''' amount goes in as typed text, and the payee is always "Offering".
    ''' </summary>
    Private Sub Deposit(ByVal book As church.CheckBook, ByVal day As Date, ByVal amount As String)
        book.tabCheckBook.SelectedTab = book.tabDeposit
        book.cmbDepositFrom.Text = "Offering"
        book.dtpDepositDate.Value = day
        book.txtDepositAmount.Text = amount
        Click(book.btnDepositEnter)
    End Sub

    ''' <summary>
    ''' Choosing "Next Check Number" lets the checkbook number each withdrawal itself. The first
    ''' test relies on this, expecting "00001" and "00002" for the two withdrawals and an empty
    ''' number for the deposit.
    ''' </summary>
    Private Sub Withdraw(ByVal book As church.CheckBook, ByVal day As Date, ByVal amount As String)
        book.tabCheckBook.SelectedTab = book.tabWithdrawal
        book.cmbWithdrawalPayee.Text = "Power Co"
        book.cmbWithdrawalNumber.SelectedItem = "Next Check Number"
        book.dtpWithdrawalDate.Value = day
        book.txtWithdrawalAmount.Text = amount
        Click(book.btnWithdrawalEnter)
    End Sub

    ''' <summary>
    ''' Opens CheckBook from the tab, lets work use it, and closes it.
    ''' </summary>
    Private Sub UseCheckbook(ByVal main As church.Form1, ByVal work As Action(Of church.CheckBook))
        ' The handler is given each dialog that appears and answers with a DialogResult. A dialog
        ' that is not a CheckBook is answered Yes if its type name contains "MessageBox", and None
        ' otherwise. A CheckBook is handed to work and then closed through its Exit button.
        WithDialogs(Sub() Click(main.cmdCheckbook),
                    Function(dialog)
                        Dim book As church.CheckBook = TryCast(dialog, church.CheckBook)
                        If book Is Nothing Then Return If(dialog.GetType().Name.Contains("MessageBox"), DialogResult.Yes, DialogResult.None)
                        work(book)
                        ' Closing through Exit comes before any check of the main form's summary
                        ' labels, which the tests read only after UseCheckbook returns.
                        Click(book.btnExit)
                        Return DialogResult.None
                    End Function)
    End Sub

    Private Function Register(ByVal book As church.CheckBook) As List(Of church.Transaction)
        ' The list's items come back in the order shown. The cast throws if any item is not a
        ' Transaction.
        Return book.lstRegister.Items.Cast(Of church.Transaction).ToList()
    End Function

    <Fact>
    Public Sub TransactionsShowWithRunningBalancesInDateOrderAndTheSummary()
        Dim main As church.Form1 = StartProgram()
        ' Dates run from the first of the current month up to two days later, so every entry
        ' counts as "this month" and "this year".
        Dim first As Date = DateSerial(Today.Year, Today.Month, 1)
        Dim numbers As New List(Of String)
        Dim balances() As Double = Nothing
        UseCheckbook(main, Sub(book)
                               Deposit(book, first.AddDays(1), "500")
                               ' The withdrawal is entered after the deposit but dated a day
                               ' earlier. If the register sorts by date, it shows withdrawal 120
                               ' (-120), then deposit 500 (380), then the later 30.25 withdrawal
                               ' (349.75).
                               Withdraw(book, first, "120")
                           End Sub)
        ' A second session checks that entries from the first survive closing and reopening the
        ' checkbook.
        UseCheckbook(main, Sub(book)
                               Withdraw(book, first.AddDays(2), "30.25")
                               balances = Register(book).Select(Function(t) t.Balance).ToArray()
                               numbers = Register(book).Select(Function(t) t.Number).ToList()
                           End Sub)
        Assert.Equal(New Double() {-120, 380, 349.75}, balances)
        Assert.Equal({"00001", "", "00002"}, numbers)
        Assert.Equal("$349.75", main.lblCheckbookBalanceVal.Text)
        Assert.Equal("$500.00", main.lblDepositsthismonthVal.Text)
        ' 120 + 30.25 = 150.25.
        Assert.Equal("$150.25", main.lblWithdrawlsthismonthVal.Text)
        ' After a restart the labels must come back from saved data. Year-to-date withdrawals
        ' equal the month's, since all of them fall in the current month.
        main = Restart()
        Assert.Equal("$349.75", main.lblCheckbookBalanceVal.Text)
        Assert.Equal("$150.25", main.lblWithdrawlsthisyearVal.Text)
        ' A fresh CheckingAccount, built outside the form, still sees all three saved
        ' transactions.
        Assert.Equal(3, New church.CheckingAccount().TransactionCount())
    End Sub

    <Fact>
    Public Sub ATransactionIsEditedAndDeleted()
        Dim main As church.Form1 = StartProgram()
        UseCheckbook(main, Sub(book)
                               Deposit(book, Today, "500")
                               Withdraw(book, Today, "120")
                               ' Editing one and then another leaves both in the account when the edit is cancelled.
                               book.lstRegister.SelectedIndex = 0
                               Click(book.btnEdit)
                               book.lstRegister.SelectedIndex = 0
                               Click(book.btnEdit)
                               Click(book.btnDepositCancel)
                               Assert.Equal(2, Register(book).Count)
                               ' Both entries share today's date, so which one sits at index 0
                               ' depends on the register's ordering of equal dates.
                               book.lstRegister.SelectedIndex = 0
                               Click(book.btnEdit)
                               book.tabCheckBook.SelectedTab = book.tabDeposit
                               book.txtDepositAmount.Text = "450"
                               Click(book.btnDepositEnter)
                               ' The withdrawal is found by type rather than by position, because
                               ' the two same-date entries have no fixed order.
                               book.lstRegister.SelectedIndex = Register(book).FindIndex(Function(t) TypeOf t Is church.Withdrawal)
                               Click(book.btnDelete)
                               ' Single throws unless exactly one transaction remains, so this
                               ' also checks that the delete removed one entry.
                               Assert.Equal(450.0, Register(book).Single().Amount)
                           End Sub)
        ' With the 120 withdrawal gone, the balance is just the edited 450 deposit.
        Assert.Equal("$450.00", main.lblCheckbookBalanceVal.Text)
    End Sub

    <Fact>
    Public Sub PrintPreviewsAndPrintsTheRegister()
        Dim main As church.Form1 = StartProgram()
        ' The test counts files in HOME/PDF beforehand and only requires one more to appear, so
        ' files left by earlier runs do no harm.
        Dim output As String = IO.Path.Combine(Environment.GetEnvironmentVariable("HOME"), "PDF")
        Dim before As Integer = If(IO.Directory.Exists(output), IO.Directory.GetFiles(output).Length, 0)
        Dim previewed As Boolean = False
        UseCheckbook(main, Sub(book)
                               Deposit(book, Today, "500")
                               WithDialogs(Sub() Click(book.btnPrint),
                                           Function(dialog)
                                               If TypeOf dialog Is PrintPreviewDialog Then
                                                   previewed = True
                                                   ' OK ends the preview so the print dialog can be
                                                   ' answered again.
                                                   Return DialogResult.OK
                                               End If
                                               Dim print As church.PrintDialog = TryCast(dialog, church.PrintDialog)
                                               If print Is Nothing Then Return DialogResult.None
                                               ' The first time the print dialog appears it asks
                                               ' for a preview. On any later appearance, once
                                               ' previewed is set, it prints.
                                               If Not previewed Then
                                                   Click(print.btnPrintPreview)
                                               Else
                                                   Click(print.btnPrint)
                                               End If
                                               Return DialogResult.None
                                           End Function)
                           End Sub)
        Assert.True(previewed)
        ' The file may appear only after the click returns, so the test polls up to 600 times at
        ' 100 ms, about 60 seconds.
        For i As Integer = 1 To 600
            If IO.Directory.Exists(output) AndAlso IO.Directory.GetFiles(output).Length > before Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.True(IO.Directory.GetFiles(output).Length > before)
    End Sub

    <Fact>
    Public Sub ReportDateRangesAndTheSavedFile()
        ' The return value is unused. The call only sets up the program state that CheckingAccount
        ' needs.
        StartProgram()
        Dim account As New church.CheckingAccount
        ' The payee and memo contain commas, and reading them back intact shows that the saved
        ' file keeps such fields whole.
        account.Add(New church.Deposit("Smith, John", Today, 100, "rent, May", "", church.Transaction.EnumStatus.UnReconciled))
        account.Add(New church.Deposit("Offering", Today.AddMonths(-2), 200, "", "", church.Transaction.EnumStatus.UnReconciled))
        account.Add(New church.Withdrawal("Rent", Today.AddYears(-1), 50, "", "101", church.Transaction.EnumStatus.Cleared))
        account.UpdateTransactions()
        ' Read back through a new account, the entries come out oldest first. The year-old
        ' withdrawal is item 0, stored as -50, and today's deposit is item 2.
        Dim saved As church.TransactionList = New church.CheckingAccount().Transactions
        Assert.Equal(3, saved.Count)
        Assert.Equal(-50.0, saved.Item(0).Amount)
        Assert.Equal("Smith, John", saved.Item(2).Payee)
        Assert.Equal("rent, May", saved.Item(2).Memo)
        Assert.Equal(100.0, saved.Item(2).Amount)
        ' Reads the report's private _transactions field through reflection, to count the entries
        ' it kept for a range.
        Dim inRange = Function(range As church.TransactionReport.DateRange) CType(GetType(church.TransactionReport).GetField("_transactions", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(New church.TransactionReport(saved, range)), church.TransactionList).Count
        Assert.Equal(3, inRange(church.TransactionReport.DateRange.AllDates))
        Assert.Equal(1, inRange(church.TransactionReport.DateRange.CurrentMonth))
        ' Today and two months ago fall inside the last three months. The entry from a year ago
        ' falls outside both this range and the six-month one.
        Assert.Equal(2, inRange(church.TransactionReport.DateRange.Last3Months))
        Assert.Equal(2, inRange(church.TransactionReport.DateRange.Last6MOnths))
        ' Under a day-first culture with a decimal comma the file and the ranges still come out right.
        account = New church.CheckingAccount
        ' de-DE writes dates day first and uses a decimal comma, so 12.5 must not come back as 125
        ' or fail to parse.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("de-DE")
        Try
            ' Item 1 is the deposit from two months ago.
            account.Transactions.Item(1).Amount = 12.5
            account.UpdateTransactions()
            Assert.Equal(12.5, New church.CheckingAccount().Transactions.Item(1).Amount)
            Assert.Equal(2, inRange(church.TransactionReport.DateRange.Last3Months))
        Finally
            ' The culture is reset to en-US rather than to whatever it was before, so later tests
            ' run under en-US.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        End Try
    End Sub

    <Fact>
    Public Sub TheReportPrintsAgainFromItsFirstPageAndPrintsWhenEmpty()
        Dim many As New church.TransactionList
        ' This builds 150 deposits of 1 to 150, dated 1 to 150 days back, all inside AllDates and
        ' enough to need several pages.
        For i As Integer = 1 To 150
            many.Add(New church.Deposit("Offering", Today.AddDays(-i), i, "", "", church.Transaction.EnumStatus.UnReconciled))
        Next
        Dim pages = Function(report As church.TransactionReport) As Integer
                        ' A PreviewPrintController makes Print render pages into memory, and the
                        ' number of preview pages gives the page count.
                        Dim document As PrintDocument = CType(GetType(church.TransactionReport).GetField("_printDoc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(report), PrintDocument)
                        Dim controller As New PreviewPrintController
                        document.PrintController = controller
                        report.Print()
                        Return controller.GetPreviewPageInfo().Length
                    End Function
        Dim twice As New church.TransactionReport(many, church.TransactionReport.DateRange.AllDates)
        Dim first As Integer = pages(twice)
        Assert.True(first > 1)
        ' Printing the same report object a second time must give the same page count, so the page
        ' position has to start over on each print.
        Assert.Equal(first, pages(twice))
        ' An empty list still prints one page.
        Assert.Equal(1, pages(New church.TransactionReport(New church.TransactionList, church.TransactionReport.DateRange.CurrentMonth)))
    End Sub
End Class
