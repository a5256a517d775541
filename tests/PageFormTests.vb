''' <summary>Jobs 5 and 9 to 27: each menu item opens its page form docked in the main window.</summary>
Public Class PageFormTests
    ''' <summary>
    ''' Each row names a menu item property on Main, the class name of the form that item should
    ''' open, and the address that form keeps in its private xURL field. Both theories below run
    ''' once per row, which is 20 runs each.
    ''' </summary>
    Public Shared ReadOnly Pages As New TheoryData(Of String, String, String) From {
        {"LoginToolStripMenuItem", "Login", "https://www.careerportal.example/Secure/Application/Login.aspx"},
        {"ManageProfileToolStripMenuItem", "Profile", "https://www.jobportal.example/Secure/Application/Manage-Profile.aspx"},
        {"ChangePasswordToolStripMenuItem", "Password", "https://www.jobportal.example/Secure/Application/Change-Password.aspx"},
        {"DashboardToolStripMenuItem", "Dashboard", "https://www.careerportal.example/Secure/Application/Dashboard.aspx"},
        {"AddResumeToolStripMenuItem", "AddResume", "https://www.welbeto.example/Secure/Application/Resume.aspx"},
        {"ViewResumesToolStripMenuItem", "ViewResumes", "https://www.portal.example/Secure/Application/Manage-Resume.aspx"},
        {"RequestReferenceToolStripMenuItem", "RequestReference", "https://www.jobportal.example/Secure/Application/Request-References.aspx"},
        {"AddReferenceToolStripMenuItem", "AddReference", "https://www.welbeto.example/Secure/Application/Add-Existing-References.aspx"},
        {"ViewReferenceToolStripMenuItem", "ViewReference", "https://www.portal.example/Secure/Application/Manage-References.aspx"},
        {"ManageAttachmentsToolStripMenuItem", "UploadAttachments", "https://www.welbeto.com/Secure/Application/Manage-Attachments.aspx"},
        {"ViewReportToolStripMenuItem", "ViewVJReport", "https://www.portal.example/Secure/Application/Manage-Report.aspx"},
        {"VerificationSetupToolStripMenuItem", "VerificationSetup", "https://www.welbeto.com/Secure/Application/Verification-Setup.aspx"},
        {"BuildAndSendJobApplicationToolStripMenuItem", "BuildJobApplication", "https://www.welbeto.example/Secure/Application/Email-Documents.aspx"},
        {"ViewJobApplicationsToolStripMenuItem", "ViewJobApplication", "https://www.welbeto.com/Secure/Application/Manage-Documents.aspx"},
        {"InviteToolStripMenuItem", "InviteFriends", "https://www.careerportal.example/Secure/Application/Invite-Friends.aspx"},
        {"PartTimeToolStripMenuItem", "PartTimeJobs", "http://www.careerportal.example/Application/List-of-Part-Time-Temp-Agencies.aspx"},
        {"NewspaperToolStripMenuItem", "NewspaperJobs", "http://www.careerportal.example/Application/Newspaper-Job-Listings.aspx"},
        {"OnlineJobsToolStripMenuItem", "OnlineJobs", "http://careers.hostedboard.example/"},
        {"HelpToolStripMenuItem", "Help", "http://www.careerportal.example/Application/Support.aspx"},
        {"RegisterToolStripMenuItem", "Register", "https://www.jobportal.example/Secure/Application/Register.aspx"}
    }

    <Theory, MemberData(NameOf(Pages))>
    Public Sub MenuItemOpensItsPageDockedInTheMainWindow(ByVal item As String, ByVal form As String, ByVal address As String)
        Ui.Run(Sub()
                   Dim main = ShownMain()
                   ' On a fresh main window nothing is open yet, so Login is opened first. This
                   ' guarantees a previous page whose disposal can be checked, even when the row
                   ' under test is Login itself.
                   If main.ActiveMdiChild Is Nothing Then Click(main, "LoginToolStripMenuItem")
                   Dim previous = main.ActiveMdiChild

                   Click(main, item)

                   Dim page = main.ActiveMdiChild
                   Assert.Equal(form, page.GetType().Name)
                   Assert.Equal(DockStyle.Fill, page.Dock)
                   ' Opening a page must dispose whatever page was open before, not just hide it
                   ' behind the new one.
                   Assert.True(previous.IsDisposed)
                   ' Single also fails if two children are open, so this proves the old page left
                   ' the MDI list.
                   Assert.Same(page, main.MdiChildren.Single())
                   ' xURL is private, so it is read by reflection through Field.
                   Assert.Equal(address, Field(page, "xURL"))
               End Sub)
    End Sub

    <Theory, MemberData(NameOf(Pages))>
    Public Sub OfflinePageShowsNoInternetAccessAndStaysBlank(ByVal item As String, ByVal form As String, ByVal address As String)
        Ui.Run(Sub()
                   Dim main = ShownMain()
                   ' Closing every child first leaves the offline page as the only possible active
                   ' child afterwards.
                   main.CloseAll()
                   ' The form column doubles as the name of a My.Forms property. This fetches the
                   ' very default instance the menu item will show, before it is shown, so its
                   ' flag can be set in advance.
                   Dim page = GetType(WelbeTo.My.MyProject.MyForms).GetProperty(form).GetValue(WelbeTo.My.MyProject.Forms)
                   ' Setting the private isAvailable flag to False sends the form down its offline
                   ' path without touching the real network.
                   page.GetType().GetField("isAvailable", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(page, False)

                   ' Prompt polls for the message box and answers OK. Using disposes its timer
                   ' even when an assertion fails.
                   Using answer As New Prompt(DialogResult.OK)
                       Click(main, item)
                       Assert.Equal("No Internet Access", answer.Caption)
                       ' Only the start is checked, since the message carries more text after this
                       ' sentence.
                       Assert.StartsWith("Internet access required to use this software.", answer.Text)
                   End Using

                   ' The page is still shown docked in the main window.
                   Assert.Same(page, main.ActiveMdiChild)
                   ' xURL staying Nothing shows that no address was set while offline.
                   Assert.Null(Field(page, "xURL"))
               End Sub)
    End Sub
End Class
