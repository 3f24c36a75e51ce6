''' <summary>
''' Maintains the Jobs table through a grid bound to PunchDataSet.Jobs, which JobsTableAdapter loads
''' on open and writes back to the database. Adding inserts a placeholder job directly and then
''' reloads the grid. Edits are saved when the grid is validated and again when the window is
''' closed. Deleting removes the focused job only after two lookups find no linked users and no
''' linked transactions. Each save path shows a fixed message for error number 5 and otherwise shows
''' the error number and description.
''' </summary>
Public Class EditJobsFrm

    Private Sub EditJobsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)

        'Load Stays on Top Property
        If AlwaysOnTop = True Then
            ' Keeps this window above others when the shared AlwaysOnTop setting is True.
            TopMost = True
        End If
    End Sub

    Private Sub AddJobBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddJobBtn.Click

        ' Добавим новую запись
        On Error GoTo Err_addRecord:

        ' Inserts straight into the database, so the dataset does not hold the new row until the
        ' Fill below reloads it.
        JobsTableAdapter.Insert("Новая должность", 0)
        ' Saves pending grid edits before Fill reloads the table, so reloading does not discard
        ' them.
        JobsTableAdapter.Update(Me.PunchDataSet.Jobs)
        JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)
        JobsGrd.RefreshDataSource()
        Exit Sub

Err_addRecord:
        ' Обрабатываем ошибку при обновлении таблицы Jobs
        If Err.Number = 5 Then
            MsgBox("Должность с названием 'Новая должность' уже существует.")
        Else
            MsgBox(Err.Number & " - " & Err.Description)
        End If

    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click

        ' Закрытие окна и сохранение данных
        On Error GoTo Err_closeRecord:

        ' Saves before closing, so a failed save skips Close and the window stays open with the
        ' edits kept.
        JobsTableAdapter.Update(Me.PunchDataSet.Jobs)
        Me.Close()
        Exit Sub

Err_closeRecord:
        ' Обрабатываем ошибку при обновлении таблицы Jobs
        If Err.Number = 5 Then
            MsgBox("Должность с таким названием  уже существует или введена пустая строка.")
        Else
            MsgBox(Err.Number & " - " & Err.Description)
        End If

    End Sub

    Private Sub DelJobBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelJobBtn.Click

        Dim ans As MsgBoxResult 'Ответ
        Dim sQuery As String    'Запрос

        Dim sId As String       ' Код записи

        '0. Проверяем: Если записей в БД нет, то отменяем удаление
        ' ------------------------------------------------------
        If JobsBindingSource.Count = 0 Then
            Exit Sub
        End If


        '1. Спросим, точно ли надо удалить запись.
        ' ------------------------------------------------------
        ans = MsgBox("Удалить должность ?", MsgBoxStyle.YesNo)
        ' Если ответ НЕТ, то выходим
        If ans <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        '2. Проверяем связанные записи.
        ' ------------------------------------------------------
        sId = GridView1.GetFocusedDataRow().Item("JobID").ToString

        '2.1 Проверка связанных записей в таблице Персонал(users)
        sQuery = "WHERE JobID = " & sId
        ' Treats an empty string result as meaning no user has this job.
        If GetDBValue("users", "JobID", sQuery).ToString <> "" Then
            MsgBox("Есть персонал с данной должностью. Удаление отменено.")
            Exit Sub
        End If


        '2.4 Проверка связанных записей в таблице Транзакции(РАБОТА)(Transactions)
        sQuery = "WHERE Jobs.JobID = " & sId
        ' The join links transactions to jobs through users, so one transaction by any user
        ' holding this job blocks the delete.
        If GetDBValue("Transactions INNER JOIN (Jobs INNER JOIN users ON Jobs.JobID = users.JobID) ON Transactions.UserId = users.id ", "Jobs.JobID", sQuery).ToString = "" Then
            ' Marks the row deleted in the dataset; the Update that follows sends the delete to
            ' the database.
            JobsBindingSource.RemoveCurrent()
            JobsTableAdapter.Update(Me.PunchDataSet.Jobs)
        Else
            MsgBox("Есть данные о работе персонала с данной должностью. Удаление отменено.")
            Exit Sub
        End If


    End Sub

    Private Sub JobsGrd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JobsGrd.Click

    End Sub

    Private Sub JobsGrd_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles JobsGrd.Validated

        ' Сохранение данных
        On Error GoTo Err_changeRecord:

        ' Runs when the grid loses focus after validation, saving cell edits as they are made.
        JobsTableAdapter.Update(Me.PunchDataSet.Jobs)
        Exit Sub

Err_changeRecord:
        ' Обрабатываем ошибку при обновлении таблицы Jobs
        If Err.Number = 5 Then
            MsgBox("Должность с таким названием  уже существует или введена пустая строка.")
        Else
            MsgBox(Err.Number & " - " & Err.Description)
        End If

    End Sub
End Class
