' Test helpers: a fresh database for each test, and the answers to the modal message boxes and
' dialogs that a job raises.
Imports System.Reflection
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Db
    Public File As String

    ''' <summary>Makes a fresh database from src/DB/punch.sql in a new folder, makes that folder
    ''' the current one and lets the program's ConnectDB point at its DB\punch.mdb.</summary>
    Public Sub Fresh()
        Dim dir As String = Path.Combine(Path.GetTempPath(), "minipunch-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(Path.Combine(dir, "DB"))
        File = Path.Combine(dir, "DB", "punch.mdb")
        Exec(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "punch.sql")))
        Environment.CurrentDirectory = dir
        MiniPunch.GlobalMod.ConnectDB()
    End Sub

    ''' <summary>Runs SQL on the test database; @p0, @p1... take the values.</summary>
    Public Function Exec(ByVal sql As String, ByVal ParamArray values() As Object) As Integer
        Using cnn As New SqliteConnection("Data Source=" & File), cmd As New SqliteCommand(sql, cnn)
            For i As Integer = 0 To values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, values(i))
            Next
            cnn.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Public Function Scalar(ByVal sql As String) As Object
        Using cnn As New SqliteConnection("Data Source=" & File), cmd As New SqliteCommand(sql, cnn)
            cnn.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A job and an employee holding it; returns the employee's id.</summary>
    Public Function AddUser(ByVal name As String, ByVal code As String, ByVal job As String, ByVal rate As Double, Optional ByVal active As Boolean = True) As Long
        If CLng(Scalar("SELECT count(*) FROM Jobs WHERE JobTitle = '" & job & "'")) = 0 Then
            Exec("INSERT INTO Jobs (JobTitle, HourPaym) VALUES (@p0, @p1)", job, rate)
        End If
        Exec("INSERT INTO users (name, code, JobID, Active) SELECT @p0, @p1, JobID, @p2 FROM Jobs WHERE JobTitle = @p3", name, code, If(active, 1, 0), job)
        Return CLng(Scalar("SELECT max(id) FROM users"))
    End Function

    ''' <summary>A shift in the stored date form; till Nothing leaves it open.</summary>
    Public Sub AddShift(ByVal userId As Long, ByVal from As Date, ByVal till As Date?, ByVal rate As Double)
        If till.HasValue Then
            Dim s As Double = (till.Value - from).TotalSeconds
            Exec("INSERT INTO Transactions (UserId, InDate, OutDate, Tariff, TotalCost, TotalHours, TotalSeconds, TransClosed) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, 1)",
                 userId, Stored(from), Stored(till.Value), rate, Math.Round(rate * s / 3600, 2), Math.Round(s / 3600, 4), s)
        Else
            Exec("INSERT INTO Transactions (UserId, InDate, Tariff, TransClosed) VALUES (@p0, @p1, @p2, 0)", userId, Stored(from), rate)
        End If
    End Sub

    Public Function Stored(ByVal d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss", Globalization.CultureInfo.InvariantCulture)
    End Function
End Module

''' <summary>
''' Answers the modal windows a job opens, in the order they come: a question (a message box of
''' more than one button) gets the next DialogResult given, any other message box OK, and the text
''' of each is kept in Messages; a form of the program gets the next action given for it, or is
''' closed. Everything left open is closed on Dispose, which also reports what failed inside an
''' action.
''' </summary>
Friend Class Dialogs
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly Answers As New Queue(Of DialogResult)
    Private ReadOnly FormActions As New Queue(Of Action(Of Form))
    Private ReadOnly Seen As New HashSet(Of Form)
    Private ReadOnly Shown As New HashSet(Of Form)
    Private Failure As Exception
    Private WithEvents Ticker As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray answers() As DialogResult)
        For Each a As DialogResult In answers
            Me.Answers.Enqueue(a)
        Next
        Ticker.Start()
    End Sub

    ''' <summary>What to do with the next dialog form of the program (not a message box).</summary>
    Public Function OnForm(ByVal action As Action(Of Form)) As Dialogs
        FormActions.Enqueue(action)
        Return Me
    End Function

    Private Sub Ticker_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Ticker.Tick
        Seen.RemoveWhere(Function(x) x.IsDisposed OrElse Not x.Visible)
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If Not f.Modal OrElse Not f.Visible OrElse Seen.Contains(f) Then Continue For
            Seen.Add(f)
            Shown.Add(f)
            AddHandler f.VisibleChanged, AddressOf Hidden
            Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(f)))
                Dim question As Boolean = f.Controls.OfType(Of Button)().Count() > 1
                f.DialogResult = If(question AndAlso Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            ElseIf FormActions.Count > 0 Then
                ' Run later from the message loop, so that a dialog the action opens is answered too.
                Dim act As Action(Of Form) = FormActions.Dequeue()
                f.BeginInvoke(New Action(Sub()
                                             Try
                                                 Activate(f)
                                                 act(f)
                                             Catch ex As Exception
                                                 Failure = ex
                                                 f.Close()
                                             End Try
                                         End Sub))
            Else
                f.Close()
            End If
        Next
    End Sub

    ''' <summary>A window that hides is a new dialog when it shows again, even before the next tick.</summary>
    Private Sub Hidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim f As Form = DirectCast(sender, Form)
        If f.Visible Then Return
        Seen.Remove(f)
        RemoveHandler f.VisibleChanged, AddressOf Hidden
    End Sub

    ''' <summary>Makes the window the active one, as a user's click does: Mono ignores Close on a
    ''' window while another modal one is still the active form.</summary>
    Public Shared Sub Activate(ByVal f As Form)
        If Form.ActiveForm Is f Then Return
        f.Activate()
        Shell("xdotool windowfocus " & f.Handle.ToInt64(), AppWinStyle.Hide, True, 5000)
        WaitFor(Function() Form.ActiveForm Is f, 2000)
    End Sub

    ''' <summary>Lets the message loop run until the condition holds or the time is up.</summary>
    Public Shared Function WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal ms As Integer = 5000) As Boolean
        Dim till As Date = Date.Now.AddMilliseconds(ms)
        Do Until condition()
            If Date.Now > till Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
        Return True
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Ticker.Stop()
        ' Every window is disposed here: Mono fails when the finalizer disposes a form with an owner.
        Shown.UnionWith(Application.OpenForms.Cast(Of Form)())
        For Each field As FieldInfo In GetType(MiniPunch.My.MyProject.MyForms).GetFields(BindingFlags.NonPublic Or BindingFlags.Instance)
            Dim f As Form = TryCast(field.GetValue(Forms), Form)
            If f IsNot Nothing Then Shown.Add(f)
        Next
        For Each f As Form In Shown
            f.Dispose()
        Next
        Application.DoEvents()
        If Failure IsNot Nothing Then Throw New Exception("In a dialog: " & Failure.Message, Failure)
    End Sub
