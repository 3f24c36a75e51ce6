''' <summary>
''' Clocks employees in and out from the login and checks the Transactions rows that result. Punch
''' queues an action for the registration window before Enter types the code, since that window
''' opens modally inside the OK click. The action reads the name shown, presses register and
''' cancels. One press opens a shift and the next closes and prices it. One test runs under the
''' ru-RU culture and puts back the invariant culture in Finally, so later tests keep their date and
''' number format.
''' </summary>
Public Class ClockTests

    ''' <summary>The employee's code at the login, then the big button on UserRegFrm.</summary>
    Private Shared Function Punch(ByVal d As Dialogs, ByVal code As String) As String
        Dim shown As String = Nothing
        d.OnForm(Sub(f)
                     Dim reg As MiniPunch.UserRegFrm = DirectCast(f, MiniPunch.UserRegFrm)
                     shown = reg.UserNameLab.Text
                     reg.RegBtn.PerformClick()
                     reg.CancelBtn.PerformClick()
                 End Sub)
        Enter(code)
        Return shown
    End Function

    <Fact>
    Public Sub EmployeeClocksInThenOutAndTheShiftIsPricedFromItsRate()
        Db.Fresh()
        Dim id As Long = Db.AddUser("Иванов", "1234", "Кассир", 12.5)
        ' A Russian desktop writes dates as dd.MM.yyyy and 12,5 with a comma, and the program sends
        ' them as text.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("ru-RU")
        Try
            Using d As New Dialogs()
                ShowLogin(d)
                Assert.Equal("Иванов", Punch(d, "1234"))
                ' The shift just opened is the one row with TransClosed = 0.
                Dim inDate As Date = CDate(Db.Scalar("SELECT InDate FROM Transactions WHERE UserId = " & id & " AND TransClosed = 0"))
                Assert.InRange((Date.Now - inDate).TotalSeconds, -2, 5)
                Assert.Equal(12.5, CDbl(Db.Scalar("SELECT Tariff FROM Transactions")))

                ' Moves the start back 5400 seconds, so the second punch closes a shift of 1.5
                ' hours, worth 18.75 at 12.5 an hour.
                Db.Exec("UPDATE Transactions SET InDate = @p0", Db.Stored(Date.Now.AddSeconds(-5400)))
                Punch(d, "1234")
                Assert.Empty(d.Messages)
            End Using
        Finally
            Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        End Try
        Dim seconds As Double = CDbl(Db.Scalar("SELECT TotalSeconds FROM Transactions"))
        ' The upper bound allows for the seconds the test itself takes between the two punches.
        Assert.InRange(seconds, 5400, 5410)
        Assert.Equal(Math.Round(seconds / 3600, 4), CDbl(Db.Scalar("SELECT TotalHours FROM Transactions")))
        Assert.Equal(Math.Round(12.5 / 3600 * seconds, 2), CDbl(Db.Scalar("SELECT TotalCost FROM Transactions")))
        Assert.True(CBool(Db.Scalar("SELECT TransClosed FROM Transactions")))
        Assert.NotNull(Db.Scalar("SELECT OutDate FROM Transactions"))
    End Sub

    <Fact>
    Public Sub LoginRefusesEmptyUnknownAndInactiveCodes()
        Db.Fresh()
        Db.AddUser("Петров", "77", "Охранник", 10, active:=False)
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            ' An empty code gets no message: three entries give only two messages.
            Enter("")
            Enter("5555")
            Enter("77")
            Assert.Equal({"Сотрудника с таким паролем не существует", "Сотрудник не активен."}, d.Messages)
            Assert.True(login.Visible)
        End Using
        Assert.Equal(0L, CLng(Db.Scalar("SELECT count(*) FROM Transactions")))
    End Sub

    <Fact>
    Public Sub CloseAfterRegistrationReturnsToTheLogin()
        Db.Fresh()
        Db.AddUser("Сидоров", "42", "Кассир", 12)
        Db.Exec("UPDATE Settings SET closeafterreg = 1")
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            d.OnForm(Sub(f) DirectCast(f, MiniPunch.UserRegFrm).RegBtn.PerformClick())
            Enter("42")
            ' With closeafterreg on, the registration window closes by itself after the press,
            ' since the action clicks no cancel.
            Assert.False(Forms.UserRegFrm.Visible)
            Assert.True(login.Visible)
        End Using
        Assert.Equal(1L, CLng(Db.Scalar("SELECT count(*) FROM Transactions WHERE TransClosed = 0")))
    End Sub
End Class
