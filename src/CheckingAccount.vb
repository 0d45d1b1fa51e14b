' A BankAccount with no behavior of its own; its constructors pass the opening balance, 0 by
' default, and optional file names to the base.
Imports System

Public Class CheckingAccount
    Inherits BankAccount

    '=== Construstor ===
    Public Sub New()
        MyBase.New(0)
    End Sub

    Public Sub New(ByVal openingBalance As Double)
        MyBase.New(openingBalance)
    End Sub

    Public Sub New(ByVal openingBalance As Double, ByVal payeeFile As String, ByVal transactionFile As String)
        MyBase.New(openingBalance, payeeFile, transactionFile)
    End Sub

End Class
