' Handles code-based sign-in. On load it sets up the DevExpress look-and-feel and localization,
' opens the database through ConnectDB and reads two settings into shared flags, then warns if the
' password in Settings is still the default. OKBtn_Click first compares the typed code with the
' Settings password, which opens MainFrm. Otherwise it looks the code up in USERS, which sets
' CurrentUserId and opens UserRegFrm modally. The on-screen digit buttons type into LoginTxt by
' focusing it and sending keystrokes, and Minimize2Btn decides what the exit button does.
Imports DevExpress.LookAndFeel
Imports DevExpress.Skins
Imports DevExpress.UserSkins
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Filtering
Imports DevExpress.XtraEditors

Public Class LoginFrm
    Private Sub LoginFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DevExpress.Skins.SkinManager.Default.RegisterAssembly(GetType(DevExpress.UserSkins.BonusSkins).Assembly)
        DevExpress.XtraGrid.Localization.GridLocalizer.Active = New DevXLocalCls
        DevExpress.XtraPrinting.Localization.PreviewLocalizer.Active = New DevXLocalPrintCls

        ' ConnectDB runs before the GetDBValue reads, and the two flags stored here stay in shared
        ' variables that other handlers read later.
        ConnectDB()
        AlwaysOnTop = GetDBValue("Settings", "AlwaysOnTop", "")
        If AlwaysOnTop = True Then Me.TopMost = True

        ' ExitBtn_Click checks the same flag, so the caption set here matches what the button will
        ' actually do.
        Minimize2Btn = GetDBValue("Settings", "ExitButtonExit", "")
        If Minimize2Btn = True Then ExitBtn.Text = "Свернуть" Else ExitBtn.Text = "Выход"

        ' предупредим насчет пароля по умолчанию
        Dim cmd As New OleDb.OleDbCommand
        Dim cnn As New OleDb.OleDbConnection
        Dim rdr As OleDb.OleDbDataReader

        cnn.ConnectionString = My.Settings.GlobalCnn
        cmd.Connection = cnn
        cmd.CommandType = CommandType.Text

        ' COUNT always returns exactly one row, so one Read is enough, and any non-zero count
        ' means the stored password is still the default.
        cmd.CommandText = "SELECT count(PPP) FROM Settings WHERE PPP ='111'"
        cnn.Open()
        rdr = cmd.ExecuteReader()
        rdr.Read()
        If rdr.GetValue(0) <> 0 Then
            MsgBox("Пароль по умолчанию 111." + Chr(13) + "Cмените пароль (настройка>изменить пароль), чтобы программа не переходила на сайт vendor.example и не появлялось это сообщение !!!")
            Process.Start("http://vendor.example")
        End If
        rdr.Close()
        cnn.Close()

    End Sub

    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click
        ' проверяем введенный код
        If LoginTxt.Text = "" Then Exit Sub
        Dim cmd As New OleDb.OleDbCommand
        Dim cnn As New OleDb.OleDbConnection
        Dim rows As Boolean
        Dim rdr As OleDb.OleDbDataReader

        rows = False

        cnn.ConnectionString = My.Settings.GlobalCnn
        cmd.Connection = cnn
        cmd.CommandType = CommandType.Text

        ' The count is zero unless the typed text matches a PPP value in Settings. A match skips
        ' the user lookup and goes straight to MainFrm.
        cmd.CommandText = "SELECT count(PPP) FROM Settings WHERE PPP = ?"
        cmd.Parameters.AddWithValue("?", LoginTxt.Text)
        cnn.Open()

        rdr = cmd.ExecuteReader()
        rdr.Read()
        If rdr.GetValue(0) = 0 Then
            rows = False
        Else
            rows = True
        End If
        rdr.Close()

        If rows = False Then ' проверка кода пользователя
            cmd.CommandText = "SELECT id,active FROM USERS WHERE code = ?"
            ' OleDb binds ? placeholders by position, so the earlier parameter is cleared before
            ' the code is bound again on the reused command.
            cmd.Parameters.Clear()
            cmd.Parameters.AddWithValue("?", LoginTxt.Text)
            Dim active As Boolean
            Dim r As OleDb.OleDbDataReader
            r = cmd.ExecuteReader

            r.Read()

            ' HasRows tells whether any user matched, and the columns are read only in that case.
            ' Each early exit closes the reader and connection before showing its message.
            If Not r.HasRows Then
                r.Close()
                cnn.Close()
                MsgBox("Сотрудника с таким паролем не существует")
                LoginTxt.Text = ""
                Exit Sub
            Else
                ' CurrentUserId is shared state that the forms opened next can use. If several
                ' users share a code, only the first row returned is used.
                CurrentUserId = r.GetValue(0)
                active = r.GetValue(1)

                If Not active Then
                    r.Close()
                    cnn.Close()
                    MsgBox("Сотрудник не активен.")
                    LoginTxt.Text = ""
                    Exit Sub
                End If
            End If
            r.Close()
            cnn.Close()

            ' The field is cleared on every outcome past the empty-input check, so the next person
            ' starts with a blank code when the form reappears.
            LoginTxt.Text = ""
            Me.Hide()
            UserRegFrm.ShowDialog()
        Else
            cnn.Close()

            LoginTxt.Text = ""
            Me.Hide()
            MainFrm.Show()
        End If

    End Sub

    Private Sub ExitBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitBtn.Click
        ' When the setting is on, this form is only hidden and stays loaded behind MiniBtnFrm.
        ' Otherwise End stops the whole application at once.
        If Minimize2Btn = True Then
            Me.Hide()
            MiniBtnFrm.Show()
        Else
            End
        End If

    End Sub

    Private Sub Btn1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn1.Click
        ' Focus has to come first because SendKeys delivers to whichever control has focus. The
        ' digit is then inserted at LoginTxt's caret.
        LoginTxt.Focus()
        SendKeys.Send("1")
    End Sub

    Private Sub Btn2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn2.Click
        LoginTxt.Focus()
        SendKeys.Send("2")
    End Sub

    Private Sub Btn3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn3.Click
        LoginTxt.Focus()
        SendKeys.Send("3")
    End Sub
    Private Sub Btn4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn4.Click
        LoginTxt.Focus()
        SendKeys.Send("4")
    End Sub

    Private Sub Btn5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn5.Click
        LoginTxt.Focus()
        SendKeys.Send("5")
    End Sub

    Private Sub Btn6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn6.Click
        LoginTxt.Focus()
        SendKeys.Send("6")
    End Sub

    Private Sub Btn7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn7.Click
        LoginTxt.Focus()
        SendKeys.Send("7")
    End Sub

    Private Sub Btn8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn8.Click
        LoginTxt.Focus()
        SendKeys.Send("8")
    End Sub

    Private Sub Btn9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn9.Click
        LoginTxt.Focus()
        SendKeys.Send("9")
    End Sub

    Private Sub Btn0_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn0.Click
        LoginTxt.Focus()
        SendKeys.Send("0")
    End Sub

    Private Sub BtnBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnBs.Click
        LoginTxt.Focus()
        ' {BS} is the SendKeys code for Backspace, which deletes the character before the caret in
        ' LoginTxt.
        SendKeys.Send("{BS}")
    End Sub

    Private Sub LabelControl1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LabelControl1.Click
        AboutFrm.ShowDialog()
    End Sub


End Class
