Imports System.Threading

''' <summary>Jobs 1 to 5: start with the login page, status log, single instance, offline start.</summary>
Public Class StartTests
    <Fact>
    Public Sub StartShowsSplashFiveSecondsThenMainWindowWithLogin()
        Ui.Run(Sub()
                   ' Dropping the default instance makes the entry point build a new main window.
                   ' The Yes prompt inside DropMain answers any close question this raises.
                   DropMain()
                   Dim clock = Stopwatch.StartNew()
                   Dim splashVersion As String = Nothing
                   Dim splashGoneAt As Long = -1
                   Dim main As WelbeTo.Main = Nothing
                   Dim bounds As Rectangle, menus As String() = Nothing, page As Form = Nothing, address As Object = Nothing
                   Dim trayShown As Boolean, background As Image = Nothing
                   ' A Windows Forms timer ticks on this thread inside the program's own message
                   ' loop. That lets the handler sample the splash screen and the main window
                   ' while the entry point is still running.
                   Dim watch As New System.Windows.Forms.Timer With {.Interval = 100}
                   AddHandler watch.Tick,
                       Sub()
                           Dim splash = CType(WelbeTo.My.MyProject.Application.SplashScreen, WelbeTo.SplashScreen)
                           If splash IsNot Nothing AndAlso splash.Visible Then
                               splashVersion = splash.lblVersion.Text
                           ElseIf splashVersion IsNot Nothing OrElse clock.ElapsedMilliseconds > 30000 Then
                               watch.Stop()
                               splashGoneAt = clock.ElapsedMilliseconds
                               main = WelbeTo.My.MyProject.Forms.Main
                               bounds = main.Bounds
                               menus = main.MenuStrip.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray()
                               page = main.ActiveMdiChild
                               If page IsNot Nothing Then address = Field(page, "xURL")
                               trayShown = main.NotifyIcon.Visible AndAlso main.NotifyIcon.Icon IsNot Nothing
                               background = main.BackgroundImage
                               main.Dispose()
                           End If
                       End Sub
                   watch.Start()

                   ' This calls the program's entry point with no arguments, as a plain start
                   ' would, and blocks until the main window is disposed.
                   GetType(WelbeTo.Main).Assembly.EntryPoint.Invoke(Nothing, New Object() {New String() {}})

                   Assert.Equal("Version 1.8", splashVersion)
                   ' The lower bound of 5000 ms shows the splash stays up for at least five
                   ' seconds. Sampling every 100 ms adds only a little to the measured time.
                   Assert.InRange(splashGoneAt, 5000, 15000)
                   Assert.Equal("Resume Builder and Job Search Manager", main.Text)
                   Dim screen = System.Windows.Forms.Screen.PrimaryScreen.Bounds
                   ' The window is 1075 by 800, capped by the screen. A 1920 by 1080 screen gives
                   ' 1075 by 800, and a 1024 by 768 screen gives 1024 by 768.
                   Assert.Equal(If(screen.Width > 1074, 1075, screen.Width), bounds.Width)
                   Assert.Equal(If(screen.Height > 799, 800, screen.Height), bounds.Height)
                   ' Centring allows one pixel either way. On a screen 1920 wide, a 1075 window
                   ' gives (1920 - 1075) \ 2 = 422, so Left may be 421 to 423.
                   Assert.InRange(bounds.Left - (screen.Width - bounds.Width) \ 2, -1, 1)
                   Assert.InRange(bounds.Top - (screen.Height - bounds.Height) \ 2, -1, 1)
                   Assert.Equal({"&File", "&Job Application", "Job Search &Resources", "&Help"}, menus)
                   Assert.True(trayShown)
                   Assert.NotNull(background)
                   Assert.IsType(Of WelbeTo.Login)(page)
                   Assert.Equal(DockStyle.Fill, page.Dock)
                   Assert.Equal("https://www.careerportal.example/Secure/Application/Login.aspx", address)
               End Sub)
    End Sub

    <Fact>
    Public Sub StatusLogCreatesItsFolderAndWritesDayFileRows()
        Ui.Run(Sub()
                   DropMain()
                   ' Deleting the log folder forces the first row of the day file to be the
                   ' folder-creation row.
                   If Directory.Exists(LogFolder()) Then Directory.Delete(LogFolder(), True)
                   Dim main = ShownMain()
                   ' The day file is named month, day and four-digit year, followed by .txt.
                   Dim day = Now.ToString("MMddyyyy")
                   Dim file = Path.Combine(LogFolder(), day & ".txt")
                   ' A row holds the day, six digits, the row name, the message and a final N,
                   ' separated by commas.
                   Assert.Matches("^" & day & ",\d{6},Main_DML,Logs Directory created,N$", IO.File.ReadAllLines(file).First())

                   main.UpdateStatusLog("Test_Row", "first, second,third")

                   ' Each comma in the message becomes " -", so "first, second,third" is stored as
                   ' "first - second -third" and cannot add columns.
                   Assert.Matches("^" & day & ",\d{6},Test_Row,first - second -third,N$", IO.File.ReadAllLines(file).Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub SecondCopyEndsByItselfWhileFirstRuns()
        ' second starts as Nothing so Finally can skip it if it never started.
        Dim first = StartCopy(), second As Process = Nothing
        Try
            ' The first copy prints its folder once its own single-instance check is over.
            Assert.True(first.StandardOutput.ReadLineAsync().Wait(30000))
            second = StartCopy()
            ' No close prompt stands in the way: a No there would leave the second copy running.
            Assert.True(second.WaitForExit(20000))
            ' The first copy must still be running after the second has ended.
            Assert.False(first.HasExited)
        Finally
            ' Any copy still running is killed, so none outlives the test.
            For Each copy In {first, second}
                If copy IsNot Nothing AndAlso Not copy.HasExited Then copy.Kill()
            Next
        End Try
    End Sub

    <Fact>
    Public Sub OfflineStartShowsNoInternetAccess()
        Dim copy = StartCopy(offline:=True)
        Try
            ' WaitForWindow gives up after about 30 seconds and returns Nothing, which fails this
            ' assertion.
            Assert.NotNull(WaitForWindow("^No Internet Access$"))
        Finally
            copy.Kill()
        End Try
    End Sub

    ''' <summary>Starts the program the way the README does; offline, in a network namespace with only loopback up.</summary>
    Private Shared Function StartCopy(Optional ByVal offline As Boolean = False) As Process
        Dim folder = AppDomain.CurrentDomain.BaseDirectory
        ' The program is launched through WelbeTo with WelbeTo.exe as its argument. Standard
        ' output is redirected so the single-instance test can read the first line.
        Dim start As New ProcessStartInfo(Path.Combine(folder, "WelbeTo"), "WelbeTo.exe") With {
            .WorkingDirectory = folder, .UseShellExecute = False, .RedirectStandardOutput = True}
        If offline Then
            start.FileName = "unshare"
            ' unshare -n starts a new network namespace, and only loopback is brought up there.
            ' InterfaceNetwork.IsAvailable then finds no usable interface. exec replaces the
            ' shell, so the process the test kills is the program itself.
            start.Arguments = "-n sh -c 'ip link set lo up && exec ./WelbeTo WelbeTo.exe'"
        End If
        ' MONO_IOMAP=all tells Mono to ignore case and path-separator differences in file paths.
        start.EnvironmentVariables("MONO_IOMAP") = "all"
        Return Process.Start(start)
    End Function

    Private Shared Function WaitForWindow(ByVal name As String) As String
        ' 60 tries at 500 ms apart give the program about 30 seconds to show the window.
        For tries = 1 To 60
            Dim found = Xdotool("search --name """ & name & """")
            ' xdotool prints one window id per line, and the first one is returned.
            If found <> "" Then Return found.Split(ControlChars.Lf)(0)
            Thread.Sleep(500)
        Next
        Return Nothing
    End Function

    Private Shared Function Xdotool(ByVal arguments As String) As String
        Dim start As New ProcessStartInfo("xdotool", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using tool = Process.Start(start)
            ' All output is read before WaitForExit, so a full pipe cannot block the tool while
            ' the test waits on it.
            Dim output = tool.StandardOutput.ReadToEnd()
            tool.WaitForExit()
            Return output.Trim()
        End Using
    End Function
End Class