End Class

Friend Module Program
    ''' <summary>The program's default form instances (My.Forms).</summary>
    Public ReadOnly Property Forms() As MiniPunch.My.MyProject.MyForms
        Get
            Return MiniPunch.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Puts a browser first on PATH that writes the URL it gets into the file returned.</summary>
    Public Function Browser() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "browser-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim script As String = Path.Combine(dir, "xdg-open")
        IO.File.WriteAllText(script, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Path.Combine(dir, "url") & vbLf)
        Shell("chmod +x " & script, AppWinStyle.Hide, True)
        Environment.SetEnvironmentVariable("PATH", dir & ":" & Environment.GetEnvironmentVariable("PATH"))
        Return Path.Combine(dir, "url")
    End Function

    ''' <summary>Starts the login as the program does, past the default-password message.</summary>
    Public Function ShowLogin(ByVal d As Dialogs) As MiniPunch.LoginFrm
        Dim f As MiniPunch.LoginFrm = Forms.LoginFrm
        f.Show()
        Dialogs.Activate(f)
        d.Messages.Clear()
        Return f
    End Function

    ''' <summary>Types a code into the login and presses OK.</summary>
    Public Sub Enter(ByVal code As String)
        Forms.LoginFrm.LoginTxt.Text = code
        Forms.LoginFrm.OKBtn.PerformClick()
    End Sub
End Module

Friend Module Typing
    ''' <summary>Gives a value to an editor as a user does: focus in, value, and on to the next
    ''' control, which validates it into its binding.</summary>
    Public Sub Type(ByVal editor As Control, ByVal value As Object)
        editor.Focus()
        CallByName(editor, "EditValue", CallType.Let, value)
        editor.Parent.SelectNextControl(editor, True, True, True, True)
    End Sub

    ''' <summary>The admin password at the login: MainFrm opens.</summary>
    Public Function Admin(ByVal d As Dialogs) As MiniPunch.MainFrm
        ShowLogin(d)
        Enter("111")
        Return Forms.MainFrm
    End Function
End Module
