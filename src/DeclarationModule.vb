' Program-wide globals: one OleDb connection plus current month, year, id and report values.
Imports System.Data.OleDb
Module DeclarationModule

    Public DBConn As New OleDbConnection
    Public CurrMonth As String
    Public CurrYear As String
    Public id As String
    Public currReportMonth As Object
    Public FromForm2 As String
End Module
