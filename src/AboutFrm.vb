''' <summary>
''' Shows the application's title and version from its assembly info, on top of other windows when
''' AlwaysOnTop is set; the button closes it.
''' </summary>
Public Class AboutFrm

    Private Sub AboutFrm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If AlwaysOnTop Then Me.TopMost = True
        TitleLab.Text = My.Application.Info.Title
        VersionLab.Text = "Версия " & My.Application.Info.Version.ToString
    End Sub

    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub
End Class
