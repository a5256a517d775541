' Acts as the MDI parent window of the application. On load it keeps a single running copy and
' sizes itself to at most 1075 by 800 on the first screen. It also makes sure the log folder
' exists on the startup drive, and opens the login form only when a network connection is
' reported. Nearly every menu handler follows the same steps: it calls CloseAll to shut every
' other open form, then docks one default-instance form as a full-size child. Errors go through
' UpdateStatusLog, which appends comma-separated lines to a per-day text file under the drive that
' Main_Load stores in xDriveForFolders.
Imports System
Imports System.Runtime.InteropServices
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing
Imports System.Threading
Imports System.Type
Imports System.Environment
Imports System.Globalization.CultureInfo

Public Class Main
    ''' <summary>
    ''' Scratch fields that callers fill just before each UpdateStatusLog call; inside
    ''' UpdateStatusLog the parameters of the same names shadow them. xMapPath holds the startup
    ''' folder captured in the constructor.
    ''' </summary>
    Dim xFunctionName, xValue, xMapPath As String
    Dim xLogTextData As Boolean
    ''' <summary>
    ''' Drive prefix such as "C:" taken from the startup path in Main_Load; every log path is built
    ''' from it, so a log written before Main_Load sets it starts with a bare backslash and lands at
    ''' the root of the current drive.
    ''' </summary>
    Dim xDriveForFolders As String
    Dim xUsername As String
    Dim xVJGUID As String
    Dim xVJRegistered As Boolean
    ''' <summary>
    ''' Index into Screen.AllScreens that decides which monitor the window is placed on.
    ''' </summary>
    Dim xDisplayScreen As Integer
    ''' <summary>
    ''' Window size after clamping in Main_Load.
    ''' </summary>
    Dim xScreenWidth, xScreenHeight As Integer
    Dim xURL As String
    Dim isAvailable As Boolean
    ''' <summary>
    ''' Win32 call into wininet.dll through its ANSI entry point; it removes the cache entry for the
    ''' given URL and returns nonzero on success.
    ''' </summary>
    Public Declare Function DeleteUrlCacheEntry Lib "wininet.dll" _
    Alias "DeleteUrlCacheEntryA" (ByVal lpszUrlName As String) As Integer

    Public Sub New()
        xMapPath = Application.StartupPath
        xLogTextData = True
        xVJRegistered = False
        xDisplayScreen = 0
        isAvailable = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private Sub Main_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Child forms are closed before the question is asked, so choosing No keeps the main
            ' window open but the children stay closed.
            CloseAll()
            Dim result As DialogResult = MessageBox.Show("Close Resume Builder and Job Search Manager?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

            If (result = DialogResult.No) Then
                ' Cancelling the event stops the close, including closes started from the Exit
                ' menu items.
                e.Cancel = True
            End If
        Catch ex As Exception
            ' Reached if closing the children or showing the dialog throws; the close then goes
            ' ahead because Cancel was never set.
            Console.WriteLine("Close Application?")
        End Try

    End Sub


    Private Sub Main_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Check For Existing Instance
        Call CheckForExistingInstance()

        'Set windows style and menu style
        Dim FormCtrl As Control
        ' The MDI client area is itself a control in Me.Controls; colouring it white replaces the
        ' system workspace colour behind child forms. Only one exists, so the loop stops at the
        ' first match.
        For Each FormCtrl In Me.Controls
            If TypeOf FormCtrl Is MdiClient Then
                FormCtrl.BackColor = Color.White
                Exit For
            End If
        Next
        FormCtrl = Nothing

        ' Gives the tray icon its right-click menu, which holds the Minimize, Restore and Exit
        ' items handled below.
        NotifyIcon.ContextMenu = TrayContextMenu

        'Set drive for folders
        Console.WriteLine(xMapPath)
        ' Takes the first two characters of the startup path, e.g. "C:\Apps\Tool" gives "C:", so
        ' logs go to "C:\WelbeTo-Logs".
        xDriveForFolders = Strings.Left(xMapPath, 2)
        Dim myDir = xDriveForFolders & "\WelbeTo-Logs"

        'Create logs directory if it doesn't exist
        Try
            ' A log line is written only when the folder is first created, and only after
            ' creation, because UpdateStatusLog cannot open a file in a missing folder.
            If Not System.IO.Directory.Exists(myDir) Then
                System.IO.Directory.CreateDirectory(myDir)
                xFunctionName = "Main_DML"
                xValue = "Logs Directory created"
                UpdateStatusLog(xFunctionName, xValue)
                Console.WriteLine("Logs Directory created")
            End If
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "Main_DML"
            xValue = "Error: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

        'Set Display Screen Option
        Dim upperBound As Integer = Screen.AllScreens.GetUpperBound(0)

        ' An upper bound of 0 means exactly one screen is attached.
        If upperBound = 0 Then
            xDisplayScreen = 0
        End If

        '*************Display Screen Options******************
        Dim xScreen As System.Windows.Forms.Screen = Screen.AllScreens(xDisplayScreen)

        Dim xScreenLeft As Integer = xScreen.Bounds.X
        Dim xScreenTop As Integer = xScreen.Bounds.Y
        xScreenWidth = xScreen.Bounds.Width
        xScreenHeight = xScreen.Bounds.Height
        ' Clamps the window to 1075 by 800: a 1920 by 1080 screen gives 1075 by 800, while a 1024
        ' by 768 screen keeps its own size.
        If xScreenWidth > 1074 Then
            xScreenWidth = 1075
        End If
        If xScreenHeight > 799 Then
            xScreenHeight = 800
        End If
        Me.Location = New Point(xScreenLeft, xScreenTop)
        Me.Size = New Size(xScreenWidth, xScreenHeight)
        ' Centering runs after Location is set, so the final position is the centre of the screen,
        ' not its top-left corner.
        Me.CenterToScreen()
        Me.Show()
        ' The window is already shown, but this pause blocks the UI thread for three seconds
        ' before the network check runs.
        Thread.Sleep(3000)
        ' IsAvailable reports whether any network connection is up; without one the message
        ' appears and no child form is opened.
        isAvailable = My.Computer.Network.IsAvailable()
        If isAvailable = True Then
            Call ShowLogin()
        Else
            MessageBox.Show("Internet access required to use this software." & vbCrLf & "Please connect to the internet and try again", "No Internet Access", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Main_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' TrayContextMenu is created outside the components container, so the designer Dispose does
        ' not release it.
        Me.TrayContextMenu.Dispose()
    End Sub

    ''' <summary>
    ''' The process list includes the current process, so a count above 1 means another copy with
    ''' the same name is running. End then stops this process at once without raising FormClosing.
    ''' </summary>
    Public Sub CheckForExistingInstance()
        Try
            'Check for existing instance of program in process.
            If Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName).Length > 1 Then
                'Close the new instance
                End
            End If
        Catch ex As Exception
            ' CheckForExistingInstance runs from Main_Load before xDriveForFolders is set, so this
            ' log line uses the root-relative path described at that field.
            xFunctionName = "Error: Existing Instance"
            xValue = "Exception: " & ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try
    End Sub

    ''' <summary>
    ''' CloseAll first so Login is the only form left besides this one, then dock it as a child
    ''' filling the client area.
    ''' </summary>
    Public Sub ShowLogin()
        CloseAll()
        Login.MdiParent = Me
        Login.Dock = DockStyle.Fill
        Login.Show()
    End Sub

    Public Sub ShowRegister()
        CloseAll()
        Register.MdiParent = Me
        Register.Dock = DockStyle.Fill
        Register.Show()
    End Sub

    ''' <summary>
    ''' Deletes files whose creation time is before midnight today minus OlderThanDays. With the
    ''' default of 1, a file created yesterday is kept and one created two days ago is deleted.
    ''' GetFiles sits outside the Try, so a missing folder raises to the caller instead of being
    ''' logged.
    ''' </summary>
    Public Function DeleteOldLogFiles(ByVal sPath As String, Optional ByVal sPattern As String = "*.*", Optional ByVal OlderThanDays As Integer = 1) As Integer
        'sPath is the folder of the files
        'sPattern is the files "mask" to delete (the default is to delete all files)
        'OlderThanDays is the minimum age in days of the files to delete
        'So, if the file is a month old, and OlderThanDays 10, the file will be deleted
        Dim aFiles() As String = System.IO.Directory.GetFiles(sPath, sPattern)
        Dim sFile As String
        ' The first file that cannot be deleted ends the loop; files after it are left in place.
        Try
            For Each sFile In aFiles
                Dim oFileInfo As New System.IO.FileInfo(sFile)
                If oFileInfo.CreationTime < Today.AddDays(-OlderThanDays) Then
                    oFileInfo.Delete()
                End If
            Next
        Catch ex As Exception
            Console.WriteLine(ex.Message)
            xFunctionName = "Main_DOL"
            xValue = "Error: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Function

    ''' <summary>
    ''' Walks OpenForms from last to first because each Close removes a form from the collection; a
    ''' forward index would skip the form after each one closed. Non-MDI forms such as About are
    ''' closed too.
    ''' </summary>
    Public Sub CloseAll()
        Try
            'Close all forms except Me
            For index As Integer = My.Application.OpenForms.Count - 1 To 0 Step -1
                ' The empty branch skips the main form and the splash screen, which the application
                ' hides itself once its minimum display time is over.
                If My.Application.OpenForms.Item(index) Is Me OrElse My.Application.OpenForms.Item(index) Is My.Application.SplashScreen Then
                Else
                    My.Application.OpenForms.Item(index).Close()
                End If
            Next
        Catch ex As Exception
            xFunctionName = "CloseAll"
            xValue = "Error: " + ex.Message
            UpdateStatusLog(xFunctionName, xValue)
        End Try

    End Sub

    ''' <summary>
    ''' Appends one line per call to a file named MMDDYYYY.txt in the log folder, in the form
    ''' date,time,function,value,N. A failure is printed to the console and never thrown to the
    ''' caller.
    ''' </summary>
    Public Sub UpdateStatusLog(ByVal xFunctionName As String, ByVal xValue As String)
        Dim xNumM, xNumD, xNumY, xNumH, xNumMin, xNumS As String
        Dim xFileDate, xFileTime As String
        Dim xLogFile As String
        Try
            xNumM = Now.Month
            ' Len works on the string form of the number, so month 3 becomes "3" and is padded to
            ' "03"; the same padding keeps every part two digits wide.
            If Len(xNumM) < 2 Then xNumM = "0" & xNumM
            xNumD = Now.Day
            If Len(xNumD) < 2 Then xNumD = "0" & xNumD
            xNumY = Now.Year
            ' For month 3, day 7 this gives "0307" followed by the four-digit year, so there is
            ' one file per day.
            xFileDate = xNumM & xNumD & xNumY
            xNumH = Now.Hour
            If Len(xNumH) < 2 Then xNumH = "0" & xNumH
            xNumMin = Now.Minute
            If Len(xNumMin) < 2 Then xNumMin = "0" & xNumMin
            xNumS = Now.Second
            If Len(xNumS) < 2 Then xNumS = "0" & xNumS
            ' A time of 9:05:07 becomes "090507".
            xFileTime = xNumH & xNumMin & xNumS
            xLogFile = xDriveForFolders & "\WelbeTo-Logs\" & xFileDate & ".txt"
            Dim w As StreamWriter = Nothing
            Try
                ' The True argument opens the file for appending and creates it if missing; a
                ' missing folder makes this throw, and the inner Catch prints the error.
                w = New StreamWriter(xLogFile, True)
                ' Commas in the message would add fields to the comma-separated line, so "a,b" is
                ' stored as "a - b" and every line keeps five fields.
                xValue = Replace(xValue, ",", " -")
                w.WriteLine(xFileDate & "," & xFileTime & "," & xFunctionName & "," & xValue & ",N")
                w.Close()
            Catch ex As Exception
                Console.WriteLine(ex.Message)
            Finally
                ' Runs on success as well, after Close, and releases the writer if the write threw
                ' part way.
                If w IsNot Nothing Then w.Dispose()
            End Try
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Goes through Main_FormClosing, so the Yes/No confirmation still applies.
        Me.Close()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Cascade all child forms of the parent window
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub
    Private Sub TileVerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Tile all child forms vertically
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub
    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'Tile all child forms horizontally
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub
    'Close all child forms of the parent
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ChildForm As Form

        ' Unlike CloseAll, this closes only MDI children, so forms shown on their own, such as
        ' About, stay open.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub
    'Help
    Private Sub HelpToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelpToolStripMenuItem.Click
        Try
            ' Help becomes the only child, docked to fill the parent like the other menu targets.
            Call CloseAll()
            Help.MdiParent = Me
            Help.Dock = DockStyle.Fill
            Help.Show()
        Catch ex As Exception
            Console.WriteLine(ex.Message)
        End Try
    End Sub
    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' About is shown as a separate window, not an MDI child, and open children are left as
        ' they are.
        About.Show()
    End Sub


    Private Sub MinimizeMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeMenuItem.Click
        ' Hiding removes the window from view; the tray Restore item is what shows it again.
        Me.Hide()
    End Sub

    Private Sub RestoreMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreMenuItem.Click
        Me.Show()
    End Sub

    Private Sub ExitMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenuItem.Click
        ' Same path as the main Exit item, including the close confirmation.
        Me.Close()
    End Sub

    Private Sub LoginToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoginToolStripMenuItem.Click
        ' Same steps as ShowLogin.
        CloseAll()
        Login.MdiParent = Me
        Login.Dock = DockStyle.Fill
        Login.Show()
    End Sub

    Private Sub ManageProfileToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageProfileToolStripMenuItem.Click
        CloseAll()
        Profile.MdiParent = Me
        Profile.Dock = DockStyle.Fill
        Profile.Show()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        CloseAll()
        Password.MdiParent = Me
        Password.Dock = DockStyle.Fill
        Password.Show()
    End Sub

    Private Sub DashboardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DashboardToolStripMenuItem.Click
        CloseAll()
        Dashboard.MdiParent = Me
        Dashboard.Dock = DockStyle.Fill
        Dashboard.Show()
    End Sub

    Private Sub AddResumeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddResumeToolStripMenuItem.Click
        CloseAll()
        AddResume.MdiParent = Me
        AddResume.Dock = DockStyle.Fill
        AddResume.Show()
    End Sub

    Private Sub ViewResumesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewResumesToolStripMenuItem.Click
        CloseAll()
        ViewResumes.MdiParent = Me
        ViewResumes.Dock = DockStyle.Fill
        ViewResumes.Show()
    End Sub

    Private Sub RequestReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RequestReferenceToolStripMenuItem.Click
        CloseAll()
        RequestReference.MdiParent = Me
        RequestReference.Dock = DockStyle.Fill
        RequestReference.Show()
    End Sub

    Private Sub AddReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddReferenceToolStripMenuItem.Click
        CloseAll()
        AddReference.MdiParent = Me
        AddReference.Dock = DockStyle.Fill
        AddReference.Show()
    End Sub

    Private Sub ViewReferenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewReferenceToolStripMenuItem.Click
        CloseAll()
        ViewReference.MdiParent = Me
        ViewReference.Dock = DockStyle.Fill
        ViewReference.Show()
    End Sub

    Private Sub ManageAttachmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManageAttachmentsToolStripMenuItem.Click
        CloseAll()
        UploadAttachments.MdiParent = Me
        UploadAttachments.Dock = DockStyle.Fill
        UploadAttachments.Show()
    End Sub

    Private Sub ViewReportToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewReportToolStripMenuItem.Click
        CloseAll()
        ViewVJReport.MdiParent = Me
        ViewVJReport.Dock = DockStyle.Fill
        ViewVJReport.Show()
    End Sub

    Private Sub VerificationSetupToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerificationSetupToolStripMenuItem.Click
        CloseAll()
        VerificationSetup.MdiParent = Me
        VerificationSetup.Dock = DockStyle.Fill
        VerificationSetup.Show()
    End Sub

    Private Sub BuildAndSendJobApplicationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuildAndSendJobApplicationToolStripMenuItem.Click
        CloseAll()
        BuildJobApplication.MdiParent = Me
        BuildJobApplication.Dock = DockStyle.Fill
        BuildJobApplication.Show()
    End Sub

    Private Sub ViewJobApplicationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewJobApplicationsToolStripMenuItem.Click
        CloseAll()
        ViewJobApplication.MdiParent = Me
        ViewJobApplication.Dock = DockStyle.Fill
        ViewJobApplication.Show()
    End Sub

    Private Sub InviteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InviteToolStripMenuItem.Click
        CloseAll()
        InviteFriends.MdiParent = Me
        InviteFriends.Dock = DockStyle.Fill
        InviteFriends.Show()
    End Sub

    Private Sub PartTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PartTimeToolStripMenuItem.Click
        CloseAll()
        PartTimeJobs.MdiParent = Me
        PartTimeJobs.Dock = DockStyle.Fill
        PartTimeJobs.Show()
    End Sub

    Private Sub NewspaperToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewspaperToolStripMenuItem.Click
        CloseAll()
        NewspaperJobs.MdiParent = Me
        NewspaperJobs.Dock = DockStyle.Fill
        NewspaperJobs.Show()
    End Sub

    Private Sub OnlineJobsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OnlineJobsToolStripMenuItem.Click
        CloseAll()
        OnlineJobs.MdiParent = Me
        OnlineJobs.Dock = DockStyle.Fill
        OnlineJobs.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        ' Goes through ShowRegister, which closes the other forms before docking Register.
        ShowRegister()
    End Sub
End Class
