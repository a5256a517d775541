<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.NotifyIcon = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.LoginToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManageProfileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.PartTimeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewspaperToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OnlineJobsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RegisterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.JobApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DashboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ResumeManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddResumeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewResumesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReferencesManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RequestReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewReferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PortfolioManagerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManageAttachmentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManageWelbeToReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VerificationSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ManageJobApplicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BuildAndSendJobApplicationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewJobApplicationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.InviteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MinimizeMenuItem = New System.Windows.Forms.MenuItem
        Me.RestoreMenuItem = New System.Windows.Forms.MenuItem
        Me.ExitMenuItem = New System.Windows.Forms.MenuItem
        Me.TrayContextMenu = New System.Windows.Forms.ContextMenu
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon
        '
        Me.NotifyIcon.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.NotifyIcon.BalloonTipText = "Now Running"
        Me.NotifyIcon.BalloonTipTitle = "Running"
        Me.NotifyIcon.Icon = CType(resources.GetObject("NotifyIcon.Icon"), System.Drawing.Icon)
        Me.NotifyIcon.Text = "Resume Builder and Job Search Manager"
        Me.NotifyIcon.Visible = True
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LoginToolStripMenuItem, Me.ManageProfileToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'LoginToolStripMenuItem
        '
        Me.LoginToolStripMenuItem.Name = "LoginToolStripMenuItem"
        Me.LoginToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.LoginToolStripMenuItem.Text = "&Login"
        '
        'ManageProfileToolStripMenuItem
        '
        Me.ManageProfileToolStripMenuItem.Name = "ManageProfileToolStripMenuItem"
        Me.ManageProfileToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ManageProfileToolStripMenuItem.Text = "&Manage Profile"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "&Change Password"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PartTimeToolStripMenuItem, Me.NewspaperToolStripMenuItem, Me.OnlineJobsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(131, 20)
        Me.ToolsMenu.Text = "Job Search &Resources"
        '
        'PartTimeToolStripMenuItem
        '
        Me.PartTimeToolStripMenuItem.Name = "PartTimeToolStripMenuItem"
        Me.PartTimeToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.PartTimeToolStripMenuItem.Text = "&Part Time and Temp Agencies"
        '
        'NewspaperToolStripMenuItem
        '
        Me.NewspaperToolStripMenuItem.Name = "NewspaperToolStripMenuItem"
        Me.NewspaperToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.NewspaperToolStripMenuItem.Text = "Local &Newspaper Job Listings"
        '
        'OnlineJobsToolStripMenuItem
        '
        Me.OnlineJobsToolStripMenuItem.Name = "OnlineJobsToolStripMenuItem"
        Me.OnlineJobsToolStripMenuItem.Size = New System.Drawing.Size(233, 22)
        Me.OnlineJobsToolStripMenuItem.Text = "Search &Jobs Online"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.RegisterToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'RegisterToolStripMenuItem
        '
        Me.RegisterToolStripMenuItem.Name = "RegisterToolStripMenuItem"
        Me.RegisterToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.RegisterToolStripMenuItem.Text = "&Register"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(278, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(281, 22)
        Me.AboutToolStripMenuItem.Text = "&About Resume Builder and Job Search Manager"
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.JobApplicationToolStripMenuItem, Me.ToolsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Padding = New System.Windows.Forms.Padding(7, 2, 0, 2)
        Me.MenuStrip.Size = New System.Drawing.Size(1184, 24)
        Me.MenuStrip.TabIndex = 6
        Me.MenuStrip.Text = "MenuStrip"
        '
        'JobApplicationToolStripMenuItem
        '
        Me.JobApplicationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DashboardToolStripMenuItem, Me.ResumeManagerToolStripMenuItem, Me.ReferencesManagerToolStripMenuItem, Me.PortfolioManagerToolStripMenuItem, Me.ManageWelbeToReportToolStripMenuItem, Me.ManageJobApplicationsToolStripMenuItem, Me.InviteToolStripMenuItem})
        Me.JobApplicationToolStripMenuItem.Name = "JobApplicationToolStripMenuItem"
        Me.JobApplicationToolStripMenuItem.Size = New System.Drawing.Size(101, 20)
        Me.JobApplicationToolStripMenuItem.Text = "&Job Application"
        '
        'DashboardToolStripMenuItem
        '
        Me.DashboardToolStripMenuItem.Name = "DashboardToolStripMenuItem"
        Me.DashboardToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.DashboardToolStripMenuItem.Text = "&Dashboard"
        '
        'ResumeManagerToolStripMenuItem
        '
        Me.ResumeManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AddResumeToolStripMenuItem, Me.ViewResumesToolStripMenuItem})
        Me.ResumeManagerToolStripMenuItem.Name = "ResumeManagerToolStripMenuItem"
        Me.ResumeManagerToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ResumeManagerToolStripMenuItem.Text = "R&esume Manager"
        '
        'AddResumeToolStripMenuItem
        '
        Me.AddResumeToolStripMenuItem.Name = "AddResumeToolStripMenuItem"
        Me.AddResumeToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.AddResumeToolStripMenuItem.Text = "&Add Resume"
        '
        'ViewResumesToolStripMenuItem
        '
        Me.ViewResumesToolStripMenuItem.Name = "ViewResumesToolStripMenuItem"
        Me.ViewResumesToolStripMenuItem.Size = New System.Drawing.Size(149, 22)
        Me.ViewResumesToolStripMenuItem.Text = "&View Resumes"
        '
        'ReferencesManagerToolStripMenuItem
        '
        Me.ReferencesManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RequestReferenceToolStripMenuItem, Me.AddReferenceToolStripMenuItem, Me.ViewReferenceToolStripMenuItem})
        Me.ReferencesManagerToolStripMenuItem.Name = "ReferencesManagerToolStripMenuItem"
        Me.ReferencesManagerToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ReferencesManagerToolStripMenuItem.Text = "&References Manager"
        '
        'RequestReferenceToolStripMenuItem
        '
        Me.RequestReferenceToolStripMenuItem.Name = "RequestReferenceToolStripMenuItem"
        Me.RequestReferenceToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.RequestReferenceToolStripMenuItem.Text = "&Request Reference"
        '
        'AddReferenceToolStripMenuItem
        '
        Me.AddReferenceToolStripMenuItem.Name = "AddReferenceToolStripMenuItem"
        Me.AddReferenceToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.AddReferenceToolStripMenuItem.Text = "&Add Existing Reference"
        '
        'ViewReferenceToolStripMenuItem
        '
        Me.ViewReferenceToolStripMenuItem.Name = "ViewReferenceToolStripMenuItem"
        Me.ViewReferenceToolStripMenuItem.Size = New System.Drawing.Size(194, 22)
        Me.ViewReferenceToolStripMenuItem.Text = "&View References"
        '
        'PortfolioManagerToolStripMenuItem
        '
        Me.PortfolioManagerToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ManageAttachmentsToolStripMenuItem})
        Me.PortfolioManagerToolStripMenuItem.Name = "PortfolioManagerToolStripMenuItem"
        Me.PortfolioManagerToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.PortfolioManagerToolStripMenuItem.Text = "&Portfolio Manager"
        '
        'ManageAttachmentsToolStripMenuItem
        '
        Me.ManageAttachmentsToolStripMenuItem.Name = "ManageAttachmentsToolStripMenuItem"
        Me.ManageAttachmentsToolStripMenuItem.Size = New System.Drawing.Size(188, 22)
        Me.ManageAttachmentsToolStripMenuItem.Text = "Manage &Attachments"
        '
        'ManageWelbeToReportToolStripMenuItem
        '
        Me.ManageWelbeToReportToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewReportToolStripMenuItem, Me.VerificationSetupToolStripMenuItem})
        Me.ManageWelbeToReportToolStripMenuItem.Name = "ManageWelbeToReportToolStripMenuItem"
        Me.ManageWelbeToReportToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ManageWelbeToReportToolStripMenuItem.Text = "Manage &WelbeTo Report"
        '
        'ViewReportToolStripMenuItem
        '
        Me.ViewReportToolStripMenuItem.Name = "ViewReportToolStripMenuItem"
        Me.ViewReportToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.ViewReportToolStripMenuItem.Text = "&View WelbeTo Report"
        '
        'VerificationSetupToolStripMenuItem
        '
        Me.VerificationSetupToolStripMenuItem.Name = "VerificationSetupToolStripMenuItem"
        Me.VerificationSetupToolStripMenuItem.Size = New System.Drawing.Size(232, 22)
        Me.VerificationSetupToolStripMenuItem.Text = "WelbeTo Verification &Setup"
        '
        'ManageJobApplicationsToolStripMenuItem
        '
        Me.ManageJobApplicationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BuildAndSendJobApplicationToolStripMenuItem, Me.ViewJobApplicationsToolStripMenuItem})
        Me.ManageJobApplicationsToolStripMenuItem.Name = "ManageJobApplicationsToolStripMenuItem"
        Me.ManageJobApplicationsToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.ManageJobApplicationsToolStripMenuItem.Text = "&Manage Job Applications"
        '
        'BuildAndSendJobApplicationToolStripMenuItem
        '
        Me.BuildAndSendJobApplicationToolStripMenuItem.Name = "BuildAndSendJobApplicationToolStripMenuItem"
        Me.BuildAndSendJobApplicationToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.BuildAndSendJobApplicationToolStripMenuItem.Text = "&Build and Send Job Application"
        '
        'ViewJobApplicationsToolStripMenuItem
        '
        Me.ViewJobApplicationsToolStripMenuItem.Name = "ViewJobApplicationsToolStripMenuItem"
        Me.ViewJobApplicationsToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ViewJobApplicationsToolStripMenuItem.Text = "&View Job Applications"
        '
        'InviteToolStripMenuItem
        '
        Me.InviteToolStripMenuItem.Name = "InviteToolStripMenuItem"
        Me.InviteToolStripMenuItem.Size = New System.Drawing.Size(220, 22)
        Me.InviteToolStripMenuItem.Text = "&Invite Friends"
        '
        'MinimizeMenuItem
        '
        Me.MinimizeMenuItem.Index = 0
        Me.MinimizeMenuItem.Text = "Minimize"
        '
        'RestoreMenuItem
        '
        Me.RestoreMenuItem.Index = 1
        Me.RestoreMenuItem.Text = "Restore"
        '
        'ExitMenuItem
        '
        Me.ExitMenuItem.Index = 2
        Me.ExitMenuItem.Text = "Exit"
        '
        'TrayContextMenu
        '
        Me.TrayContextMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MinimizeMenuItem, Me.RestoreMenuItem, Me.ExitMenuItem})
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.Resources.WelbeToH45
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(1184, 662)
        Me.Controls.Add(Me.MenuStrip)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Resume Builder and Job Search Manager"
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents NotifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LoginToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PartTimeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewspaperToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlineJobsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RegisterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents JobApplicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResumeManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReferencesManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PortfolioManagerToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewResumesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageJobApplicationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddResumeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RequestReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewReferenceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageAttachmentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BuildAndSendJobApplicationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewJobApplicationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageWelbeToReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewReportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VerificationSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InviteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ManageProfileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangePasswordToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DashboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MinimizeMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents RestoreMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.MenuItem
    Friend WithEvents TrayContextMenu As System.Windows.Forms.ContextMenu

End Class
