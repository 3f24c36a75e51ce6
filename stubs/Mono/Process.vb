' Stand-in for System.Diagnostics.Process.Start(url), compiled into MiniPunch off Windows only.
' Mono 6.8 cannot hand a URL to the desktop (Process.Start("http://...") throws "Cannot find the
' specified file"), so the URL is passed to the desktop's opener, xdg-open, through VB's Shell.
Namespace Global.System.Diagnostics

    Friend NotInheritable Class Process

        Public Shared Sub Start(ByVal fileName As String)
            Shell("xdg-open " & fileName, AppWinStyle.NormalFocus)
        End Sub

    End Class
End Namespace
