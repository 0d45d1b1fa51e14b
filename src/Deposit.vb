''' <summary>
''' A Transaction whose Amount setter stores the absolute value, so -25.0 and 25.0 both read back as
''' 25.0. The base constructor's Me.Amount assignment reaches this override, so the value lands in
''' _creditAmount.
''' </summary>
Public NotInheritable Class Deposit
    Inherits Transaction

    Private _creditAmount As Double


    Public Sub New(ByVal payee As String, ByVal transDate As Date, ByVal _
                        amount As Double, ByVal memo As String, ByVal number As String, _
                        ByVal status As Transaction.EnumStatus)
        MyBase.New(payee, transDate, amount, status, memo, number)
    End Sub

    Public Overrides Property Amount() As Double
        Get
            Return _creditAmount
        End Get
        Set(ByVal Value As Double)
            If Not (Value < 0) Then
                _creditAmount = Value
            Else
                _creditAmount = -Value
            End If
        End Set
    End Property
End Class
