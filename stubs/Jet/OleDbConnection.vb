' Stands in for Jet / OLE DB (System.Data.OleDb.OleDbConnection): Mono's System.Data.OleDb only
' throws "OleDb is not implemented" and no Jet engine exists off Windows, so the Access file named
' by "Data Source=" is opened as a SQLite database through Mono.Data.Sqlite.
Imports System.Data.Common
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Inherits DbConnection

        Private _connectionString As String = ""
        Private _sqlite As SqliteConnection
        Private _path As String = ""

        Shared Sub New()
            ' SQLite has no DateDiff or Now, and its Round rounds halves away from zero; these
            ' functions give the Jet behaviour on every connection opened afterwards.
            SqliteFunction.RegisterFunction(GetType(JetDateDiffFunction))
            SqliteFunction.RegisterFunction(GetType(JetNowFunction))
            SqliteFunction.RegisterFunction(GetType(JetRound1Function))
            SqliteFunction.RegisterFunction(GetType(JetRound2Function))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public Overrides Property ConnectionString As String
            Get
                Return _connectionString
            End Get
            Set(ByVal value As String)
                _connectionString = If(value, "")
            End Set
        End Property

        Public Overrides ReadOnly Property Database As String
            Get
                Return ""
            End Get
        End Property

        Public Overrides ReadOnly Property DataSource As String
            Get
                Return DataSourcePath()
            End Get
        End Property

        Public Overrides ReadOnly Property ServerVersion As String
            Get
                Return "04.00.0000"
            End Get
        End Property

        Public Overrides ReadOnly Property State As ConnectionState
            Get
                If _sqlite IsNot Nothing AndAlso _sqlite.State = ConnectionState.Open Then Return ConnectionState.Open
                Return ConnectionState.Closed
            End Get
        End Property

        ''' <summary>The open SQLite connection (Nothing while closed).</summary>
        Friend ReadOnly Property SqliteConnection As SqliteConnection
            Get
                Return _sqlite
            End Get
        End Property

        ' Only Data Source counts; Provider, Persist Security Info and the Jet database password
        ' are ignored. Backslashes become slashes, relative paths start at the current directory.
        Private Function DataSourcePath() As String
            Dim b As New DbConnectionStringBuilder()
            Try
                b.ConnectionString = _connectionString
            Catch ex As ArgumentException
                Throw New OleDbException("Format of the initialization string does not conform to specification: " & ex.Message)
            End Try
            Dim v As Object = Nothing
            If Not b.TryGetValue("Data Source", v) OrElse v Is Nothing OrElse CStr(v).Trim() = "" Then Return ""
            Return CStr(v).Trim().Replace("\"c, "/"c)
        End Function

        Public Overrides Sub Open()
            If State = ConnectionState.Open Then
                Throw New InvalidOperationException("The connection is already open.")
            End If
            Dim p As String = DataSourcePath()
            If p = "" Then Throw New OleDbException("No Data Source in the connection string.")
            Dim full As String = IO.Path.GetFullPath(p)
            ' Jet fails on a missing file; SQLite would silently create an empty one.
            If Not IO.File.Exists(full) Then
                Throw New OleDbException("Could not find file '" & full & "'.")
            End If
            Dim sb As New SqliteConnectionStringBuilder()
            sb.DataSource = full
            sb.FailIfMissing = True
            sb.DefaultTimeout = 10
            _path = full
            Dim c As New SqliteConnection(sb.ConnectionString)
            Try
                c.Open()
            Catch ex As Exception
                c.Dispose()
                Throw New OleDbException(ex.Message, ex)
            End Try
            _sqlite = c
        End Sub

        Public Overrides Sub Close()
            If _sqlite IsNot Nothing Then
                _sqlite.Dispose()
                _sqlite = Nothing
            End If
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub

        Public Overrides Sub ChangeDatabase(ByVal databaseName As String)
            Throw New NotSupportedException()
        End Sub

        Protected Overrides Function BeginDbTransaction(ByVal isolationLevel As IsolationLevel) As DbTransaction
            Throw New NotSupportedException("Transactions are not used by this program.")
        End Function

        Public Shadows Function CreateCommand() As OleDbCommand
            Return New OleDbCommand("", Me)
        End Function

        Protected Overrides Function CreateDbCommand() As DbCommand
            Return CreateCommand()
        End Function
    End Class

    ''' <summary>The error a failing statement raises; VB's Err.Number maps it to 5, as Jet's errors.</summary>
    <Serializable>
    Public Class OleDbException
        Inherits DbException

        Public Sub New(ByVal message As String)
            MyBase.New(message, &H80004005)
        End Sub

        Public Sub New(ByVal message As String, ByVal inner As Exception)
            MyBase.New(message, inner)
            HResult = &H80004005
        End Sub
    End Class

End Namespace
