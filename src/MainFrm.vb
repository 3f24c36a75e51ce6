' Main window that fills PunchDataSet's CurrentView table, which the grid shows, and routes its
' buttons to modal dialogs, a refresh and an Excel export. Loading and refreshing make the same
' Fill call, passing the current moment as both date arguments. Closing this form, whichever way,
' brings LoginFrm back.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views

Public Class MainFrm

    Private Sub UsersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UsersBtn.Click
        SetUsersFrm.ShowDialog()
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Close()
    End Sub

    Private Sub MainFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        LoginFrm.Show()
    End Sub

    Private Sub MainFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The bonus skins assembly is registered first, so the skin manager can offer and apply
        ' those skins.
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
        'Загрузка информации
        CurrentViewTableAdapter.Fill(PunchDataSet.CurrentView, Date.Now, Date.Now)
        If AlwaysOnTop Then Me.TopMost = True
    End Sub

    Private Sub SetsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetsBtn.Click
        SettingsFrm.ShowDialog()
    End Sub

    Private Sub AboutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBtn.Click
        AboutFrm.ShowDialog()
    End Sub

    Private Sub ExportExcelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportExcelBtn.Click
        ' Any dialog result other than OK ends the handler without writing a file.
        If Not (ExportDlg.ShowDialog() = Windows.Forms.DialogResult.OK) Then Exit Sub
        GridControl1.ExportToXls(ExportDlg.FileName)
    End Sub

    Private Sub RefreshBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshBtn.Click
        ' This repeats the Fill call from loading, so it reloads CurrentView with the refresh time
        ' as both dates.
        CurrentViewTableAdapter.Fill(PunchDataSet.CurrentView, Date.Now, Date.Now)
    End Sub

    Private Sub RepsBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RepsBtn.Click
        RepsParamFrm.ShowDialog()
    End Sub
End Class
