''' <summary>
''' A debit transaction whose Amount setter never stores a positive value: setting 25 stores -25,
''' and -25 stays -25. Its constructor passes the arguments to Transaction with status placed before
''' memo and number.
''' </summary>
Public NotInheritable Class Withdrawal
    Inherits Transaction

    Private _debitAmount As Double

    Public Sub New(ByVal payee As String, ByVal transDate As Date, ByVal amount As Double, ByVal memo As String, ByVal number As String, ByVal status As Transaction.EnumStatus)

        MyBase.New(payee, transDate, amount, status, memo, number)

    End Sub

    Public Overrides Property Amount() As Double
        Get
            Return _debitAmount
        End Get
        Set(ByVal Value As Double)
            If Value > 0 Then
                _debitAmount = -Value
            Else
                _debitAmount = Value
            End If
        End Set
    End Property

End Class
