''' <summary>
''' Settings window that loads the Settings table into the dataset when it opens and writes edits
''' back on Save. It also deletes closed time records in a chosen date range from the Transactions
''' table, using its own OleDb connection rather than the dataset. Two buttons open other dialogs
''' modally.
''' </summary>
Public Class SettingsFrm

    Private Sub SettingsFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.SettingsTableAdapter.Fill(Me.PunchDataSet.Settings)

        If GlobalMod.AlwaysOnTop = True Then Me.TopMost = True
    End Sub
    Private Sub SaveBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveBtn.Click
        ' Validate and EndEdit push pending control edits into the bound row first; without them
        ' the last typed value would be missing from the table that Update saves.
        Me.Validate()
        Me.SettingsBindingSource.EndEdit()
        Me.SettingsTableAdapter.Update(Me.PunchDataSet.Settings)
        Me.Close()
    End Sub

    Private Sub ClearDBBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearDBBtn.Click
        If ClearFromPK.EditValue Is Nothing Or ClearTillPK.EditValue Is Nothing Then
            MsgBox("Даты очистки не выбраны.")
            Exit Sub
        End If
        ' Equal dates pass, so a single day can be chosen.
        If ClearFromPK.EditValue > ClearTillPK.EditValue Then
            MsgBox("Дата очистки 'с' больше даты очистки 'по'.")
            Exit Sub
        End If
        If MsgBox("Данная операция приведёт к уничтожению данных о рабочем времени из базы данных ! Продолжить ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        Dim mycmd As New OleDb.OleDbCommand
        Dim mycnn As New OleDb.OleDbConnection
        mycnn.ConnectionString = My.Settings.GlobalCnn
        mycmd.Connection = mycnn
        mycmd.CommandType = CommandType.Text
        ' Dates become month/day/year literals at midnight. A row is deleted only if it is closed,
        ' its InDate is at or after midnight of the From day, and its OutDate is at or before
        ' midnight of the Till day. A record ending later on the Till day is therefore kept.
        mycmd.CommandText = "DELETE FROM Transactions WHERE (Transactions.InDate >= #" & Month(ClearFromPK.EditValue) & "/" & DateAndTime.Day(ClearFromPK.EditValue) & "/" & Year(ClearFromPK.EditValue) & " 0:00:00#) And (Transactions.OutDate <= #" & Month(ClearTillPK.EditValue) & "/" & DateAndTime.Day(ClearTillPK.EditValue) & "/" & Year(ClearTillPK.EditValue) & " 0:00:00#) AND (Transactions.TransClosed = true)"
        mycnn.Open()
        mycmd.ExecuteNonQuery()
        mycnn.Close()
        MsgBox("Данные за выбранный период удалены.")
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub PssManBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PssManBtn.Click
        ' ShowDialog blocks this form until the password dialog closes.
        ChgPssFrm.ShowDialog()
    End Sub

    Private Sub TransEditBtn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TransEditBtn.Click
        TransSelectFrm.ShowDialog()
    End Sub
End Class
