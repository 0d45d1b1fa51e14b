''' <summary>
''' Typed list of Transaction objects. Sort uses Transaction.CompareTo.
''' </summary>
Public Class TransactionList
    Inherits CollectionBase
    'creates a collection object that inherits
    'from the lcollrctionBAse class, sort of like an Array
    Public Function Add(ByVal trans As Transaction) As Transaction
        'Tells list to add new trans to list and reports stranz as new member
        InnerList.Add(trans)
        Return trans
    End Function

    Public Function Add(ByVal num As String, ByVal transDate As Date, _
                                ByVal payee As String, ByVal status As Transaction.EnumStatus, _
                                ByVal amount As Double, ByVal memo As String) _
                        As Transaction
        'The Add() functionoverloads above sets up a new instance of the LookupTAbles
        'objects here and marks handls new instance names `trans
        Dim trans As Transaction
        'determines that this transaction is a deposit or withdrawal
        If amount < 0 Then
            trans = New Withdrawal(payee, transDate, amount, memo, num, status)
        Else
            trans = New Deposit(payee, transDate, amount, memo, num, status)
        End If
        InnerList.Add(trans)
        Return trans
    End Function

    Public Function Add(ByVal num As String, ByVal transDate As Date, _
                                ByVal payee As String, ByVal status As Transaction.EnumStatus, _
                                ByVal amount As Double, ByVal memo As String, ByVal balance As Double) _
                        As Transaction
        'The Add() functionoverloads above sets up a new instance of the LookupTAbles
        'objects here and marks handls new instance names `trans
        Dim trans As Transaction
        'determines that this transaction is a deposit or withdrawal
        If amount < 0 Then
            trans = New Withdrawal(payee, transDate, amount, memo, num, status)
        Else
            trans = New Deposit(payee, transDate, amount, memo, num, status)
        End If
        InnerList.Add(trans)
        ' Set after construction because the constructors always start Balance at zero.
        trans.Balance = balance
        Return trans
    End Function

    Public Function Item(ByVal index As Integer) As Transaction
        ' An index outside 0..Count-1 throws.
        Return CType(InnerList.Item(index), Transaction)
    End Function

    Public Sub Remove(ByVal index As Integer)
        Dim trans As Transaction = CType(InnerList.Item(index), Transaction)

        ' Removal is by value, so the first matching entry in the list is the one removed.
        If Not trans Is Nothing Then
            InnerList.Remove(trans)
        End If
    End Sub

    Public Sub Remove(ByVal trans As Transaction)
        InnerList.Remove(trans)
    End Sub

    Public Sub Sort()
        InnerList.Sort()
    End Sub

End Class
