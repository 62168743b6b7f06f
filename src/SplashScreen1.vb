''' <summary>
''' A one-second timer advances a progress bar by 20 per tick; past the maximum it opens Form1 and
''' SplashScreen2, then stops and hides. wait busy-loops, pumping messages, until Dt seconds elapse.
''' </summary>
Public NotInheritable Class SplashScreen1

    Dim increment As Integer = 0

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
        Timer1.Interval = 1000
        Timer1.Start()
    End Sub
    Public Sub wait(ByVal Dt As Double)
        Dim Tstart As Double = Now.Date.ToOADate()
        Dim Ts As Double = Now.TimeOfDay.TotalSeconds
        Try
            While True
                Application.DoEvents()
                Dim T As Double = Now.Date.ToOADate()
                Dim Tm As Double = Now.TimeOfDay.TotalSeconds
                Dim dD As Double = T - Tstart
                ' Adds the whole days elapsed as seconds, so a wait that crosses midnight still
                ' ends.
                Tm = Tm + 24 * 60 * 60 * dD
                If Tm >= Ts + Dt Then Exit While
            End While
        Catch ex As Exception
        End Try
    End Sub


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        increment += 20
        If increment > ProgressBar1.Maximum Then
            ' Clamping keeps the later Value assignment in range.
            increment = ProgressBar1.Maximum
            Form1.Show()
            SplashScreen2.Show()
            SplashScreen2.BringToFront()
            Timer1.Stop()
            Me.Hide()

        End If
        ProgressBar1.Value = increment
    End Sub
End Class
