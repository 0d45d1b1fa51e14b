' Wraps an AccountData object that loads the payee, income and transaction lists from files, and
' keeps the balance after each transaction. Add and Remove change the list, have AccountData save
' and reload it, then recompute the balances. Callers step through transactions with ResetPointer
' and NextTransaction, which stamps each transaction with its balance; CurrentTransaction returns
' the last one stepped to.
Imports System

Public MustInherit Class BankAccount  ' Refined by Checking Account
    '=== Data Members===
    Protected _transactions As TransactionList
    ''' <summary>
    ''' Holds the balance after each transaction, by the same index as _transactions;
    ''' AdjustRunningBalances rebuilds it to the same length.
    ''' </summary>
    Protected _runningBalance As New ArrayList()
    Protected _beginningBalance As Double
    Protected _finalBalance As Double
    ''' <summary>
    ''' Index of the next transaction NextTransaction will return; Add and Remove do not reset it.
    ''' </summary>
    Protected _currentIndex As Integer
    Protected _currentTransaction As Transaction
    Private _payeeList As ArrayList
    Private _IncomeList As ArrayList
    Private _payeeFileName As String = "empty"
    Private _IncomeFileName As String = "empty"
    Private _transactionFileName As String = "empty"
    Dim AcctData As AccountData

    '=== Construstor ===
    Protected Sub New(ByVal openingBalance As Double)
        BeginingBalance = openingBalance
        AcctData = New AccountData
        _payeeList = AcctData.Payees
        _IncomeList = AcctData.Incomes
        ' This is the same list object AccountData holds, so the save and reload in UpdateTrans
        ' clears and refills this list in place.
        _transactions = AcctData.Transactions
        AdjustRunningBalances()
    End Sub

    Public Sub New(ByVal openingBalance As Double, ByVal payeeFileName As String, ByVal transactionFileName As String)
        BeginingBalance = openingBalance
        AcctData = New AccountData(payeeFileName, transactionFileName)
        _payeeList = AcctData.Payees
        _IncomeList = AcctData.Incomes
        _transactions = AcctData.Transactions
        AdjustRunningBalances()
    End Sub

    '=== Methods===
    'Return the next tran. in an Account
    'Return False if there is no next tran.
    Public Function NextTransaction() As Boolean
        ' Past the end, the method returns False and clears the current transaction; ResetPointer
        ' must run before stepping through again.
        If (_currentIndex >= TransactionCount()) Then
            NextTransaction = False
            _currentTransaction = Nothing
        Else
            NextTransaction = True
            _currentTransaction = _transactions.Item(_currentIndex)
            _currentTransaction.Balance = _runningBalance.Item(_currentIndex)
            _currentIndex = _currentIndex + 1
        End If
    End Function

    Public Sub ResetPointer()
        _currentIndex = 0
    End Sub
    Public Property BeginingBalance() As Double
        Get
            Return _beginningBalance
        End Get
        Set(ByVal Value As Double)
            _beginningBalance = Value
        End Set
    End Property
    Public ReadOnly Property EndingBalance() As Double
        Get
            Return _finalBalance
        End Get
    End Property
    Public ReadOnly Property Transactions() As TransactionList
        Get
            Return _transactions
        End Get
    End Property

    Public ReadOnly Property PayeeList() As ArrayList
        Get
            Return AcctData.Payees
        End Get
    End Property
    Public ReadOnly Property IncomeList() As ArrayList
        Get
            Return AcctData.Incomes
        End Get
    End Property

    ''' <summary>
    ''' Saves only when the new list has at least as many entries as the current one, and ignores a
    ''' shorter list without notice; after saving, AccountData reads the list back from the file.
    ''' </summary>
    Public Sub UpdatePayees(ByVal payees As ArrayList)
        'Make sure the size is equal or larger
        If payees.Count >= PayeeList.Count Then
            'Save the changes to be the records
            AcctData.Payees = payees
            AcctData.SavePayees()
            'Read the update records from the file
            AcctData.LoadPayees()
        End If
    End Sub
    Public Sub UpdateIncomes(ByVal Incomes As ArrayList)
        'Make sure the size is equal or larger
        If Incomes.Count >= IncomeList.Count Then
            'Save the changes to be the records
            AcctData.Incomes = Incomes
            AcctData.SaveIncome()
            'Read the update records from the file
            AcctData.LoadIncomeList()
        End If
    End Sub

    Public Sub UpdateTransactions()
        AcctData.UpdateTrans(Transactions)
        _transactions = AcctData.Transactions()
    End Sub

    Public Function CurrentTransaction() As Transaction
        ' Only valid after NextTransaction has returned True, since the index then sits one past
        ' the transaction it returned.
        Return _transactions.Item(_currentIndex - 1)
    End Function
    Public Sub Add(ByVal trans As Transaction)
        _transactions.Add(trans)
        ' Saves and reloads the whole list before the balances are recomputed; the recompute also
        ' sorts, so the new transaction may not end up last.
        AcctData.UpdateTrans(_transactions)
        AdjustRunningBalances()
    End Sub
    Public Sub Remove(ByVal trans As Transaction)
        _transactions.Remove(trans)
        AcctData.UpdateTrans(_transactions)
        AdjustRunningBalances()
    End Sub
    Public Function TransactionCount() As Integer
        Return _transactions.Count

    End Function

    'Calculates the _finalBalance and fills the _runningBalance
    Private Sub AdjustRunningBalances()
        Dim currentBalance As Double = BeginingBalance
        Dim trans As Transaction
        _transactions.Sort()
        _runningBalance.Clear()
        For Each trans In _transactions
            ' Each amount is added as stored: a beginning balance of 100 with amounts 50 and -20
            ' gives 150, then 130, and 130 becomes the ending balance.
            currentBalance = currentBalance + trans.Amount
            _runningBalance.Add(currentBalance)
        Next
        _finalBalance = currentBalance
    End Sub
End Class
