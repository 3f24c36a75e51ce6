''' <summary>
''' The small always-on-top button the login turns into when the exit button minimizes. It keeps
''' its place in MiniX and MiniY, so it comes back where it was last left.
''' </summary>
Public Class MiniBtnFrm

    Private Sub MiniBtnFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Location = New Point(CInt(MiniX), CInt(MiniY))
    End Sub

    Private Sub MiniBtnFrm_Move(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Move
        MiniX = Me.Left
        MiniY = Me.Top
    End Sub

    Private Sub ShowBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowBtn.Click
        Me.Hide()
        LoginFrm.Show()
    End Sub
End Class
