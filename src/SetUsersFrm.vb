''' <summary>
''' Manages the user list for the PunchDataSet users table. On load it fills the Jobs and users
''' tables and reads the adminregusers setting into AdminRegUsers, which decides whether RegUserBtn
''' shows, whether Space registers a user, and whether a grid double-click opens registration or
''' editing. Adding and editing both open EditUserFrm, told apart by the shared UserAddMode flag and
''' EditedUserId. Registration hands the focused id to UserRegFrm through CurrentUserId. Keyboard
''' shortcuts call the same handlers as the buttons.
''' </summary>
Public Class SetUsersFrm

    Private AdminRegUsers As Boolean

    Private Sub SetUsersFrm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    Private Sub SetUsersFrm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            ' Space is honoured only when registration is enabled, matching the hidden button,
            ' while Delete still goes through the confirmation prompt inside its handler.
            Case Keys.Space
                If AdminRegUsers Then RegUserBtn_Click(sender, e)
            Case Keys.Delete
                DelUserBtn_Click(sender, e)
            Case Keys.Add
                AddUserBtn_Click(sender, e)
            Case Keys.Multiply
                EditUserBtn_Click(sender, e)
        End Select
    End Sub

    Private Sub SetUsersFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly( _
   GetType(DevExpress.UserSkins.BonusSkins).Assembly)
        If AlwaysOnTop Then Me.TopMost = True
        Me.JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)
        Me.UsersTableAdapter.Fill(Me.PunchDataSet.users)

        ' The setting is read only when the form loads, so a change made while the form is open
        ' takes effect the next time it loads.
        AdminRegUsers = CBool(GetDBValue("Settings", "adminregusers", ""))
        If Not AdminRegUsers Then
            Me.RegUserBtn.Visible = False
        End If
    End Sub

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
    End Sub

    Private Sub EditUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditUserBtn.Click
        ' If the focused cell holds Nothing, CInt yields 0 and the next line exits without opening
        ' the editor.
        EditedUserId = CInt(Me.GridView1.GetFocusedRowCellValue("id"))
        If EditedUserId = 0 Then Exit Sub
        UserAddMode = False
        My.Forms.EditUserFrm.ShowDialog()
    End Sub

    Private Sub UsersGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersGrid.DoubleClick
        If Not AdminRegUsers Then
            EditUserBtn_Click(sender, e)
        Else
            RegUserBtn_Click(sender, e)
        End If

    End Sub

    Private Sub AddUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddUserBtn.Click
        UserAddMode = True
        My.Forms.EditUserFrm.ShowDialog()
    End Sub

    Private Sub DelUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DelUserBtn.Click
        If UsersBindingSource.Count = 0 Then
            Exit Sub
        End If
        If MsgBox("Удалить пользователя ?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub
        ' Deletion goes ahead only when the Transactions lookup for this id comes back empty. The
        ' row is then removed through the binding source and the adapter writes the deletion to
        ' the database; a user with any transactions is kept.
        If GetDBValue("Transactions", "userid", "WHERE UserId = " & Me.GridView1.GetFocusedRowCellValue("id")).ToString = "" Then
            UsersBindingSource.RemoveCurrent()
            Me.UsersTableAdapter.Update(Me.PunchDataSet.users)
        Else
            MsgBox("Пользователь работал с системе. Удаление отменено")
        End If
    End Sub

    Private Sub RegUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegUserBtn.Click
        Dim id As Long
        id = CLng(Me.GridView1.GetFocusedRowCellValue("id"))
        ' An id of 0 means no usable row is focused, so CurrentUserId keeps its previous value.
        If id = 0 Then Exit Sub
        CurrentUserId = id
        My.Forms.UserRegFrm.ShowDialog()
    End Sub

    Private Sub UsersGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UsersGrid.Click

    End Sub

    Private Sub SearchUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchUserBtn.Click
        If SearchTxt.Text = "" Then
            UsersBindingSource.Filter = ""
        Else
            ' Apostrophes are doubled so the text stays a valid literal in the filter expression,
            ' e.g. O'Neil becomes O''Neil and matches names or codes starting with O'Neil.
            Dim searchText As String = SearchTxt.Text.Replace("'", "''")
            UsersBindingSource.Filter = "name like '" & searchText & "%' OR code like '" & searchText & "%'"
        End If

    End Sub

    Private Sub SearchTxt_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SearchTxt.EditValueChanged

    End Sub

    Private Sub SearchTxt_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTxt.GotFocus
        ' While the search box has focus, Enter clicks SearchUserBtn; LostFocus clears this so
        ' Enter does nothing elsewhere on the form.
        Me.AcceptButton = Me.SearchUserBtn
    End Sub

    Private Sub SearchTxt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles SearchTxt.LostFocus
        Me.AcceptButton = Nothing
    End Sub

    Private Sub ExportUsersBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportUsersBtn.Click
        If ExportDlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
        ' Writes the grid's current contents to the file chosen in the dialog.
        Me.UsersGrid.ExportToXls(ExportDlg.FileName)
    End Sub
End Class
