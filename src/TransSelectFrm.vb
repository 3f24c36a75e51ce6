' A search form for transaction report rows. On load it fills the users table. The search button
' builds a filter on AllTransRepBindingSource from whichever of the user, from-date and till-date
' pickers hold a value, then refills AllTransRep. Each "None" button clears one picker, which
' drops that criterion from the next search. Choosing a row, by button or by double-click, stores
' its tid in EditedTransId and then opens TransEditFrm as a modal dialog.
Imports DevExpress.XtraGrid.Columns

Public Class TransSelectFrm

    Private Sub TransSelectFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' TopMost is only ever switched on here, never off; an unset AlwaysOnTop leaves the form's
        ' designer setting as it is.
        If AlwaysOnTop Then
            Me.TopMost = True
        End If

        Me.UsersTableAdapter.Fill(Me.PunchDataSet.users)


    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()

    End Sub

    Private Sub SearchUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchUserBtn.Click

        ' SearchMode records which pickers are set: 1 to 4 include a user, 5 to 7 use dates only,
        ' and 0 means none is set. For example, a user and a till date with no from date gives 3.
        Dim SearchMode As Integer
        If SelUserPK.EditValue Is Nothing Then

            If SelDateFromPK.EditValue Is Nothing Then

                If SelTillPK.EditValue Is Nothing Then

                    SearchMode = 0

                Else

                    SearchMode = 5

                End If

            Else

                If SelTillPK.EditValue Is Nothing Then

                    SearchMode = 6

                Else

                    SearchMode = 7

                End If

            End If

        Else

            If SelDateFromPK.EditValue Is Nothing Then

                If SelTillPK.EditValue Is Nothing Then

                    SearchMode = 1

                Else

                    SearchMode = 3

                End If

            Else

                If SelTillPK.EditValue Is Nothing Then

                    SearchMode = 2

                Else

                    SearchMode = 4

                End If

            End If

        End If

        Select Case SearchMode

            Case 0

                ' With no criterion the handler returns before the refill, so the earlier filter
                ' and the rows already loaded stay as they were.
                MsgBox("Задайте хотябы 1 критерий поиска.")

                Exit Sub

            Case 1

                ' Select by user

                Me.AllTransRepBindingSource.Filter = "UserId = " & Me.SelUserPK.EditValue

            Case 2

                ' Select by user and FROM date

                Me.AllTransRepBindingSource.Filter = "UserId = " & Me.SelUserPK.EditValue & " AND InDate >='" & Me.SelDateFromPK.DateTime & "' AND OutDate >='" & Me.SelDateFromPK.DateTime & "'"

            Case 3

                ' Select by user and TILL date

                Me.AllTransRepBindingSource.Filter = "UserId = " & Me.SelUserPK.EditValue & " AND InDate <='" & Me.SelTillPK.DateTime & "' AND OutDate <='" & Me.SelTillPK.DateTime & "'"

            Case 4

                ' Select by user and FROM and TILL date
                Me.AllTransRepBindingSource.Filter = "UserId = " & Me.SelUserPK.EditValue & " AND InDate <='" & Me.SelTillPK.EditValue & "'" & " AND OutDate <='" & Me.SelTillPK.EditValue & "'" & " AND InDate >='" & Me.SelDateFromPK.EditValue & "'" & " AND OutDate >='" & Me.SelDateFromPK.EditValue & "'"

            Case 5

                ' Select by TILL date
                Me.AllTransRepBindingSource.Filter = "InDate <='" & Me.SelTillPK.DateTime & "'" & " AND OutDate <='" & Me.SelTillPK.DateTime & "'"

            Case 6

                ' Select by FROM date

                Me.AllTransRepBindingSource.Filter = "InDate >='" & Me.SelDateFromPK.DateTime & "'" & " AND OutDate >='" & Me.SelDateFromPK.DateTime & "'"

            Case 7

                ' Select by FROM AND TILL date
                Me.AllTransRepBindingSource.Filter = "InDate <='" & Me.SelTillPK.EditValue & "'" & " AND OutDate <='" & Me.SelTillPK.EditValue & "'" & " AND InDate >='" & Me.SelDateFromPK.EditValue & "'" & " AND OutDate >='" & Me.SelDateFromPK.EditValue & "'"

        End Select

        ' Fill runs after the filter is set. The filter lives on the binding source, so the grid
        ' shows only the loaded rows that match it.
        Me.AllTransRepTableAdapter.Fill(Me.PunchDataSet.AllTransRep)

    End Sub

    Private Sub PickUserNoneBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PickUserNoneBtn.Click

        ' Setting EditValue to Nothing is what the SearchMode checks test, so the user criterion
        ' is left out of the next search.
        SelUserPK.EditValue = Nothing

    End Sub

    Private Sub SelFromNoneBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelFromNoneBtn.Click

        SelDateFromPK.EditValue = Nothing

    End Sub

    Private Sub SelTillNoneBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelTillNoneBtn.Click

        SelTillPK.EditValue = Nothing

    End Sub

    Private Sub SelTransButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelTransButton.Click

        ' When no row passes the filter there is no focused row to read, so nothing opens.
        If (AllTransRepBindingSource.Count = 0) Then
            Exit Sub
        End If

        ' EditedTransId is assigned before the dialog opens. ShowDialog does not return until
        ' TransEditFrm closes.
        EditedTransId = GridView1.GetFocusedDataRow.Item("tid")


        TransEditFrm.ShowDialog()

    End Sub

    Private Sub TransGrd_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TransGrd.DoubleClick
        ' A double-click reuses the button handler, so it gets the same empty-result guard.
        SelTransButton_Click(sender,e)
    End Sub
End Class
