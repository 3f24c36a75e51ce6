''' <summary>
''' The report chosen in RepsParamFrm: the shifts of ParDateFrom to ParDateTill for ParUserId and
''' ParJobId, where 0 stands for all employees or all jobs.
''' </summary>
Public Class ReportsViewFrm

    Private Sub ReportsViewFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AlwaysOnTop Then Me.TopMost = True
        AllTransRepTableAdapter.FillByParams(PunchDataSet.AllTransRep, ParDateFrom, ParDateTill, ParUserId, ParJobId)
    End Sub

    Private Sub PrintBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintBtn.Click
        RepGrd.ShowPrintPreview()
    End Sub

    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub
End Class
