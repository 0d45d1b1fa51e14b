' Runs parameterised SQL through either SqlClient or OleDb, with the provider chosen once from the
' dbType given to the constructor. The constructor creates only that provider's connection,
' command and adapter, and every query method reuses them. Each method optionally replaces the
' connection string and opens the connection if it is not already open. It then points the shared
' command at the statement, clears and reloads its parameters from the array for the chosen
' provider, and runs it. Failures are not thrown to the caller: they go to the errorRaise event
' and the method returns its type's default value.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Public Class DBConnection
    ''' <summary>
    ''' Result holder for both providers. SelectCommand assigns a new DataSet on every call and
    ''' returns that instance, so one call's result is not refilled by the next call.
    ''' </summary>
    Private sqlds As DataSet
    Private sqlAdp As SqlDataAdapter
    Private Sqlcom As SqlCommand
    Private SqlConn As SqlConnection

    Private OLEAdp As OleDbDataAdapter
    Private OLECom As OleDbCommand
    Private OLEConn As OleDbConnection

    ''' <summary>
    ''' Fixed at construction. SelectCommand runs the OleDb branch for any value other than
    ''' SQLClient, while the other methods do nothing for a value that is neither SQLClient nor
    ''' OLEClient.
    ''' </summary>
    Private selConnType As dbType

    ''' <summary>
    ''' Carries the exception message from each method's catch block; deleteStatment raises it only
    ''' when careAboutError is True.
    ''' </summary>
    Public Event errorRaise(ByVal ErrString As String)

    ''' <summary>
    ''' Leaves the connection string empty. Each call must then pass one, or the method reports
    ''' "connection string must has value" through errorRaise.
    ''' </summary>
    Public Sub New(ByVal connType As dbType)
        selConnType = connType
        If selConnType = dbType.SQLClient Then
            SqlConn = New SqlConnection
            sqlds = New DataSet
            Sqlcom = New SqlCommand
            sqlAdp = New SqlDataAdapter
        ElseIf selConnType = dbType.OLEClient Then
            OLEAdp = New OleDbDataAdapter
            OLECom = New OleDbCommand
            OLEConn = New OleDbConnection
            sqlds = New DataSet
        End If
    End Sub

    ''' <summary>
    ''' Stores the connection string up front; a call can still pass another string, which replaces
    ''' it.
    ''' </summary>
    Public Sub New(ByVal connType As dbType, ByVal connectionString As String)
        selConnType = connType
        If selConnType = dbType.SQLClient Then
            SqlConn = New SqlConnection(connectionString)
            sqlds = New DataSet
            Sqlcom = New SqlCommand
            sqlAdp = New SqlDataAdapter
        ElseIf selConnType = dbType.OLEClient Then
            OLEAdp = New OleDbDataAdapter
            OLECom = New OleDbCommand
            sqlds = New DataSet
            OLEConn = New OleDbConnection(connectionString)
        End If
    End Sub

    ''' <summary>
    ''' Only the parameter array that matches the chosen provider is read; the other is ignored. The
    ''' connection stays open after the fill, and the caller gets Nothing when anything fails.
    ''' </summary>
    Public Function SelectCommand(ByVal sqlStatment As String, Optional ByVal SQLParamArray() As SqlParameter = Nothing, Optional ByVal OLEParamArray() As OleDbParameter = Nothing, Optional ByVal connectionString As String = "") As DataSet
        Dim cntr As Integer
        Try
            sqlds = New DataSet
            If selConnType = dbType.SQLClient Then

                ' Throws only when both the argument and the stored string are empty; a non-empty
                ' argument wins. The providers refuse a new connection string while the connection
                ' is open, so passing one after a call that left it open ends in errorRaise.
                If connectionString = "" And SqlConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then SqlConn.ConnectionString = connectionString
                If Not (SqlConn.State = ConnectionState.Open) Then
                    SqlConn.Open()
                End If

                Sqlcom.Connection = SqlConn
                Sqlcom.CommandText = sqlStatment
                ' Zero means no timeout: the command waits for as long as the query runs.
                Sqlcom.CommandTimeout = 0

                ' The command object is shared across calls, so without this the previous call's
                ' parameters would be sent with this statement.
                Sqlcom.Parameters.Clear()

                If Not IsNothing(SQLParamArray) Then
                    ' An empty array has an upper bound of -1, so the loop adds nothing.
                    For cntr = 0 To SQLParamArray.GetUpperBound(0)
                        Sqlcom.Parameters.Add(SQLParamArray(cntr))
                    Next
                End If
                sqlAdp.SelectCommand = Sqlcom
                ' Because the connection is already open, Fill leaves it open afterwards. It adds
                ' one table per result set, and the first is Tables(0).
                sqlAdp.Fill(sqlds)
                Return sqlds
            Else
                If connectionString = "" And OLEConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then OLEConn.ConnectionString = connectionString
                If Not (OLEConn.State = ConnectionState.Open) Then
                    OLEConn.Open()
                End If

                OLECom.Connection = OLEConn
                OLECom.CommandText = sqlStatment
                OLECom.CommandTimeout = 0

                OLECom.Parameters.Clear()

                If Not IsNothing(OLEParamArray) Then
                    For cntr = 0 To OLEParamArray.GetUpperBound(0)
                        OLECom.Parameters.Add(OLEParamArray(cntr))
                    Next
                End If
                OLEAdp.SelectCommand = OLECom
                OLEAdp.Fill(sqlds)
                Return sqlds
            End If

        Catch ex As Exception
            ' Execution falls out of the function after this, so the caller receives Nothing.
            RaiseEvent errorRaise(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Success is any nonzero affected-row count, which converts to True, including a negative one.
    ''' When the update affects no row, the insert statement, if one is given, runs with the same
    ''' parameters; else a zero count closes the connection and returns the default False. On
    ''' success the connection is left open.
    ''' </summary>
    Public Function updateCommand(ByVal sqlUpdateStatment As String, ByVal sqlInsertStatment As String, Optional ByVal sqlParamArray() As SqlParameter = Nothing, Optional ByVal OLEParamArray() As OleDbParameter = Nothing, Optional ByVal connectionString As String = "") As Boolean
        Dim cntr As Integer
        Try
            If selConnType = dbType.SQLClient Then
                If connectionString = "" And SqlConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then SqlConn.ConnectionString = connectionString
                If Not (SqlConn.State = ConnectionState.Open) Then
                    SqlConn.Open()
                End If

                Sqlcom.Connection = SqlConn

                Sqlcom.CommandText = sqlUpdateStatment
                Sqlcom.Parameters.Clear()
                If Not IsNothing(sqlParamArray) Then
                    For cntr = 0 To sqlParamArray.GetUpperBound(0)
                        Sqlcom.Parameters.Add(sqlParamArray(cntr))
                    Next
                End If

                If Sqlcom.ExecuteNonQuery() Then
                    Return True
                ElseIf sqlInsertStatment <> "" Then
                    ' The update found no row, so the insert statement adds it with the same values.
                    Sqlcom.CommandText = sqlInsertStatment
                    ' If the insert also affects no row, control leaves the If and the function
                    ' returns False with the connection still open.
                    If Sqlcom.ExecuteNonQuery() Then Return True
                Else
                    SqlConn.Close()
                End If

            ElseIf selConnType = dbType.OLEClient Then
                If connectionString = "" And OLEConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then OLEConn.ConnectionString = connectionString
                If Not (OLEConn.State = ConnectionState.Open) Then
                    OLEConn.Open()
                End If

                OLECom.Connection = OLEConn
                OLECom.CommandText = sqlUpdateStatment
                OLECom.Parameters.Clear()
                If Not IsNothing(OLEParamArray) Then
                    For cntr = 0 To OLEParamArray.GetUpperBound(0)
                        OLECom.Parameters.Add(OLEParamArray(cntr))
                    Next
                End If

                If OLECom.ExecuteNonQuery() Then
                    Return True
                ElseIf sqlInsertStatment <> "" Then
                    OLECom.CommandText = sqlInsertStatment
                    If OLECom.ExecuteNonQuery() Then Return True
                Else
                    OLEConn.Close()
                End If

            End If

        Catch ex As Exception
            ' The connection is not closed on this path, so it can remain open after a failure.
            RaiseEvent errorRaise(ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Zero deleted rows counts as an error: the method throws to its own handler and returns
    ''' False, and the connection is not closed on that path. The connection closes only after a
    ''' delete that removed at least one row. careAboutError=False silences errorRaise for every
    ''' failure, not just the zero-row case.
    ''' </summary>
    Public Function deleteStatment(ByVal sqlDeleteStatment As String, Optional ByVal sqlParamArray() As SqlParameter = Nothing, Optional ByVal OLEParamArray() As OleDbParameter = Nothing, Optional ByVal connectionString As String = "", Optional ByVal careAboutError As Boolean = True) As Boolean
        Dim cntr As Integer
        Try
            If selConnType = dbType.SQLClient Then
                If connectionString = "" And SqlConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then SqlConn.ConnectionString = connectionString
                If Not (SqlConn.State = ConnectionState.Open) Then
                    SqlConn.Open()
                End If

                Sqlcom.Connection = SqlConn
                Sqlcom.CommandText = sqlDeleteStatment
                Sqlcom.Parameters.Clear()
                If Not IsNothing(sqlParamArray) Then
                    For cntr = 0 To sqlParamArray.GetUpperBound(0)
                        Sqlcom.Parameters.Add(sqlParamArray(cntr))
                    Next
                End If

                ' The row count is checked before closing, so a throw here skips the Close below.
                If Sqlcom.ExecuteNonQuery() = 0 Then
                    Throw New Exception("Error eccured while running delete statment")
                Else
                    deleteStatment = True
                End If
                SqlConn.Close()


            ElseIf selConnType = dbType.OLEClient Then


                If connectionString = "" And OLEConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionString = "" Then OLEConn.ConnectionString = connectionString
                If Not (OLEConn.State = ConnectionState.Open) Then
                    OLEConn.Open()
                End If

                OLECom.Connection = OLEConn
                OLECom.CommandText = sqlDeleteStatment
                OLECom.Parameters.Clear()
                If Not IsNothing(OLEParamArray) Then
                    For cntr = 0 To OLEParamArray.GetUpperBound(0)
                        OLECom.Parameters.Add(OLEParamArray(cntr))
                    Next
                End If

                If OLECom.ExecuteNonQuery() = 0 Then
                    Throw New Exception("Error eccured while running delete statment")
                Else
                    deleteStatment = True
                End If
                OLEConn.Close()
            End If
        Catch ex As Exception
            If careAboutError Then RaiseEvent errorRaise(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Returns the first column of the first row as an Integer. A DBNull result, e.g. MAX over no
    ''' rows, gives 0, and a failure also returns 0 after errorRaise. The connection is closed only
    ''' on success.
    ''' </summary>
    Public Function getMax(ByVal sqlStr As String, Optional ByVal sqlParamArray() As SqlParameter = Nothing, Optional ByVal OLEParamArray() As OleDbParameter = Nothing, Optional ByVal connectionStr As String = "") As Integer
        Dim cntr As Integer
        Dim val As Object
        Try
            If selConnType = dbType.SQLClient Then
                If connectionStr = "" And SqlConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionStr = "" Then SqlConn.ConnectionString = connectionStr
                If Not (SqlConn.State = ConnectionState.Open) Then
                    SqlConn.Open()
                End If

                Sqlcom.Connection = SqlConn
                Sqlcom.CommandText = sqlStr
                Sqlcom.Parameters.Clear()
                If Not sqlParamArray Is Nothing Then
                    For cntr = 0 To sqlParamArray.GetUpperBound(0)
                        Sqlcom.Parameters.Add(sqlParamArray(cntr))
                    Next
                End If

                val = Sqlcom.ExecuteScalar
                If Not IsDBNull(val) Then
                    ' Int rounds toward negative infinity before the Integer conversion, so 7.9
                    ' becomes 7 and -2.5 becomes -3.
                    getMax = Int(val)
                Else
                    getMax = 0
                End If
                SqlConn.Close()

            ElseIf selConnType = dbType.OLEClient Then

                If connectionStr = "" And OLEConn.ConnectionString = "" Then
                    Throw New Exception("connection string must has value")
                End If
                If Not connectionStr = "" Then OLEConn.ConnectionString = connectionStr
                If Not (OLEConn.State = ConnectionState.Open) Then
                    OLEConn.Open()
                End If

                OLECom.Connection = OLEConn
                OLECom.CommandText = sqlStr
                OLECom.Parameters.Clear()
                If Not OLEParamArray Is Nothing Then
                    For cntr = 0 To OLEParamArray.GetUpperBound(0)
                        OLECom.Parameters.Add(OLEParamArray(cntr))
                    Next
                End If

                val = OLECom.ExecuteScalar
                If Not IsDBNull(val) Then
                    getMax = Int(val)
                Else
                    getMax = 0
                End If
                OLEConn.Close()
            End If

        Catch ex As Exception
            RaiseEvent errorRaise(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' On Error Resume Next skips any failing line and continues, so every later Dispose and
    ''' assignment is still attempted.
    ''' </summary>
    Private Sub Dispose()
        '// In case somewhere closing form and declaring rsInfo as nothing
        '// an ObjectDisposed Exception occures
        On Error Resume Next

        '// Dispose of the objects:
        SqlConn.Dispose()
        sqlds.Dispose()
        sqlAdp.Dispose()
        Sqlcom.Dispose()

        '// Set to nothing to free the memory:
        SqlConn = Nothing
        sqlds = Nothing
        sqlAdp = Nothing
        Sqlcom = Nothing

        ' In SqlClient mode these OleDb fields were never created, so these calls fail and are
        ' skipped. The SqlClient calls above fail the same way in OleDb mode.
        OLEConn.Dispose()
        OLEAdp.Dispose()
        OLECom.Dispose()

        OLEConn = Nothing
        OLEAdp = Nothing
        OLECom = Nothing
    End Sub
End Class
