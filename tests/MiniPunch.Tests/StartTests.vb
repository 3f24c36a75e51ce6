''' <summary>
''' Starts the login window under different Settings rows and checks what the user sees first. With
''' the default password it shows a warning and opens the vendor site; with a changed password it
''' stays silent, and the exit button caption and TopMost flag follow the settings. One test runs
''' the built executable under mono against a database path that does not exist, answers its message
''' box with xdotool and expects the process to end. The last test drives the on-screen keypad,
''' which inserts digits at the caret and deletes the character before it.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWithTheDefaultPasswordWarnsAndOpensTheVendorSite()
        Db.Fresh()
        Dim url As String = Browser()
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = Forms.LoginFrm
            login.Show()
            Assert.StartsWith("Пароль по умолчанию 111.", d.Messages.Single())
            ' The opened address shows up as text in the file at the path from Browser(), possibly
            ' after login.Show() returns, so the test polls until the file exists and is non-empty
            ' before reading it.
            Assert.True(Dialogs.WaitFor(Function() IO.File.Exists(url) AndAlso IO.File.ReadAllText(url) <> ""))
            Assert.Equal("http://vendor.example", IO.File.ReadAllText(url).Trim())
            Assert.Equal("Выход", login.ExitBtn.Text)
            Assert.False(login.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub StartWithAChangedPasswordObeysTheSettingsAndStaysQuiet()
        Db.Fresh()
        ' The changed password turns off the warning, and the other two flags switch the exit
        ' button to "Свернуть" and make the login window TopMost.
        Db.Exec("UPDATE Settings SET PPP = '4321', ExitButtonExit = 1, AlwaysOnTop = 1")
        Dim url As String = Browser()
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = Forms.LoginFrm
            login.Show()
            ' The test waits half a second before asserting that nothing happened, so that a late
            ' warning or browser launch would have time to appear and fail it.
            Threading.Thread.Sleep(500)
            Assert.Empty(d.Messages)
            Assert.False(IO.File.Exists(url))
            Assert.Equal("Свернуть", login.ExitBtn.Text)
            Assert.True(login.TopMost)
        End Using
    End Sub

    <Fact>
    Public Sub StartOnAMissingDatabaseShowsTheErrorAndEnds()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MiniPunch.exe")
        ' With Wait set to False, Shell returns at once with the process id. The database path
        ' sits in a "missing" folder the test never creates.
        Dim pid As Integer = Shell("mono " & exe & " DB:" & Path.Combine(Path.GetTempPath(), "missing", "punch.mdb"), AppWinStyle.NormalFocus, False)
        ' On Linux, /proc/<pid> exists only while that process is alive.
        Dim running As Func(Of Boolean) = Function() Directory.Exists("/proc/" & pid)
        ' The error waits in a message box: answering it ends the program, and no login opens.
        Shell("xdotool search --sync --onlyvisible --name ^MiniPunch$ windowfocus --sync %1 key Return", AppWinStyle.Hide, True, 30000)
        ' Allows up to 10 seconds after the message box is answered for the process to exit.
        Assert.True(Dialogs.WaitFor(Function() Not running(), 10000))
    End Sub

    <Fact>
    Public Sub KeypadTypesDigitsAtTheCaretAndDeletesBeforeIt()
        Db.Fresh()
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            login.Btn1.PerformClick()
            login.Btn2.PerformClick()
            login.Btn3.PerformClick()
            Assert.True(Dialogs.WaitFor(Function() login.LoginTxt.Text = "123"), login.LoginTxt.Text)
            ' Puts the caret between "2" and "3" of "123", with nothing selected.
            login.LoginTxt.SelectionStart = 2
            login.LoginTxt.SelectionLength = 0
            ' Backspace removes the character before the caret, here the "2", leaving "13" with
            ' the caret after "1".
            login.BtnBs.PerformClick()
            Assert.True(Dialogs.WaitFor(Function() login.LoginTxt.Text = "13"), login.LoginTxt.Text)
            ' The digit goes in at the caret left by the backspace, so "13" becomes "103".
            login.Btn0.PerformClick()
            Assert.True(Dialogs.WaitFor(Function() login.LoginTxt.Text = "103"), login.LoginTxt.Text)
        End Using
    End Sub
End Class
