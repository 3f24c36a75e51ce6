' A form for adding a user or editing an existing one, with AlwaysOnTop, UserAddMode and
' EditedUserId read from shared state on load. In edit mode only the row with EditedUserId is
' loaded; otherwise the users table is cleared and one blank, active row is added. Saving checks
' the required fields and CheckCodeUnique, writes the row, then refills SetUsersFrm's users table
' and grid.
Imports System.Data.OleDb
Public Class EditUserFrm
    Private Sub EditUserFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)

        If AlwaysOnTop = True Then Me.TopMost = True
        If UserAddMode = False Then
            Me.UsersTableAdapter.FillByUID(Me.PunchDataSet.users, EditedUserId)
        Else
            ' Mono's BindingSource.AddNew keeps the position on a row left from an earlier use of this form.
            Me.PunchDataSet.users.Clear()
            Me.UsersBindingSource.AddNew()
            Me.ActiveCh.Checked = True
        End If
    End Sub

    Private Sub SaveUserBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveUserBtn.Click
        If UserNameTxt.Text = "" Then
            MsgBox("Введите имя")
            UserNameTxt.Focus()
            Exit Sub
        ElseIf CodeTxt.Text = "" Then
            MsgBox("Введите код")
            CodeTxt.Focus()
            Exit Sub
        ElseIf IsDBNull(JobTxt.EditValue) = True Then
            MsgBox("Выберите должность")
            JobTxt.Focus()
            Exit Sub
        ElseIf Me.CheckCodeUnique(CodeTxt.Text, CType(UserIdLab.Text, Int64)) = False Then
            MsgBox("Такой код уже существует")
            Exit Sub
        End If

        Me.Validate()
        ' EndEdit commits the bound row so that Update writes the last edited values.
        Me.UsersBindingSource.EndEdit()
        Me.UsersTableAdapter.Update(Me.PunchDataSet.users)
        Me.Close()
        ' Refilling the list form makes it show the saved row.
        My.Forms.SetUsersFrm.UsersTableAdapter.Fill(My.Forms.SetUsersFrm.PunchDataSet.users)
        My.Forms.SetUsersFrm.UsersGrid.RefreshDataSource()
    End Sub

    Public Function CheckCodeUnique(ByVal cCode As String, ByVal cId As Int64) As Boolean
        Dim RetBl As Boolean = True
        Dim sqlCm As OleDbCommand
        Dim Cnn As OleDbConnection
        Dim sqlRdr As OleDbDataReader

        sqlCm = New OleDbCommand()
        Cnn = New OleDbConnection()

        Cnn.ConnectionString = My.Settings.GlobalCnn
        sqlCm.Connection = Cnn
        sqlCm.CommandType = CommandType.Text

        ' Excluding the user's own id lets user 5 keep code "12" on resave while other rows still
        ' count as clashes.
        sqlCm.CommandText = "SELECT count(id) FROM USERS WHERE code = ? AND id <> " & cId
        sqlCm.Parameters.AddWithValue("@code", cCode)
        Cnn.Open()

        sqlRdr = sqlCm.ExecuteReader
        sqlRdr.Read()

        If sqlRdr.GetValue(0) <> 0 Then
            RetBl = False
        End If
        sqlRdr.Close()
        Cnn.Close()
        ' A code equal to the PPP value in Settings is also rejected; quotes are doubled for the
        ' SQL literal.
        If GetDBValue("Settings", "PPP", "WHERE PPP = '" & Replace(cCode, "'", "''") & "'") <> "" Then
            RetBl = False
        End If

        Return RetBl
    End Function

    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.UsersBindingSource.CancelEdit()
        Me.Close()
    End Sub

    Private Sub SelJobBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelJobBtn.Click
        My.Forms.EditJobsFrm.ShowDialog()
        Me.JobsTableAdapter.GetData()
        ' Refilling lets jobs changed in the dialog appear in the job picker.
        Me.JobsTableAdapter.Fill(Me.PunchDataSet.Jobs)
    End Sub

End Class
