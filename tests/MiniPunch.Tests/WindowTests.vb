Imports NPOI.HSSF.UserModel
Imports NPOI.SS.UserModel

''' <summary>
''' Drives the main, staff, job, about and minimized-button windows through their controls and
''' checks what reaches the exported .xls files, the database and the stored button position.
''' </summary>
Public Class WindowTests

    ''' <summary>Answers the save dialog (Mono's file dialog form) as a user does: the file's path in
    ''' its name box, then its Save button; Nothing presses Cancel.</summary>
    Private Shared Function SaveAs(ByVal file As String) As Action(Of Form)
        ' The returned handler is passed to d.OnForm and receives the save dialog form when it
        ' opens.
        Return Sub(f)
                   If file Is Nothing Then
                       ' Cancel is the dialog's CancelButton, so the export that opened it ends
                       ' without a file.
                       DirectCast(f.CancelButton, Button).PerformClick()
                       Return
                   End If
                   ' The name box is the combo box that has the focus when the dialog opens.
                   Dim name As ComboBox = DirectCast(f.ActiveControl, ComboBox)
                   name.Text = file
                   DirectCast(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    ''' <summary>The first sheet of an .xls file: each row's cells as text or Double.</summary>
    Private Shared Function Sheet(ByVal file As String) As List(Of Object())
        Using fs As New FileStream(file, FileMode.Open, FileAccess.Read), book As New HSSFWorkbook(fs)
            Dim rows As New List(Of Object())
            For Each row As IRow In book.GetSheetAt(0)
                ' Numeric cells come back as Double, so the tests compare them with 100.0 or
                ' CDbl(id). Every other cell is compared by its ToString text.
                rows.Add(row.Cells.Select(Function(c) If(c.CellType = CellType.Numeric, CObj(c.NumericCellValue), CObj(c.ToString()))).ToArray())
            Next
            Return rows
        End Using
    End Function

    Private Shared Function Captions(ByVal grid As DevExpress.XtraGrid.GridControl) As Object()
        ' Keeps only visible columns, in the order they are displayed, which is the order the
        ' exported header row is expected to have.
        Return DirectCast(grid.Controls("Grid"), DataGridView).Columns.Cast(Of DataGridViewColumn)().
            Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).Select(Function(c) CObj(c.HeaderText)).ToArray()
    End Function

    Private Shared Function TempXls() As String
        ' The "N" format gives 32 hex digits without hyphens, so each test writes to its own file
        ' in the temp folder.
        Return Path.Combine(Path.GetTempPath(), "export-" & Guid.NewGuid().ToString("N") & ".xls")
    End Function

    <Fact>
    Public Sub MainExportWritesTheShownGridAndCancelWritesNothing()
        Db.Fresh()
        ' Seeds one shift with no end, started two hours ago, for a "Кассир" at rate 100.
        Db.AddShift(Db.AddUser("Иванов", "1", "Кассир", 100), Date.Now.AddHours(-2), Nothing, 100)
        Dim file As String = TempXls()
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            ' Handlers are chained in the order the save dialogs open: the first export saves to
            ' file, the second is cancelled.
            d.OnForm(SaveAs(file)).OnForm(SaveAs(Nothing))
            main.ExportExcelBtn.PerformClick()
            Dim rows As List(Of Object()) = Sheet(file)
            ' Two rows are expected: the header and the one seeded shift.
            Assert.Equal(2, rows.Count)
            Assert.Equal(Captions(main.GridControl1), rows(0))
            Assert.Contains("Должн.", rows(0))
            Assert.Contains("Кассир", rows(1))
            Assert.Contains(100.0, rows(1))
            ' Deleting the file lets the assertion after the second, cancelled export prove that
            ' nothing was written.
            IO.File.Delete(file)
            main.ExportExcelBtn.PerformClick()
            Assert.False(IO.File.Exists(file))
        End Using
    End Sub

    <Fact>
    Public Sub StaffExportWritesJobTitlesNotIds()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        ' The id is kept because the exported row is expected to contain it as a number next to
        ' the job title.
        Dim id As Long = Db.AddUser("Петров", "2", "Охранник", 50)
        Dim file As String = TempXls()
        Dim shown As Object() = Nothing
        Using d As New Dialogs()
            ' The staff form is modal, so the test works inside this handler. The export click
            ' opens the save dialog handled by SaveAs(file), and then the staff form is
            ' reactivated and cancelled so ShowDialog returns.
            d.OnForm(Sub(f)
                         Dim staff As MiniPunch.SetUsersFrm = DirectCast(f, MiniPunch.SetUsersFrm)
                         shown = Captions(staff.UsersGrid)
                         staff.ExportUsersBtn.PerformClick()
                         Dialogs.Activate(staff)
                         staff.CancelBtn.PerformClick()
                     End Sub).OnForm(SaveAs(file))
            Forms.SetUsersFrm.ShowDialog()
        End Using
        Dim rows As List(Of Object()) = Sheet(file)
        ' Three rows are expected: the header and the two seeded employees.
        Assert.Equal(3, rows.Count)
        Assert.Equal(shown, rows(0))
        Assert.Contains("Должность", rows(0))
        ' Single also fails if "Петров" appears in more than one row.
        Dim petrov As Object() = rows.Single(Function(r) r.Contains("Петров"))
        Assert.Contains("Охранник", petrov)
        ' The id is exported as a numeric cell, so it is matched as Double.
        Assert.Contains(CDbl(id), petrov)
    End Sub

    <Fact>
    Public Sub MainFooterSumsHoursAndPayOfTheOpenShifts()
        Db.Fresh()
        Db.AddShift(Db.AddUser("Иванов", "1", "Кассир", 100), Date.Now.AddHours(-2), Nothing, 100)
        Db.AddShift(Db.AddUser("Петров", "2", "Охранник", 50), Date.Now.AddHours(-1), Nothing, 50)
        Using d As New Dialogs()
            Dim footer As Control = Admin(d).GridControl1.Controls("Footer")
            ' Sorting by length puts "Сумма=3" before "Сумма=250" no matter in which order the
            ' footer holds its labels.
            Dim texts = Function() footer.Controls.Cast(Of Control)().Select(Function(c) c.Text).OrderBy(Function(t) t.Length).ToArray()
            ' The result is ignored; if the labels never appear, the assertions below fail with
            ' the actual texts.
            Dialogs.WaitFor(Function() texts().Length = 2, 2000)
            Assert.True(footer.Visible)
            ' The 3 is the 2 + 1 hours of the two open shifts, and the 250 comes from the two
            ' seeded shifts with 100 and 50.
            Assert.Equal({"Сумма=3", "Сумма=250"}, texts())
        End Using
    End Sub

    <Fact>
    Public Sub JobRateEditedInTheGridIsSavedWhenTheGridLosesFocus()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        Dim saved As Object = Nothing
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim jobs As MiniPunch.EditJobsFrm = DirectCast(f, MiniPunch.EditJobsFrm)
                         Dim grid As DataGridView = DirectCast(jobs.JobsGrd.Controls("Grid"), DataGridView)
                         grid.Focus()
                         ' Finds the rate column by its bound field rather than by index, so
                         ' column order does not matter.
                         grid.CurrentCell = grid.Rows(0).Cells(grid.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.DataPropertyName = "HourPaym").Index)
                         ' BeginEdit(True) selects the cell's text, so the new text replaces the
                         ' old value rather than adding to it.
                         grid.BeginEdit(True)
                         grid.EditingControl.Text = "150"
                         ' Moving focus to the Cancel button is the loss of focus that is expected
                         ' to commit and save the edit.
                         jobs.CancelBtn.Focus()
                         ' Polls the Jobs table for up to 2 seconds. The value is then read again,
                         ' so the assertion outside the dialog reports what was actually stored.
                         Dialogs.WaitFor(Function() CDbl(Db.Scalar("SELECT HourPaym FROM Jobs")) = 150, 2000)
                         saved = Db.Scalar("SELECT HourPaym FROM Jobs")
                         ' Closing the dialog lets ShowDialog below return.
                         f.Close()
                     End Sub)
            Forms.EditJobsFrm.ShowDialog()
        End Using
        Assert.Equal(150.0, CDbl(saved))
    End Sub

    <Fact>
    Public Sub FocusedStaffRowIsEditedOrRegistered()
        Db.Fresh()
        Db.AddUser("Иванов", "1", "Кассир", 100)
        Db.AddUser("Петров", "2", "Охранник", 50)
        ' Focuses the employee's row as a click on it does.
        Dim focus = Sub(staff As MiniPunch.SetUsersFrm, name As String)
                        Dim grid As DataGridView = DirectCast(staff.UsersGrid.Controls("Grid"), DataGridView)
                        ' Picks the only row with a cell equal to the name. String.Equals(Object)
                        ' returns False for empty cell values rather than throwing.
                        grid.CurrentCell = grid.Rows.Cast(Of DataGridViewRow)().Single(Function(r) r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) name.Equals(c.Value))).Cells(1)
                    End Sub
        Dim edited As String = Nothing, registered As String = Nothing, regShown As Boolean
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim staff As MiniPunch.SetUsersFrm = DirectCast(f, MiniPunch.SetUsersFrm)
                         focus(staff, "Петров")
                         staff.EditUserBtn.PerformClick()
                         Dialogs.Activate(staff)
                         staff.CancelBtn.PerformClick()
                     End Sub).OnForm(Sub(f)
                                         edited = DirectCast(f, MiniPunch.EditUserFrm).UserNameTxt.Text
                                         f.Close()
                                     End Sub)
            Forms.SetUsersFrm.ShowDialog()
        End Using
        ' The flag should make the registration button visible, which is checked through regShown.
        Db.Exec("UPDATE Settings SET adminregusers = 1")
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim staff As MiniPunch.SetUsersFrm = DirectCast(f, MiniPunch.SetUsersFrm)
                         ' Visibility is read before the click, while the staff form is in its
                         ' opening state.
                         regShown = staff.RegUserBtn.Visible
                         focus(staff, "Петров")
                         staff.RegUserBtn.PerformClick()
                         Dialogs.Activate(staff)
                         staff.CancelBtn.PerformClick()
                     End Sub).OnForm(Sub(f)
                                         registered = DirectCast(f, MiniPunch.UserRegFrm).UserNameLab.Text
                                         f.Close()
                                     End Sub)
            Forms.SetUsersFrm.ShowDialog()
        End Using
        Assert.Equal("Петров", edited)
        Assert.True(regShown)
        Assert.Equal("Петров", registered)
    End Sub

    <Fact>
    Public Sub AboutShowsNameAndVersionAndCloses()
        Db.Fresh()
        Dim title As String = Nothing, version As String = Nothing, closed As Boolean
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            d.OnForm(Sub(f)
                         Dim about As MiniPunch.AboutFrm = DirectCast(f, MiniPunch.AboutFrm)
                         title = about.TitleLab.Text
                         version = about.VersionLab.Text
                         about.CloseBtn.PerformClick()
                         ' A DialogResult other than None means the button closes the modal form.
                         ' Otherwise Abort is set so ShowDialog still returns and the test does
                         ' not hang.
                         closed = about.DialogResult <> DialogResult.None
                         If Not closed Then about.DialogResult = DialogResult.Abort
                     End Sub)
            main.AboutBtn.PerformClick()
        End Using
        Assert.Equal("MiniPunch", title)
        ' The expected text is built from the assembly version, so it holds for any build number.
        Assert.Equal("Версия " & GetType(MiniPunch.AboutFrm).Assembly.GetName().Version.ToString(), version)
        Assert.True(closed)
    End Sub

    <Fact>
    Public Sub LoginMinimizesToAButtonThatKeepsItsPlace()
        Db.Fresh()
        Db.Exec("UPDATE Settings SET ExitButtonExit = 1")
        ' These values are the last stored position, where the minimized button is expected to
        ' appear.
        MiniX = 150
        MiniY = 120
        ' The condition is never true, so this just waits 300 ms.
        Dim settle = Sub() Dialogs.WaitFor(Function() False, 300) ' the window manager frames the window
        Using d As New Dialogs()
            Dim login As MiniPunch.LoginFrm = ShowLogin(d)
            Assert.Equal("Свернуть", login.ExitBtn.Text) ' "Выход" would end the test run
            login.ExitBtn.PerformClick()
            settle()
            Dim mini As MiniPunch.MiniBtnFrm = Forms.MiniBtnFrm
            Assert.False(login.Visible)
            Assert.True(mini.Visible AndAlso mini.TopMost)
            ' Where it was last left, give or take the window manager's frame.
            Assert.InRange(mini.Left, 150, 160)
            Assert.InRange(mini.Top, 120, 160)
            ' Moving the button is expected to write the new location back into MiniX and MiniY,
            ' as checked after the pause.
            mini.Location = New Point(300, 200)
            settle()
            Dim left As Point = mini.Location
            ' MiniX and MiniY hold Long values, so the point is converted before comparing.
            Assert.Equal({CLng(left.X), CLng(left.Y)}, {MiniX, MiniY})
            ' ShowBtn hides the minimized button and brings the login window back.
            mini.ShowBtn.PerformClick()
            Assert.False(mini.Visible)
            Assert.True(login.Visible)
            ' Minimizing again must reopen the button exactly where it was last left, not at the
            ' starting position.
            login.ExitBtn.PerformClick()
            settle()
            Assert.True(mini.Visible)
            Assert.Equal(left, mini.Location)
        End Using
    End Sub
End Class
