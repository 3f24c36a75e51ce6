''' <summary>
''' Drives the program's admin windows the way a user would, and checks both what they show and what
''' reaches the database. Each test starts from Db.Fresh and seeds employees and shifts with
''' Db.AddUser and Db.AddShift. It then opens a window through Admin, the login with the admin
''' password, or straight from Forms. The Dialogs object's OnForm actions handle the modal windows a
''' click opens, in the order they appear, so that queue must follow the program's own order of
''' windows. Questions take the constructor's DialogResults in turn, and every message text is kept
''' in d.Messages.
''' </summary>
Public Class AdminTests

    <Fact>
    Public Sub AdminSeesOnlyTheShiftsOpenNowWithHoursAndPaySoFar()
        Db.Fresh()
        Dim id As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        ' Opened two hours ago and still open, so at 100 an hour it has earned 200 so far; this is
        ' the row the main view must show.
        Db.AddShift(id, Date.Now.AddHours(-2), Nothing, 100)
        ' A second employee's shift that opened and closed yesterday; a closed shift must stay out
        ' of the view even though it is recent.
        Db.AddShift(Db.AddUser("Петров", "2", "Охранник", 50), Date.Today.AddDays(-1), Date.Today.AddDays(-1).AddHours(8), 50)
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            Assert.True(main.Visible)
            ' Single throws on zero rows and on more than one, so this line alone proves the
            ' closed shift was left out.
            Dim row As DataRow = main.PunchDataSet.CurrentView.Rows.Cast(Of DataRow)().Single()
            Assert.Equal("Иванов", row("name"))
            Assert.Equal("Кассир", row("JobTitle"))
            Assert.Equal(100.0, row("HourPaym"))
            ' Two decimal places of tolerance, since a few milliseconds pass between seeding the
            ' shift and reading the view.
            Assert.Equal(2.0, CDbl(row("hrs")), 2)
            ' Pay grows with every second the test runs, so only whole units are compared: 100 an
            ' hour times about 2.0 hours gives 200.
            Assert.Equal(200.0, CDbl(row("TotPaym")), 0)
            main.CancelBtn.PerformClick()
            Assert.True(Forms.LoginFrm.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub StaffDeleteIsRefusedForAnEmployeeWithShifts()
        Db.Fresh()
        Dim worked As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        Db.AddShift(worked, Date.Today.AddHours(-10), Date.Today.AddHours(-2), 100)
        Dim idle As Long = Db.AddUser("Петров", "2", "Кассир", 100)
        ' One Yes for each delete question; the refusal notice has a single button, so it is
        ' answered OK and uses up no answer.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.Yes)
            Dim main As MiniPunch.MainFrm = Admin(d)
            ' Queued before UsersBtn is clicked, because the staff window opens modally inside
            ' that click, and from then on only the Dialogs ticker can act on it.
            d.OnForm(Sub(f)
                         Dim staff As MiniPunch.SetUsersFrm = DirectCast(f, MiniPunch.SetUsersFrm)
                         staff.UsersBindingSource.Position = staff.UsersBindingSource.Find("name", "Иванов")
                         staff.DelUserBtn.PerformClick()
                         staff.UsersBindingSource.Position = staff.UsersBindingSource.Find("name", "Петров")
                         staff.DelUserBtn.PerformClick()
                         staff.CancelBtn.PerformClick()
                     End Sub)
            main.UsersBtn.PerformClick()
            ' The refusal comes after the first question, so the program checks for shifts only
            ' once the delete is confirmed.
            Assert.Equal({"Удалить пользователя ?", "Пользователь работал с системе. Удаление отменено", "Удалить пользователя ?"}, d.Messages)
        End Using
        ' group_concat over the remaining rows yields one name: one delete was refused and the
        ' other went through.
        Assert.Equal("Иванов", Db.Scalar("SELECT group_concat(name) FROM users"))
    End Sub

    <Fact>
    Public Sub StaffSearchFiltersByNameOrCodePrefix()
        Db.Fresh()
        Db.AddUser("Иванов", "100", "Кассир", 100)
        Db.AddUser("Петров", "200", "Кассир", 100)
        Db.AddUser("O'Brien", "300", "Кассир", 100)
        Using d As New Dialogs()
            ' Shown rather than shown as a dialog, so the Dialogs ticker, which acts only on modal
            ' forms, leaves it alone and the test drives it directly.
            Dim staff As MiniPunch.SetUsersFrm = Forms.SetUsersFrm
            staff.Show()
            Dim found = Function(text As String)
                            staff.SearchTxt.Text = text
                            staff.SearchUserBtn.PerformClick()
                            Return staff.UsersBindingSource.Count
                        End Function
            Assert.Equal(1, found("Ив"))
            Assert.Equal(1, found("20"))
            Assert.Equal(1, found("O'B"))
            Assert.Equal(0, found("Сидоров"))
            Assert.Equal(3, found(""))
            ' On a fresh database the register button is hidden on this window.
            Assert.False(staff.RegUserBtn.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AddThenEditAnEmployeeThroughTheStaffList()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            Dim shown As Integer
            ' Each button pressed here opens a modal window that takes the next queued action, so
            ' the OnForm calls below follow the order of these clicks.
            d.OnForm(Sub(f)
                         Dim staff As MiniPunch.SetUsersFrm = DirectCast(f, MiniPunch.SetUsersFrm)
                         staff.AddUserBtn.PerformClick()
                         ' Read once the first new employee is saved: the seeded one plus the new
                         ' one gives 2, checked at the end.
                         shown = staff.UsersBindingSource.Count
                         staff.AddUserBtn.PerformClick()
                         staff.UsersBindingSource.Position = staff.UsersBindingSource.Find("name", "Новиков")
                         staff.EditUserBtn.PerformClick()
                         staff.AddUserBtn.PerformClick()
                         staff.CancelBtn.PerformClick()
                     End Sub)
            ' Each add, also after an earlier add or an edit, starts from empty fields.
            Dim addAnother = Sub(f As Form, name As String, code As String)
                                 Dim edit As MiniPunch.EditUserFrm = DirectCast(f, MiniPunch.EditUserFrm)
                                 Assert.Equal("", edit.UserNameTxt.Text)
                                 Type(edit.UserNameTxt, name)
                                 Type(edit.CodeTxt, code)
                                 ' The job editor holds the job's key, so the JobID is looked up
                                 ' by title in the form's own Jobs table.
                                 Type(edit.JobTxt, edit.PunchDataSet.Jobs.Select("JobTitle = 'Кассир'")(0)("JobID"))
                                 edit.SaveUserBtn.PerformClick()
                             End Sub
            ' A new employee: the job editor's new job is offered at once in the lookup.
            d.OnForm(Sub(f)
                         Dim edit As MiniPunch.EditUserFrm = DirectCast(f, MiniPunch.EditUserFrm)
                         Assert.True(edit.ActiveCh.Checked)
                         edit.SelJobBtn.PerformClick()
                         Dialogs.Activate(edit)
                         Type(edit.UserNameTxt, "Новиков")
                         Type(edit.CodeTxt, "555")
                         Type(edit.JobTxt, edit.PunchDataSet.Jobs.Select("JobTitle = 'Новая должность'")(0)("JobID"))
                         Type(edit.CommTxt, "стажёр")
                         edit.SaveUserBtn.PerformClick()
                     End Sub)
            ' Queued right after the new-employee action, because the jobs window opens from that
            ' action's SelJobBtn click, before the employee is saved.
            d.OnForm(Sub(f)
                         DirectCast(f, MiniPunch.EditJobsFrm).AddJobBtn.PerformClick()
                         f.Close()
                     End Sub)
            d.OnForm(Sub(f) addAnother(f, "Сидоров", "557"))
            ' Then edited: the code changes, the rest stays.
            d.OnForm(Sub(f)
                         Dim edit As MiniPunch.EditUserFrm = DirectCast(f, MiniPunch.EditUserFrm)
                         Assert.Equal("Новиков", edit.UserNameTxt.Text)
                         Type(edit.CodeTxt, "556")
                         edit.SaveUserBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f) addAnother(f, "Орлов", "558"))
            main.UsersBtn.PerformClick()
            Assert.Empty(d.Messages)
            Assert.Equal(2, shown)
        End Using
        ' LEFT JOIN and ifnull turn a missing job or comment into '-', so a lost value shows in
        ' the string instead of making it NULL.
        Assert.Equal("Новиков|556|Новая должность|стажёр|1", Db.Scalar("SELECT name || '|' || code || '|' || ifnull(JobTitle, '-') || '|' || ifnull(Comment, '-') || '|' || Active FROM users LEFT JOIN Jobs ON users.JobID = Jobs.JobID WHERE name = 'Новиков'"))
        ' Ordered by id: the edit kept the row in second place and changed only its code from 555
        ' to 556, and the two later adds follow in order.
        Assert.Equal("Иванов 1,Новиков 556,Сидоров 557,Орлов 558", Db.Scalar("SELECT group_concat(name || ' ' || code) FROM (SELECT * FROM users ORDER BY id)"))
    End Sub

    <Fact>
    Public Sub EmployeeFormChecksItsFieldsInOrder()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        Dim messages As New List(Of String)
        Using d As New Dialogs()
            ' Set before ShowDialog, since here the form is opened straight from Forms rather than
            ' from the staff list.
            UserAddMode = True
            d.OnForm(Sub(f)
                         Dim edit As MiniPunch.EditUserFrm = DirectCast(f, MiniPunch.EditUserFrm)
                         edit.SaveUserBtn.PerformClick()
                         Type(edit.UserNameTxt, "Новиков")
                         edit.SaveUserBtn.PerformClick()
                         ' Code 1 already belongs to the seeded employee, yet with no job chosen
                         ' the job message comes before the duplicate check.
                         Type(edit.CodeTxt, "1")
                         edit.SaveUserBtn.PerformClick()
                         Type(edit.JobTxt, edit.PunchDataSet.Jobs.Rows(0)("JobID"))
                         edit.SaveUserBtn.PerformClick()
                         ' 111 is the admin password that Admin types at the login, and it is
                         ' refused with the same message as an employee's code.
                         Type(edit.CodeTxt, "111")
                         edit.SaveUserBtn.PerformClick()
                         edit.CancelBtn.PerformClick()
                     End Sub)
            Forms.EditUserFrm.ShowDialog()
            messages.AddRange(d.Messages)
        End Using
        Assert.Equal({"Введите имя", "Введите код", "Выберите должность", "Такой код уже существует", "Такой код уже существует"}, messages)
        Assert.Equal(1L, CLng(Db.Scalar("SELECT count(*) FROM users")))
    End Sub

    <Fact>
    Public Sub JobsAreAddedOnceAndKeptWhileHeldOrEmpty()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        ' One Yes for each delete question; the duplicate and refusal notices have one button each
        ' and are answered OK.
        Using d As New Dialogs(DialogResult.Yes, DialogResult.Yes)
            d.OnForm(Sub(f)
                         Dim jobs As MiniPunch.EditJobsFrm = DirectCast(f, MiniPunch.EditJobsFrm)
                         ' The first add creates a job under the default title; the second is
                         ' refused because that title now exists.
                         jobs.AddJobBtn.PerformClick()
                         jobs.AddJobBtn.PerformClick()
                         jobs.JobsBindingSource.Position = jobs.JobsBindingSource.Find("JobTitle", "Кассир")
                         jobs.DelJobBtn.PerformClick()
                         ' An emptied title is refused when the window closes, and the window stays.
                         Dim fresh As DataRowView = DirectCast(jobs.JobsBindingSource(jobs.JobsBindingSource.Find("JobTitle", "Новая должность")), DataRowView)
                         fresh("JobTitle") = ""
                         fresh.EndEdit()
                         jobs.CancelBtn.PerformClick()
                         Assert.True(jobs.Visible)
                         fresh("JobTitle") = "Грузчик"
                         fresh.EndEdit()
                         jobs.JobsBindingSource.Position = jobs.JobsBindingSource.Find("JobTitle", "Грузчик")
                         jobs.DelJobBtn.PerformClick()
                         jobs.CancelBtn.PerformClick()
                     End Sub)
            Forms.EditJobsFrm.ShowDialog()
            Assert.Equal({"Должность с названием 'Новая должность' уже существует.", "Удалить должность ?",
                          "Есть персонал с данной должностью. Удаление отменено.",
                          "Должность с таким названием  уже существует или введена пустая строка.", "Удалить должность ?"}, d.Messages)
        End Using
        Assert.Equal("Кассир", Db.Scalar("SELECT group_concat(JobTitle) FROM Jobs"))
    End Sub

    <Fact>
    Public Sub SettingsAreSavedAndReadByTheProgram()
        Db.Fresh()
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            d.OnForm(Sub(f)
                         Dim settings As MiniPunch.SettingsFrm = DirectCast(f, MiniPunch.SettingsFrm)
                         Assert.Equal(False, settings.RadioGroup1.EditValue)
                         ' Type moves focus on after each value, so the binding takes it before
                         ' SaveBtn writes the settings.
                         Type(settings.RadioGroup1, True)
                         Type(settings.CheckEdit3, True)
                         Type(settings.CheckEdit2, False)
                         settings.SaveBtn.PerformClick()
                     End Sub)
            main.SetsBtn.PerformClick()
        End Using
        ' Read back through the program's GetDBValue; AlwaysOnTop, never touched in the form,
        ' stays false.
        Assert.True(CBool(GetDBValue("Settings", "ExitButtonExit")))
        Assert.True(CBool(GetDBValue("Settings", "adminregusers")))
        Assert.False(CBool(GetDBValue("Settings", "closeafterreg")))
        Assert.False(CBool(GetDBValue("Settings", "AlwaysOnTop")))
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            ' A new login reads the saved options, and with the exit option True its exit button
            ' takes the minimise caption.
            Assert.Equal("Свернуть", login.ExitBtn.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ClearingAPeriodDeletesOnlyClosedShiftsInsideIt()
        Db.Fresh()
        Dim id As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        ' Nine hours on the 2nd, wholly between the from and till days set below, so it is the
        ' only shift to be deleted.
        Db.AddShift(id, #3/2/2026 8:00:00 AM#, #3/2/2026 5:00:00 PM#, 100)   ' inside
        Db.AddShift(id, #2/28/2026 8:00:00 PM#, #3/1/2026 4:00:00 AM#, 100)  ' starts before
        Db.AddShift(id, #3/10/2026 8:00:00 AM#, #3/10/2026 12:00:00 PM#, 100) ' ends on the till day
        Db.AddShift(id, #3/5/2026 8:00:00 AM#, Nothing, 100)                  ' open
        Using d As New Dialogs(DialogResult.No, DialogResult.Yes)
            d.OnForm(Sub(f)
                         Dim settings As MiniPunch.SettingsFrm = DirectCast(f, MiniPunch.SettingsFrm)
                         settings.ClearDBBtn.PerformClick()
                         settings.ClearFromPK.EditValue = #3/10/2026#
                         settings.ClearTillPK.EditValue = #3/1/2026#
                         settings.ClearDBBtn.PerformClick()
                         settings.ClearFromPK.EditValue = #3/1/2026#
                         settings.ClearTillPK.EditValue = #3/10/2026#
                         ' The question is answered No, so the count check right after still finds
                         ' all four shifts.
                         settings.ClearDBBtn.PerformClick()
                         Assert.Equal(4L, CLng(Db.Scalar("SELECT count(*) FROM Transactions")))
                         settings.ClearDBBtn.PerformClick()
                         settings.CancelBtn.PerformClick()
                     End Sub)
            Forms.SettingsFrm.ShowDialog()
            ' Five messages in all: two refusals, two questions and the confirmation; only the
            ' refusals and the last are compared by text.
            Assert.Equal(5, d.Messages.Count)
            Assert.Equal({"Даты очистки не выбраны.", "Дата очистки 'с' больше даты очистки 'по'.", "Данные за выбранный период удалены."},
                         {d.Messages(0), d.Messages(1), d.Messages(4)})
        End Using
        ' In tid order, the remaining rows are the shift that began before the from day, the one
        ' on the till day and the open one, so only the shift wholly inside was deleted.
        Assert.Equal("2026-02-28 20:00:00,2026-03-10 08:00:00,2026-03-05 08:00:00", Db.Scalar("SELECT group_concat(InDate) FROM (SELECT InDate FROM Transactions ORDER BY tid)"))
    End Sub

    <Fact>
    Public Sub PasswordChangeChecksEachFieldThenOpensMainWithTheNewOne()
        Db.Fresh()
        ' The employee's code 777 is used below to show that a new password may not equal an
        ' employee's code.
        Db.AddUser("Иванов", "777", "Кассир", 100)
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim chg As MiniPunch.ChgPssFrm = DirectCast(f, MiniPunch.ChgPssFrm)
                         Dim tryWith = Sub(current As String, fresh As String, confirm As String)
                                           chg.CurrPssTxt.Text = current
                                           chg.NewPssTxt.Text = fresh
                                           chg.ConfirmPssTxt.Text = confirm
                                           chg.ConfPssBtn.PerformClick()
                                       End Sub
                         tryWith("", "5", "5")
                         tryWith("112", "5", "5")
                         tryWith("111", "", "5")
                         tryWith("111", "5", "")
                         tryWith("111", "5", "6")
                         ' The fields agree, but 777 is an employee's code, so the change is
                         ' refused.
                         tryWith("111", "777", "777")
                         ' The valid change ends the action with no cancel click, so ShowDialog
                         ' returns only because the form closes itself on success.
                         tryWith("111", "5", "5")
                     End Sub)
            Forms.ChgPssFrm.ShowDialog()
            Assert.Equal({"Текущий пароль не введен.", "Текущий пароль введен неверно.", "Новый пароль не введен.",
                          "Подтверждение нового пароля не введено.", "Новый пароль и подтверждение не совпадают",
                          "Введенный код назначен персоналу. Операция отменена"}, d.Messages)
        End Using
        Assert.Equal("5", Db.Scalar("SELECT PPP FROM Settings"))
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            Enter("111")
            Assert.Equal({"Сотрудника с таким паролем не существует"}, d.Messages)
            Enter("5")
            Assert.True(Forms.MainFrm.Visible)
        End Using
    End Sub
End Class
