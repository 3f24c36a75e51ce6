' Stands in for Jet / OLE DB: the Jet SQL dialect the program writes is turned into SQLite SQL
' here (Mono's System.Data.OleDb only throws "not implemented" and there is no Jet engine off
' Windows), and the Jet functions SQLite lacks are registered as SQLite functions.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Friend Module JetSql
        ''' <summary>The form dates are stored in, compared in and read back from.</summary>
        Public Const StoredDateFormat As String = "yyyy-MM-dd HH:mm:ss"

        Public Function FormatDate(ByVal d As DateTime) As String
            Return d.ToString(StoredDateFormat, Globalization.CultureInfo.InvariantCulture)
        End Function

        ''' <summary>
        ''' Rewrites Jet SQL for SQLite: each ? outside quotes becomes @p0, @p1... (by position),
        ''' #m/d/yyyy h:mm:ss# literals and quoted date-time text written in the current culture
        ''' become 'yyyy-MM-dd HH:mm:ss'. Returns the number of ? placeholders.
        ''' </summary>
        Public Function Translate(ByVal sql As String, ByRef placeholders As Integer) As String
            Dim sb As New Text.StringBuilder(sql.Length + 16)
            Dim i As Integer = 0
            placeholders = 0
            Do While i < sql.Length
                Dim c As Char = sql(i)
                Select Case c
                    Case "'"c
                        Dim j As Integer = i + 1
                        Dim text As New Text.StringBuilder()
                        Do While j < sql.Length
                            If sql(j) = "'"c Then
                                If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                                    text.Append("'"c)
                                    j += 2
                                    Continue Do
                                End If
                                Exit Do
                            End If
                            text.Append(sql(j))
                            j += 1
                        Loop
                        Dim d As DateTime
                        If j < sql.Length AndAlso TryParseCultureDateTime(text.ToString(), d) Then
                            sb.Append("'"c).Append(FormatDate(d)).Append("'"c)
                        Else
                            sb.Append(sql, i, Math.Min(j + 1, sql.Length) - i)
                        End If
                        i = j + 1
                    Case """"c, "["c, "`"c
                        Dim close As Char = If(c = "["c, "]"c, c)
                        Dim j As Integer = sql.IndexOf(close, i + 1)
                        If j < 0 Then j = sql.Length - 1
                        sb.Append(sql, i, j - i + 1)
                        i = j + 1
                    Case "#"c
                        Dim j As Integer = sql.IndexOf("#"c, i + 1)
                        Dim d As DateTime
                        If j > i AndAlso DateTime.TryParse(sql.Substring(i + 1, j - i - 1), Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.AllowWhiteSpaces, d) Then
                            ' Jet date literals are month first whatever the locale.
                            sb.Append("'"c).Append(FormatDate(d)).Append("'"c)
                            i = j + 1
                        Else
                            sb.Append(c)
                            i += 1
                        End If
                    Case "?"c
                        sb.Append("@p").Append(placeholders.ToString(Globalization.CultureInfo.InvariantCulture))
                        placeholders += 1
                        i += 1
                    Case Else
                        sb.Append(c)
                        i += 1
                End Select
            Loop
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' True only for text that really is a date-time: it starts with a digit, holds a time
        ''' (h:mm) and parses with the current culture (or is already in the stored form).
        ''' </summary>
        Public Function TryParseCultureDateTime(ByVal s As String, ByRef d As DateTime) As Boolean
            If s Is Nothing Then Return False
            Dim t As String = s.Trim()
            If t.Length < 8 OrElse Not Char.IsDigit(t(0)) Then Return False
            If Not Regex.IsMatch(t, "\d:\d\d") Then Return False
            If Not Regex.IsMatch(t, "\d[./-]\d") Then Return False
            If DateTime.TryParseExact(t, {StoredDateFormat, "yyyy-MM-dd HH:mm:ss.FFFFFFF", "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) Then Return True
            Return DateTime.TryParse(t, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d)
        End Function

        ''' <summary>Reads a date argument of a SQL function: stored text, a number of days (OLE date) or a DateTime.</summary>
        Public Function ToDate(ByVal v As Object, ByRef d As DateTime) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is DateTime Then
                d = CType(v, DateTime)
                Return True
            End If
            If TypeOf v Is String Then
                Dim s As String = CStr(v)
                If TryParseCultureDateTime(s, d) Then Return True
                Return DateTime.TryParse(s, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, d) OrElse
                       DateTime.TryParse(s, Globalization.CultureInfo.CurrentCulture, Globalization.DateTimeStyles.None, d)
            End If
            If TypeOf v Is Double OrElse TypeOf v Is Long OrElse TypeOf v Is Integer Then
                d = DateTime.FromOADate(Convert.ToDouble(v))
                Return True
            End If
            Return False
        End Function
    End Module

    ''' <summary>Jet's DateDiff(interval, d1, d2) as a Double (s, n, h, d, ww, m, yyyy).</summary>
    <SqliteFunction(Name:="DateDiff", Arguments:=3, FuncType:=FunctionType.Scalar)>
    Public Class JetDateDiffFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Dim d1, d2 As DateTime
            If Not JetSql.ToDate(args(1), d1) OrElse Not JetSql.ToDate(args(2), d2) Then Return DBNull.Value
            ' Jet counts whole interval boundaries crossed; seconds therefore drop fractions.
            d1 = d1.AddTicks(-(d1.Ticks Mod TimeSpan.TicksPerSecond))
            d2 = d2.AddTicks(-(d2.Ticks Mod TimeSpan.TicksPerSecond))
            Dim interval As String = Convert.ToString(args(0)).Trim().ToLowerInvariant()
            Dim r As Long
            Select Case interval
                Case "s" : r = CLng((d2 - d1).TotalSeconds)
                Case "n" : r = CLng(Math.Floor(d2.Ticks / TimeSpan.TicksPerMinute) - Math.Floor(d1.Ticks / TimeSpan.TicksPerMinute))
                Case "h" : r = CLng(Math.Floor(d2.Ticks / TimeSpan.TicksPerHour) - Math.Floor(d1.Ticks / TimeSpan.TicksPerHour))
                Case "d", "y" : r = CLng((d2.Date - d1.Date).TotalDays)
                Case "w", "ww" : r = CLng(Math.Truncate((d2.Date - d1.Date).TotalDays / 7))
                Case "m" : r = (d2.Year - d1.Year) * 12 + d2.Month - d1.Month
                Case "q" : r = (d2.Year - d1.Year) * 4 + (d2.Month - 1) \ 3 - (d1.Month - 1) \ 3
                Case "yyyy" : r = d2.Year - d1.Year
                Case Else
                    Throw New ArgumentException("Invalid DateDiff interval '" & interval & "'.")
            End Select
            ' A Double, so that DateDiff(...)/60/60 divides like Jet's / and not SQLite's integer /.
            Return CDbl(r)
        End Function
    End Class

    ''' <summary>Jet's Now(): the current local date-time in the stored form.</summary>
    <SqliteFunction(Name:="Now", Arguments:=0, FuncType:=FunctionType.Scalar)>
    Public Class JetNowFunction
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return JetSql.FormatDate(DateTime.Now)
        End Function
    End Class

    ''' <summary>Jet's Round(x): banker's rounding like VBA, a Double.</summary>
    <SqliteFunction(Name:="Round", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetRound1Function
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Return Math.Round(Convert.ToDouble(args(0), Globalization.CultureInfo.InvariantCulture))
        End Function
    End Class

    ''' <summary>Jet's Round(x, n): banker's rounding like VBA, a Double.</summary>
    <SqliteFunction(Name:="Round", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Public Class JetRound2Function
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return DBNull.Value
            Dim n As Integer = If(args(1) Is Nothing OrElse TypeOf args(1) Is DBNull, 0, Convert.ToInt32(args(1)))
            Return Math.Round(Convert.ToDouble(args(0), Globalization.CultureInfo.InvariantCulture), Math.Max(0, Math.Min(15, n)))
        End Function
    End Class

End Namespace
