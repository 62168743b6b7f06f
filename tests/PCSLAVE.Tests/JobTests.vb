' All tests sit in one class: xunit runs them in sequence, as forms in one process need.
Public Class JobTests

    ' The program's default form instances are kept per thread: read them on the test's own thread.
    Private Shared ReadOnly Property Forms As Global.PCSLAVE.My.MyProject.MyForms
        Get
            ' Reading a disposed form here makes My.Forms build a fresh instance, so tests that
            ' dispose Form1 and SplashScreen2 leave hidden new ones for the next test.
            Return Global.PCSLAVE.My.MyProject.Forms
        End Get
    End Property

    <Fact>
    Public Sub StartRunsPastTheHandOffWithoutErrors()
        ' PCSLAVE.exe is looked up beside the test assembly, so it must be copied into the test
        ' output folder.
        Dim exe As String = System.IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PCSLAVE.exe")
        ' The quotes keep a path with spaces as one argument to mono, and redirecting stderr
        ' requires UseShellExecute to be False.
        Dim start As New ProcessStartInfo("mono", """" & exe & """") With {
            .UseShellExecute = False, .RedirectStandardError = True}
        Dim errors As New System.Text.StringBuilder()
        ' Mono's X11 driver now and then prints this warning of its own at start; it is no error of PCSLAVE.
        Const monoLocaleWarning As String = "Could not set X locale modifiers"
        Using program As Process = Process.Start(start)
            ' A Nothing line marks the end of the stream and is dropped, as is the exact locale
            ' warning.
            AddHandler program.ErrorDataReceived, Sub(s, e) If e.Data IsNot Nothing AndAlso e.Data <> monoLocaleWarning Then errors.AppendLine(e.Data)
            program.BeginErrorReadLine()
            ' Ending by itself within 8000 ms means the splash hand-off closed the program, so
            ' exited must stay False.
            Dim exited As Boolean = program.WaitForExit(8000)
            If Not exited Then program.Kill()
            ' The unbounded WaitForExit also waits for the asynchronous stderr reader to drain, so
            ' errors is complete before the asserts read it.
            program.WaitForExit()
            Assert.False(exited, "PCSLAVE ended by itself: " & errors.ToString())
        End Using
        Assert.Equal("", errors.ToString())
    End Sub

    <Fact>
    Public Sub SixthTickHandsOnToForm1AndSplashScreen2()
        ' OnTick is the protected method that raises Tick, so invoking it fires the splash's
        ' handler at once, without waiting for the Interval.
        Dim tick As Reflection.MethodInfo = GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Using splash As New Global.PCSLAVE.SplashScreen1()
            splash.Show()
            ' With Timer1 stopped, only the manual ticks below move the bar.
            splash.Timer1.Stop()
            For i As Integer = 1 To 5
                tick.Invoke(splash.Timer1, {EventArgs.Empty})
                ' Each tick adds 20, so the bar reads 20 after tick 1 and 100 after tick 5, with
                ' the splash still showing.
                Assert.Equal(20 * i, splash.ProgressBar1.Value)
            Next
            Assert.True(splash.Visible)
            Assert.False(Forms.Form1.Visible OrElse Forms.SplashScreen2.Visible)

            ' Restarting first lets the assert below prove that the sixth tick's handler stops
            ' Timer1 itself.
            splash.Timer1.Start()
            tick.Invoke(splash.Timer1, {EventArgs.Empty})
            ' The sixth tick leaves the bar at 100 and instead hides the splash and shows both
            ' other forms.
            Assert.Equal(100, splash.ProgressBar1.Value)
            Assert.False(splash.Visible OrElse splash.Timer1.Enabled)
            Assert.True(Forms.Form1.Visible AndAlso Forms.SplashScreen2.Visible)
        End Using
        Forms.SplashScreen2.Dispose()
        Forms.Form1.Dispose()
    End Sub

    <Fact>
    Public Sub WaitReturnsAfterDtSecondsAndKeepsMessagesFlowing()
        ' The 100 ms timer runs on this thread, so it can tick only if wait keeps pumping
        ' messages.
        Using splash As New Global.PCSLAVE.SplashScreen1(), timer As New Timer With {.Interval = 100}
            Dim ticks As Integer = 0
            AddHandler timer.Tick, Sub(s, e) ticks += 1
            timer.Start()
            Dim clock As Stopwatch = Stopwatch.StartNew()
            splash.wait(1.5)
            Assert.InRange(clock.Elapsed.TotalSeconds, 1.49, 5.0)
            Assert.True(ticks > 0, "a timer started before wait did not tick during it")

            clock.Restart()
            splash.wait(0)
            Assert.True(clock.Elapsed.TotalSeconds < 1.0)

            ' A wait that starts a second before New Year's midnight: the local clock is set there
            ' through Mono's cached local time zone, and restored after.
            TimeZoneInfo.ClearCachedData()
            ' This zone's offset is set below to the gap from UTC now to 23:59:59 on 31 December,
            ' so local time reads that instant; at 10:00 UTC that day the offset is 13:59:59.
            Dim zone As TimeZoneInfo = TimeZoneInfo.CreateCustomTimeZone("NewYear", TimeSpan.Zero, "NewYear", "NewYear")
            ' Reflection sets the field because CreateCustomTimeZone rejects offsets beyond 14
            ' hours, and this gap can span months.
            GetType(TimeZoneInfo).GetField("_baseUtcOffset", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(
                zone, New Date(Date.UtcNow.Year, 12, 31, 23, 59, 59) - Date.UtcNow)
            ' Replacing the cached local zone changes Date.Now for the whole process.
            Dim cached As Object = GetType(TimeZoneInfo).GetField("s_cachedData", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).GetValue(Nothing)
            cached.GetType().GetField("_localTimeZone", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(cached, zone)
            Try
                ' A background thread keeps a wait that never ends from hanging the test run, and
                ' Join allows 5 s for the 2 s that cross midnight.
                Dim waiting As New Threading.Thread(Sub() splash.wait(2)) With {.IsBackground = True}
                waiting.Start()
                Assert.True(waiting.Join(5000), "wait(2) from 23:59:59 on 31 December did not end")
            Finally
                TimeZoneInfo.ClearCachedData()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ResourcesServeTheSixBitmaps()
        Dim bitmaps As System.Drawing.Bitmap() = {
            Global.PCSLAVE.My.Resources.background_pcr_slave, Global.PCSLAVE.My.Resources.Logo_QUANOVEL_01,
            Global.PCSLAVE.My.Resources.PCR_MACHINE, Global.PCSLAVE.My.Resources.stptb2,
            Global.PCSLAVE.My.Resources.time, Global.PCSLAVE.My.Resources.UniversityHall_Historical}
        Assert.All(bitmaps, Sub(b) Assert.NotNull(b))
    End Sub

    <Fact>
    Public Sub ClosingForm1EndsTheProgram()
        Dim main As Global.PCSLAVE.Form1 = Forms.Form1
        Dim other As Global.PCSLAVE.SplashScreen2 = Forms.SplashScreen2
        other.Show()
        main.Show()
        Dim stoppedByGuard As Boolean = False
        ' If closing Form1 fails to end the loop, the guard ends it after 5 s and sets
        ' stoppedByGuard.
        Using guard As New Timer With {.Interval = 5000}
            AddHandler guard.Tick, Sub(s, e)
                                       stoppedByGuard = True
                                       Application.ExitThread()
                                   End Sub
            guard.Start()
            ' BeginInvoke queues Close, so it runs only after Application.Run below has started
            ' the message loop.
            main.BeginInvoke(New MethodInvoker(AddressOf main.Close))
            Application.Run()
        End Using
        Assert.False(stoppedByGuard, "the message loop went on after Form1 closed")
        ' other was never closed here, so its disposal shows that Application.Exit took it down
        ' too.
        Assert.True(other.IsDisposed)
        Assert.Empty(Application.OpenForms)
    End Sub
End Class
