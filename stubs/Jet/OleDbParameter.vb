' Stands in for Jet / OLE DB (OleDbParameter, OleDbParameterCollection, OleDbType): Mono's
' System.Data.OleDb only throws "not implemented" and there is no Jet engine off Windows. As with
' Jet, parameters bind to the ? placeholders by position; their names are not used.
Imports System.Data.Common

Namespace Global.System.Data.OleDb

    ''' <summary>The OLE DB types the program and its table adapters use (values as in OLE DB).</summary>
    Public Enum OleDbType
        Empty = 0
        SmallInt = 2
        [Integer] = 3
        [Double] = 5
        Currency = 6
        [Date] = 7
        [Boolean] = 11
        BigInt = 20
        WChar = 130
        VarChar = 200
        LongVarChar = 201
        VarWChar = 202
        LongVarWChar = 203
    End Enum

    Public NotInheritable Class OleDbParameter
        Inherits DbParameter

        Private _name As String = ""
        Private _type As OleDbType = OleDbType.VarWChar
        Private _typeSet As Boolean
        Private _value As Object
        Private _size As Integer
        Private _sourceColumn As String = ""
        Private _direction As ParameterDirection = ParameterDirection.Input
        Private _sourceVersion As DataRowVersion = DataRowVersion.Current

        Public Sub New()
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            _name = If(name, "")
            _value = value
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType)
            _name = If(name, "")
            OleDbType = dataType
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer)
            Me.New(name, dataType)
            _size = size
        End Sub

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.New(name, dataType, size)
            _sourceColumn = If(sourceColumn, "")
        End Sub

        Public Property OleDbType As OleDbType
            Get
                If Not _typeSet Then Return InferType(_value)
                Return _type
            End Get
            Set(ByVal value As OleDbType)
                _type = value
                _typeSet = True
            End Set
        End Property

        Public Overrides Property DbType As DbType
            Get
                Select Case OleDbType
                    Case OleDbType.SmallInt : Return DbType.Int16
                    Case OleDbType.Integer : Return DbType.Int32
                    Case OleDbType.BigInt : Return DbType.Int64
                    Case OleDbType.Double : Return DbType.Double
                    Case OleDbType.Currency : Return DbType.Currency
                    Case OleDbType.Date : Return DbType.DateTime
                    Case OleDbType.Boolean : Return DbType.Boolean
                    Case OleDbType.VarChar, OleDbType.LongVarChar : Return DbType.AnsiString
                    Case Else : Return DbType.String
                End Select
            End Get
            Set(ByVal value As DbType)
                Select Case value
                    Case DbType.Int16, DbType.Byte, DbType.SByte : OleDbType = OleDbType.SmallInt
                    Case DbType.Int32, DbType.UInt16 : OleDbType = OleDbType.Integer
                    Case DbType.Int64, DbType.UInt32, DbType.UInt64 : OleDbType = OleDbType.BigInt
                    ' Single and Decimal become Double here, and above Byte and SByte become
                    ' SmallInt and UInt16 becomes Integer. The real OleDbParameter keeps each as
                    ' its own OLE DB type: Single, Decimal, UnsignedTinyInt, TinyInt and
                    ' UnsignedSmallInt, none of which this enum defines.
                    Case DbType.Double, DbType.Single, DbType.Decimal, DbType.VarNumeric : OleDbType = OleDbType.Double
                    Case DbType.Currency : OleDbType = OleDbType.Currency
                    Case DbType.Date, DbType.DateTime, DbType.DateTime2, DbType.Time, DbType.DateTimeOffset : OleDbType = OleDbType.Date
                    Case DbType.Boolean : OleDbType = OleDbType.Boolean
                    ' Every other DbType falls to VarWChar, Guid and Binary included, while the
                    ' real class maps those two to OleDbType.Guid and OleDbType.Binary.
                    Case Else : OleDbType = OleDbType.VarWChar
                End Select
            End Set
        End Property

        Public Overrides Sub ResetDbType()
            _typeSet = False
            _type = OleDbType.VarWChar
        End Sub

        Private Shared Function InferType(ByVal v As Object) As OleDbType
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return OleDbType.VarWChar
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Boolean : Return OleDbType.Boolean
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16 : Return OleDbType.SmallInt
                Case TypeCode.Int32, TypeCode.UInt16 : Return OleDbType.Integer
                Case TypeCode.Int64, TypeCode.UInt32, TypeCode.UInt64 : Return OleDbType.BigInt
                Case TypeCode.Single, TypeCode.Double : Return OleDbType.Double
                ' A Decimal value is inferred as Currency here and a DateTime value as Date, where
                ' the real class infers OleDbType.Decimal and OleDbType.DBTimeStamp.
                Case TypeCode.Decimal : Return OleDbType.Currency
                Case TypeCode.DateTime : Return OleDbType.Date
                Case Else : Return OleDbType.VarWChar
            End Select
        End Function

        Public Overrides Property Direction As ParameterDirection
            Get
                Return _direction
            End Get
            Set(ByVal value As ParameterDirection)
                _direction = value
            End Set
        End Property

        Public Overrides Property IsNullable As Boolean

        Public Overrides Property ParameterName As String
            Get
                Return _name
            End Get
            Set(ByVal value As String)
                _name = If(value, "")
            End Set
        End Property

        Public Overrides Property Size As Integer
            Get
                Return _size
            End Get
            Set(ByVal value As Integer)
                _size = value
            End Set
        End Property

        Public Overrides Property SourceColumn As String
            Get
                Return _sourceColumn
            End Get
            Set(ByVal value As String)
                _sourceColumn = If(value, "")
            End Set
        End Property

        Public Overrides Property SourceColumnNullMapping As Boolean

        Public Overrides Property SourceVersion As DataRowVersion
            Get
                Return _sourceVersion
            End Get
            Set(ByVal value As DataRowVersion)
                _sourceVersion = value
            End Set
        End Property

        Public Overrides Property Value As Object
            Get
                Return _value
            End Get
            Set(ByVal value As Object)
                _value = value
            End Set
        End Property

        ''' <summary>
        ''' The value as SQLite gets it: dates as 'yyyy-MM-dd HH:mm:ss' text, booleans as 1/0,
        ''' numbers and text converted to the parameter's declared type, Nothing as NULL.
        ''' </summary>
        Friend Function SqliteValue() As Object
            Dim v As Object = _value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            Try
                Select Case OleDbType
                    Case OleDbType.Date
                        Dim d As DateTime
                        If TypeOf v Is DateTime Then Return JetSql.FormatDate(CType(v, DateTime))
                        If TypeOf v Is String AndAlso JetSql.ToDate(v, d) Then Return JetSql.FormatDate(d)
                        Return JetSql.FormatDate(Convert.ToDateTime(v))
                    Case OleDbType.Boolean
                        Return If(Convert.ToBoolean(v), 1, 0)
                    Case OleDbType.SmallInt, OleDbType.Integer
                        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
                        Return Convert.ToInt32(v)
                    Case OleDbType.BigInt
                        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
                        Return Convert.ToInt64(v)
                    Case OleDbType.Double, OleDbType.Currency
                        If TypeOf v Is Boolean Then Return If(CBool(v), 1.0, 0.0)
                        Return Convert.ToDouble(v)
                    Case Else
                        If TypeOf v Is DateTime Then Return JetSql.FormatDate(CType(v, DateTime))
                        If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
                        If TypeOf v Is String Then Return v
                        Return Convert.ToString(v)
                End Select
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Throw New OleDbException("Data type mismatch in criteria expression (parameter " & _name & ").", ex)
            End Try
        End Function
    End Class

    Public NotInheritable Class OleDbParameterCollection
        Inherits DbParameterCollection

        Private ReadOnly _items As New List(Of OleDbParameter)()

        Friend Sub New()
        End Sub

        Public Overloads Function Add(ByVal value As OleDbParameter) As OleDbParameter
            If value Is Nothing Then Throw New ArgumentNullException(NameOf(value))
            ' The real collection throws ArgumentException when the parameter already belongs to
            ' another collection. This one adds it without that check, so one parameter object can
            ' sit in several commands' collections at once.
            _items.Add(value)
            Return value
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType))
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size))
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String) As OleDbParameter
            Return Add(New OleDbParameter(name, dataType, size, sourceColumn))
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(name, value))
        End Function

        Public Overloads Overrides Function Add(ByVal value As Object) As Integer
            Add(CType(value, OleDbParameter))
            Return _items.Count - 1
        End Function

        Public Overrides Sub AddRange(ByVal values As Array)
            For Each v As Object In values
                Add(CType(v, OleDbParameter))
            Next
        End Sub

        Default Public Shadows Property Item(ByVal index As Integer) As OleDbParameter
            Get
                Return _items(index)
            End Get
            Set(ByVal value As OleDbParameter)
                _items(index) = value
            End Set
        End Property

        Default Public Shadows Property Item(ByVal parameterName As String) As OleDbParameter
            Get
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("No parameter named '" & parameterName & "'.")
                Return _items(i)
            End Get
            Set(ByVal value As OleDbParameter)
                Dim i As Integer = IndexOf(parameterName)
                If i < 0 Then Throw New IndexOutOfRangeException("No parameter named '" & parameterName & "'.")
                _items(i) = value
            End Set
        End Property

        Public Overrides ReadOnly Property Count As Integer
            Get
                Return _items.Count
            End Get
        End Property

        Public Overrides ReadOnly Property SyncRoot As Object
            Get
                Return _items
            End Get
        End Property

        Public Overrides Sub Clear()
            _items.Clear()
        End Sub

        Public Overrides Function Contains(ByVal value As Object) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Function Contains(ByVal value As String) As Boolean
            Return IndexOf(value) >= 0
        End Function

        Public Overrides Sub CopyTo(ByVal array As Array, ByVal index As Integer)
            CType(_items, ICollection).CopyTo(array, index)
        End Sub

        Public Overrides Function GetEnumerator() As IEnumerator
            Return _items.GetEnumerator()
        End Function

        Protected Overrides Function GetParameter(ByVal index As Integer) As DbParameter
            Return _items(index)
        End Function

        Protected Overrides Function GetParameter(ByVal parameterName As String) As DbParameter
            Return Item(parameterName)
        End Function

        Public Overrides Function IndexOf(ByVal value As Object) As Integer
            Return _items.IndexOf(TryCast(value, OleDbParameter))
        End Function

        Public Overrides Function IndexOf(ByVal parameterName As String) As Integer
            Return _items.FindIndex(Function(p) String.Equals(p.ParameterName, parameterName, StringComparison.OrdinalIgnoreCase))
        End Function

        Public Overrides Sub Insert(ByVal index As Integer, ByVal value As Object)
            _items.Insert(index, CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub Remove(ByVal value As Object)
            ' A parameter that is not in the list is silently ignored here, while the real
            ' collection throws ArgumentException.
            _items.Remove(CType(value, OleDbParameter))
        End Sub

        Public Overrides Sub RemoveAt(ByVal index As Integer)
            _items.RemoveAt(index)
        End Sub

        Public Overrides Sub RemoveAt(ByVal parameterName As String)
            Dim i As Integer = IndexOf(parameterName)
            ' An unknown name is silently ignored here, while the real collection throws
            ' IndexOutOfRangeException.
            If i >= 0 Then _items.RemoveAt(i)
        End Sub

        Protected Overrides Sub SetParameter(ByVal index As Integer, ByVal value As DbParameter)
            _items(index) = CType(value, OleDbParameter)
        End Sub

        Protected Overrides Sub SetParameter(ByVal parameterName As String, ByVal value As DbParameter)
            Item(parameterName) = CType(value, OleDbParameter)
        End Sub
    End Class

End Namespace
