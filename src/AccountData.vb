Imports System
Imports System.IO

''' <summary>
''' Keeps the payee, income and transaction lists in memory and reads and writes them as plain text
''' files, one entry per line.
''' </summary>
Public Class AccountData

    'The following is unused
    Dim idx As Fields 'Index of fields associated with value, to handle variable field sort oder in trans. file
    ''' <summary>
    ''' The values match the column positions that CreateTransaction reads and SaveTransactions
    ''' writes.
    ''' </summary>
    Private Enum Fields
        number = 0
        transactionDate = 1
        payee = 2
        status = 3
        payment = 4
        deposit = 5
        memo = 6
    End Enum
    Dim _payeeFileName As String
    Dim _IncomeFileName As String
    Dim _transactionFileName As String
    Dim _payeeList As ArrayList
    Dim _IncomeList As ArrayList
    Dim _transactions As TransactionList
    Dim _path As String
    'Creates the transaction File, Payee File and Income File
    Public Sub New()
        _path = Application.StartupPath
        _transactionFileName = FullFileName("My Checkbook.dat")
        _payeeFileName = FullFileName("Payee List.dat")
        _IncomeFileName = FullFileName("Income List.dat")
        _payeeList = New ArrayList()
        _IncomeList = New ArrayList
        _transactions = New TransactionList
        LoadPayees()
        LoadIncomeList()
        LoadTransactions()
    End Sub
    ''' <summary>
    ''' The payee and transaction paths are used exactly as given, while the income file stays in
    ''' the startup folder.
    ''' </summary>
    Public Sub New(ByVal payeeFileName As String, ByVal transactionFileName As String)
        _path = Application.StartupPath
        _payeeFileName = payeeFileName
        _transactionFileName = transactionFileName
        _IncomeFileName = FullFileName("Income List.dat")
        _payeeList = New ArrayList()
        _IncomeList = New ArrayList
        _transactions = New TransactionList
        LoadPayees()
        LoadIncomeList()
        LoadTransactions()
    End Sub 'NewAccountData


    Public Function Transactions() As TransactionList
        Return _transactions
    End Function
    Public Sub UpdateTrans(ByVal transactions As TransactionList)
        'Save the changes to be the records
        _transactions = transactions
        ' Reloading clears and refills the same list object that was passed in, so the caller's
        ' list ends up holding what the file gives back.
        SaveTransactions()
        'Read the update records from the file
        LoadTransactions()
    End Sub
    Public Property Payees() As ArrayList
        Get
            Return _payeeList
        End Get
        Set(ByVal Value As ArrayList)
            _payeeList = Value
        End Set
    End Property
    Public Property Incomes() As ArrayList
        Get
            Return _IncomeList
        End Get
        Set(ByVal Value As ArrayList)
            _IncomeList = Value
        End Set
    End Property
    Public Sub LoadPayees()
        ' OpenOrCreate creates a missing file as an empty file, so it loads as an empty list.
        Dim fs As New FileStream(_payeeFileName, FileMode.OpenOrCreate, FileAccess.Read)
        Dim sr As New StreamReader(fs)
        Dim data As String
        If (FileExist(_payeeFileName)) Then 'If the file exisats, read it


            ' The list is cleared and refilled in place, so anyone holding a reference to it sees
            ' the reloaded entries.
            If Not (_payeeList Is Nothing) Then _payeeList.Clear() 'written so the HS When selects file, payees never cleared
            data = sr.ReadLine()
            ' Comparing with Nothing is also true for an empty string, so reading stops at the
            ' first blank line as well as at the end of the file.
            While data <> Nothing
                _payeeList.Add(data)
                data = sr.ReadLine()
            End While
        Else
            MessageBox.Show("File Not Found " & vbCr & vbLf & _payeeFileName)
        End If
        fs.Close()
        sr.Close()
        fs = Nothing
        sr = Nothing
    End Sub 'LoadPayees
    Public Sub LoadIncomeList()
        Dim fs As New FileStream(_IncomeFileName, FileMode.OpenOrCreate, FileAccess.Read)
        Dim sr As New StreamReader(fs)
        Dim data As String
        If (FileExist(_IncomeFileName)) Then 'If the file exisats, read it

            If Not (_IncomeList Is Nothing) Then _IncomeList.Clear() 'written so the HS When selects file, payees never cleared
            data = sr.ReadLine()
            While data <> Nothing
                _IncomeList.Add(data)
                data = sr.ReadLine()
            End While
        Else
            MessageBox.Show("File Not Found " & vbCr & vbLf & _IncomeFileName)
        End If
        fs.Close()
        sr.Close()
        fs = Nothing
        sr = Nothing
    End Sub
    Public Sub SavePayees()
        Dim fs As New FileStream(_payeeFileName, FileMode.Create)
        Dim sw As New StreamWriter(fs)
        ' The writer is never closed, so AutoFlush is what gets every line into the file before
        ' the stream closes.
        sw.AutoFlush = True
        Dim p As String
        For Each p In _payeeList
            sw.WriteLine(p.ToString())
        Next
        fs.Close()
        fs = Nothing
        sw = Nothing
    End Sub
    Public Sub SaveIncome()
        Dim fs As New FileStream(_IncomeFileName, FileMode.Create)
        Dim sw As New StreamWriter(fs)
        sw.AutoFlush = True
        Dim p As String
        For Each p In _IncomeList
            sw.WriteLine(p.ToString())
        Next
        fs.Close()
        fs = Nothing
        sw = Nothing
    End Sub
    Public Sub LoadTransactions()
        Dim fs As New FileStream(_transactionFileName, FileMode.OpenOrCreate, FileAccess.Read)
        Dim sr As New StreamReader(fs)
        Dim data As String
        Dim fields() As String
        If (FileExist(_transactionFileName)) Then ' read in data from the disk if the file exists
            If Not (_transactions Is Nothing) Then _transactions.Clear()
            data = sr.ReadLine()
            While Not data = Nothing  ' reading from file
                ' Fields are split on commas; a number, payee or memo in double quotes may
                ' hold commas of its own.
                Dim parser As New FileIO.TextFieldParser(New StringReader(data))
                parser.SetDelimiters(",")
                fields = parser.ReadFields()  ' Create transaction from string
                Dim t As Transaction = CreateTransaction(fields)
                _transactions.Add(t) ' Store trans. in list
                data = sr.ReadLine()
            End While
        Else
            MessageBox.Show("File Not Found " & vbCr & vbLf & _transactionFileName)
        End If
        fs.Close()
        sr.Close()
    End Sub
    Public Sub SaveTransactions()

        Dim fs As New FileStream(_transactionFileName, FileMode.Create)
        Dim sw As New StreamWriter(fs)
        sw.AutoFlush = True

        Dim trans As Transaction
        Dim data As String
        For Each trans In _transactions
            ' Each record has seven fields: number, date, payee, status, payment, deposit, memo.
            data = Quoted(trans.Number) & "," & Trim(trans.TransactionDate.ToShortDateString()) & "," & Quoted(trans.Payee) & "," & IIf(Trim(trans.StatusCode) Is Nothing, " ", Trim(trans.StatusCode)).ToString()
            ' A withdrawal puts its amount in field 4 with field 5 blank, and a deposit does the
            ' reverse. CreateTransaction uses this to tell the two apart. The amount is written
            ' with "." as the decimal point, as Val reads it back.
            If TypeOf trans Is Withdrawal Then
                data = data & "," & trans.Amount.ToString(Globalization.CultureInfo.InvariantCulture) & ", , "
            Else
                data = data & ", ," & trans.Amount.ToString(Globalization.CultureInfo.InvariantCulture) & ","
            End If

            data = data & Quoted(trans.Memo)
            sw.WriteLine(data)
        Next
        fs.Close()
        fs = Nothing
        sw = Nothing
    End Sub
    ''' <summary>
    ''' The trimmed text in double quotes, each quote in it doubled, so a comma stays in its field.
    ''' </summary>
    Private Function Quoted(ByVal text As String) As String
        Return """" & Replace(Trim(text), """", """""") & """"
    End Function
    Private Function FullFileName(ByVal name As String) As String
        Return _path & "\" & name
    End Function
    Private Function FileExist(ByVal name As String) As Boolean
        Return IO.File.Exists(name)
    End Function
    Private Function CreateTransaction(ByVal fields() As String) As Transaction
        Dim _number As String = Trim(fields(AccountData.Fields.number))
        ' The short date is written and read back using the current culture, so the file must be
        ' read under the culture it was written in.
        Dim transDate As Date = Trim(fields(AccountData.Fields.transactionDate))
        Dim _payee As String = Trim(fields(AccountData.Fields.payee))
        ' A line with fewer than seven fields throws IndexOutOfRangeException here.
        Dim _memo As String = Trim(fields(AccountData.Fields.memo))
        Dim amount As Double
        Dim _statusCode As String = Trim(fields(AccountData.Fields.status))
        Dim status As Transaction.EnumStatus
        ' An empty status also matches here. Any code other than C, R or V leaves status at its
        ' default zero value.
        If _statusCode = Nothing Then
            status = Transaction.EnumStatus.UnReconciled
        ElseIf _statusCode = "C" Then
            status = Transaction.EnumStatus.Cleared
        ElseIf _statusCode = "R" Then
            status = Transaction.EnumStatus.Reconciled
        ElseIf _statusCode = "V" Then
            status = Transaction.EnumStatus.Void
        End If
        If Trim(fields(AccountData.Fields.payment)) <> "" Then   ' if the payment field is empty create deposit
            ' Val reads the leading number with "." as the decimal point and returns 0 if there is
            ' no number.
            amount = Val(fields(AccountData.Fields.payment))
            Return New Withdrawal(_payee, transDate, amount, _memo, _number, status)
        Else
            amount = Val(fields(AccountData.Fields.deposit))
            Return New Deposit(_payee, transDate, amount, _memo, _number, status)
        End If
    End Function
End Class
