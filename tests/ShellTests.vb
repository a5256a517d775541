''' <summary>Jobs 6 to 8 and 28: exit, tray menu, old log files and the About window.</summary>
Public Class ShellTests
    ''' <summary>
    ''' The three exit routes are answered No, so the main window survives for later tests. Only
    ''' File &gt; Exit is also answered Yes, which disposes it.
    ''' </summary>
    Public Shared ReadOnly ExitRoutes As New TheoryData(Of String, DialogResult) From {
        {"File > Exit", DialogResult.No},
        {"Ctrl+X", DialogResult.No},
        {"Tray > Exit", DialogResult.No},
        {"File > Exit", DialogResult.Yes}
    }

    <Theory, MemberData(NameOf(ExitRoutes))>
    Public Sub ExitClosesChildWindowsThenAsksBeforeClosing(ByVal route As String, ByVal answer As DialogResult)
        Ui.Run(Sub()
                   Dim main = ShownMain()
                   ' With no page open, closing child windows would prove nothing, so Login is
                   ' opened first.
                   If main.ActiveMdiChild Is Nothing Then Click(main, "LoginToolStripMenuItem")

                   Using prompt As New Prompt(answer)
                       Select Case route
                           Case "File > Exit"
                               Click(main, "ExitToolStripMenuItem")
                           Case "Ctrl+X"
                               ' &H100 is the Windows WM_KEYDOWN message, carrying X as its key.
                               Dim key = Message.Create(main.Handle, &H100, New IntPtr(Keys.X), IntPtr.Zero)
                               ' ProcessCmdKey is protected, so it is invoked by reflection.
                               ' Invoke dispatches virtually, so Main's own override handles
                               ' Ctrl+X.
                               GetType(Form).GetMethod("ProcessCmdKey", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, New Object() {key, Keys.Control Or Keys.X})
                           Case "Tray > Exit"
                               main.ExitMenuItem.PerformClick()
                       End Select
                       ' Pumping lets the close run and gives Prompt's 50 ms timer time to find
                       ' and answer the box.
                       Pump(200)
                       ' The text is checked inside Using, while Prompt still holds it.
                       Assert.Equal("Close Resume Builder and Job Search Manager?", prompt.Text)
                   End Using

                   ' Child windows close before the question is asked, so they are gone whichever
                   ' answer is given.
                   Assert.Empty(main.MdiChildren)
                   ' Yes disposes the main window, while No leaves it open and visible.
                   Assert.Equal(answer = DialogResult.Yes, main.IsDisposed)
                   Assert.Equal(answer = DialogResult.No, main.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrayMinimizeHidesAndRestoreShowsMainWindow()
        Ui.Run(Sub()
                   Dim main = ShownMain()
                   ' The tray icon must use the form's own TrayContextMenu, whose items are
                   ' clicked below.
                   Assert.Same(main.TrayContextMenu, main.NotifyIcon.ContextMenu)

                   main.MinimizeMenuItem.PerformClick()
                   Pump(200)
                   Assert.False(main.Visible)

                   main.RestoreMenuItem.PerformClick()
                   Pump(200)
                   Assert.True(main.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteOldLogFilesDeletesOnlyMatchingFilesOlderThanCutOff()
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        ' With a cut-off of 1 day, old.txt (23:00 two days ago) must go while yesterday.txt (noon
        ' yesterday) stays. That places the cut-off between those two times. old.log is ten days
        ' old but is kept because it does not match *.txt.
        Dim ages As New Dictionary(Of String, Date) From {
            {"old.txt", Today.AddDays(-2).AddHours(23)},
            {"yesterday.txt", Today.AddDays(-1).AddHours(12)},
            {"today.txt", Now},
            {"old.log", Today.AddDays(-10)}
        }
        For Each file In ages
            IO.File.WriteAllText(Path.Combine(folder, file.Key), "row")
            ' Setting the write time after writing stops the write from resetting it to now.
            IO.File.SetLastWriteTime(Path.Combine(folder, file.Key), file.Value)
        Next
        Try
            Ui.Run(Sub() ShownMain().DeleteOldLogFiles(folder, "*.txt", 1))

            ' Sorting the names keeps the comparison independent of the order GetFiles returns.
            Assert.Equal({"old.log", "today.txt", "yesterday.txt"}, Directory.GetFiles(folder).Select(AddressOf Path.GetFileName).OrderBy(Function(n) n))
        Finally
            ' The temporary folder is removed even when an assertion fails.
            Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub AboutOpensBesideCurrentPageAndCloses()
        Ui.Run(Sub()
                   Dim main = ShownMain()
                   If main.ActiveMdiChild Is Nothing Then Click(main, "LoginToolStripMenuItem")
                   Dim page = main.ActiveMdiChild

                   Click(main, "AboutToolStripMenuItem")

                   Dim about = WelbeTo.My.MyProject.Forms.About
                   ' The expected caption comes from the assembly's AssemblyTitle attribute, so it
                   ' follows whatever title the build sets.
                   Dim title = GetType(WelbeTo.Main).Assembly.GetCustomAttribute(Of AssemblyTitleAttribute)().Title
                   Assert.True(about.Visible)
                   ' About opens as a free window rather than an MDI child, so the current page
                   ' stays active beside it.
                   Assert.Null(about.MdiParent)
                   Assert.Equal("About " & title, about.Text)
                   Assert.Equal("Version 1.8", about.Label1.Text)
                   Assert.Same(page, main.ActiveMdiChild)

                   about.CloseButton.PerformClick()
                   Pump(200)
                   Assert.True(about.IsDisposed)
                   ' Closing About disposes only About, and the page it opened beside survives.
                   Assert.False(page.IsDisposed)
               End Sub)
    End Sub
End Class
