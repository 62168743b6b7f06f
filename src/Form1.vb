Public Class Form1
    Inherits System.Windows.Forms.Form

    ' Form1 is the main window: SplashScreen1, the startup form, only hides itself, so closing
    ' Form1 ends the program and lets My.Application raise Shutdown.
    Private Sub Form1_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
End Class
