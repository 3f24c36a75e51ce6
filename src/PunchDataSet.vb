Imports System.ComponentModel
Imports System.Data.OleDb

''' <summary>
''' The typed DataSet the forms' designers create: the tables Jobs, users, Settings, CurrentView
''' and AllTransRep with the columns the forms bind (names exactly as the bindings, grid
''' FieldNames and lookup members spell them). Filled and saved by the table adapters in
''' PunchDataSetTableAdapters.
''' </summary>
Partial Public Class PunchDataSet
    Inherits DataSet

    Private ReadOnly _jobs As New JobsDataTable()
    Private ReadOnly _users As New usersDataTable()
    Private ReadOnly _settings As New SettingsDataTable()
    Private ReadOnly _currentView As New CurrentViewDataTable()
    Private ReadOnly _allTransRep As New AllTransRepDataTable()

    Public Sub New()
        MyBase.New("PunchDataSet")
        Tables.Add(_jobs)
        Tables.Add(_users)
        Tables.Add(_settings)
        Tables.Add(_currentView)
        Tables.Add(_allTransRep)
    End Sub

    Public ReadOnly Property Jobs() As JobsDataTable
        Get
            Return _jobs
        End Get
    End Property

    Public ReadOnly Property users() As usersDataTable
        Get
            Return _users
        End Get
    End Property

    Public ReadOnly Property Settings() As SettingsDataTable
        Get
            Return _settings
        End Get
    End Property

    Public ReadOnly Property CurrentView() As CurrentViewDataTable
        Get
            Return _currentView
        End Get
    End Property

    Public ReadOnly Property AllTransRep() As AllTransRepDataTable
        Get
            Return _allTransRep
        End Get
    End Property

    ''' <summary>Base of the typed tables: a named DataTable and helpers that add its columns.</summary>
    Public MustInherit Class PunchTable
        Inherits DataTable

        Protected Sub New(ByVal name As String)
            MyBase.New(name)
        End Sub

        Protected Function AddColumn(ByVal name As String, ByVal type As Type, _
                                     Optional ByVal defaultValue As Object = Nothing) As DataColumn
            Dim col As DataColumn = Columns.Add(name, type)
            If defaultValue IsNot Nothing Then col.DefaultValue = defaultValue
            Return col
        End Function

        ''' <summary>
        ''' An AutoNumber key. New rows count down from -1, so a row that is not saved yet already
        ''' has an id (EditUserFrm reads it) that cannot clash with the database's own ids.
        ''' </summary>
        Protected Sub AddAutoNumberKey(ByVal name As String)
            Dim col As DataColumn = AddColumn(name, GetType(Integer))
            col.AutoIncrement = True
            col.AutoIncrementSeed = -1
            col.AutoIncrementStep = -1
            col.AllowDBNull = False
            col.Unique = True
            PrimaryKey = New DataColumn() {col}
        End Sub
    End Class

    ''' <summary>Jobs: JobTitle must be non-empty and unique, which the database checks on Update.</summary>
    Public Class JobsDataTable
        Inherits PunchTable

        Public Sub New()
            MyBase.New("Jobs")
            AddAutoNumberKey("JobID")
            AddColumn("JobTitle", GetType(String))
            AddColumn("HourPaym", GetType(Double), 0.0)
        End Sub
    End Class

    ''' <summary>Employees; a new one starts active.</summary>
    Public Class usersDataTable
        Inherits PunchTable

        Public Sub New()
            MyBase.New("users")
            AddAutoNumberKey("id")
            AddColumn("name", GetType(String))
            AddColumn("code", GetType(String))
            AddColumn("JobID", GetType(Integer))
            AddColumn("Comment", GetType(String))
            AddColumn("Active", GetType(Boolean), True)
        End Sub
    End Class

    ''' <summary>The single settings row (the table has no key).</summary>
    Public Class SettingsDataTable
        Inherits PunchTable

        Public Sub New()
            MyBase.New("Settings")
            AddColumn("PPP", GetType(String))
            AddColumn("AlwaysOnTop", GetType(Boolean), False)
            AddColumn("ExitButtonExit", GetType(Boolean), False)
            AddColumn("closeafterreg", GetType(Boolean), False)
            AddColumn("adminregusers", GetType(Boolean), False)
        End Sub
    End Class

    ''' <summary>MainFrm's grid: the shifts open now, with hours and pay so far.</summary>
    Public Class CurrentViewDataTable
        Inherits PunchTable

        Public Sub New()
            MyBase.New("CurrentView")
            AddColumn("name", GetType(String))
            AddColumn("JobTitle", GetType(String))
            AddColumn("InDate", GetType(DateTime))
            AddColumn("HourPaym", GetType(Double))
            AddColumn("hrs", GetType(Double))
            AddColumn("TotPaym", GetType(Double))
        End Sub
    End Class

    ''' <summary>Every shift with its employee and the employee's job (TransSelectFrm, ReportsViewFrm).</summary>
    Public Class AllTransRepDataTable
        Inherits PunchTable

        Public Sub New()
            MyBase.New("AllTransRep")
            AddAutoNumberKey("tid")
            AddColumn("UserId", GetType(Integer))
            AddColumn("InDate", GetType(DateTime))
            AddColumn("OutDate", GetType(DateTime))
            AddColumn("tariff", GetType(Double))
            AddColumn("totalcost", GetType(Double))
            AddColumn("chadd", GetType(Boolean))
            AddColumn("TransClosed", GetType(Boolean))
            AddColumn("TotalHours", GetType(Double))
            AddColumn("TotalSeconds", GetType(Double))
            AddColumn("name", GetType(String))
            AddColumn("JobTitle", GetType(String))
            AddColumn("JobID", GetType(Integer))
        End Sub
    End Class
