' Clock-in and clock-out for a time-tracking program backed by a Jet database through OleDb, plus
' program-wide state shared by its forms. ConnectDB must run first, because it builds the
' GlobalCnn setting that GetDBValue, PunchUserIn and PunchUserOut all read. PunchUserIn looks up
' the user's hourly rate through GetDBValue and inserts an open transaction. PunchUserOut closes
' that user's open transactions and stores their duration and cost. Each call opens and closes its
' own connection.
Imports System.Data.OleDb

Module GlobalMod
    Public GlobalDBPlace$
    Public EditedUserId%

    Public UserAddMode As Boolean
    Public CurrentUserId As Long

    Public AlwaysOnTop As Boolean
    Public Minimize2Btn As Boolean

    Public MiniX As Long
    Public MiniY As Long

    Public EditedTransId As Long

    Public ParDateFrom As Date
    Public ParDateTill As Date

    Public ParJobId As Long
    Public ParUserId As Long

    ''' <summary>
    ''' Builds "SELECT column FROM table" and appends gParam as raw SQL, so a join or WHERE clause
    ''' can be passed in; it returns the first column of the first row. When no row matches it
    ''' returns an empty string, not Nothing.
    ''' </summary>
    Function GetDBValue(ByVal gTableName$, ByVal gColumnName$, _
        Optional ByVal gParam$ = "") As Object

        Dim gMyConnection As New OleDbConnection
        Dim gMyCommand As New OleDbCommand
        Dim gMyReader As OleDbDataReader

        Try
            gMyConnection.ConnectionString = My.Settings.GlobalCnn
            gMyCommand.Connection = gMyConnection
            gMyCommand.CommandType = CommandType.Text
            gMyCommand.CommandText = "SELECT " & gColumnName & " FROM " & _
                            gTableName & " " & gParam
            gMyConnection.Open()
            gMyReader = gMyCommand.ExecuteReader()
            gMyReader.Read()

            If gMyReader.HasRows = False Then
                GetDBValue = ""
                gMyReader.Close()
                gMyConnection.Close()
                Exit Function
            End If

            GetDBValue = gMyReader.GetValue(0)
            gMyReader.Close()
            gMyConnection.Close()
        Catch Ex As Exception
            ' Any failure shows the message and then ends the whole program, so callers never get
            ' a failure value back.
            MsgBox(Ex.Message)

            End
        End Try
    End Function

    Function PunchUserIn(ByVal pUserid As Long) As Boolean
        On Error GoTo Err
        Dim gMyConnection As New OleDbConnection
        Dim gMyCommand As New OleDbCommand
        ' If the user has no row, GetDBValue returns an empty string and assigning it to this
        ' Double raises an error, which the handler turns into a False result.
        Dim myTariff As Double

        ' The hourly rate is copied into the transaction at clock-in, and clock-out prices the
        ' shift from that stored value. It is written with a point whatever the culture, as SQL
        ' reads numbers.
        myTariff = GetDBValue("Users", "Jobs.HourPaym", _
            "INNER JOIN Jobs ON users.JobID = Jobs.JobID WHERE " & _
            "(((users.id)=" & pUserid & "))")

        gMyConnection.ConnectionString = My.Settings.GlobalCnn
        gMyCommand.Connection = gMyConnection
        gMyCommand.CommandType = CommandType.Text
        ' InDate is sent as quoted text in the current culture's date format, and Jet parses it
        ' when it stores the row.
        gMyCommand.CommandText = "INSERT INTO Transactions " & _
                        "(UserId,Indate,Tariff) VALUES (" & pUserid & ",'" & _
                        Date.Now.ToString & "'," & myTariff.ToString(Globalization.CultureInfo.InvariantCulture) & ")"

        gMyConnection.Open()
        gMyCommand.ExecuteNonQuery()
        gMyConnection.Close()

        PunchUserIn = True

        Exit Function

Err:
        ' Closing a connection that was never opened does not raise an error, so this handler
        ' works whichever step failed.
        MsgBox(Err().Number & " - " & Err().Description)
        gMyConnection.Close()

        PunchUserIn = False
    End Function

    '-----------------------------------------------------------------------
    Sub ConnectDB()
        Const DBName As String = "punch.mdb"

        GlobalDBPlace = ".\DB\" & DBName

        If Left(Command(), 3) = "DB:" Then
            ' For a command line of "DB:D:\data\x.mdb", Right with length minus 3 keeps
            ' "D:\data\x.mdb".
            GlobalDBPlace = Right(Command(), Len(Command()) - 3)
        End If

        ' The connection string is set only in memory for this run; the default ".\DB\" path is
        ' resolved against the working directory.
        My.Settings("GlobalCnn") = _
            "Provider=Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & GlobalDBPlace & ";" & _
            "Persist Security Info=True;" & _
            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD"
    End Sub

    Function PunchUserOut(ByVal pUserid As Long) As Boolean
        On Error GoTo Err
        Dim gMyConnection As New OleDbConnection
        Dim gMyCommand As New OleDbCommand

        gMyConnection.ConnectionString = My.Settings.GlobalCnn
        gMyCommand.Connection = gMyConnection
        gMyCommand.CommandType = CommandType.Text

        ' Every open row (TransClosed = 0) for the user is closed, and the method returns True
        ' even when none matched. With tariff 12 and 5400 seconds, TotalCost is 12/3600*5400 =
        ' 18.00 and TotalHours is 1.5000.
        gMyCommand.CommandText = "UPDATE Transactions SET OutDate  = '" & _
            Date.Now.ToString & "' " & _
            ",TotalCost = round(tariff/3600*DateDiff('s',Transactions.InDate,'" & Date.Now.ToString & "'),2)" & _
            ",TotalSeconds = DateDiff('s',Transactions.InDate,'" & Date.Now.ToString & "')" & _
            ",TotalHours = Round(DateDiff('s',Transactions.InDate,'" & Date.Now.ToString & "')/60/60,4)" & _
            ",TransClosed = 1 WHERE UserId = " & _
            pUserid & " AND TransClosed = 0"

        gMyConnection.Open()
        gMyCommand.ExecuteNonQuery()
        gMyConnection.Close()
        PunchUserOut = True
        Exit Function

Err:
        MsgBox(Err().Number & " - " & Err().Description)
        gMyConnection.Close()
        PunchUserOut = False

    End Function

End Module
