' Runs SQL text against an Access database through OleDb, opening a new connection on each call.
' selec returns a reader whose connection stays open, while insert runs its command and then
' closes the connection.
Imports System.Data.OleDb
Public Class data
    Dim objconnect As OleDbConnection
    Dim objcommand As OleDbCommand
    Dim strconnect As String
    Dim dataReader As OleDbDataReader
    Dim path As String
    Public Sub New(ByVal p As String)
        path = p
    End Sub
    Private Sub connectDB(ByVal strcommand As String)
        ' This uses the Jet 4.0 OLE DB provider with talvetra.mdb in the folder passed to New.
        strconnect = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + path + "\talvetra.mdb"
        objconnect = New OleDbConnection(strconnect)
        objcommand = New OleDbCommand(strcommand, objconnect)
        objconnect.Open()
    End Sub
    ''' <summary>
    ''' The returned reader needs its connection still open, so it must be read before the next call
    ''' replaces the connection fields.
    ''' </summary>
    Public Function selec(ByVal strcommand As String) As OleDbDataReader
        connectDB(strcommand)
        dataReader = objcommand.ExecuteReader
        Return dataReader
    End Function
    Public Function insert(ByVal strcommand As String) As Object
        connectDB(strcommand)
        objcommand.ExecuteReader()
        objconnect.Close()

    End Function
End Class