End Class

Namespace PunchDataSetTableAdapters

    ''' <summary>
    ''' Shared plumbing of the table adapters: one OleDbDataAdapter and one connection whose
    ''' connection string is read from My.Settings.GlobalCnn at every call (ConnectDB sets it
    ''' after the forms' designers have created the adapters). Fill and Update open and close the
    ''' connection themselves. Jet SQL binds the ? placeholders by position.
    ''' </summary>
    Public MustInherit Class PunchTableAdapter
        Inherits Component

        Private ReadOnly _connection As New OleDbConnection()
        Protected ReadOnly Adapter As New OleDbDataAdapter()

        ''' <summary>Fill empties the table first (the designers set it True, as is the default).</summary>
        Public Property ClearBeforeFill As Boolean = True

        Protected Function Connection() As OleDbConnection
            _connection.ConnectionString = My.Settings.GlobalCnn
            Return _connection
        End Function

        Protected Function NewCommand(ByVal sql As String, ByVal ParamArray params() As OleDbParameter) As OleDbCommand
            Dim cmd As New OleDbCommand()
            cmd.Connection = _connection
            cmd.CommandType = CommandType.Text
            cmd.CommandText = sql
            For Each p As OleDbParameter In params
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        ''' <summary>A parameter taking the row's current value of the column (INSERT, UPDATE SET).</summary>
        Protected Shared Function ColumnParam(ByVal column As String, ByVal type As OleDbType, _
                                              Optional ByVal size As Integer = 0) As OleDbParameter
            Dim p As New OleDbParameter(column, type, size, column)
            p.IsNullable = True
            Return p
        End Function

        ''' <summary>The row's original key value (UPDATE/DELETE ... WHERE key = ?).</summary>
        Protected Shared Function KeyParam(ByVal column As String) As OleDbParameter
            Dim p As New OleDbParameter("Original_" & column, OleDbType.Integer, 0, column)
            p.SourceVersion = DataRowVersion.Original
            Return p
        End Function

        ''' <summary>A parameter whose value the caller sets (Fill arguments, direct Insert).</summary>
        Protected Shared Function ValueParam(ByVal name As String, ByVal type As OleDbType, _
                                             Optional ByVal size As Integer = 0) As OleDbParameter
            Return New OleDbParameter(name, type, size, "")
        End Function

        Protected Function FillWith(ByVal cmd As OleDbCommand, ByVal table As DataTable, _
                                    Optional ByVal clear As Boolean = True) As Integer
            Connection()
            Adapter.SelectCommand = cmd
            If clear Then table.Clear()
            Return Adapter.Fill(table)
        End Function

        Protected Function Save(ByVal table As DataTable) As Integer
            Connection()
            Return Adapter.Update(table)
        End Function

        Protected Function Execute(ByVal cmd As OleDbCommand) As Integer
            Dim cnn As OleDbConnection = Connection()
            cnn.Open()
            Try
                Return cmd.ExecuteNonQuery()
            Finally
                cnn.Close()
            End Try
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                Adapter.Dispose()
                _connection.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class JobsTableAdapter
        Inherits PunchTableAdapter

        Private ReadOnly _selectAll As OleDbCommand
        Private ReadOnly _insertValues As OleDbCommand

        Public Sub New()
            _selectAll = NewCommand("SELECT JobID, JobTitle, HourPaym FROM Jobs ORDER BY JobID")
            _insertValues = NewCommand("INSERT INTO Jobs (JobTitle, HourPaym) VALUES (?, ?)", _
                ValueParam("JobTitle", OleDbType.VarWChar, 50), ValueParam("HourPaym", OleDbType.Double))
            Adapter.InsertCommand = NewCommand("INSERT INTO Jobs (JobTitle, HourPaym) VALUES (?, ?)", _
                ColumnParam("JobTitle", OleDbType.VarWChar, 50), ColumnParam("HourPaym", OleDbType.Double))
            Adapter.UpdateCommand = NewCommand("UPDATE Jobs SET JobTitle = ?, HourPaym = ? WHERE JobID = ?", _
                ColumnParam("JobTitle", OleDbType.VarWChar, 50), ColumnParam("HourPaym", OleDbType.Double), _
                KeyParam("JobID"))
            Adapter.DeleteCommand = NewCommand("DELETE FROM Jobs WHERE JobID = ?", KeyParam("JobID"))
        End Sub

        Public Function Fill(ByVal table As PunchDataSet.JobsDataTable) As Integer
            Return FillWith(_selectAll, table, ClearBeforeFill)
        End Function

        Public Function GetData() As PunchDataSet.JobsDataTable
            Dim table As New PunchDataSet.JobsDataTable()
            FillWith(_selectAll, table)
            Return table
        End Function

        ''' <summary>Writes a job straight to the database (a duplicate or empty title throws).</summary>
        Public Function Insert(ByVal JobTitle As String, ByVal HourPaym As Double) As Integer
            _insertValues.Parameters(0).Value = JobTitle
            _insertValues.Parameters(1).Value = HourPaym
            Return Execute(_insertValues)
        End Function

        ''' <summary>Saves added, changed and deleted rows; a row the database refuses throws.</summary>
        Public Function Update(ByVal table As PunchDataSet.JobsDataTable) As Integer
            Return Save(table)
        End Function
    End Class

    Public Class usersTableAdapter
        Inherits PunchTableAdapter

        Private Const SelectUsers As String = "SELECT id, name, code, JobID, Comment, Active FROM users"
        Private ReadOnly _selectAll As OleDbCommand
        Private ReadOnly _selectById As OleDbCommand

        Public Sub New()
            _selectAll = NewCommand(SelectUsers & " ORDER BY name")
            _selectById = NewCommand(SelectUsers & " WHERE id = ?", ValueParam("id", OleDbType.Integer))
            Adapter.InsertCommand = NewCommand( _
                "INSERT INTO users (name, code, JobID, Comment, Active) VALUES (?, ?, ?, ?, ?)", RowParams())
            Dim updateParams As New List(Of OleDbParameter)(RowParams())
            updateParams.Add(KeyParam("id"))
            Adapter.UpdateCommand = NewCommand( _
                "UPDATE users SET name = ?, code = ?, JobID = ?, Comment = ?, Active = ? WHERE id = ?", _
                updateParams.ToArray())
            Adapter.DeleteCommand = NewCommand("DELETE FROM users WHERE id = ?", KeyParam("id"))
        End Sub

        Private Shared Function RowParams() As OleDbParameter()
            Return New OleDbParameter() { _
                ColumnParam("name", OleDbType.VarWChar, 100), _
                ColumnParam("code", OleDbType.VarWChar, 50), _
                ColumnParam("JobID", OleDbType.Integer), _
                ColumnParam("Comment", OleDbType.VarWChar, 255), _
                ColumnParam("Active", OleDbType.Boolean)}
        End Function

        Public Function Fill(ByVal table As PunchDataSet.usersDataTable) As Integer
            Return FillWith(_selectAll, table, ClearBeforeFill)
        End Function

        ''' <summary>The one employee with this id (EditUserFrm).</summary>
        Public Function FillByUID(ByVal table As PunchDataSet.usersDataTable, ByVal id As Integer) As Integer
            _selectById.Parameters(0).Value = id
            Return FillWith(_selectById, table, ClearBeforeFill)
        End Function

        Public Function Update(ByVal table As PunchDataSet.usersDataTable) As Integer
            Return Save(table)
        End Function
    End Class

    Public Class SettingsTableAdapter
        Inherits PunchTableAdapter

        Private ReadOnly _selectAll As OleDbCommand

        Public Sub New()
            _selectAll = NewCommand("SELECT PPP, AlwaysOnTop, ExitButtonExit, closeafterreg, adminregusers FROM Settings")
            ' Only the options are written: PPP is changed by ChgPssFrm directly in the database
            ' while SettingsFrm (and its copy of the row) is still open.
            Adapter.UpdateCommand = NewCommand( _
                "UPDATE Settings SET AlwaysOnTop = ?, ExitButtonExit = ?, closeafterreg = ?, adminregusers = ?", _
                ColumnParam("AlwaysOnTop", OleDbType.Boolean), ColumnParam("ExitButtonExit", OleDbType.Boolean), _
                ColumnParam("closeafterreg", OleDbType.Boolean), ColumnParam("adminregusers", OleDbType.Boolean))
        End Sub

        Public Function Fill(ByVal table As PunchDataSet.SettingsDataTable) As Integer
            Return FillWith(_selectAll, table, ClearBeforeFill)
        End Function

        Public Function Update(ByVal table As PunchDataSet.SettingsDataTable) As Integer
            Return Save(table)
        End Function
    End Class

    Public Class CurrentViewTableAdapter
        Inherits PunchTableAdapter

        Private ReadOnly _selectOpen As OleDbCommand

        Public Sub New()
            _selectOpen = NewCommand( _
                "SELECT users.name, Jobs.JobTitle, Transactions.InDate, Transactions.Tariff AS HourPaym, " & _
                "Round(DateDiff('s', Transactions.InDate, ?) / 3600, 2) AS hrs, " & _
                "Round(Transactions.Tariff * DateDiff('s', Transactions.InDate, ?) / 3600, 2) AS TotPaym " & _
                "FROM (Transactions INNER JOIN users ON Transactions.UserId = users.id) " & _
                "LEFT JOIN Jobs ON users.JobID = Jobs.JobID " & _
                "WHERE Transactions.TransClosed = 0 ORDER BY Transactions.InDate", _
                ValueParam("HrsNow", OleDbType.Date), ValueParam("PayNow", OleDbType.Date))
        End Sub

        ''' <summary>The shifts still open, with hours and pay counted up to the given moments.</summary>
        Public Function Fill(ByVal table As PunchDataSet.CurrentViewDataTable, _
                             ByVal HrsNow As Date, ByVal PayNow As Date) As Integer
            _selectOpen.Parameters(0).Value = HrsNow
            _selectOpen.Parameters(1).Value = PayNow
            Return FillWith(_selectOpen, table, ClearBeforeFill)
        End Function
    End Class

    Public Class AllTransRepTableAdapter
        Inherits PunchTableAdapter

        Private Const SelectShifts As String = _
            "SELECT Transactions.tid, Transactions.UserId, Transactions.InDate, Transactions.OutDate, " & _
            "Transactions.Tariff AS tariff, Transactions.TotalCost AS totalcost, Transactions.chadd, " & _
            "Transactions.TransClosed, Transactions.TotalHours, Transactions.TotalSeconds, " & _
            "users.name, Jobs.JobTitle, Jobs.JobID " & _
            "FROM (Transactions INNER JOIN users ON Transactions.UserId = users.id) " & _
            "LEFT JOIN Jobs ON users.JobID = Jobs.JobID "
        Private ReadOnly _selectAll As OleDbCommand
        Private ReadOnly _selectByParams As OleDbCommand

        Public Sub New()
            _selectAll = NewCommand(SelectShifts & "ORDER BY Transactions.InDate")
            ' 0 for the employee or the job means all of them; each is bound twice, by position.
            _selectByParams = NewCommand(SelectShifts & _
                "WHERE Transactions.InDate >= ? AND Transactions.InDate < ? " & _
                "AND (? = 0 OR users.id = ?) AND (? = 0 OR Jobs.JobID = ?) " & _
                "ORDER BY Transactions.InDate", _
                ValueParam("DateFrom", OleDbType.Date), ValueParam("DateTill", OleDbType.Date), _
                ValueParam("AllUsers", OleDbType.Integer), ValueParam("UserId", OleDbType.Integer), _
                ValueParam("AllJobs", OleDbType.Integer), ValueParam("JobId", OleDbType.Integer))
        End Sub

        Public Function Fill(ByVal table As PunchDataSet.AllTransRepDataTable) As Integer
            Return FillWith(_selectAll, table, ClearBeforeFill)
        End Function

        ''' <summary>
        ''' The shifts begun from the day DateFrom up to, not including, the day DateTill (as
        ''' RepsParamFrm labels them), of one employee (UserId, 0 = all) and one job (JobId, 0 = all):
        ''' ReportsViewFrm.
        ''' </summary>
        Public Function FillByParams(ByVal table As PunchDataSet.AllTransRepDataTable, ByVal DateFrom As Date, _
                                     ByVal DateTill As Date, ByVal UserId As Long, ByVal JobId As Long) As Integer
            _selectByParams.Parameters(0).Value = DateFrom.Date
            _selectByParams.Parameters(1).Value = DateTill.Date
            _selectByParams.Parameters(2).Value = CInt(UserId)
            _selectByParams.Parameters(3).Value = CInt(UserId)
            _selectByParams.Parameters(4).Value = CInt(JobId)
            _selectByParams.Parameters(5).Value = CInt(JobId)
            Return FillWith(_selectByParams, table, ClearBeforeFill)
        End Function
    End Class
End Namespace
