''' <summary>
''' Abstract base for a register entry with payee, date, amount, status, memo, number and a running
''' balance. Instances sort by date, then number, then payee through CompareTo, which a default Sort
''' uses, and ToString renders one fixed-width register line. Every constructor funnels into the
''' six-argument one, which assigns through the properties, so a subclass's Amount override applies
''' from construction on. Balance starts at 0 and changes only through its setter.
''' </summary>
Public MustInherit Class Transaction
    Implements IComparable

    Public Enum EnumStatus
        UnReconciled
        Cleared
        Reconciled
        Void
    End Enum

    ''' <summary>
    ''' Indexed by EnumStatus value, so its order must match the enum: UnReconciled gives a blank,
    ''' Cleared gives C, Reconciled gives R and Void gives V.
    ''' </summary>
    Private _statusCode() As String = {" ", "C", "R", "V"}
    Private _payee As String
    Private _memo As String
    Private _status As EnumStatus
    Private _number As String
    Private _date As Date
    Private _amount, _balance As Double

    'Class setup, only default initialization derived classes
    Protected Sub New(ByVal payee As String, ByVal transDate As Date, _
                                ByVal amount As Double)
        ' Memo and number start as Nothing, which String.Compare in CompareTo orders before any
        ' text.
        Me.New(payee, transDate, amount, EnumStatus.UnReconciled, Nothing, Nothing)
    End Sub

    Protected Sub New(ByVal payee As String, ByVal transDate As Date, _
                                ByVal amount As Double, ByVal memo As String, ByVal number As String)
        Me.New(payee, transDate, amount, EnumStatus.UnReconciled, memo, number)
    End Sub

    Protected Sub New(ByVal payee As String, ByVal transDate As Date, _
                               ByVal amount As Double, ByVal status As EnumStatus, _
                               ByVal memo As String, ByVal number As String)
        Me.Payee = payee
        Me.TransactionDate = transDate
        ' Amount is Overridable, so this runs the subclass setter; Deposit, for example, stores
        ' the absolute value.
        Me.Amount = amount
        Me.Status = status
        Me.Memo = memo
        Me.Number = number
        Me.Balance = 0.0
    End Sub

    'implements lCompereable interface and compares record
    Public Overridable Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
        ' obj must be a Transaction; anything else makes CType throw InvalidCastException.
        Dim trans As Transaction = CType(obj, Transaction)
        Dim rtn As Integer
        Dim cNumber As Integer
        Dim cPayee As Integer

        rtn = Me.TransactionDate.CompareTo(trans.TransactionDate)
        If rtn = 0 Then
            ' Numbers are compared as text with culture-aware String.Compare, so on the same date
            ' "10" sorts before "9".
            cNumber = String.Compare(Me.Number, trans.Number)
            rtn = cNumber
        End If
        ' rtn is 0 here only when both the dates and the numbers are equal, so payee breaks the
        ' final tie.
        If rtn = 0 AndAlso cNumber = 0 Then
            cPayee = String.Compare(Me.Payee, trans.Payee)
            rtn = cPayee
        End If
        Return rtn

    End Function

    'Read-write
    Property Payee() As String
        Get
            Return _payee
        End Get
        Set(ByVal Value As String)
            _payee = Value
        End Set
    End Property

    Property Status() As EnumStatus
        Get
            Return _status
        End Get
        Set(ByVal Value As Transaction.EnumStatus)
            _status = Value
        End Set
    End Property


    Public ReadOnly Property StatusCode() As String
        Get
            ' A status value outside 0 to 3 would index past the array and throw.
            Return _statusCode(_status)
        End Get
    End Property

    Property Memo() As String
        Get
            Return _memo
        End Get
        Set(ByVal Value As String)
            _memo = Value
        End Set
    End Property

    Property Number() As String
        Get
            Return _number
        End Get
        Set(ByVal Value As String)
            _number = Value
        End Set
    End Property

    Property TransactionDate() As Date
        Get
            Return _date
        End Get
        Set(ByVal Value As Date)
            _date = Value
        End Set
    End Property

    Overridable Property Amount() As Double
        Get
            Return _amount
        End Get
        Set(ByVal Value As Double)
            _amount = Value
        End Set
    End Property


    Public Property Balance() As Double
        Get
            Return _balance
        End Get
        Set(ByVal Value As Double)
            _balance = Value
        End Set
    End Property
    Public Overrides Function ToString() As String
        Dim msg As String
        ' Builds fixed-width columns: number 6, date 12, payee 24 and status 2, then the amounts
        ' and the balance. Left truncates longer number and payee text so the later columns stay
        ' aligned.
        msg = Left(Trim(Number), 6).PadRight(6)
        msg = msg & Trim(TransactionDate).PadRight(12)
        msg = msg & Left(Trim(Payee), 24).PadRight(24)
        msg = msg & Trim(StatusCode).PadLeft(2)
        'deposit or withdrawal
        If TypeOf Me Is Withdrawal Then
            ' Withdrawals print the negated Amount in a 15-wide column followed by 15 blanks,
            ' while other entries right-align in 30, so the two kinds land in separate columns.
            ' The "######.00" format drops the leading zero, so 0.5 prints as .50.
            msg = msg & Format(-Amount, "######.00").PadLeft(15) & _
            "               "
        Else
            msg = msg & Format(Amount, "######.00").PadLeft(30)
        End If

        'Account balance-always real
        If Balance < 0 Then
            ' The fourth argument puts negatives in parentheses. -12.5 gives (12.50) padded to 15,
            ' and 12.5 gives 12.50 padded to 14 plus a space, so the final digit sits in the same
            ' column in both.
            msg = msg + FormatNumber(Balance, 2, , True).PadLeft(15)
        Else
            msg = msg + (FormatNumber(Balance, 2, , True)).PadLeft(14) & " "
        End If

        Return msg

    End Function

End Class
