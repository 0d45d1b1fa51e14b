' Builds and prints a paginated report of account transactions. The constructor narrows the
' supplied list once to a chosen date range. Print or PrintPreview then hands the PrintDocument to
' the printing system, which raises PrintPage once per page. Each page call works out how many
' rows fit, then draws the header, the rows and a closing balance. The page counter and the
' current line number live in fields that PrintHeader and PrintSummery read, so those helpers must
' run inside PrintPage after the fields are set.
Imports System.Drawing.Printing


Public NotInheritable Class TransactionReport

    Private WithEvents printDoc As PrintDocument = New PrintDocument
    Private _transactions As TransactionList
    ''' <summary>
    ''' One-based number of the page the next PrintPage call draws; PrintHeader also reads it for
    ''' the page label.
    ''' </summary>
    Private _currentPage As Integer

    ''' <summary>
    ''' Text line on the page last used by PrintPage; PrintSummery continues drawing below it.
    ''' </summary>
    Private _lineNumber As Integer
    ''' <summary>
    ''' A fixed-pitch font keeps the spacing of the column heading, and every vertical position on
    ''' the page is a multiple of its height.
    ''' </summary>
    Private _font As Font = New Font("Courier New", 8.25, FontStyle.Regular)

    Public Enum DateRange
        AllDates
        CurrentMonth
        CurrentYear
        MonthToDate
        YearToDate
        Last30Days
        Last3Months
        Last6MOnths
        Last12Months
    End Enum

    ''' <summary>
    ''' Filtering happens once here, using the clock at construction time rather than at printing
    ''' time.
    ''' </summary>
    Public Sub New(ByVal trans As TransactionList, ByVal range As DateRange)
        _transactions = GetRange(trans, range)
        _currentPage = 1
    End Sub

    ''' <summary>
    ''' Every DateRange value has a case; AllDates hands back the caller's own list rather than a
    ''' filtered copy.
    ''' </summary>
    Private Function GetRange(ByVal trans As TransactionList, ByVal range As DateRange) As TransactionList
        Select Case range
            Case DateRange.AllDates
                Return trans

            Case DateRange.CurrentMonth
                Return GetCurrentMonth(trans)

            Case DateRange.CurrentYear
                Return GetCurrentYear(trans)

            Case DateRange.Last30Days
                Return GetLast30Days(trans)

            Case DateRange.Last3Months
                Return GetLast3Months(trans)

            Case DateRange.Last6MOnths
                Return GetLast6Months(trans)

            Case DateRange.Last12Months
                Return GetLast12Months(trans)

            Case DateRange.MonthToDate
                Return GetMonthToDate(trans)

            Case DateRange.YearToDate
                Return GetYearToDate(trans)

        End Select
    End Function

    ''' <summary>
    ''' Matches both month and year, so the same month last year is excluded; unlike month-to-date,
    ''' items dated later this month are kept.
    ''' </summary>
    Private Function GetCurrentMonth(ByVal trans As TransactionList) As TransactionList
        Dim currentMonth As Integer = Date.Now.Month
        Dim currentYear As Integer = Date.Now.Year

        Dim subSet As TransactionList = New TransactionList

        For Each item As Transaction In trans
            If item.TransactionDate.Month = currentMonth Then
                If item.TransactionDate.Year = currentYear Then
                    subSet.Add(item)
                End If
            End If
        Next

        Return subSet
    End Function
    Private Function GetCurrentYear(ByVal trans As TransactionList) As TransactionList
        Dim currentYear As Integer = Date.Now.Year

        Dim subSet As TransactionList = New TransactionList

        For Each item As Transaction In trans
            If item.TransactionDate.Year = currentYear Then
                subSet.Add(item)
            End If
        Next

        Return subSet
    End Function
    Private Function GetLast30Days(ByVal trans As TransactionList) As TransactionList
        Dim dateNow As Date = Date.Now
        ' Converting through the short date string drops the time of day, so the window starts at
        ' midnight thirty days ago and ends at this moment.
        Dim start As Date = DateAdd(DateInterval.Day, -30, dateNow).ToShortDateString

        Dim subSet As New TransactionList
        For Each item As Transaction In trans
            If item.TransactionDate >= start Then
                If item.TransactionDate <= dateNow Then
                    subSet.Add(item)
                End If
            End If
        Next

        Return subSet
    End Function


    Private Function GetLast3Months(ByVal trans As TransactionList) As TransactionList
        Dim dateNow As Date = Date.Now
        ' The start keeps today's day number three months back at midnight, while the end is
        ' midnight on the last day of the current month; on 15 May the window runs from 15
        ' February to 31 May.
        Dim start As Date = DateAdd(DateInterval.Month, -3, dateNow).ToShortDateString
        Dim endDate As Date = DateSerial(dateNow.Year, dateNow.Month, Date.DaysInMonth(dateNow.Year, dateNow.Month))

        Dim subSet As New TransactionList
        For Each item As Transaction In trans
            If item.TransactionDate >= start Then
                If item.TransactionDate <= endDate Then
                    subSet.Add(item)
                End If
            End If
        Next

        Return subSet
    End Function

    Private Function GetLast6Months(ByVal trans As TransactionList) As TransactionList
        Dim dateNow As Date = Date.Now
        ' Same window shape as the three-month range, reaching six months back.
        Dim start As Date = DateAdd(DateInterval.Month, -6, dateNow).ToShortDateString
        Dim endDate As Date = DateSerial(dateNow.Year, dateNow.Month, Date.DaysInMonth(dateNow.Year, dateNow.Month))

        Dim subSet As New TransactionList
        For Each item As Transaction In trans
            If item.TransactionDate >= start Then
                If item.TransactionDate <= endDate Then
                    subSet.Add(item)
                End If
            End If
        Next

        Return subSet
    End Function

    Private Function GetLast12Months(ByVal trans As TransactionList) As TransactionList
        Dim dateNow As Date = Date.Now
        Dim start As Date = DateAdd(DateInterval.Month, -12, dateNow).ToShortDateString
        Dim endDate As Date = DateSerial(dateNow.Year, dateNow.Month, Date.DaysInMonth(dateNow.Year, dateNow.Month))

        Dim subSet As New TransactionList
        For Each item As Transaction In trans
            If item.TransactionDate >= start Then
                If item.TransactionDate <= endDate Then
                    subSet.Add(item)
                End If
            End If
        Next

        Return subSet
    End Function

    Private Function GetMonthToDate(ByVal trans As TransactionList) As TransactionList
        Dim currentMonth As Integer = Date.Now.Month
        Dim currentYear As Integer = Date.Now.Year

        Dim subSet As TransactionList = New TransactionList

        For Each item As Transaction In trans
            If item.TransactionDate.Month = currentMonth Then
                ' Excludes transactions dated later in the current month.
                If item.TransactionDate <= Date.Now Then
                    If item.TransactionDate.Year = currentYear Then
                        subSet.Add(item)
                    End If
                End If
            End If
        Next

        Return subSet
    End Function
    Private Function GetYearToDate(ByVal trans As TransactionList) As TransactionList
        Dim currentYear As Integer = Date.Now.Year

        Dim subSet As TransactionList = New TransactionList

        For Each item As Transaction In trans
            If item.TransactionDate.Year = currentYear Then
                ' Excludes transactions dated later in the current year.
                If item.TransactionDate <= Date.Now Then
                    subSet.Add(item)
                End If

            End If
        Next

        Return subSet
    End Function
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage

        Dim prtText As String
        Dim currentItemIndex As Integer

        Dim g As Graphics
        Dim firstItem, lastItem As Integer

        Dim LinesPerPage As Integer
        Dim fontHeight, Top As Single

        ' Holds the usable height inside the margins, not a top coordinate.
        With e.MarginBounds
            Top = .Height
        End With

        fontHeight = _font.GetHeight(e.Graphics)
        LinesPerPage = Top / fontHeight - 11

        ' With 130 transactions and 58 rows, 130/58 rounds up to 3 pages; with no transactions the
        ' result is 0, so the first page is also the last.
        Dim totalPages As Integer = Math.Ceiling(_transactions.Count / LinesPerPage)

        g = e.Graphics

        ' In that example, page 3 starts at index 116; its end of 174 is clamped to 130, leaving
        ' the last 14 rows.
        firstItem = (_currentPage - 1) * LinesPerPage
        lastItem = firstItem + LinesPerPage

        If lastItem > _transactions.Count Then
            lastItem = _transactions.Count
        End If

        'print the header
        PrintHeader(firstItem, lastItem - 1, e)


        'print the transactions
        _lineNumber = 8
        For currentItemIndex = firstItem To lastItem - 1
            ' Each row's text comes from the transaction's own ToString and is drawn at the left
            ' margin.
            prtText = _transactions.Item(currentItemIndex).ToString()
            _lineNumber += 1

            g.DrawString(prtText, _font, Brushes.Black, _
            New PointF(e.MarginBounds.Left, _lineNumber * fontHeight + _
            e.MarginBounds.Top))

        Next

        ' A report with no transactions has no balance to show.
        If lastItem > firstItem Then PrintSummery(firstItem, lastItem - 1, e)

        ' HasMorePages tells PrintDocument whether to raise PrintPage again for the next page.
        ' After the last page the counter starts again at 1, so the report can be printed again.
        If _currentPage >= totalPages Then
            e.HasMorePages = False
            _currentPage = 1
        Else
            e.HasMorePages = True
            _currentPage += 1

        End If

    End Sub
    Private Sub PrintHeader(ByVal firstItemIndex As Integer, ByVal lastItemIndex As Integer, ByVal arg As PrintPageEventArgs)

        Dim g As Graphics = arg.Graphics
        Dim fontHeight As Single = _font.GetHeight(arg.Graphics)

        Dim prtText As String

        prtText = Date.Now.ToShortDateString & Spaces(72) & Format(_currentPage, "Page ###") & vbCrLf & vbCrLf & _
            "Account Transactions" & vbCrLf & vbCrLf
        ' The date range is shown only when the page has transactions.
        If lastItemIndex >= firstItemIndex Then prtText &= _transactions.Item(firstItemIndex).TransactionDate.ToShortDateString & " Through " & _transactions.Item(lastItemIndex).TransactionDate.ToShortDateString() & vbCrLf & vbCrLf

        g.DrawString(prtText, _font, Brushes.Black, arg.MarginBounds.Left, arg.MarginBounds.Top)

        Dim msg As String = "Num   Date        Payee                    C        Withdrawal      Deposit      Balance"
        g.DrawString(msg, _font, Brushes.Black, arg.MarginBounds.Left, fontHeight * 7 + arg.MarginBounds.Top)

        g.DrawLine(Pens.Black, arg.MarginBounds.Left, _
            fontHeight * 8 + arg.MarginBounds.Top, _
            arg.MarginBounds.Right, _
            fontHeight * 8 + arg.MarginBounds.Top)


    End Sub
    Private Sub PrintSummery(ByVal firstItemIndex As Integer, ByVal lastItemIndex As Integer, ByVal arg As PrintPageEventArgs)

        Dim g As Graphics = arg.Graphics
        Dim fontHeight As Single = _font.GetHeight(arg.Graphics)

        Dim prtText As String
        Dim leftPos As Single
        Dim groupLine As Single

        ' The rule sits one blank line below the last row and the balance one line below that;
        ' these are the two lines budgeted by the minus eleven in PrintPage.
        groupLine = (_lineNumber + 2) * fontHeight
        g.DrawLine(Pens.Black, New PointF(arg.MarginBounds.Left, groupLine + arg.MarginBounds.Top), _
        New PointF(arg.MarginBounds.Right, (_lineNumber + 2) * fontHeight + arg.MarginBounds.Top))

        _lineNumber += 3

        ' The balance shown belongs to the page's last transaction, so each page closes with the
        ' running balance at its end.
        prtText = "Balance As Of " & _transactions.Item(lastItemIndex).TransactionDate.ToShortDateString
        prtText += Format(_transactions.Item(lastItemIndex).Balance, "    $########.00")
        ' Subtracting the measured text width from the right margin right-aligns the balance line.
        leftPos = arg.MarginBounds.Width + arg.MarginBounds.Left - g.MeasureString(prtText, _font).Width

        g.DrawString(prtText, _font, Brushes.Black, New PointF(leftPos, _lineNumber * fontHeight + arg.MarginBounds.Top))


    End Sub

    ''' <summary>
    ''' Builds a run of count blanks by repeated appending; a count of zero or less leaves the
    ''' result as Nothing.
    ''' </summary>
    Public Function Spaces(ByVal count As Short) As String

        Dim result As String

        For index As Integer = 1 To count
            result += " "
        Next

        Return result
    End Function
    Public Sub Print()
        ' PrintDocument raises PrintPage for each page until the handler clears HasMorePages.
        printDoc.Print()
    End Sub

    Public Sub PrintPreview( _
    ByVal dlg As PrintPreviewDialog)
        ' The preview renders through the same PrintPage handler, and a Zoom of 1 shows the pages
        ' at actual size.
        dlg.Document = printDoc
        dlg.WindowState = FormWindowState.Maximized
        dlg.PrintPreviewControl.Zoom = 1
        dlg.ShowDialog()
    End Sub
End Class
