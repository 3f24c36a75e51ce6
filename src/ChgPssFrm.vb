Imports System.Data.OleDb

Public Class ChgPssFrm


    ''' <summary>
    ''' Keeps this form above other windows when the global AlwaysOnTop flag is set.
    ''' </summary>
    Private Sub ChgPssFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AlwaysOnTop = True Then
            Me.TopMost = True
        End If

    End Sub

    ''' <summary>
    ''' Replaces the PPP value in Settings only after every check passes; each failed check shows a
    ''' message and leaves the form open with the fields as typed.
    ''' </summary>
    Private Sub ConfPssBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfPssBtn.Click
        Dim Rdr As OleDbDataReader
        Dim MainCmd As New OleDbCommand
        Dim MainCnn As New OleDbConnection
        Dim CurrPss As String

        MainCnn.ConnectionString = My.Settings.GlobalCnn
        MainCmd.Connection = MainCnn
        MainCmd.CommandType = CommandType.Text


        ' Takes PPP from the first row the reader returns; Finally closes the connection even if
        ' the read throws.
        MainCmd.CommandText = "SELECT PPP FROM Settings "
        MainCnn.Open()
        Try
            Rdr = MainCmd.ExecuteReader
            Rdr.Read()
            CurrPss = Rdr.GetValue(0).ToString()
            Rdr.Close()
        Finally
            MainCnn.Close()
        End Try

        ' Checks run in order and stop at the first failure, so the current password is confirmed
        ' before the new one is examined.
        If CurrPssTxt.Text = "" Then
            MsgBox("Текущий пароль не введен.")
            CurrPssTxt.Focus()
            Exit Sub
        End If

        If CurrPss <> CurrPssTxt.Text Then
            MsgBox("Текущий пароль введен неверно.")
            CurrPssTxt.Focus()
            Exit Sub
        End If

        If NewPssTxt.Text = "" Then
            MsgBox("Новый пароль не введен.")
            NewPssTxt.Focus()
            Exit Sub
        End If

        If ConfirmPssTxt.Text = "" Then
            MsgBox("Подтверждение нового пароля не введено.")
            ConfirmPssTxt.Focus()
            Exit Sub
        End If

        If NewPssTxt.Text <> ConfirmPssTxt.Text Then
            MsgBox("Новый пароль и подтверждение не совпадают")
            Exit Sub
        End If

        ' Refuses a new value that GetDBValue counts among Users codes; single quotes are doubled
        ' so input like O'Neil stays inside the SQL literal.
        If GetDBValue("Users", "Count (Code)", "WHERE Code = '" & NewPssTxt.Text.Replace("'", "''") & "'") <> 0 Then
            MsgBox("Введенный код назначен персоналу. Операция отменена")
            Exit Sub
        End If

        ' Reuses the same command and connection; the single added parameter fills the positional
        ' ?, and with no WHERE clause every Settings row gets the new value.
        MainCmd.CommandText = "UPDATE Settings SET PPP = ?"
        MainCmd.Parameters.AddWithValue("@PPP", NewPssTxt.Text)
        MainCnn.Open()
        Try
            MainCmd.ExecuteNonQuery()
        Finally
            MainCnn.Close()
        End Try

        CurrPssTxt.Text = ""
        NewPssTxt.Text = ""
        ConfirmPssTxt.Text = ""
        Me.Close()
    End Sub
End Class
