''' <summary>
''' Lets the current user punch in or out beside a live clock and their name. On load, a count of
''' the user's open transactions sets PunchState, and SetPunchState keeps that flag and RegBtn's
''' image in step. Each RegBtn click flips the state only if the punch call succeeds, then may close
''' back to the login form.
''' </summary>
Public Class UserRegFrm
    Private PunchState As Boolean
    Private CloseWin As Boolean
    Private Sub CancelBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelBtn.Click
        Me.Close()
        LoginFrm.Show()
    End Sub

    Private Sub UserRegFrm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If AlwaysOnTop Then Me.TopMost = True
        DigitalGauge1.Text = CStr(Date.Now)

        UserNameLab.Text = GetDBValue("users", "name", "WHERE id = " & CurrentUserId).ToString
        ' Zero open transactions means the user is currently punched out.
        If GetDBValue("transactions", "Count(tid)", "WHERE UserId = " & CurrentUserId & " AND TransClosed = 0") = 0 Then
            PunchState = False
        Else
            PunchState = True
        End If

        ' The closeafterreg setting decides whether a click on RegBtn ends with the window
        ' closing.
        CloseWin = CType(GetDBValue("Settings", "closeafterreg", ""), Boolean)
        SetPunchState(PunchState)
        RegBtn.Focus()
    End Sub

    Private Sub TimeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeTimer.Tick
        DigitalGauge1.Text = CStr(Date.Now)
    End Sub

    Private Sub RegBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegBtn.Click
        If Not PunchState Then
            If PunchUserIn(CurrentUserId) Then SetPunchState(True)
        Else
            If PunchUserOut(CurrentUserId) Then SetPunchState(False)
        End If
        ' Closes even when the punch call returned False.
        If CloseWin Then Call CancelBtn_Click(sender, e)
    End Sub

    Public Sub SetPunchState(ByVal tPunchState As Boolean)
        PunchState = tPunchState
        ' The stop image shows while punched in, and the play image while out.
        RegBtn.Image = CType(IIf(tPunchState, StopImg.Image, PlayImg.Image), Image)
    End Sub

End Class
