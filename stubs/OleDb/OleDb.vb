' Stand-in for System.Data.OleDb and the Jet 4.0 provider, which Mono does not implement.
' Only the classes and members the program calls are here; the work is handed on to SQLite
' through Mono.Data.Sqlite. What it keeps of OLE DB and Jet: "Data Source" names the database
' file; parameters bind by position whatever their names ("?" and "@name" alike); a text value
' written to or compared with a DATETIME or number column takes that column's type in the current
' culture; a database file that does not exist is created from the .sql script beside it.

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits Common.DbConnection

        Private m_connectionString As String = ""
        Friend Sqlite As Global.Mono.Data.Sqlite.SqliteConnection
        Friend Readers As New List(Of OleDbDataReader)

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            m_connectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString() As String
            Get
                Return m_connectionString
            End Get
            Set(ByVal value As String)
                m_connectionString = value
            End Set
        End Property

        Public Overrides ReadOnly Property DataSource() As String
            Get
                Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(m_connectionString, "Data Source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
                ' Backslashes become slashes here so a Windows-style path opens on Mono; the real
                ' property returns the path as written. A string with no Data Source key gives an
                ' empty string.
                Return m.Groups(1).Value.Trim().Replace("\", "/")
            End Get
        End Property

        Public Overrides ReadOnly Property Database() As String
            Get
                Return DataSource
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion() As String
            Get
                ' A fixed value here, whatever the SQLite version; the real property reports the
                ' provider's own version.
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State() As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return ConnectionState.Open
            End Get
        End Property

        Public Overrides Sub Open()
            If Sqlite IsNot Nothing Then Throw New InvalidOperationException("The connection is already open.")
            Dim file As String = DataSource
            Dim script As String = IO.Path.ChangeExtension(file, ".sql")
            Dim isNew As Boolean = Not IO.File.Exists(file)
            If isNew And Not IO.File.Exists(script) Then Throw New IO.FileNotFoundException("Could not find file '" & file & "'.")
            Sqlite = New Global.Mono.Data.Sqlite.SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            Using pragma As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA busy_timeout = 5000", Sqlite)
                pragma.ExecuteNonQuery()
            End Using
            If isNew Then
                For Each statement As String In IO.File.ReadAllText(script).Split(";"c)
                    If statement.Trim() <> "" Then
                        Using create As New Global.Mono.Data.Sqlite.SqliteCommand(statement, Sqlite)
                            create.ExecuteNonQuery()
                        End Using
                    End If
                Next
            End If
        End Sub

        Public Overrides Sub Close()
            For Each reader As OleDbDataReader In Readers.ToArray()
                reader.Close()
            Next
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        ''' <summary>
        ''' Transactions are refused here, while the real connection starts one on Jet.
        ''' </summary>
        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As Common.DbTransaction
            Throw New NotSupportedException()
        End Function

        Protected Overrides Function CreateDbCommand() As Common.DbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbParameter
        Inherits Common.DbParameter

        Private m_value As Object
        Private m_name As String = ""
        Private m_sourceColumn As String = ""
        Private m_direction As ParameterDirection = ParameterDirection.Input
        Private m_version As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            m_name = name
            m_value = value
        End Sub

        ''' <summary>
        ''' dataType is ignored here, while the real class sets OleDbType from it. Values are typed
        ''' by their column in ToSqlite instead.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            m_name = name
            Me.Size = size
            m_sourceColumn = sourceColumn
        End Sub

        ''' <summary>
        ''' precision and scale are dropped here, unlike the real class, which keeps them in
        ''' Precision and Scale.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.New(name, dataType, size, sourceColumn)
            m_direction = direction
            Me.IsNullable = isNullable
            m_version = sourceVersion
            m_value = value
        End Sub

        Public Overrides Property DbType() As DbType = DbType.Object
        Public Overrides Property IsNullable() As Boolean
        Public Overrides Property Size() As Integer
        Public Overrides Property SourceColumnNullMapping() As Boolean

        Public Overrides Property Direction() As ParameterDirection
            Get
                Return m_direction
            End Get
            Set(ByVal value As ParameterDirection)
                m_direction = value
            End Set
        End Property

        Public Overrides Property ParameterName() As String
            Get
                Return m_name
            End Get
            Set(ByVal value As String)
                m_name = value
            End Set
        End Property

        Public Overrides Property SourceColumn() As String
            Get
                Return m_sourceColumn
            End Get
            Set(ByVal value As String)
                m_sourceColumn = value
            End Set
        End Property

        Public Overrides Property SourceVersion() As DataRowVersion
            Get
                Return m_version
            End Get
            Set(ByVal value As DataRowVersion)
                m_version = value
            End Set
        End Property

        Public Overrides Property Value() As Object
            Get
                Return m_value
            End Get
            Set(ByVal value As Object)
                m_value = value
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            DbType = DbType.Object
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits Common.DbParameterCollection

        Private ReadOnly m_list As New List(Of OleDbParameter)

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            ' Nothing here stops a parameter that already sits in another collection from being
            ' added again. The real collection throws ArgumentException for that.
            m_list.Add(value)
            Return value
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function

        Public Overloads Sub AddRange(ByVal values() As OleDbParameter)
            m_list.AddRange(values)
        End Sub

        Default Public Overloads Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return m_list(index)
            End Get
            Set(ByVal value As OleDbParameter)
                m_list(index) = value
            End Set
        End Property

        Public Overrides Function Add(ByVal value As Object) As Integer
            m_list.Add(CType(value, OleDbParameter))
            Return m_list.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each value As Object In values
                Add(value)
            Next
        End Sub

        Public Overrides Sub Clear()
            m_list.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return m_list.Contains(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(m_list, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides ReadOnly Property Count() As Integer
            Get
                Return m_list.Count
            End Get
        End Property

        Public Overrides Function GetEnumerator() As IEnumerator
            Return m_list.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As Common.DbParameter
            Return m_list(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As Common.DbParameter
            ' An unknown name gives IndexOf -1, so List throws ArgumentOutOfRangeException here,
            ' while the real collection throws IndexOutOfRangeException. The same holds for
            ' RemoveAt and SetParameter by name.
            Return m_list(IndexOf(parameterName))
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return m_list.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return m_list.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            m_list.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides ReadOnly Property IsFixedSize() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsReadOnly() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides ReadOnly Property IsSynchronized() As Boolean
            Get
                Return False
            End Get
        End Property

        Public Overrides Sub Remove(ByVal value As Object)
            m_list.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            m_list.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            m_list.RemoveAt(IndexOf(parameterName))
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As Common.DbParameter)
            m_list(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As Common.DbParameter)
            m_list(IndexOf(parameterName)) = CType(value, OleDbParameter)
        End Sub

        Public Overrides ReadOnly Property SyncRoot() As Object
            Get
                Return m_list
            End Get
        End Property
    End Class

    Public Class OleDbCommand
        Inherits Common.DbCommand

        Private m_connection As OleDbConnection
        Private ReadOnly m_parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String)
            CommandText = cmdText
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            m_connection = connection
        End Sub

        Public Overrides Property CommandText() As String = ""
        ''' <summary>
        ''' Stored only. It is never passed to the SQLite command, so no command times out by it.
        ''' </summary>
        Public Overrides Property CommandTimeout() As Integer = 30
        Public Overrides Property CommandType() As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible() As Boolean = True
        Public Overrides Property UpdatedRowSource() As UpdateRowSource = UpdateRowSource.None
        Protected Overrides Property DbTransaction() As Common.DbTransaction

        Public Shadows Property Connection() As OleDbConnection
            Get
                Return m_connection
            End Get
            Set(ByVal value As OleDbConnection)
                m_connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection() As Common.DbConnection
            Get
                Return m_connection
            End Get
            Set(ByVal value As Common.DbConnection)
                m_connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return m_parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection() As Common.DbParameterCollection
            Get
                Return m_parameters
            End Get
        End Property

        ''' <summary>
        ''' Does nothing here, so a running command is not stopped, unlike the real Cancel.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Protected Overrides Function CreateDbParameter() As Common.DbParameter
            Return New OleDbParameter()
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Return command.ExecuteNonQuery()
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using command As Global.Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Return command.ExecuteScalar()
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite(), m_connection)
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As Common.DbDataReader
            ' behavior is ignored here, so CommandBehavior.CloseConnection and the like have no
            ' effect, unlike the real command.
            Return ExecuteReader()
        End Function

        ' Turns the Jet command into a SQLite one: every placeholder becomes "?" and takes the
        ' parameter of its position, converted to the type of the column it is written to or
        ' compared with.
        Private Function ToSqlite() As Global.Mono.Data.Sqlite.SqliteCommand
            If m_connection Is Nothing OrElse m_connection.Sqlite Is Nothing Then Throw New InvalidOperationException("ExecuteReader requires an open and available Connection.")
            Dim sql As New Text.StringBuilder
            Dim columns As New List(Of String)
            Dim source As String = CommandText
            Dim i As Integer = 0
            While i < source.Length
                Dim c As Char = source(i)
                If c = "'"c Or c = """"c Or c = "["c Then
                    Dim close As Char = If(c = "["c, "]"c, c)
                    Dim e As Integer = source.IndexOf(close, i + 1)
                    If e < 0 Then e = source.Length - 1
                    sql.Append(source, i, e - i + 1)
                    i = e + 1
                ElseIf c = "?"c Or (c = "@"c AndAlso i + 1 < source.Length AndAlso (Char.IsLetterOrDigit(source(i + 1)) Or source(i + 1) = "_"c)) Then
                    i += 1
                    If c = "@"c Then
                        While i < source.Length AndAlso (Char.IsLetterOrDigit(source(i)) Or source(i) = "_"c)
                            i += 1
                        End While
                    End If
                    Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(sql.ToString(), "\[?(\w+)\]?\s*(=|<>|<=|>=|<|>)\s*$")
                    columns.Add(If(m.Success, m.Groups(1).Value, Nothing))
                    sql.Append("?")
                Else
                    sql.Append(c)
                    i += 1
                End If
            End While
            Dim translated As String = sql.ToString()
            Dim insert As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(translated, "^\s*insert\s+into\s+\[?\w+\]?\s*\(([^)]*)\)\s*values\s*\((.*)\)\s*$", Text.RegularExpressions.RegexOptions.IgnoreCase Or Text.RegularExpressions.RegexOptions.Singleline)
            If insert.Success Then
                Dim names() As String = insert.Groups(1).Value.Split(","c)
                Dim values() As String = insert.Groups(2).Value.Split(","c)
                Dim k As Integer = 0
                For v As Integer = 0 To Math.Min(names.Length, values.Length) - 1
                    If values(v).Trim() = "?" And k < columns.Count Then
                        columns(k) = names(v).Trim().Trim("["c, "]"c)
                        k += 1
                    End If
                Next
            End If
            Dim types As Dictionary(Of String, String) = ColumnTypes(translated)
            Dim command As New Global.Mono.Data.Sqlite.SqliteCommand(translated, m_connection.Sqlite)
            For p As Integer = 0 To Math.Min(columns.Count, m_parameters.Count) - 1
                Dim type As String = Nothing
                If columns(p) IsNot Nothing Then types.TryGetValue(columns(p), type)
                command.Parameters.Add(New Global.Mono.Data.Sqlite.SqliteParameter With {.Value = ToColumnType(m_parameters(p).Value, type)})
            Next
            Return command
        End Function

        Private Function ColumnTypes(ByVal sql As String) As Dictionary(Of String, String)
            Dim types As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each table As Text.RegularExpressions.Match In Text.RegularExpressions.Regex.Matches(sql, "\b(?:from|update|into|join)\s+\[?(\w+)\]?", Text.RegularExpressions.RegexOptions.IgnoreCase)
                Using info As New Global.Mono.Data.Sqlite.SqliteCommand("PRAGMA table_info(""" & table.Groups(1).Value & """)", m_connection.Sqlite)
                    Using reader As Global.Mono.Data.Sqlite.SqliteDataReader = info.ExecuteReader()
                        While reader.Read()
                            types(reader.GetString(1)) = reader.GetString(2).ToUpperInvariant()
                        End While
                    End Using
                End Using
            Next
            Return types
        End Function

        ' Jet converts text to the column's type as the current culture reads it; SQLite keeps
        ' dates as ISO text, which Mono.Data.Sqlite reads back as Date for a DATETIME column.
        Private Shared Function ToColumnType(ByVal value As Object, ByVal type As String) As Object
            ' A Value of Nothing goes in as NULL here. Jet refuses such a parameter, reporting
            ' that it has no default value, and takes only DBNull as null.
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            If type Is Nothing Then type = ""
            If type.Contains("DATE") Or type.Contains("TIME") Or (type = "" And TypeOf value Is Date) Then
                If Not TypeOf value Is Date And Not IsDate(value) Then Throw New InvalidOperationException("Data type mismatch in criteria expression.")
                Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
            ElseIf Text.RegularExpressions.Regex.IsMatch(type, "INT|DOUBLE|REAL|FLOAT|CURRENCY|NUMERIC|DECIMAL|SINGLE") And TypeOf value Is String Then
                If Not IsNumeric(value) Then Throw New InvalidOperationException("Data type mismatch in criteria expression.")
                Return CDbl(value)
            ElseIf TypeOf value Is Date Then
                Return CStr(value)
            ElseIf TypeOf value Is Boolean Then
                Return If(CBool(value), -1, 0)
            ElseIf TypeOf value Is Decimal Then
                Return CDbl(value)
            End If
            Return value
        End Function
    End Class

    Public Class OleDbDataReader
        Inherits Common.DbDataReader

        Private ReadOnly m_reader As Global.Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly m_command As Global.Mono.Data.Sqlite.SqliteCommand
        Private ReadOnly m_connection As OleDbConnection

        Friend Sub New(ByVal command As Global.Mono.Data.Sqlite.SqliteCommand, ByVal connection As OleDbConnection)
            m_command = command
            m_connection = connection
            m_reader = command.ExecuteReader()
            connection.Readers.Add(Me)
        End Sub

        Public Overrides Sub Close()
            m_connection.Readers.Remove(Me)
            m_reader.Close()
            m_command.Dispose()
        End Sub

        Public Overrides ReadOnly Property Depth() As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount() As Integer
            Get
                Return m_reader.FieldCount
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows() As Boolean
            Get
                Return m_reader.HasRows
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed() As Boolean
            Get
                Return m_reader.IsClosed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected() As Integer
            Get
                Return m_reader.RecordsAffected
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Default Public Overrides ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return GetValue(GetOrdinal(name))
            End Get
        End Property

        Public Overrides Function Read() As Boolean
            Return m_reader.Read()
        End Function

        Public Overrides Function NextResult() As Boolean
            Return m_reader.NextResult()
        End Function

        Public Overrides Function GetSchemaTable() As DataTable
            Return m_reader.GetSchemaTable()
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return m_reader.GetValue(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Return m_reader.GetValues(values)
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return m_reader.IsDBNull(ordinal)
        End Function

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return m_reader.GetName(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            Return m_reader.GetOrdinal(name)
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return m_reader.GetFieldType(ordinal)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            Return m_reader.GetDataTypeName(ordinal)
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New Common.DbEnumerator(Me)
        End Function

        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            ' The typed getters here convert with CBool, CInt, CDate and the like, so a stored -1
            ' reads as True and numeric text reads as a number. The real reader throws
            ' InvalidCastException when the stored value is not already of the requested type.
            Return CBool(GetValue(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return CByte(GetValue(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_reader.GetBytes(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return CChar(GetValue(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Return m_reader.GetChars(ordinal, dataOffset, buffer, bufferOffset, length)
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As Date
            Return CDate(GetValue(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return CDec(GetValue(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return CDbl(GetValue(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return CSng(GetValue(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Return m_reader.GetGuid(ordinal)
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return CShort(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return CInt(GetValue(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return CLng(GetValue(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return CStr(GetValue(ordinal))
        End Function
    End Class

    Public Class OleDbDataAdapter
        Inherits Common.DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.New(New OleDbCommand(selectCommandText, selectConnection))
        End Sub

        Public Shadows Property SelectCommand() As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand() As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand() As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand() As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class
End Namespace
