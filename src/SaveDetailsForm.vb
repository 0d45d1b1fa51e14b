' Picks a month and year and then, depending on Mode, saves pending financial entries under that
' period, confirms an open, or prints a report. Load fills the month and year lists and labels the
' action button for the mode. The action button sends SAVE to saveit and PRINT to SetupReport
' (which calls GetData) and then a print preview. saveit and GetData treat FinancialReport rows
' whose MonthYear is 'e' as entries not yet given a month, while FinancialReportDetails holds the
' balance row for each month and year. The caller sets Mode and PrevBalance, and must assign
' tabularreport1 before a click in PRINT mode.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports System.io

Public Class SaveDetailsForm
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Opening balance for the chosen period; saveit stores it as BeginBalance and adds it to the
    ''' net of the pending rows, and GetData prints it and uses it in both running totals.
    ''' </summary>
    Public PrevBalance As Double
    ''' <summary>
    ''' Compared case-insensitively against SAVE, OPEN and PRINT; any other value leaves the button
    ''' text unchanged and makes the action button only close the form.
    ''' </summary>
    Public Mode As String
    Public tabularreport1 As TabularReport

    Private Sub SaveDetailsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        monthCombo.Items.Add("January") : monthCombo.Items.Add("February") : monthCombo.Items.Add("March")
        monthCombo.Items.Add("April") : monthCombo.Items.Add("May") : monthCombo.Items.Add("June")
        monthCombo.Items.Add("July") : monthCombo.Items.Add("August") : monthCombo.Items.Add("September")
        monthCombo.Items.Add("October") : monthCombo.Items.Add("November") : monthCombo.Items.Add("December")
        ' Only SAVE and PRINT preselect a month; OPEN leaves the month list empty-selected, so the
        ' caller reads whatever the user picks.
        Select Case UCase(Mode)
            Case "SAVE"
                ' An empty report month falls back to the current month, and that choice is
                ' written back to currReportMonth, so later dialogs start from it.
                If currReportMonth = "" Then currReportMonth = CurrMonth
                monthCombo.SelectedItem = currReportMonth
                Button2.Text = "Save"
                Me.Text = "Save Data As"
            Case "OPEN"
                Button2.Text = "Open"
                Me.Text = "Open Report"
            Case "PRINT"
                Me.Text = "Print"
                monthCombo.SelectedItem = currReportMonth
                Button2.Text = "Print"
        End Select
        ' Str puts a leading space before positive numbers, so Trim is needed for the items to
        ' match CurrYear and Today.Year.ToString when they are selected by value below.
        For i = 1950 To 2099
            YearCombo.Items.Add(Trim(Str(i)))
        Next i
        If CurrYear <> "" Then
            YearCombo.SelectedItem = CurrYear
        Else
            YearCombo.SelectedItem = DateTime.Today.Year.ToString
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' After any mode the form closes; in OPEN mode DialogResult is set first, so the caller sees
    ''' OK only from this button and not from Button1.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Select Case UCase(Mode)
            Case "SAVE"
                saveit()
                ' These run whenever saveit returns, including its early returns when the user
                ' declines to overwrite or only gets the report-found notice.
                CurrMonth = monthCombo.SelectedItem.ToString
                CurrYear = YearCombo.SelectedItem.ToString
            Case "OPEN"
                Me.DialogResult = DialogResult.OK
            Case "PRINT"
                ' The report must be attached and have its data and columns built by SetupReport
                ' before the preview is shown, since the preview renders from that document.
                PrintPreviewDialog1.Document = tabularreport1
                tabularreport1.formlabel = False
                tabularreport1.countOfLabels = 1
                SetupReport()
                PrintPreviewDialog1.WindowState = FormWindowState.Maximized
                PrintPreviewDialog1.ShowDialog()
        End Select
        Me.close()
    End Sub
    ''' <summary>
    ''' Reads the details count for the chosen period, then either updates the existing balance row
    ''' or inserts a new one, and finally moves the pending rows of the chosen year into that month.
    ''' OleDb fills ? placeholders by position, not by name, so each Parameters list must be added
    ''' in the same order as the placeholders in its SQL.
    ''' </summary>
    Sub saveit()
        Dim sql As String
        Dim sdr As OleDbDataReader
        Dim odc As New OleDbCommand
        Dim count As String
        Dim reply As MsgBoxResult
        Dim income As Double
        Dim expense As Double
        'Saving of data to database

        'Counting  if there is any record for selected month
        sql = "Select Count(*) FROM FinancialReportDetails where MonthYear = ? And Spare1 = ?"
        odc.CommandType = CommandType.Text
        odc.CommandText = sql
        odc.Connection = DBConn
        odc.Parameters.AddWithValue("@MonthYear", monthCombo.SelectedItem.ToString)
        odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
        ' Months are stored by name and the year in Spare1, so one period is the pair of month
        ' name and year string.
        sdr = odc.ExecuteReader
        If sdr.Read Then
            count = sdr.GetValue(0).ToString
        End If
        sdr.Close()
        'If there is no record for selected month
        If count = "1" Then
            ' When FromForm2 is "1" the call only reports that the period exists, records it as
            ' current, sets FromForm2 to "3" and returns without writing anything.
            If FromForm2 = "1" Then
                reply = MsgBox("Report found for " & vbCrLf & monthCombo.SelectedItem.ToString & vbCrLf & YearCombo.SelectedItem.ToString, MsgBoxStyle.OkOnly, "Report Found ! ")
                CurrMonth = monthCombo.SelectedItem.ToString
                CurrYear = YearCombo.SelectedItem.ToString
                FromForm2 = "3"
                monthCombo.Focus()
                Return
            End If
            reply = MsgBox("The details for this month are already entered" & vbCrLf & "Do you wish to overwrite it ?", MsgBoxStyle.YesNo, "Warning")
            If reply = vbNo Then
                monthCombo.Focus()
                Return
            End If
            'Calculate income and expense for selected month
            sql = "Select Amount from FinancialReport where MonthYear = '" & "e" & "' And Spare1 = ? And AmountType = 'Income'"
            odc.CommandText = sql
            odc.Connection = DBConn
            ' Clearing drops the two parameters of the count query; the one remaining parameter
            ' fills the single Spare1 placeholder.
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            sdr = odc.ExecuteReader
            income = 0
            While sdr.Read
                income = income + Val(sdr.GetValue(0).ToString)
            End While
            sdr.Close()
            ' The Spare1 parameter from the income query is left in place, so this query reuses
            ' it; clearing Parameters here would leave its placeholder unfilled. Despite its name,
            ' income now holds income minus expense.
            sql = "Select Amount from FinancialReport where MonthYear = '" & "e" & "' And Spare1 = ? And AmountType = 'Expense'"
            odc.CommandText = sql
            sdr = odc.ExecuteReader
            While sdr.Read
                income = income - Val(sdr.GetValue(0).ToString)
            End While
            sdr.Close()


            ' Ending balance is PrevBalance plus income minus expense: 500 in, 200 out, previous
            ' 100 gives 400.
            income = income + PrevBalance

            ' BeginBalance gets CStr of PrevBalance, EndingBalance gets Trim(Str(...)) so the
            ' leading space is dropped, and FRDetailDate gets today's date as text.
            sql = "Update FinancialReportDetails set BeginBalance = ? , EndingBalance = ? , FRDetailDate = ? where MonthYear = ? And Spare1 = ?"
            odc.CommandText = sql
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@BeginBalance", CStr(PrevBalance))
            odc.Parameters.AddWithValue("@EndingBalance", Trim(Str(income)))
            odc.Parameters.AddWithValue("@FRDetailDate", DateTime.Today.Date.ToString)
            odc.Parameters.AddWithValue("@MonthYear", monthCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            odc.ExecuteNonQuery()
            ' Runs only after both balance queries, because it relabels the pending 'e' rows to
            ' the chosen month; summing afterwards would find none. Only the pending rows of the
            ' chosen year, those summed above, are moved and marked Spare2 = '1'.
            sql = "Update FinancialReport Set Spare2 = '1' , MonthYear = ? ,Spare1 = ? where MonthYear = 'e' And Spare1 = ?"
            odc.CommandText = sql
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@MonthYear", monthCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            ' The two Spare1 values fill the second and third placeholders in order: the new year
            ' and the year filter. Both are the chosen year, so rows keep their year and only that
            ' year's pending rows move.
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            odc.ExecuteNonQuery()
        Else
            'Calculate income and expense for selected month
            sql = "Select Amount from FinancialReport where MonthYear = '" & "e" & "' And Spare1 = ? And AmountType = 'Income'"
            odc.CommandText = sql
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            sdr = odc.ExecuteReader
            ' In this branch expense accumulates the net of the pending rows: income adds and
            ' expense subtracts. For example, 300 income and 120 expense give 180, and PrevBalance
            ' 50 makes the stored ending balance 230.
            expense = 0
            While sdr.Read
                expense = expense + Val(sdr.GetValue(0).ToString)
            End While
            sdr.Close()
            sql = "Select Amount from FinancialReport where MonthYear = '" & "e" & "' And Spare1 = ? And AmountType = 'Expense'"
            odc.CommandText = sql
            sdr = odc.ExecuteReader
            While sdr.Read
                expense = expense - Val(sdr.GetValue(0).ToString)
            End While
            sdr.Close()

            'Save begin and ending balance data in database for selected month
            expense = expense + Val(PrevBalance)
            ' The new row's column order is month, year, begin balance, ending balance, date,
            ' matching the order the parameters are added below.
            sql = "insert into FinancialReportDetails (MonthYear, Spare1, BeginBalance, EndingBalance, FRDetailDate )Values ( ?, ?, ?, ?, ?)"
            odc.CommandText = sql
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@MonthYear", monthCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@BeginBalance", CStr(PrevBalance))
            odc.Parameters.AddWithValue("@EndingBalance", Trim(Str(expense)))
            odc.Parameters.AddWithValue("@FRDetailDate", DateTime.Today.Date.ToString)
            odc.ExecuteNonQuery()
            ' Must stay after the insert and the sums: the pending 'e' rows of the chosen year
            ' take the chosen month here.
            sql = "Update FinancialReport Set Spare2 = '1' , MonthYear = ?, Spare1 = ? where MonthYear = 'e' And Spare1 = ?"
            odc.CommandText = sql
            odc.Parameters.Clear()
            odc.Parameters.AddWithValue("@MonthYear", monthCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            odc.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            odc.ExecuteNonQuery()
        End If
    End Sub

    ''' <summary>
    ''' Builds a four-column table laid out as report lines: previous balance, an INCOME section
    ''' with one line per entry and its total, the balance plus income, an EXPENSE section with its
    ''' total, and the ending balance. Amount columns are text formatted with "#0.00#", so 12.5
    ''' shows as 12.50 and 3.14159 as 3.142.
    ''' </summary>
    Private Function GetData() As System.Data.DataView
        Dim customerTable As New DataTable("Orders")
        Dim row As DataRow
        Dim count As String
        Dim count2 As String
        Dim amount As String
        Dim ds As OleDbDataReader
        Dim income As String
        Dim expense As String
        Dim total As String
        Dim cnt2 As String
        Dim PrevBal As String
        Dim EndBal As String
        customerTable.Columns.Add("firstName1")
        customerTable.Columns.Add("firstName2")
        customerTable.Columns.Add("firstName3")
        customerTable.Columns.Add("firstName4")

        row = customerTable.NewRow()
        row(2) = "Previous Balance"
        PrevBal = Format(Val(PrevBalance), "#0.00#")
        row(3) = " $ " & PrevBal
        row(0) = " "
        row(1) = " "
        customerTable.Rows.Add(row)

        row = customerTable.NewRow()
        row(0) = "INCOME"
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)

        ' Each section opens its own connection to talvetra.mdb in the current working directory,
        ' not DBConn, so the file location follows Environment.CurrentDirectory.
        Dim connStr1 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb"
        Dim myConnection As OleDbConnection = New OleDbConnection(connStr1)
        myConnection.Open()
        ' The count ignores Spare1, so pending rows of any year make both listings below show
        ' every pending entry instead of the saved month and year.
        Dim myCommand As OleDbCommand = New OleDbCommand("Select Count(monthYear) FROM FinancialReport where monthYear = '" & "e" & "'", myConnection)
        Dim sdr As OleDbDataReader
        Dim sdr1 As OleDbDataReader
        sdr = myCommand.ExecuteReader
        If sdr.Read Then
            count2 = sdr.GetValue(0).ToString
        End If
        myConnection.close()

        Dim connStr2 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb"
        Dim myConnection1 As OleDbConnection = New OleDbConnection(connStr2)
        myConnection1.Open()
        If Val(count2) > 0 Then
            Dim myCommand1 As OleDbCommand = New OleDbCommand("Select FRDate, Description, Amount FROM FinancialReport where monthYear = '" & "e" & "' And AmountType = 'Income'", myConnection1)
            sdr1 = myCommand1.ExecuteReader
        Else
            Dim myCommand1 As OleDbCommand = New OleDbCommand("Select FRDate, Description, Amount FROM FinancialReport where monthYear = ? And Spare1 = ? And AmountType = 'Income'", myConnection1)
            myCommand1.Parameters.AddWithValue("@monthYear", monthCombo.SelectedItem.ToString)
            myCommand1.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            sdr1 = myCommand1.ExecuteReader
        End If
        While sdr1.Read
            row = customerTable.NewRow()
            row(0) = sdr1.GetValue(0).ToString & "  " & sdr1.GetValue(1).ToString
            row(1) = "$"
            amount = sdr1.GetValue(2).ToString
            amount = Format(Val(amount), "#0.00#")
            row(2) = amount
            row(3) = " "
            customerTable.Rows.Add(row)
            ' Each amount is added after formatting, so the total sums the rounded figures; cnt2
            ' is a string holding the running sum and starts as Nothing, which Val reads as 0.
            cnt2 = Val(amount) + Val(cnt2)
        End While
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = "Income for " & monthCombo.SelectedItem.ToString & " -$"
        ' With no income rows cnt2 is still Nothing, which equals "" in VB, so it becomes "0"
        ' before the total and the later sums use it.
        If cnt2 = "" Then
            cnt2 = "0"
        End If
        income = cnt2.ToString
        income = Format(Val(income), "#0.00#")
        row(2) = income
        row(3) = " "
        customerTable.Rows.Add(row)
        myConnection1.Close()
        myConnection1.Dispose()
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = "Previous Balance + Income ="
        ' The string cnt2 is converted to a number for the addition: PrevBalance 100 and income
        ' "250" give 350, shown as 350.00.
        total = Trim(Str(Val(PrevBalance) + cnt2))
        total = Format(Val(total), "#0.00#")
        row(3) = total
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = "EXPENSE"
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)

        Dim connStr3 As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & Environment.CurrentDirectory & "\talvetra.mdb"
        Dim myConnection2 As OleDbConnection = New OleDbConnection(connStr3)
        myConnection2.Open()
        If Val(count2) > 0 Then
            Dim myCommand2 As OleDbCommand = New OleDbCommand("Select FRDate, Description, Amount FROM FinancialReport where monthYear = '" & "e" & "' And AmountType = 'Expense'", myConnection2)
            ds = myCommand2.ExecuteReader
        Else
            Dim myCommand2 As OleDbCommand = New OleDbCommand("Select FRDate, Description, Amount FROM FinancialReport where monthYear = ? And Spare1 = ? And AmountType = 'Expense'", myConnection2)
            myCommand2.Parameters.AddWithValue("@monthYear", monthCombo.SelectedItem.ToString)
            myCommand2.Parameters.AddWithValue("@Spare1", YearCombo.SelectedItem.ToString)
            ds = myCommand2.ExecuteReader
        End If
        While ds.Read
            row = customerTable.NewRow()
            row(0) = ds.GetValue(0).ToString & "  " & ds.GetValue(1).ToString
            row(1) = "$"
            amount = ds.GetValue(2).ToString
            amount = Format(Val(amount), "#0.00#")
            row(2) = amount
            row(3) = " "
            customerTable.Rows.Add(row)
            ' Same string running sum as the income loop; with no expense rows expense stays
            ' Nothing and is set to "0" below.
            expense = Val(amount) + Val(expense)
        End While
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = "Expense for " & monthCombo.SelectedItem.ToString & " -$"
        If expense = "" Then
            expense = "0"
        End If
        count = expense.ToString
        count = Format(Val(count), "#0.00#")
        row(2) = count
        row(3) = " "
        customerTable.Rows.Add(row)

        myConnection2.Close()
        myConnection2.Dispose()
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = " "
        row(3) = " "
        customerTable.Rows.Add(row)
        row = customerTable.NewRow()
        row(0) = " "
        row(1) = " "
        row(2) = "Ending Balance ="
        ' Prior balance plus income minus expense, with both strings converted: 100 + "250" - "80"
        ' gives 270, shown as 270.00.
        EndBal = Trim(Str(Val(PrevBalance) + cnt2 - expense))
        EndBal = Format(Val(EndBal), "#0.00#")
        row(3) = EndBal
        customerTable.Rows.Add(row)
        Return customerTable.DefaultView
    End Function
    ''' <summary>
    ''' Must run after the month and year are chosen, since GetData and the document name both read
    ''' the selected items.
    ''' </summary>
    Private Sub SetupReport()
        Dim firstNameInfo1 As ColumnInformation
        Dim firstNameInfo2 As ColumnInformation
        Dim firstNameInfo3 As ColumnInformation
        Dim firstNameInfo4 As ColumnInformation

        Dim orderView As DataView
        orderView = GetData()
        ' initialize the column information
        firstNameInfo1 = New ColumnInformation("FirstName1", 2.4, StringAlignment.Far)
        firstNameInfo2 = New ColumnInformation("FirstName2", 1.8, StringAlignment.Far)
        firstNameInfo3 = New ColumnInformation("FirstName3", 2.0, StringAlignment.Far)
        firstNameInfo4 = New ColumnInformation("FirstName4", 1.0, StringAlignment.Far)

        ' add the columns to the report
        With tabularreport1
            ' make sure that we remove any columns and set up any fonts
            .ClearColumns()
            .AddColumn(firstNameInfo1)
            .AddColumn(firstNameInfo2)
            .AddColumn(firstNameInfo3)
            .AddColumn(firstNameInfo4)
            .DataView = orderView
            .HeaderHeight = 2
            .HeaderFont = New Font("Arial", "13", FontStyle.Bold, GraphicsUnit.Point)
            .FooterHeight = 0.2
            .DetailFont = New Font("Arial", "9.5", FontStyle.Regular, GraphicsUnit.Point)
            .DetailBrush = Brushes.Black
            .DocumentName = "Financial Report for " & monthCombo.SelectedItem.ToString & " " & YearCombo.SelectedItem.ToString
            ' Margins are set both on the printer's default page settings and on the document's
            ' own; PrintDocument margins are in hundredths of an inch, so 40 is 0.4 inch.
            .PrinterSettings.DefaultPageSettings.Margins.Left = 40
            .PrinterSettings.DefaultPageSettings.Margins.Right = 40
            .DefaultPageSettings.Margins.Left = 40
            .DefaultPageSettings.Margins.Right = 40

        End With
    End Sub

End Class
