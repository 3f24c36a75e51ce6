' Stands in for Jet / OLE DB (OleDbCommand, OleDbDataReader, OleDbDataAdapter): Mono's
' System.Data.OleDb only throws "not implemented" and there is no Jet engine off Windows. The
' command translates its Jet SQL (JetSql.Translate), binds the ? placeholders by position and runs
' it on the connection's SQLite database; a failing statement raises OleDbException.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public NotInheritable Class OleDbCommand
        Inherits DbCommand

        Private _connection As OleDbConnection
        Private _commandText As String = ""
        Private ReadOnly _parameters As New OleDbParameterCollection()

        Public Sub New()
        End Sub

        Public Sub New(ByVal commandText As String)
            Me.CommandText = commandText
        End Sub

        Public Sub New(ByVal commandText As String, ByVal connection As OleDbConnection)
            Me.CommandText = commandText
            _connection = connection
        End Sub

        Public Overrides Property CommandText As String
            Get
                Return _commandText
            End Get
            Set(ByVal value As String)
                _commandText = If(value, "")
            End Set
        End Property

        Public Overrides Property CommandTimeout As Integer = 30
        Public Overrides Property CommandType As CommandType = CommandType.Text
        Public Overrides Property DesignTimeVisible As Boolean = True
        Public Overrides Property UpdatedRowSource As UpdateRowSource = UpdateRowSource.Both

        Public Shadows Property Connection As OleDbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As OleDbConnection)
                _connection = value
            End Set
        End Property

        Protected Overrides Property DbConnection As DbConnection
            Get
                Return _connection
            End Get
            Set(ByVal value As DbConnection)
                _connection = CType(value, OleDbConnection)
            End Set
        End Property

        Public Shadows ReadOnly Property Parameters As OleDbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        Protected Overrides ReadOnly Property DbParameterCollection As DbParameterCollection
            Get
                Return _parameters
            End Get
        End Property

        ''' <summary>
        ''' The transaction is never stored and always reads back as Nothing, so commands run
        ''' outside any transaction; the real OleDbCommand keeps the Transaction it is given and
        ''' runs the command inside it.
        ''' </summary>
        Protected Overrides Property DbTransaction As DbTransaction
            Get
                Return Nothing
            End Get
            Set(ByVal value As DbTransaction)
            End Set
        End Property

        ''' <summary>
        ''' Cancel and Prepare do nothing here; the real Cancel tries to stop a running command, and
        ''' the real Prepare throws when the connection is not open.
        ''' </summary>
        Public Overrides Sub Cancel()
        End Sub

        Public Overrides Sub Prepare()
        End Sub

        Public Shadows Function CreateParameter() As OleDbParameter
            Return New OleDbParameter()
        End Function

        Protected Overrides Function CreateDbParameter() As DbParameter
            Return CreateParameter()
        End Function

        ''' <summary>The SQLite command for this Jet command: translated SQL, parameters bound by position.</summary>
        Private Function BuildSqliteCommand(ByVal method As String) As SqliteCommand
            If _connection Is Nothing Then
                Throw New InvalidOperationException(method & ": Connection property has not been initialized.")
            End If
            If _connection.State <> ConnectionState.Open Then
                Throw New InvalidOperationException(method & " requires an open and available Connection. The connection's current state is closed.")
            End If
            Dim sql As String = _commandText
            If CommandType = CommandType.TableDirect Then sql = "SELECT * FROM [" & _commandText & "]"
            Dim count As Integer
            Dim translated As String = JetSql.Translate(sql, count)
            If count > _parameters.Count Then
                Throw New OleDbException("No value given for one or more required parameters.")
            End If
            Dim cmd As New SqliteCommand(translated, _connection.SqliteConnection)
            cmd.CommandTimeout = CommandTimeout
            For i As Integer = 0 To count - 1
                cmd.Parameters.Add(New SqliteParameter("@p" & i.ToString(Globalization.CultureInfo.InvariantCulture), _parameters(i).SqliteValue()))
            Next
            Return cmd
        End Function

        Public Overrides Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = BuildSqliteCommand("ExecuteNonQuery")
                Try
                    Return cmd.ExecuteNonQuery()
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Public Overrides Function ExecuteScalar() As Object
            Using r As OleDbDataReader = ExecuteReader()
                If r.Read() Then Return r.GetValue(0)
                Return Nothing
            End Using
        End Function

        Public Shadows Function ExecuteReader() As OleDbDataReader
            Return ExecuteReader(CommandBehavior.Default)
        End Function

        Public Shadows Function ExecuteReader(ByVal behavior As CommandBehavior) As OleDbDataReader
            Using cmd As SqliteCommand = BuildSqliteCommand("ExecuteReader")
                Try
                    Using r As SqliteDataReader = cmd.ExecuteReader()
                        ' Only the CloseConnection flag is honoured. Other behaviour flags such as
                        ' SchemaOnly or SingleRow are ignored, and every row is read. The real
                        ' command passes these flags to the provider.
                        Dim result As New OleDbDataReader(r, If((behavior And CommandBehavior.CloseConnection) <> 0, _connection, Nothing))
                        Return result
                    End Using
                Catch ex As SqliteException
                    Throw New OleDbException(ex.Message, ex)
                End Try
            End Using
        End Function

        Protected Overrides Function ExecuteDbDataReader(ByVal behavior As CommandBehavior) As DbDataReader
            Return ExecuteReader(behavior)
        End Function
    End Class

    ''' <summary>
    ''' The rows of a query, read completely when the command runs so that no SQLite statement
    ''' stays open (a reader the program never closes would otherwise lock the file for writes).
    ''' Values come back as Jet gives them: DATETIME as DateTime, BOOLEAN as Boolean, DOUBLE as
    ''' Double, whole numbers as Int32 (Jet's Long).
    ''' </summary>
    Public NotInheritable Class OleDbDataReader
        Inherits DbDataReader

        Private ReadOnly _names() As String
        Private ReadOnly _types() As Type
        Private ReadOnly _typeNames() As String
        Private ReadOnly _rows As New List(Of Object())()
        Private ReadOnly _recordsAffected As Integer
        Private ReadOnly _closeConnection As OleDbConnection
        Private _pos As Integer = -1
        Private _closed As Boolean

        Friend Sub New(ByVal r As SqliteDataReader, ByVal closeConnection As OleDbConnection)
            _closeConnection = closeConnection
            Dim n As Integer = r.FieldCount
            ReDim _names(n - 1)
            ReDim _types(n - 1)
            ReDim _typeNames(n - 1)
            For i As Integer = 0 To n - 1
                _names(i) = r.GetName(i)
                _typeNames(i) = r.GetDataTypeName(i)
            Next
            Do While r.Read()
                Dim row(n - 1) As Object
                For i As Integer = 0 To n - 1
                    row(i) = ReadCell(r, i)
                    ' A column's field type comes from its first non-null value. The declared type
                    ' name is used only when every value in the column is null. The real reader
                    ' reports the column's provider type whatever the values are.
                    If _types(i) Is Nothing AndAlso Not TypeOf row(i) Is DBNull Then _types(i) = row(i).GetType()
                Next
                _rows.Add(row)
            Loop
            For i As Integer = 0 To n - 1
                If _types(i) Is Nothing Then _types(i) = DeclaredType(_typeNames(i))
            Next
            ' Whole numbers are Int32 unless a value does not fit.
            For i As Integer = 0 To n - 1
                If _types(i) Is GetType(Int32) Then
                    For Each row As Object() In _rows
                        If TypeOf row(i) Is Long Then
                            _types(i) = GetType(Int64)
                            Exit For
                        End If
                    Next
                End If
            Next
            r.Close()
            _recordsAffected = r.RecordsAffected
        End Sub

        Private Shared Function DeclaredType(ByVal typeName As String) As Type
            Dim t As String = If(typeName, "").ToUpperInvariant()
            If t.Contains("INT") Then Return GetType(Int32)
            If t.Contains("BOOL") OrElse t = "BIT" OrElse t = "YESNO" Then Return GetType(Boolean)
            If t.Contains("DATE") OrElse t.Contains("TIME") Then Return GetType(DateTime)
            If t.Contains("DOUB") OrElse t.Contains("REAL") OrElse t.Contains("FLOA") OrElse t.Contains("NUMERIC") OrElse t.Contains("DECIMAL") OrElse t.Contains("CURRENCY") OrElse t.Contains("MONEY") Then Return GetType(Double)
            If t.Contains("BLOB") OrElse t.Contains("BINARY") Then Return GetType(Byte())
            Return GetType(String)
        End Function

        Private Shared Function ReadCell(ByVal r As SqliteDataReader, ByVal i As Integer) As Object
            If r.IsDBNull(i) Then Return DBNull.Value
            Dim v As Object
            Try
                v = r.GetValue(i)
            Catch ex As FormatException
                ' A date column holding text that is not in the stored form.
                Dim s As String = r.GetString(i)
                Dim d As DateTime
                If JetSql.ToDate(s, d) Then Return d
                Return s
            End Try
            If TypeOf v Is Long Then
                Dim l As Long = CLng(v)
                If l >= Integer.MinValue AndAlso l <= Integer.MaxValue Then Return CInt(l)
            ElseIf TypeOf v Is Decimal OrElse TypeOf v Is Single Then
                Return Convert.ToDouble(v)
            ElseIf TypeOf v Is DateTime Then
                Return DateTime.SpecifyKind(CType(v, DateTime), DateTimeKind.Unspecified)
            End If
            Return v
        End Function

        Private Function Cell(ByVal i As Integer) As Object
            If _closed Then Throw New InvalidOperationException("Invalid attempt to read when reader is closed.")
            If _pos < 0 OrElse _pos >= _rows.Count Then Throw New InvalidOperationException("No data exists for the row/column.")
            Return _rows(_pos)(i)
        End Function

        Public Overrides Function Read() As Boolean
            If _closed Then Throw New InvalidOperationException("Invalid attempt to call Read when reader is closed.")
            If _pos < _rows.Count Then _pos += 1
            Return _pos < _rows.Count
        End Function

        Public Overrides Function NextResult() As Boolean
            _pos = _rows.Count
            Return False
        End Function

        Public Overrides Sub Close()
            If _closed Then Return
            _closed = True
            If _closeConnection IsNot Nothing Then _closeConnection.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides ReadOnly Property Depth As Integer
            Get
                Return 0
            End Get
        End Property

        Public Overrides ReadOnly Property FieldCount As Integer
            Get
                Return _names.Length
            End Get
        End Property

        Public Overrides ReadOnly Property HasRows As Boolean
            Get
                Return _rows.Count > 0
            End Get
        End Property

        Public Overrides ReadOnly Property IsClosed As Boolean
            Get
                Return _closed
            End Get
        End Property

        Public Overrides ReadOnly Property RecordsAffected As Integer
            Get
                Return _recordsAffected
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

        Public Overrides Function GetName(ByVal ordinal As Integer) As String
            Return _names(ordinal)
        End Function

        Public Overrides Function GetOrdinal(ByVal name As String) As Integer
            For i As Integer = 0 To _names.Length - 1
                If String.Equals(_names(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Overrides Function GetDataTypeName(ByVal ordinal As Integer) As String
            ' Gives the .NET type name, such as Int32 or DateTime, where the real OleDbDataReader
            ' gives provider type names such as DBTYPE_I4.
            Return _types(ordinal).Name
        End Function

        Public Overrides Function GetFieldType(ByVal ordinal As Integer) As Type
            Return _types(ordinal)
        End Function

        Public Overrides Function GetValue(ByVal ordinal As Integer) As Object
            Return Cell(ordinal)
        End Function

        Public Overrides Function GetValues(ByVal values() As Object) As Integer
            Dim n As Integer = Math.Min(values.Length, FieldCount)
            For i As Integer = 0 To n - 1
                values(i) = Cell(i)
            Next
            Return n
        End Function

        Public Overrides Function IsDBNull(ByVal ordinal As Integer) As Boolean
            Return TypeOf Cell(ordinal) Is DBNull
        End Function

        ''' <summary>
        ''' The typed getters go through Convert, so GetInt32 on a Double cell rounds and GetBoolean
        ''' on the text True succeeds; the real reader throws InvalidCastException when the stored
        ''' type differs from the one asked for.
        ''' </summary>
        Public Overrides Function GetBoolean(ByVal ordinal As Integer) As Boolean
            Return Convert.ToBoolean(Cell(ordinal))
        End Function

        Public Overrides Function GetByte(ByVal ordinal As Integer) As Byte
            Return Convert.ToByte(Cell(ordinal))
        End Function

        Public Overrides Function GetBytes(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Byte, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim b() As Byte = CType(Cell(ordinal), Byte())
            If buffer Is Nothing Then Return b.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, b.Length - dataOffset)))
            Array.Copy(b, dataOffset, buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetChar(ByVal ordinal As Integer) As Char
            Return Convert.ToChar(Cell(ordinal))
        End Function

        Public Overrides Function GetChars(ByVal ordinal As Integer, ByVal dataOffset As Long, ByVal buffer() As Char, ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim s As String = GetString(ordinal)
            If buffer Is Nothing Then Return s.Length
            Dim n As Integer = CInt(Math.Max(0, Math.Min(length, s.Length - dataOffset)))
            s.CopyTo(CInt(dataOffset), buffer, bufferOffset, n)
            Return n
        End Function

        Public Overrides Function GetDateTime(ByVal ordinal As Integer) As DateTime
            Return Convert.ToDateTime(Cell(ordinal))
        End Function

        Public Overrides Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(Cell(ordinal))
        End Function

        Public Overrides Function GetDouble(ByVal ordinal As Integer) As Double
            Return Convert.ToDouble(Cell(ordinal))
        End Function

        Public Overrides Function GetFloat(ByVal ordinal As Integer) As Single
            Return Convert.ToSingle(Cell(ordinal))
        End Function

        Public Overrides Function GetGuid(ByVal ordinal As Integer) As Guid
            Dim v As Object = Cell(ordinal)
            If TypeOf v Is Guid Then Return CType(v, Guid)
            Return New Guid(Convert.ToString(v))
        End Function

        Public Overrides Function GetInt16(ByVal ordinal As Integer) As Short
            Return Convert.ToInt16(Cell(ordinal))
        End Function

        Public Overrides Function GetInt32(ByVal ordinal As Integer) As Integer
            Return Convert.ToInt32(Cell(ordinal))
        End Function

        Public Overrides Function GetInt64(ByVal ordinal As Integer) As Long
            Return Convert.ToInt64(Cell(ordinal))
        End Function

        Public Overrides Function GetString(ByVal ordinal As Integer) As String
            Return Convert.ToString(Cell(ordinal))
        End Function

        Public Overrides Function GetEnumerator() As IEnumerator
            Return New DbEnumerator(Me)
        End Function
    End Class

    Public NotInheritable Class OleDbDataAdapter
        Inherits DbDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectCommand As OleDbCommand)
            Me.SelectCommand = selectCommand
        End Sub

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            Me.SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Shadows Property SelectCommand As OleDbCommand
            Get
                Return CType(MyBase.SelectCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.SelectCommand = value
            End Set
        End Property

        Public Shadows Property InsertCommand As OleDbCommand
            Get
                Return CType(MyBase.InsertCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.InsertCommand = value
            End Set
        End Property

        Public Shadows Property UpdateCommand As OleDbCommand
            Get
                Return CType(MyBase.UpdateCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.UpdateCommand = value
            End Set
        End Property

        Public Shadows Property DeleteCommand As OleDbCommand
            Get
                Return CType(MyBase.DeleteCommand, OleDbCommand)
            End Get
            Set(ByVal value As OleDbCommand)
                MyBase.DeleteCommand = value
            End Set
        End Property
    End Class

End Namespace
