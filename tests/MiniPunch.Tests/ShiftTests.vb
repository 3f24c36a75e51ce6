Imports System.Reflection

' Finding and correcting shifts (J12, J13), the reports (J14) and their print preview (J17).
Public Class ShiftTests

    ''' <summary>Иванов (Кассир, 100) on 2 and 5 March, Петров (Охранник, 50) on 3 and 6 March;
    ''' returns the two employees' ids.</summary>
    Private Shared Function TwoEmployeesOnDifferentDays() As Long()
        Db.Fresh()
        Dim ivanov As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        Dim petrov As Long = Db.AddUser("Петров", "2", "Охранник", 50)
        ' 08:00 to 17:00 is nine hours at 100, so 900, as the correction test reads back.
        Db.AddShift(ivanov, #3/2/2026 8:00:00 AM#, #3/2/2026 5:00:00 PM#, 100)
        ' 09:00 to 18:00 is nine hours at 50, so 450.
        Db.AddShift(petrov, #3/3/2026 9:00:00 AM#, #3/3/2026 6:00:00 PM#, 50)
        Db.AddShift(ivanov, #3/5/2026 8:00:00 AM#, #3/5/2026 5:00:00 PM#, 100)
        Db.AddShift(petrov, #3/6/2026 9:00:00 AM#, #3/6/2026 6:00:00 PM#, 50)
        Return {ivanov, petrov}
    End Function

    ''' <summary>The rows a binding source shows, as name and day of InDate: "Иванов2,Петров3".</summary>
    Private Shared Function Shown(ByVal source As BindingSource) As String
        ' Days are written without padding, and rows come in the binding source's current order,
        ' so the expected strings also check the sort.
        Return String.Join(",", source.Cast(Of DataRowView)().Select(Function(r) CStr(r("name")) & CDate(r("InDate")).Day))
    End Function

    Private Shared Function Tid(ByVal userId As Long, ByVal day As Integer) As Long
        ' Matches the stored text of InDate by prefix with a single-digit day, so it serves days 1
        ' to 9 only; when nothing matches, Scalar gives Nothing, which CLng turns into 0.
        Return CLng(Db.Scalar("SELECT tid FROM Transactions WHERE UserId = " & userId & " AND InDate LIKE '2026-03-0" & day & "%'"))
    End Function

    ' ---------------------------------------------------------------- J12 find shifts

    <Fact>
    Public Sub FindShiftsFromSettingsAndOpenTheFocusedOne()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        Dim found As String = Nothing, opened As Long, inLabel As String = Nothing
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            ' The settings window opens inside SetsBtn's click and opens the shift list, which
            ' opens the shift editor, so three actions are queued from outer to inner.
            d.OnForm(Sub(f)
                         Dim settings As MiniPunch.SettingsFrm = DirectCast(f, MiniPunch.SettingsFrm)
                         settings.TransEditBtn.PerformClick()
                         ' Made active again after the nested windows close, so that its cancel
                         ' takes effect.
                         Dialogs.Activate(settings)
                         settings.CancelBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         Dim sel As MiniPunch.TransSelectFrm = DirectCast(f, MiniPunch.TransSelectFrm)
                         ' Only the employee criterion is set, so both of the second employee's
                         ' shifts come back.
                         Type(sel.SelUserPK, ids(1))
                         sel.SearchUserBtn.PerformClick()
                         found = Shown(sel.AllTransRepBindingSource)
                         ' Puts the focus on the day-6 shift by its tid before the select button
                         ' opens it.
                         sel.AllTransRepBindingSource.Position = sel.AllTransRepBindingSource.Find("tid", Tid(ids(1), 6))
                         sel.SelTransButton.PerformClick()
                         Dialogs.Activate(sel)
                         sel.CancelBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         ' EditedTransId is the program's record of the shift the editor was
                         ' opened for.
                         opened = EditedTransId
                         inLabel = DirectCast(f, MiniPunch.TransEditFrm).InLab.Text
                         DirectCast(f, MiniPunch.TransEditFrm).CancelBtn.PerformClick()
                     End Sub)
            main.SetsBtn.PerformClick()
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal("Петров3,Петров6", found)
        Assert.Equal(Tid(ids(1), 6), opened)
        ' The label shows the in time in the current culture's default format, so the expected
        ' text is built the same way.
        Assert.Equal(#3/6/2026 9:00:00 AM#.ToString(), inLabel)
    End Sub

    <Fact>
    Public Sub EachCombinationOfCriteriaNarrowsTheShifts()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        Using d As New Dialogs()
            ' Shown rather than shown as a dialog, so the Dialogs ticker ignores it and the
            ' searches are driven directly.
            Dim sel As MiniPunch.TransSelectFrm = Forms.TransSelectFrm
            sel.Show()
            ' Sets all three criteria on every call, so passing Nothing clears a criterion left
            ' over from the previous search.
            Dim search = Function(user As Object, from As Object, till As Object)
                             sel.SelUserPK.EditValue = user
                             sel.SelDateFromPK.EditValue = from
                             sel.SelTillPK.EditValue = till
                             sel.SearchUserBtn.PerformClick()
                             Return Shown(sel.AllTransRepBindingSource)
                         End Function
            ' A bound holds for InDate and OutDate alike, so "till" ends at the start of its day.
            Assert.Equal("Иванов2,Иванов5", search(ids(0), Nothing, Nothing))      ' 1 employee
            ' A from bound on the 3rd drops the shift of the 2nd.
            Assert.Equal("Иванов5", search(ids(0), #3/3/2026#, Nothing))            ' 2 employee, from
            Assert.Equal("Иванов2", search(ids(0), Nothing, #3/3/2026#))            ' 3 employee, till
            ' The day-6 shift begins at 09:00 on the till day itself and falls outside, which
            ' leaves only the 3rd.
            Assert.Equal("Петров3", search(ids(1), #3/3/2026#, #3/6/2026#))         ' 4 employee, from, till
            Assert.Equal("Иванов2,Петров3", search(Nothing, Nothing, #3/4/2026#))   ' 5 till
            Assert.Equal("Иванов5,Петров6", search(Nothing, #3/4/2026#, Nothing))   ' 6 from
            ' Rows come in shift order across employees, not grouped by employee.
            Assert.Equal("Петров3,Иванов5", search(Nothing, #3/3/2026#, #3/6/2026#)) ' 7 from, till
            Assert.Empty(d.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub ClearButtonsUnsetTheCriteriaAndNoneIsRefused()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        Using d As New Dialogs()
            Dim sel As MiniPunch.TransSelectFrm = Forms.TransSelectFrm
            sel.Show()
            ' With nothing set the search is refused, and the grid stays empty.
            sel.SearchUserBtn.PerformClick()
            Assert.Equal({"Задайте хотябы 1 критерий поиска."}, d.Messages)
            Assert.Equal("", Shown(sel.AllTransRepBindingSource))
            sel.SelUserPK.EditValue = ids(0)
            sel.SelDateFromPK.EditValue = #3/3/2026#
            sel.SelTillPK.EditValue = #3/6/2026#
            ' Clears only the employee; the two dates still bound the search.
            sel.PickUserNoneBtn.PerformClick()
            Assert.Null(sel.SelUserPK.EditValue)
            sel.SearchUserBtn.PerformClick()
            Assert.Equal("Петров3,Иванов5", Shown(sel.AllTransRepBindingSource))
            sel.SelFromNoneBtn.PerformClick()
            sel.SelTillNoneBtn.PerformClick()
            Assert.Null(sel.SelDateFromPK.EditValue)
            Assert.Null(sel.SelTillPK.EditValue)
            ' Refused again once every criterion is cleared, and the grid keeps the previous
            ' result.
            sel.SearchUserBtn.PerformClick()
            Assert.Equal({"Задайте хотябы 1 критерий поиска.", "Задайте хотябы 1 критерий поиска."}, d.Messages)
            Assert.Equal("Петров3,Иванов5", Shown(sel.AllTransRepBindingSource))
        End Using
    End Sub

    <Fact>
    Public Sub SelectAndDoubleClickOpenTheFocusedShiftAndNothingOnAnEmptyGrid()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        Dim opened As New List(Of Long)
        Using d As New Dialogs()
            Dim sel As MiniPunch.TransSelectFrm = Forms.TransSelectFrm
            sel.Show()
            ' Two closing actions for the two opens expected below; an open on the empty grid
            ' would take one and break the expected order.
            For i As Integer = 1 To 2
                d.OnForm(Sub(f)
                             opened.Add(EditedTransId)
                             f.Close()
                         End Sub)
            Next
            ' A from date past every shift empties the grid.
            sel.SelDateFromPK.EditValue = #1/1/2030#
            sel.SearchUserBtn.PerformClick()
            sel.SelTransButton.PerformClick()
            DoubleClick(sel.TransGrd)
            Assert.Empty(opened)
            sel.SelDateFromPK.EditValue = Nothing
            sel.SelUserPK.EditValue = ids(0)
            sel.SearchUserBtn.PerformClick()
            ' Position 1 is the later shift, on the 5th, since rows are in shift order.
            sel.AllTransRepBindingSource.Position = 1
            sel.SelTransButton.PerformClick()
            sel.AllTransRepBindingSource.Position = 0
            DoubleClick(sel.TransGrd)
            Assert.Empty(d.Messages)
        End Using
        ' The select button opened the 5th and the double-click the 2nd, in that order.
        Assert.Equal({Tid(ids(0), 5), Tid(ids(0), 2)}, opened)
    End Sub

    ''' <summary>What a user's double-click on the grid raises.</summary>
    Private Shared Sub DoubleClick(ByVal c As Control)
        ' OnDoubleClick is protected, so reflection raises the same event a user's double-click
        ' does.
        GetType(Control).GetMethod("OnDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ' ---------------------------------------------------------------- J13 correct a shift

    <Fact>
    Public Sub CorrectAShiftFoundInTheList()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        ' A job at 200 an hour with no holder, so the correction can move the shift to a rate
        ' other than its own 100.
        Db.Exec("INSERT INTO Jobs (JobTitle, HourPaym) VALUES ('Повар', 200)")
        Dim old As String = Nothing, recalculated As String = Nothing
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim sel As MiniPunch.TransSelectFrm = DirectCast(f, MiniPunch.TransSelectFrm)
                         Type(sel.SelUserPK, ids(0))
                         sel.SearchUserBtn.PerformClick()
                         ' Position 0 is the earlier shift, on the 2nd.
                         sel.AllTransRepBindingSource.Position = 0
                         sel.SelTransButton.PerformClick()
                         Dialogs.Activate(sel)
                         sel.CancelBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         Dim edit As MiniPunch.TransEditFrm = DirectCast(f, MiniPunch.TransEditFrm)
                         ' Captured before any change, so the labels show the shift as stored.
                         old = String.Join("|", edit.InLab.Text, edit.OutLab.Text, edit.HoursLab.Text, edit.TariffLab.Text, edit.SummLab.Text)
                         Type(edit.NewDateInPK, #3/3/2026#)
                         Type(edit.NewTimeInPK, #8:00:00 AM#)
                         Type(edit.NewDateOutPK, #3/3/2026#)
                         ' In at 08:00 and out at 16:30 on the 3rd makes 8.5 hours.
                         Type(edit.NewTimeOutPK, #4:30:00 PM#)
                         ' Here the job editor takes the hourly rate as its value, 200 for the job
                         ' added above.
                         Type(edit.JobTxt, 200.0)
                         ' Recalculation fills only the new labels: 8.5 hours at 200 gives 1700.
                         edit.RecalcTransBtn.PerformClick()
                         recalculated = edit.NewHoursLab.Text & "|" & edit.NewSummLab.Text
                         ' Saving writes the corrected shift and closes the editor, which returns
                         ' control to the shift list's action.
                         edit.UpdateTransBtn.PerformClick()
                     End Sub)
            Forms.TransSelectFrm.ShowDialog()
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal(String.Join("|", #3/2/2026 8:00:00 AM#.ToString(), #3/2/2026 5:00:00 PM#.ToString(), 9.0.ToString(), 100.0.ToString(), 900.0.ToString()), old)
        Assert.Equal(8.5.ToString() & "|" & 1700.0.ToString(), recalculated)
        ' 8.5 hours are 30600 seconds, and chadd is 1 once the shift is corrected; the row is now
        ' found by its new day, the 3rd. CAST to REAL and replacing '.0|' bring whole numbers to
        ' one text form.
        Assert.Equal("2026-03-03 08:00:00|2026-03-03 16:30:00|200|1700|30600|8.5|1",
                     Db.Scalar("SELECT InDate || '|' || OutDate || '|' || CAST(Tariff AS REAL) || '|' || CAST(TotalCost AS REAL) || '|' || CAST(TotalSeconds AS REAL) || '|' || TotalHours || '|' || chadd FROM Transactions WHERE tid = " & Tid(ids(0), 3)).ToString().Replace(".0|", "|"))
    End Sub

    <Fact>
    Public Sub CorrectionRefusesMissingDatesInAfterOutAndNoJob()
        Dim ids As Long() = TwoEmployeesOnDifferentDays()
        ' Set directly, because here the editor opens without the shift list.
        EditedTransId = Tid(ids(0), 2)
        ' ifnull keeps a NULL chadd from turning the whole concatenation into NULL, which is what
        ' SQLite's || does with NULL.
        Dim before As Object = Db.Scalar("SELECT InDate || OutDate || TotalCost || ifnull(chadd, '') FROM Transactions WHERE tid = " & EditedTransId)
        Dim messages As New List(Of String)
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim edit As MiniPunch.TransEditFrm = DirectCast(f, MiniPunch.TransEditFrm)
                         ' Clearing the in date gives the missing-dates message.
                         Type(edit.NewDateInPK, Nothing)
                         edit.RecalcTransBtn.PerformClick()
                         Type(edit.NewDateInPK, #3/4/2026#)
                         ' In on the 4th and out on the 3rd: in comes after out.
                         Type(edit.NewDateOutPK, #3/3/2026#)
                         edit.RecalcTransBtn.PerformClick()
                         ' Сохранить refuses as Пересчёт does, writes nothing and leaves the window open.
                         Type(edit.NewDateInPK, #3/3/2026#)
                         ' Both dates are now on the same day but no job is chosen, so the job
                         ' message comes.
                         edit.UpdateTransBtn.PerformClick()
                         Assert.True(edit.Visible)
                         ' Same day, in 17:00 after out 08:00, with a job.
                         Type(edit.JobTxt, 100.0)
                         Type(edit.NewTimeInPK, #5:00:00 PM#)
                         Type(edit.NewTimeOutPK, #8:00:00 AM#)
                         ' Same day, in at 17:00 and out at 08:00: still in after out, so times
                         ' are compared as well as dates.
                         edit.UpdateTransBtn.PerformClick()
                         Assert.True(edit.Visible)
                         messages.AddRange(d.Messages)
                         edit.CancelBtn.PerformClick()
                     End Sub)
            Forms.TransEditFrm.ShowDialog()
        End Using
        Assert.Equal({"Даты транзакции не выбраны.", "Дата транзакции 'с' больше даты транзакции 'по'.",
                      "Выберите должность", "Дата транзакции 'с' больше даты транзакции 'по'."}, messages)
        ' All four refusals left the stored shift unchanged.
        Assert.Equal(before, Db.Scalar("SELECT InDate || OutDate || TotalCost || ifnull(chadd, '') FROM Transactions WHERE tid = " & EditedTransId))
    End Sub

    ' ---------------------------------------------------------------- J14 reports

    ''' <summary>Иванов and Сидоров (Кассир, 100), Петров (Охранник, 50); shifts across the edges of
    ''' the period 2 March (from) to 5 March (till, not included): inside are Иванов 2nd 8 h, Сидоров
    ''' 3rd 4 h and Петров 4th 8 h (into the 5th).</summary>
    Private Shared Function ShiftsAcrossThePeriod() As Long()
        Db.Fresh()
        Dim ivanov As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        Dim petrov As Long = Db.AddUser("Петров", "2", "Охранник", 50)
        Dim sidorov As Long = Db.AddUser("Сидоров", "3", "Кассир", 100)
        ' Starts on the 1st, before the from day, so it stays out even though it ends on the 2nd.
        Db.AddShift(ivanov, #3/1/2026 8:00:00 PM#, #3/2/2026 4:00:00 AM#, 100)  ' begins the day before
        Db.AddShift(ivanov, #3/2/2026 8:00:00 AM#, #3/2/2026 4:00:00 PM#, 100)
        Db.AddShift(sidorov, #3/3/2026 10:00:00 AM#, #3/3/2026 2:00:00 PM#, 100)
        ' Starts on the 4th and ends on the 5th; it counts because it began inside the period.
        Db.AddShift(petrov, #3/4/2026 10:00:00 PM#, #3/5/2026 6:00:00 AM#, 50)
        ' Starts on the till day, which the period does not include.
        Db.AddShift(petrov, #3/5/2026 8:00:00 AM#, #3/5/2026 12:00:00 PM#, 50)  ' on the till day
        Return {ivanov, petrov, sidorov}
    End Function

    Private Shared Function Footer(ByVal rep As MiniPunch.ReportsViewFrm, ByVal col As DevExpress.XtraGrid.Columns.GridColumn) As String
        ' Calls the grid's non-public FooterText for the column by reflection and returns the
        ' footer as shown, such as 'Сумма=20' below.
        Return CStr(GetType(DevExpress.XtraGrid.GridControl).GetMethod("FooterText", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(rep.RepGrd, {col}))
    End Function

    <Fact>
    Public Sub ReportOfAllShiftsOfThePeriodWithTotals()
        ShiftsAcrossThePeriod()
        Dim rows As String = Nothing, totals As String = Nothing
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            d.OnForm(Sub(f)
                         Dim params As MiniPunch.RepsParamFrm = DirectCast(f, MiniPunch.RepsParamFrm)
                         Type(params.SelDateFromPK, #3/2/2026#)
                         Type(params.SelDateTillPK, #3/5/2026#)
                         ' "Все" is ticked for employees and jobs when the window opens.
                         Assert.True(params.AllUsersCh.Checked AndAlso params.AllJobsCh.Checked)
                         ' The report window opens inside this click and takes the second action.
                         params.ShowRepBtn.PerformClick()
                         ' Made active again after the report closes, so that its close button
                         ' takes effect.
                         Dialogs.Activate(params)
                         params.CloseBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         Dim rep As MiniPunch.ReportsViewFrm = DirectCast(f, MiniPunch.ReportsViewFrm)
                         rows = String.Join(",", rep.AllTransRepBindingSource.Cast(Of DataRowView)().Select(
                                            Function(r) String.Format("{0}/{1}/{2}/{3}", r("name"), r("JobTitle"), r("TotalHours"), r("totalcost"))))
                         totals = Footer(rep, rep.colTotalHours) & " " & Footer(rep, rep.colTotalCost)
                         rep.CloseBtn.PerformClick()
                     End Sub)
            main.RepsBtn.PerformClick()
            Assert.Empty(d.Messages)
        End Using
        ' Rows in shift order: 8 h at 100 is 800, 4 h at 100 is 400, and 8 h at 50 is 400.
        Assert.Equal("Иванов/Кассир/8/800,Сидоров/Кассир/4/400,Петров/Охранник/8/400", rows)
        ' The footers sum their columns: 8 + 4 + 8 = 20 hours and 800 + 400 + 400 = 1600.
        Assert.Equal("Сумма=20 Сумма=1600", totals)
    End Sub

    <Fact>
    Public Sub ReportOfOneEmployeeOrOneJob()
        Dim ids As Long() = ShiftsAcrossThePeriod()
        Dim reports As New List(Of String)
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim params As MiniPunch.RepsParamFrm = DirectCast(f, MiniPunch.RepsParamFrm)
                         Type(params.SelDateFromPK, #3/2/2026#)
                         Type(params.SelDateTillPK, #3/5/2026#)
                         ' Unticking the all-employees box lets the single employee chosen next
                         ' bound the report.
                         params.AllUsersCh.Checked = False
                         Type(params.SelUserPK, ids(1))
                         ' Only the second employee's shift on the 4th lies inside the period.
                         params.ShowRepBtn.PerformClick()
                         Dialogs.Activate(params)
                         params.AllUsersCh.Checked = True
                         params.AllJobsCh.Checked = False
                         ' The job is chosen by its key; the two shifts held under it remain, and
                         ' the other job's shift is left out.
                         Type(params.SelJobPK, params.PunchDataSet.Jobs.Select("JobTitle = 'Кассир'")(0)("JobID"))
                         params.ShowRepBtn.PerformClick()
                         Dialogs.Activate(params)
                         params.CloseBtn.PerformClick()
                     End Sub)
            ' One report-view action for each of the two ShowRepBtn clicks.
            For i As Integer = 1 To 2
                d.OnForm(Sub(f)
                             Dim rep As MiniPunch.ReportsViewFrm = DirectCast(f, MiniPunch.ReportsViewFrm)
                             reports.Add(Shown(rep.AllTransRepBindingSource))
                             rep.CloseBtn.PerformClick()
                         End Sub)
            Next
            Forms.RepsParamFrm.ShowDialog()
            Assert.Empty(d.Messages)
        End Using
        Assert.Equal({"Петров4", "Иванов2,Сидоров3"}, reports)
    End Sub

    <Fact>
    Public Sub ReportParametersAreAskedForInOrder()
        Dim ids As Long() = ShiftsAcrossThePeriod()
        Dim opened As Integer
        Dim messages As New List(Of String)
        Using d As New Dialogs()
            d.OnForm(Sub(f)
                         Dim params As MiniPunch.RepsParamFrm = DirectCast(f, MiniPunch.RepsParamFrm)
                         ' Nothing is set, so the from date is asked for first.
                         params.ShowRepBtn.PerformClick()
                         Type(params.SelDateFromPK, #3/2/2026#)
                         params.ShowRepBtn.PerformClick()
                         Type(params.SelDateTillPK, #3/5/2026#)
                         ' Both dates are set, but employees are no longer all and none is chosen.
                         params.AllUsersCh.Checked = False
                         params.ShowRepBtn.PerformClick()
                         Type(params.SelUserPK, ids(0))
                         ' An employee is chosen, and jobs are unticked with none chosen.
                         params.AllJobsCh.Checked = False
                         params.ShowRepBtn.PerformClick()
                         ' Taken before the final click, whose success adds no message.
                         messages.AddRange(d.Messages)
                         Type(params.SelJobPK, params.PunchDataSet.Jobs.Rows(0)("JobID"))
                         ' Every parameter is now set, so this is the only click that opens a
                         ' report.
                         params.ShowRepBtn.PerformClick()
                         Dialogs.Activate(params)
                         params.CloseBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         opened += 1
                         f.Close()
                     End Sub)
            Forms.RepsParamFrm.ShowDialog()
        End Using
        Assert.Equal({"Выберите дату с:", "Выберите дату по:", "Выберите сотрудника.", "Выберите должность."}, messages)
        ' Of the five clicks, only the last opened a report window.
        Assert.Equal(1, opened)
    End Sub

    ' ---------------------------------------------------------------- J17 Russian preview texts

    <Fact>
    Public Sub ReportPrintPreviewSpeaksRussianAndTurnsPages()
        Db.Fresh()
        Dim id As Long = Db.AddUser("Иванов", "1", "Кассир", 100)
        ' Eighty five-minute shifts, one every ten minutes from 08:00, the last starting at 21:10,
        ' all on the 2nd.
        For i As Integer = 0 To 79
            Db.AddShift(id, #3/2/2026 8:00:00 AM#.AddMinutes(i * 10), #3/2/2026 8:00:00 AM#.AddMinutes(i * 10 + 5), 100)
        Next
        Dim captions As New List(Of String)
        Dim pages As Integer
        Using d As New Dialogs()
            Dim main As MiniPunch.MainFrm = Admin(d)
            d.OnForm(Sub(f)
                         Dim params As MiniPunch.RepsParamFrm = DirectCast(f, MiniPunch.RepsParamFrm)
                         Type(params.SelDateFromPK, #3/2/2026#)
                         ' A till bound on the 3rd covers the whole of the 2nd.
                         Type(params.SelDateTillPK, #3/3/2026#)
                         params.ShowRepBtn.PerformClick()
                         Dialogs.Activate(params)
                         params.CloseBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         Dim rep As MiniPunch.ReportsViewFrm = DirectCast(f, MiniPunch.ReportsViewFrm)
                         ' Opens the print preview, which takes the third action.
                         rep.PrintBtn.PerformClick()
                         Dialogs.Activate(rep)
                         rep.CloseBtn.PerformClick()
                     End Sub)
            d.OnForm(Sub(f)
                         ' Finds a control by name at any depth; Single fails unless exactly one
                         ' control matches.
                         Dim c = Function(name As String) f.Controls.Find(name, True).Single()
                         pages = DirectCast(f, DevExpress.XtraPrinting.GridPrintPreviewForm).PageCount
                         captions.AddRange({c("FirstPageBtn").Text, c("PreviousPageBtn").Text, c("NextPageBtn").Text,
                                            c("LastPageBtn").Text, c("CloseBtn").Text, c("PageLbl").Text})
                         ' Turning the page moves the label to the second of two pages.
                         DirectCast(c("NextPageBtn"), Button).PerformClick()
                         captions.Add(c("PageLbl").Text)
                         DirectCast(c("CloseBtn"), Button).PerformClick()
                     End Sub)
            main.RepsBtn.PerformClick()
            Assert.Empty(d.Messages)
        End Using
        ' The eighty rows fill two pages.
        Assert.Equal(2, pages)
        Assert.Equal({"Первая страница", "Предыдущая страница", "Следующая страница", "Последняя страница", "Закрыть просмотр",
                      "Страница 1 из 2", "Страница 2 из 2"}, captions)
    End Sub
End Class
