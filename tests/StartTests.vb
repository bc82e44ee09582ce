''' <summary>
''' From the login to the main window behind the licence check, and frmMain's own
''' actions: the gates, the terms, the timers, the title, the user menu, exit, backup.
''' </summary>
<Collection("Program")>
Public Class StartTests

    ''' <summary>
    ''' Supplied through the constructor; its Login and AgreeToTerms calls drive each test to the
    ''' main window.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    Private Function wf_Session() As String
        ' Appending "" makes a Nothing result read as an empty string, which is how the session
        ' assertions test for an ended session.
        Return SalesTracker.clsDataStore.Access.GetSingleValue("SELECT usrSessionID FROM Employee WHERE empID = 1") & ""
    End Function


    ''' <summary>
    ''' frmWelcome's own start, in a domain of its own where the program, not the test runner,
    ''' gives Application.ProductVersion: the licence's message, then frmLogin.
    ''' </summary>
    <Fact>
    Public Sub WelcomeReadsTheVersionAndOpensTheLogin()
        ' The new domain's ApplicationBase is the test assembly's folder, so the program's
        ' assemblies load from beside the tests inside it.
        Dim lo_Domain As AppDomain = AppDomain.CreateDomain("Start", Nothing, New AppDomainSetup With {.ApplicationBase = IO.Path.GetDirectoryName(GetType(StartTests).Assembly.Location)})
        Try
            ' DoCallBack runs the shared method inside the new domain. Its results come back only
            ' through SetData and GetData on that domain.
            lo_Domain.DoCallBack(AddressOf wp_StartWelcome)
            ' Assert.Single fails unless exactly one message was recorded during the start, and
            ' that message must match this text.
            Assert.Equal("Object cannot be loaded,Registration failed", Assert.Single(CType(lo_Domain.GetData("Messages"), String())))
            Assert.True(CBool(lo_Domain.GetData("Login")))
        Finally
            ' Unloading in Finally tears down the domain and its forms even when an assertion
            ' above has failed.
            AppDomain.Unload(lo_Domain)
        End Try
    End Sub

    ''' <summary>
    ''' Shared, so the callback carries no test instance into the other domain.
    ''' </summary>
    Private Shared Sub wp_StartWelcome()
        ' Ticks every 100 ms on this thread while DoEvents pumps messages, running
        ' BehindLicence.wp_CloseMessages. The texts it collects are later read from
        ' BehindLicence.Messages.
        Dim lo_Timer As New Timer With {.Interval = 100}
        AddHandler lo_Timer.Tick, AddressOf BehindLicence.wp_CloseMessages
        lo_Timer.Start()
        Dim lo_Welcome As New SalesTracker.frmWelcome
        lo_Welcome.Show()
        Dim ld_Until As Date = Now.AddSeconds(20)
        ' Polls for up to 20 seconds. Application.DoEvents lets the welcome form's own events and
        ' timers run until a visible frmLogin appears.
        Do Until Application.OpenForms.OfType(Of SalesTracker.frmLogin)().Any(Function(f) f.Visible) OrElse Now > ld_Until
            Application.DoEvents()
        Loop
        ' The check is repeated after the loop, so a timeout stores False rather than assuming the
        ' login opened.
        AppDomain.CurrentDomain.SetData("Login", Application.OpenForms.OfType(Of SalesTracker.frmLogin)().Any(Function(f) f.Visible))
        AppDomain.CurrentDomain.SetData("Messages", BehindLicence.Messages.ToArray())
        lo_Timer.Dispose()
        ' ToArray copies the list first, because disposing a form changes Application.OpenForms
        ' during the loop.
        For Each lo_Form As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            lo_Form.Dispose()
        Next
    End Sub

    <Fact>
    Public Sub NewerDatabaseStopsAtInvalidDb()
        ' Adds a DataVersion row so the database reads as newer than the program. The Finally
        ' deletes the row by the same davID.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO DataVersion (davID, davDescription) VALUES (@p0, @p1)", 11, "StartTests")
        Try
            ' Captured to prove the failed login neither replaced nor cleared the splash instance.
            Dim lo_Splash = SalesTracker.ObjFrmSplash
            Assert.False(wo_App.Login("admin", "admin").Visible)
            Assert.True(SalesTracker.objfrmInvalidDb.Visible)
            Assert.Same(lo_Splash, SalesTracker.ObjFrmSplash)
        Finally
            SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM DataVersion WHERE davID = @p0", 11)
            SalesTracker.objfrmInvalidDb?.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub SubscriptionNearExpiryShowsNoticeThenContinues()
        ' The licence type is shared state, so it is saved here and restored in Finally for the
        ' rest of the collection.
        Dim ll_Type As Long = SalesTracker.lg_LicenseType
        SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Subscription
        Try
            ' Turns off the wizard setting, so the expiry notice is the only form shown after
            ' login.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscYesNo1 = 0 WHERE sscID = @p0", SalesTracker.eSystemSettingsChild.Show_Wizard)
            wo_App.Login("admin", "admin")
            ' The main window is hidden first, so its becoming visible after OK proves that the
            ' button continues the start.
            SalesTracker.ow_Main.Hide()
            ' Single fails unless exactly one visible frmAMCExpired exists.
            Dim lo_Notice = Application.OpenForms.OfType(Of SalesTracker.frmAMCExpired)().Single(Function(f) f.Visible)
            Assert.Equal("Your Subscription will expire TODAY", lo_Notice.lblTitle.Text)
            lo_Notice.btnOk.PerformClick()
            Assert.True(SalesTracker.ow_Main.Visible)
            Assert.False(lo_Notice.Visible)
            lo_Notice.Dispose()
        Finally
            SalesTracker.lg_LicenseType = ll_Type
        End Try
    End Sub

    <Fact>
    Public Sub TermsShowTheTrialCountAndIDontEndsTheSession()
        wo_App.Login("admin", "admin")
        ' Counted at test time so the label matches the current database. For example, 7 enquiries
        ' gives "Lead Trial :7/50".
        Dim ll_Leads As Long = SalesTracker.clsDataStore.Access.GetSingleValue("SELECT COUNT(enqID) FROM Enquiry")
        Assert.Equal("Lead Trial :" & ll_Leads & "/50", SalesTracker.ObjFrmSplash.lblTrialCount.Text)
        ' picREgister has no PerformClick, so Control's protected OnClick is invoked through
        ' reflection to raise its Click event.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(SalesTracker.ObjFrmSplash.picREgister, {EventArgs.Empty})
        Application.OpenForms.OfType(Of SalesTracker.frmRegisterTo)().Single(Function(f) f.Visible).Close()
        SalesTracker.ObjFrmSplash.btnDontAgree.PerformClick()
        BehindLicence.AfterExit()
        Assert.Equal("", wf_Session())
        Assert.False(SalesTracker.ObjFrmSplash.Visible)
    End Sub

    <Fact>
    Public Sub AnotherLoginEndsThisSession()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        Dim lo_Main = SalesTracker.ow_Main
        ' Storing a different session ID for employee 1 makes the open main window's session
        ' stale. The 50 ms logout timer then notices it.
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET usrSessionID = @p0 WHERE empID = 1", "StartTests")
        lo_Main.tmrlogout.Interval = 50
        Dim ld_Until As Date = Now.AddSeconds(5)
        ' Waits up to 5 seconds, pumping messages, for the logout timer to dispose the main
        ' window.
        Do While Not lo_Main.IsDisposed AndAlso Now < ld_Until
            Application.DoEvents()
        Loop
        BehindLicence.AfterExit()
        Assert.Contains(BehindLicence.Messages, Function(m) m.StartsWith("You login has been terminated"))
        Assert.True(lo_Main.IsDisposed)
        ' The session written by the test is left as it was, so the forced logout did not clear
        ' the newer login's session.
        Assert.Equal("StartTests", wf_Session())
    End Sub

    <Fact>
    Public Sub ExitEndsTheSessionAndTheNextLoginOpensAFreshMainWindow()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        Dim lo_Main = SalesTracker.ow_Main
        ' MenuTool finds a menu item by its path of captions, here User then Exit.
        BehindLicence.MenuTool("User", "Exit").PerformClick()
        BehindLicence.AfterExit()
        Assert.Equal("", wf_Session())
        Assert.True(lo_Main.IsDisposed)
        ' Logging in again after exit checks that a new main window is built, not the disposed
        ' one.
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        Assert.StartsWith("SalesTracker Enterprise ", SalesTracker.ow_Main.Text)
        Assert.Equal("Logged in as Administrator", BehindLicence.MenuTool("User").DropDownItems(0).Text)
        Assert.Same(SalesTracker.ow_Main, SalesTracker.objfrmDash_Org.MdiParent)
        Assert.True(SalesTracker.objfrmDash_Org.Visible)
    End Sub

    <Fact>
    Public Sub ChangePasswordFromTheUserMenu()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        BehindLicence.MenuTool("User", "Change Password").PerformClick()
        Dim lo_Form = SalesTracker.ObjFrmChangePassword
        Try
            ' The wrong old password is tried first, then the correct one. The recorded messages
            ' must appear in that order.
            For Each ls_Old As String In {"wrong", "admin"}
                lo_Form.txtOldPwd.Text = ls_Old : lo_Form.txtNewPwd.Text = "StartTests" : lo_Form.txtConfirmPwd.Text = "StartTests"
                lo_Form.btnSave.PerformClick()
            Next
            Assert.Equal({"Old Password Did Not Match !!!", "Password Saved."}, BehindLicence.Messages)
            Assert.Equal("StartTests", SalesTracker.clsDataStore.Access.GetSingleValue("SELECT empPassword FROM Employee WHERE empID = 1"))
        Finally
            ' Restores "admin" so later tests can still log in with Login("admin", "admin").
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empPassword = @p0 WHERE empID = 1", "admin")
            lo_Form.Close()
        End Try
    End Sub

    <Fact>
    Public Sub DueReminderOpensTheReminderWindow()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        ' Closes any reminder window left open, so the wait below keys on ObjFrmReminder being
        ' Nothing.
        SalesTracker.ObjFrmReminder?.Close()
        ' @p1 fills both enqDate and enqRemindOn with yesterday, so the reminder is already due
        ' when the timer fires.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Enquiry (enqName, enqDate, empID, enqStatus_syscID, enqIsReminderNeeded, enqRemindOn) VALUES (@p0, @p1, 1, 0, 1, @p1)", "StartTests Reminder", Today.AddDays(-1))
        Try
            ' Shortened to 50 ms so the reminder check runs within the 5 second wait.
            SalesTracker.ow_Main.tmrReminder.Interval = 50
            Dim ld_Until As Date = Now.AddSeconds(5)
            Do While SalesTracker.ObjFrmReminder Is Nothing AndAlso Now < ld_Until
                Application.DoEvents()
            Loop
            Dim lo_Reminder = SalesTracker.ObjFrmReminder
            Assert.True(lo_Reminder IsNot Nothing AndAlso lo_Reminder.Visible)
            Assert.Contains("StartTests Reminder", CType(lo_Reminder.grdReminder.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) r("enqName").ToString()))
            lo_Reminder.Close()
        Finally
            SalesTracker.clsDataStore.Access.FillStatement_Param("DELETE FROM Enquiry WHERE enqName = @p0", "StartTests Reminder")
        End Try
    End Sub

    <Fact>
    Public Sub DataBackupWritesTheDatabaseIntoTheBackupFolder()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        ' A GUID-named temporary folder ensures the single .bak file counted below can only come
        ' from this run.
        Dim ls_Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "StartTests_" & Guid.NewGuid().ToString("N"))
        IO.Directory.CreateDirectory(ls_Path)
        ' The current backup path is saved for the Finally. Appending "" turns a Nothing value
        ' into an empty string.
        Dim ls_Saved As String = SalesTracker.clsDataStore.Access.GetSingleValue("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = " & SalesTracker.clsApp.eSettings.Backup) & ""
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0 WHERE sscID = @p1", ls_Path, SalesTracker.clsApp.eSettings.Backup)
        Try
            BehindLicence.MenuTool("Admin", "Data", "Backup").PerformClick()
            Assert.Contains(BehindLicence.Messages, Function(m) m.StartsWith("Backup Completed."))
            ' Searches subfolders too, and requires exactly one backup file.
            Assert.Single(IO.Directory.GetFiles(ls_Path, "*.bak", IO.SearchOption.AllDirectories))
        Finally
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0 WHERE sscID = @p1", ls_Saved, SalesTracker.clsApp.eSettings.Backup)
            ' Deletes the folder recursively, together with the backup written into it.
            IO.Directory.Delete(ls_Path, True)
        End Try
    End Sub

End Class
