''' <summary>
''' Collects report parameters and opens the report viewer. On load, the form fills the Jobs and
''' users tables of PunchDataSet. The two "all" checkboxes each clear and disable their matching
''' picker. The show button checks that both dates are set and that any enabled picker has a value.
''' It then writes the choices into the shared Par variables and opens ReportsViewFrm modally.
''' </summary>
Public Class RepsParamFrm
    Private Sub CloseBtn_Click(sender As System.Object, e As System.EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub

    Private Sub RepsParamFrm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        If AlwaysOnTop = True Then Me.TopMost = True

        ' Filling these tables gives the job and user pickers their rows to choose from.
        JobsTableAdapter.Fill(PunchDataSet.Jobs)
        UsersTableAdapter.Fill(PunchDataSet.users)

    End Sub

    Private Sub AllUsersCh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AllUsersCh.CheckedChanged

        If AllUsersCh.CheckState = CheckState.Checked Then
            ' Clearing and disabling the picker drops any stale choice, and ShowRepBtn_Click then
            ' skips its empty-value check.
            SelUserPK.EditValue = Nothing
            SelUserPK.Enabled = False
        Else
            SelUserPK.Enabled = True
        End If

    End Sub

    Private Sub AllJobsCh_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles AllJobsCh.CheckedChanged

        If AllJobsCh.CheckState = CheckState.Checked Then
            SelJobPK.EditValue = Nothing
            SelJobPK.Enabled = False
        Else
            SelJobPK.Enabled = True
        End If

    End Sub
    
    Private Sub ShowRepBtn_Click(sender As System.Object, e As System.EventArgs) Handles ShowRepBtn.Click

        If SelDateFromPK.EditValue = Nothing Then
            MsgBox("Выберите дату с:")
            SelDateFromPK.Focus()
            Exit Sub
        End If


        If SelDateTillPK.EditValue = Nothing Then
            MsgBox("Выберите дату по:")
            SelDateTillPK.Focus()
            Exit Sub
        End If

        ' Only an enabled picker must hold a value; a disabled one means its "all" box is checked.
        If SelUserPK.Enabled = True Then
            If SelUserPK.EditValue Is Nothing Then
                MsgBox("Выберите сотрудника.")
                SelUserPK.Focus()
                Exit Sub
            End If
        End If

        If SelJobPK.Enabled = True Then
            If SelJobPK.EditValue Is Nothing Then
                MsgBox("Выберите должность.")
                SelJobPK.Focus()
                Exit Sub
            End If
        End If

        ParDateFrom = SelDateFromPK.EditValue
        ParDateTill = SelDateTillPK.EditValue

        ' With the "all" box checked, the parameter gets False instead of a selected value.
        If AllUsersCh.Checked = True Then
            ParUserId = False
        Else
            ParUserId = SelUserPK.EditValue
        End If

        If AllJobsCh.Checked = True Then
            ParJobId = False
        Else
            ParJobId = SelJobPK.EditValue
        End If

        ' The Par values must be set before this call, because the viewer opens modally and this
        ' handler waits until it closes.
        ReportsViewFrm.ShowDialog()


    End Sub
End Class
