Imports System.Data.SqlClient
Imports System.IO
Imports SalesTracker.clsDataStore

''' <summary>Admin, settings, sysadmin and first-run jobs behind the licence check, as edition 5.</summary>
<Collection("Program")>
Public Class AdminTests

    ''' <summary>
    ''' The shared fixture of the "Program" collection, handed in by xUnit; logins, menu lookups,
    ''' dialog answering and the recorded message texts all go through it.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    ''' <summary>
    ''' Logs in as admin, accepts the terms, and returns the main window that the login leaves in
    ''' SalesTracker.ow_Main. Tests call it to start from an admin session, and Finally blocks call
    ''' it to get back to that session after logging in as another user.
    ''' </summary>
    Private Function wf_Admin() As SalesTracker.frmMain
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        Return SalesTracker.ow_Main
    End Function

    ''' <summary>Clicks the tool at Path, which must be enabled.</summary>
    Private Shared Sub wp_Click(ByVal ParamArray Path() As String)
        ' Looks the tool up by its chain of menu names, e.g. ("Admin", "Settings", "DB Settings")
        ' for a nested item.
        Dim lo_Item As ToolStripMenuItem = BehindLicence.MenuTool(Path)
        ' The joined path, such as "Admin > Profile", is the failure message, so a disabled tool
        ' stops the test and names itself instead of the click doing nothing.
        Assert.True(lo_Item.Enabled, String.Join(" > ", Path))
        lo_Item.PerformClick()
    End Sub

    ''' <summary>A click on a grid cell, as the user makes it.</summary>
    Private Shared Sub wp_CellClick(ByVal Grid As DataGridView, ByVal Column As Integer, ByVal Row As Integer)
        ' Sets CurrentCell first so that handlers reading the grid's current row see the clicked
        ' one, as after a real click.
        Grid.CurrentCell = Grid.Rows(Row).Cells(Column)
        ' OnCellClick is protected, so it is reached by reflection. Raising CellClick runs the
        ' form's cell-click handlers, which setting CurrentCell alone does not do.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Grid, {New DataGridViewCellEventArgs(Column, Row)})
    End Sub

    ''' <summary>The file or folder dialog that opens next is answered with Path, as the user would pick it.</summary>
    Private Shared Sub wp_PickNext(ByVal Path As String)
        ' The handler stays on the fixture until a test sets OnDialog back to Nothing, which the
        ' tests do in their Finally blocks. It receives the dialog's form as f.
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                     ' The shown form holds its dialog component in the private
                                     ' field "owner". Reading it tells a folder browser from a
                                     ' file dialog and gives access to the file dialog's own
                                     ' controls.
                                     Dim lo_Dialog As Object = f.GetType().GetField("owner", lo_Flags).GetValue(f)
                                     If TypeOf lo_Dialog Is FolderBrowserDialog Then
                                         CType(lo_Dialog, FolderBrowserDialog).SelectedPath = Path
                                         ' A folder browser takes the path directly and is closed
                                         ' as OK through the form's DialogResult.
                                         f.DialogResult = DialogResult.OK
                                     Else
                                         ' Mono's file dialog says OK only from its Open button: the path typed into its name box, then Open.
                                         CType(GetType(FileDialog).GetField("fileNameComboBox", lo_Flags).GetValue(lo_Dialog), ComboBox).Text = Path
                                         CType(GetType(FileDialog).GetField("openSaveButton", lo_Flags).GetValue(lo_Dialog), Button).PerformClick()
                                     End If
                                 End Sub
    End Sub

    ''' <summary>
    ''' The file dialog that opens next is taken to Folder (typed, then Open) and Name is clicked in
    ''' its list, then Open; Clicked says whether the list showed Name (the dialog is cancelled if not).
    ''' </summary>
    Private Shared Sub wp_ClickListedNext(ByVal Folder As String, ByVal Name As String, ByVal Clicked As Action(Of Boolean))
        ' Makes two clicks on Open. The first, with the folder typed into the name box, moves the
        ' list to that folder. The second, after the entry has been clicked, ends the dialog with
        ' that entry as the choice.
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                                     Dim lo_Dialog As Object = f.GetType().GetField("owner", lo_Flags).GetValue(f)
                                     ' Fetched once because it is clicked at both steps.
                                     Dim lo_Open As Button = CType(GetType(FileDialog).GetField("openSaveButton", lo_Flags).GetValue(lo_Dialog), Button)
                                     CType(GetType(FileDialog).GetField("fileNameComboBox", lo_Flags).GetValue(lo_Dialog), ComboBox).Text = Folder
                                     lo_Open.PerformClick()
                                     ' Lets the dialog process its pending messages, so the list
                                     ' shows the new folder's entries before it is searched.
                                     Application.DoEvents()
                                     Dim lo_List As ListView = CType(GetType(FileDialog).GetField("mwfFileView", lo_Flags).GetValue(lo_Dialog), ListView)
                                     ' Matches the displayed text exactly, so Name must be a bare
                                     ' file name such as "ST_Ent_Quote_SQL.rpt", not a path. The
                                     ' first match wins.
                                     Dim lo_Item As ListViewItem = lo_List.Items.Cast(Of ListViewItem)().FirstOrDefault(Function(i) i.Text = Name)
                                     ' Reports the result before any cancel, so the test can
                                     ' assert it after the dialog returns, even when the name was
                                     ' not listed.
                                     Clicked(lo_Item IsNot Nothing)
                                     ' Without a match the dialog is cancelled, so the caller's
                                     ' click returns instead of waiting on an open dialog.
                                     If lo_Item Is Nothing Then f.DialogResult = DialogResult.Cancel : Return
                                     ' The mouse's down and up messages on the item, in the list's item area.
                                     Dim lo_Items As Control = CType(GetType(ListView).GetField("item_control", lo_Flags).GetValue(lo_List), Control)
                                     ' Aims 4 pixels in from the item's left edge, at its vertical
                                     ' middle. The point is converted from list to screen to
                                     ' item-control coordinates, because the messages go to that
                                     ' inner control. E.g. bounds left 0, top 20, height 17 give
                                     ' the list point (4, 20 + 17 \ 2) = (4, 28).
                                     Dim lo_At As Drawing.Point = lo_Items.PointToClient(lo_List.PointToScreen(New Drawing.Point(lo_Item.Bounds.Left + 4, lo_Item.Bounds.Top + lo_Item.Bounds.Height \ 2)))
                                     BehindLicence.Mouse(lo_Items, lo_At, &H201, &H202)
                                     ' With the item now selected, Open ends the dialog.
                                     lo_Open.PerformClick()
                                 End Sub
    End Sub

    Private Shared Function wf_Value(ByVal Sql As String, ByVal ParamArray Values() As Object) As Object
        Dim lo_Table As DataTable = Access.FillStatement_Param(Sql, Values)
        Return If(lo_Table.Rows.Count = 0, Nothing, lo_Table.Rows(0)(0))
    End Function

    ''' <summary>A new active employee of profile Profile, logging in as Login/Password; its empID.</summary>
    Private Shared Function wf_NewEmployee(ByVal Login As String, ByVal Password As String, ByVal Profile As Long, Optional ByVal Session As Object = Nothing) As Long
        ' Passes @p0 twice, so the login is also the display name. A missing Session becomes
        ' DBNull, leaving usrSessionID NULL. empIsActive is set to 1 so the account can log in.
        Access.FillStatement_Param("INSERT INTO Employee (empName, empLoginID, empPassword, profID, empIsActive, usrSessionID) VALUES (@p0, @p0, @p1, @p2, 1, @p3)", Login, Password, Profile, If(Session, DBNull.Value))
        ' Reads the id back by login, so Login must be unique among employees; the callers make it
        ' so with wf_Unique. With duplicates, the first row returned wins.
        Return CLng(wf_Value("SELECT empID FROM Employee WHERE empLoginID = @p0", Login))
    End Function

    Private Shared Function wf_Unique(ByVal Name As String) As String
        ' Appends the time of day down to milliseconds, e.g. "Clerk" at 14:03:27.512 gives
        ' "Clerk140327512". Names from repeated runs against the same database therefore differ;
        ' two calls within one millisecond would give the same name.
        Return Name & Format(Now, "HHmmssfff")
    End Function

    <Fact>
    Public Sub FirstRunWizardOnANewDatabaseSavesItsPagesAndOpensTheMainWindow()
        ' Starts from an admin session, so the INI values read next are the fixture's own.
        wf_Admin()
        ' Keeps the current server and database names so the Finally block can point the INI back
        ' at them after the test switches it to a fresh database.
        Dim ls_Server As String = SalesTracker.wf_ReadINI_SQLServer()
        Dim ls_Database As String = SalesTracker.wf_ReadINI_SQLDBName()
        ' A team name of 50 characters ending in an apostrophe, led by an employee whose name is longer than 50.
        Dim ls_Manager As String = "Venkata Ramana Subrahmanya Lakshmi Narasimha Prasad Rao"
        Dim ls_Team As String = "North and West Region Pumps and Motors Sales Reps'"
        ' Provides an empty database for this test. It is disposed at End Using, after the Finally
        ' has restored the INI.
        Using lo_Host As New SqlServerHost("WizardDb")
            Using lo_Connection As New SqlConnection(lo_Host.ConnectionString)
                lo_Connection.Open()
                Dim ls_Statement As String = ""
                ' Replays the schema script shipped in Scripts beside the program. Lines starting
                ' with "--" are dropped, and lines are gathered until one ends in ";". That batch
                ' is then run without its final semicolon, and a trailing statement with no ";" is
                ' never run.
                For Each ls_Line As String In File.ReadAllLines(Path.Combine(Path.GetDirectoryName(GetType(SalesTracker.frmCreateDatabase).Assembly.Location), "Scripts", "SalesTracker_10.sql"))
                    If ls_Line.StartsWith("--") Then Continue For
                    ls_Statement &= ls_Line & vbCrLf
                    If ls_Line.TrimEnd().EndsWith(";") Then
                        Using lo_Command As New SqlCommand(ls_Statement.TrimEnd().TrimEnd(";"c), lo_Connection)
                            lo_Command.ExecuteNonQuery()
                        End Using
                        ' Resets the buffer so the next statement starts empty.
                        ls_Statement = ""
                    End If
                Next
            End Using
            ' Points the INI at the new database, so the next login opens the program on it.
            SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "Server", lo_Host.Server)
            SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "DatabaseName", lo_Host.Database)
            ' Collects the wizard's tab captions at three moments; the assert expects "Login
            ' Details", "Team", "Finish", which shows where Next held or moved.
            Dim lo_Pages As New List(Of String)
            ' Defers the clicks with BeginInvoke, so they run on the shown wizard's message loop
            ' rather than inside the call that shows it.
            BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(
                                     Sub()
                                         With CType(f, SalesTracker.frmWizard)
                                             .btnNextMain.PerformClick()
                                             ' The passwords pw1 and pw2 differ, so the next Next
                                             ' is expected to stay on the login page. That page's
                                             ' caption is captured, and the "Password does not
                                             ' match" message is asserted later.
                                             .txtLoginName.Text = "owner" : .txtPassword.Text = "pw1" : .txtReEnterPassword.Text = "pw2"
                                             .btnNextMain.PerformClick()
                                             lo_Pages.Add(.tcWizard.SelectedTab.Text)
                                             ' With the confirmation matching, Next moves on. The
                                             ' second Next passes a page that takes no input here.
                                             .txtReEnterPassword.Text = "pw1"
                                             .btnNextMain.PerformClick()
                                             .btnNextMain.PerformClick()
                                             ' Enters two employees. The first name is longer than
                                             ' 50 characters, and the checks below find it stored
                                             ' as its first 50 characters with profID 14.
                                             .txtEmployee.Lines = {ls_Manager, "Bina Das"}
                                             .btnNextMain.PerformClick()
                                             .rbTeam.Checked = True
                                             .txtTeam.Text = ls_Team
                                             ' Picks the team manager in the combo by the full
                                             ' name typed on the previous page.
                                             .cboTM.SelectedItem = ls_Manager
                                             .btnNextMain.PerformClick()
                                             ' Next then Previous must land back on the Team page,
                                             ' which shows the team entries passed Next.
                                             .btnPreviousMain.PerformClick()
                                             lo_Pages.Add(.tcWizard.SelectedTab.Text)
                                             .btnNextMain.PerformClick()
                                             ' Gives the product name and price as one
                                             ' comma-separated line; the price is checked as 1200.
                                             .txtProduct.Lines = {"Pump,1200"}
                                             .btnNextMain.PerformClick()
                                             .txtBrand.Text = "Aqua"
                                             .btnNextMain.PerformClick()
                                             .txtRegion.Text = "West"
                                             .btnNextMain.PerformClick()
                                             .txtFollowupType.Text = "Visit"
                                             .btnNextMain.PerformClick()
                                             ' Enters one text on each of the three reason boxes;
                                             ' they are counted later among the UsrChild rows.
                                             .txtBooked.Text = "Price" : .txtLost.Text = "Late" : .txtCancel.Text = "Budget"
                                             .btnNextMain.PerformClick()
                                             .txtName.Text = "Rao Pumps"
                                             .btnNextMain.PerformClick()
                                             lo_Pages.Add(.tcWizard.SelectedTab.Text)
                                             .btnFinish.PerformClick()
                                             ' Closes the wizard if Finish left it open, so the
                                             ' login can go on.
                                             If .Visible Then .Close()
                                         End With
                                     End Sub))
            ' The Try covers the login during which the handler runs. The Finally clears the hook,
            ' restores the INI and logs in again, so later tests run on the fixture database.
            Try
                wo_App.Login("admin", "admin")
                SalesTracker.ObjFrmSplash.btnIAgreeNew.PerformClick()
                Assert.Equal({"Login Details", "Team", "Finish"}, lo_Pages.ToArray())
                Assert.Contains("Password does not match", BehindLicence.Messages)
                Assert.True(SalesTracker.ow_Main.Visible)
                ' Expects the wizard's owner login saved as empID 1 with the confirmed password.
                Assert.Equal("pw1", wf_Value("SELECT empPassword FROM Employee WHERE empID = 1 AND empLoginID = 'owner'"))
                ' Looks the manager up by the first 50 characters of the name, the stored form.
                Dim ll_Owner As Long = CLng(wf_Value("SELECT empID FROM Employee WHERE empName = @p0 AND profID = 14", ls_Manager.Substring(0, 50)))
                ' Expects the team name kept at its full 50 characters, apostrophe included, and
                ' linked to the manager by empID.
                Dim ll_Team As Long = CLng(wf_Value("SELECT tID FROM Team WHERE tName = @p0 AND empID = @p1", ls_Team, ll_Owner))
                ' Only the second employee is expected as a member; the manager leads the team but
                ' has no TeamEmployee row.
                Assert.Equal({"Bina Das"}, Access.FillStatement_Param("SELECT empName FROM TeamEmployee INNER JOIN Employee ON Employee.empID = TeamEmployee.empID WHERE tID = @p0", ll_Team).Rows.Cast(Of DataRow)().Select(Function(r) r(0).ToString()).ToArray())
                Assert.Equal(1200.0, CDbl(wf_Value("SELECT ProdPrice FROM Product WHERE ProdName = 'Pump'")))
                Assert.Equal(1L, CLng(wf_Value("SELECT COUNT(*) FROM Brand WHERE bndName = 'Aqua'")))
                ' Five rows are expected, one per text typed on the region, follow-up type and
                ' three reason pages.
                Assert.Equal(5L, CLng(wf_Value("SELECT COUNT(*) FROM UsrChild WHERE usrcName IN ('West', 'Visit', 'Price', 'Late', 'Budget')")))
                Assert.Equal("Rao Pumps", wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 11"))
                ' After the wizard, gf_ShowWizard is expected to be False for this database.
                Assert.False(SalesTracker.gf_ShowWizard())
            Finally
                BehindLicence.OnDialog = Nothing
                SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "Server", ls_Server)
                SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "DatabaseName", ls_Database)
                wo_App.Login("admin", "admin")
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ProfileSavedWithRightsOffDisablesTheirMenuToolsForItsUsers()
        wf_Admin()
        wp_Click("Admin", "Profile")
        ' Reads the form from the global that the menu handler fills.
        Dim lo_Form As SalesTracker.frmProfileRights = SalesTracker.ObjFrmProfileRights
        Dim ls_Name As String = wf_Unique("Clerk")
        lo_Form.btnNew.PerformClick()
        lo_Form.txtProfile.Text = ls_Name
        ' The asserts below show the result of chkView: view is on for module 29 while add stays
        ' off there.
        lo_Form.chkView.Checked = True
        For Each lo_Row As DataGridViewRow In lo_Form.grdProfileDetails.Rows
            ' Column 0 holds the module id and column 2 the view flag, as the prCanView checks
            ' that follow confirm. Here view is cleared for modules 24 and 63.
            If {24L, 63L}.Contains(CLng(lo_Row.Cells(0).Value)) Then lo_Row.Cells(2).Value = False
        Next
        lo_Form.btnSave.PerformClick()
        ' A new profile gives "Profile Saved.", while an edited one gives "Profile Saved !"
        ' further down, so the asserts tell insert from update.
        Assert.Contains("Profile Saved.", BehindLicence.Messages)
        Dim ll_Profile As Long = CLng(wf_Value("SELECT profID FROM Profile WHERE profName = @p0", ls_Name))
        Assert.False(CBool(wf_Value("SELECT prCanView FROM ProfileRights WHERE profID = @p0 AND modID = 24", ll_Profile)))
        Assert.True(CBool(wf_Value("SELECT prCanView FROM ProfileRights WHERE profID = @p0 AND modID = 29", ll_Profile)))
        Assert.False(CBool(wf_Value("SELECT prCanAdd FROM ProfileRights WHERE profID = @p0 AND modID = 29", ll_Profile)))
        ' Creates a user of the new profile whose login is the profile name.
        wf_NewEmployee(ls_Name, "pw", ll_Profile)
        Try
            wo_App.Login(ls_Name, "pw")
            wo_App.AgreeToTerms()
            ' Reapplies the view rights explicitly, so the menu reflects this user before it is
            ' checked.
            SalesTracker.ow_Main.wp_CheckViewRights()
            Assert.False(BehindLicence.MenuTool("Admin", "Profile").Enabled)
            Assert.False(BehindLicence.MenuTool("Admin", "Force Logout").Enabled)
            Assert.True(BehindLicence.MenuTool("User", "Change Password").Enabled)
            ' The rights lookup is expected to agree with the menu: no view for the profile
            ' module, view for change password.
            Assert.False(SalesTracker.gf_GetModuleRights(SalesTracker.g_enmModule.PROFILE).canView)
            Assert.True(SalesTracker.gf_GetModuleRights(SalesTracker.g_enmModule.MYENQUIRYLEAD_CHANGEPASSWORD).canView)
            ' Viewing is not changing: the screen opens with Save disabled (wf_CheckModuleRights).
            wp_Click("User", "Change Password")
            Assert.False(SalesTracker.ObjFrmChangePassword.btnSave.Enabled)
            SalesTracker.ObjFrmChangePassword.Close()
        Finally
            ' Logs back in as admin and reapplies the rights even when an assert failed, so the
            ' menu is re-enabled for later steps and tests.
            wf_Admin().wp_CheckViewRights()
        End Try
        Assert.True(BehindLicence.MenuTool("Admin", "Profile").Enabled)
        ' Editing the profile takes a right away; a profile that users have cannot be deleted.
        wp_Click("Admin", "Profile")
        lo_Form = SalesTracker.ObjFrmProfileRights
        ' Finds the row whose column 1 holds the profile name and clicks it. It is kept as an
        ' action and run again before Delete, so the row is looked up afresh each time.
        Dim lp_Select As Action = Sub() wp_CellClick(lo_Form.grdProfileName, 1, lo_Form.grdProfileName.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = ls_Name).Index)
        lp_Select()
        Assert.Equal(ls_Name, lo_Form.txtProfile.Text)
        ' Clears view for module 29 on the existing profile; the database check expects it saved.
        lo_Form.grdProfileDetails.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells(0).Value) = 29).Cells(2).Value = False
        lo_Form.btnSave.PerformClick()
        Assert.Contains("Profile Saved !", BehindLicence.Messages)
        Assert.False(CBool(wf_Value("SELECT prCanView FROM ProfileRights WHERE profID = @p0 AND modID = 29", ll_Profile)))
        lp_Select()
        ' Expected to be refused because the employee made above still uses this profile; the row
        ' count stays 1.
        lo_Form.btnDelete.PerformClick()
        Assert.Contains("This profile cannot be deleted since it has been mapped to User(s).", BehindLicence.Messages)
        Assert.Equal(1L, CLng(wf_Value("SELECT COUNT(*) FROM Profile WHERE profName = @p0", ls_Name)))
        lo_Form.Close()
    End Sub

    ''' <summary>A profile that may open the Customer, Parameter and Product uploads but not add: they open with New, Import and Save off.</summary>
    <Fact>
    Public Sub UploadScreensOpenWithNewImportAndSaveOffForAProfileWithoutTheirAddRight()
        wf_Admin()
        ' Uses the logged-in admin's own profile, so its rights apply to the screens opened next.
        Dim ll_Profile As Long = SalesTracker.ObjectForm.gl_ProfileID
        ' Clears the add right on modules 18, 19 and 33. The Finally sets it back to 1, even when
        ' an assert fails.
        Access.FillStatement_Param("UPDATE ProfileRights SET prCanAdd = 0 WHERE profID = @p0 AND modID IN (18, 19, 33)", ll_Profile)
        Try
            ' Open takes the menu path and a lambda. The lambda reads the global only when called,
            ' after the form has been opened.
            Dim lo_Customer As SalesTracker.frmUploadCustomer = wo_App.Open(Function() SalesTracker.ObjFrmUploadCustomer, "Organization", "Upload", "Customer")
            Assert.Equal({False, False, False}, {lo_Customer.btnNew.Enabled, lo_Customer.btnImport.Enabled, lo_Customer.btnSave.Enabled})
            Dim lo_Parameter As SalesTracker.frmUploadParameter = wo_App.Open(Function() SalesTracker.ObjFrmUploadParameter, "Organization", "Upload", "Parameter")
            Assert.Equal({False, False, False}, {lo_Parameter.btnNew.Enabled, lo_Parameter.btnImport.Enabled, lo_Parameter.btnSave.Enabled})
            Dim lo_Product As SalesTracker.lblWarining = wo_App.Open(Function() SalesTracker.ObjFrmUploadProduct, "Organization", "Upload", "Product")
            Assert.Equal({False, False, False}, {lo_Product.btnNew.Enabled, lo_Product.btnImport.Enabled, lo_Product.btnSave.Enabled})
        Finally
            Access.FillStatement_Param("UPDATE ProfileRights SET prCanAdd = 1 WHERE profID = @p0 AND modID IN (18, 19, 33)", ll_Profile)
        End Try
        ' With the right, the screen opens ready to import.
        Dim lo_Form As SalesTracker.frmUploadCustomer = wo_App.Open(Function() SalesTracker.ObjFrmUploadCustomer, "Organization", "Upload", "Customer")
        Assert.True(lo_Form.btnImport.Enabled)
        ' CType makes the array a Form array. Screens that are not open are skipped by the Nothing
        ' check.
        For Each lo_Screen As Form In {CType(lo_Form, Form), SalesTracker.ObjFrmUploadParameter, SalesTracker.ObjFrmUploadProduct}
            If lo_Screen IsNot Nothing Then lo_Screen.Close()
        Next
    End Sub

    <Fact>
    Public Sub ChangePasswordChecksTheOldOneAndTheConfirmation()
        Dim ls_Login As String = wf_Unique("pwd")
        ' Creates a user of profile 1 with the password "old1".
        Dim ll_Emp As Long = wf_NewEmployee(ls_Login, "old1", 1)
        wo_App.Login(ls_Login, "old1")
        wo_App.AgreeToTerms()
        wp_Click("User", "Change Password")
        Dim lo_Form As SalesTracker.frmChangePassword = SalesTracker.ObjFrmChangePassword
        ' Tries a wrong old password with a matching new one.
        lo_Form.txtOldPwd.Text = "bad" : lo_Form.txtNewPwd.Text = "new1" : lo_Form.txtConfirmPwd.Text = "new1"
        lo_Form.btnSave.PerformClick()
        ' Tries the right old password with a mismatched confirmation.
        lo_Form.txtOldPwd.Text = "old1" : lo_Form.txtConfirmPwd.Text = "new2"
        lo_Form.btnSave.PerformClick()
        ' The recorded messages are expected to be exactly these two, in this order.
        Assert.Equal({"Old Password Did Not Match !!!", "New Password & Confirm Password Did Not Match !!!"}, BehindLicence.Messages.ToArray())
        ' Neither refused save may change the stored password.
        Assert.Equal("old1", wf_Value("SELECT empPassword FROM Employee WHERE empID = @p0", ll_Emp))
        lo_Form.txtConfirmPwd.Text = "new1"
        lo_Form.btnSave.PerformClick()
        Assert.Contains("Password Saved.", BehindLicence.Messages)
        lo_Form.Close()
        ' Logging in with the new password must give the same employee id.
        wo_App.Login(ls_Login, "new1")
        Assert.Equal(ll_Emp, SalesTracker.gl_EmpID)
    End Sub

    <Fact>
    Public Sub ForceLogoutClearsTheSessionOfTheTickedUsers()
        Dim ls_Login As String = wf_Unique("away")
        ' Stores a session id on the new user, so it shows up as a logged-in user to force out.
        Dim ll_Emp As Long = wf_NewEmployee(ls_Login, "pw", 1, "S" & ls_Login)
        Dim lo_Main As SalesTracker.frmMain = wf_Admin()
        ' Expects the main window's logout timer to be running for the admin session.
        Assert.True(lo_Main.tmrlogout.Enabled)
        wp_Click("Admin", "Force Logout")
        ' Takes the newest Force Logout child of the main window.
        Dim lo_Form As SalesTracker.frmForceLogin = lo_Main.MdiChildren.OfType(Of SalesTracker.frmForceLogin)().Last()
        Dim lo_Row As DataGridViewRow = lo_Form.grdforcelogin.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells("empId").Value) = ll_Emp)
        ' Expects the admin (empID 1) to be listed as well.
        Assert.True(lo_Form.grdforcelogin.Rows.Cast(Of DataGridViewRow)().Any(Function(r) CLng(r.Cells("empId").Value) = 1))
        lo_Row.Cells("Islogout").Value = True
        lo_Form.tsbSave.PerformClick()
        ' Expects the session cleared to an empty string, not NULL.
        Assert.Equal("", wf_Value("SELECT usrSessionID FROM Employee WHERE empID = @p0", ll_Emp))
        ' The admin's row is not ticked, so it must keep the current session id.
        Assert.Equal(SalesTracker.gs_SessionID, wf_Value("SELECT usrSessionID FROM Employee WHERE empID = 1"))
        ' Expects the logged-out user gone from the reloaded grid.
        Assert.DoesNotContain(lo_Form.grdforcelogin.Rows.Cast(Of DataGridViewRow)(), Function(r) CLng(r.Cells("empId").Value) = ll_Emp)
        lo_Form.Close()
    End Sub

    <Fact>
    Public Sub DbSettingsVerifyEnablesSaveOnlyForAWorkingConnection()
        wf_Admin()
        wp_Click("Admin", "Settings", "DB Settings")
        ' The DB Settings tool leaves its form in ObjFrmAdmin.
        Dim lo_Form As SalesTracker.frmSQLSettings = CType(SalesTracker.ObjFrmAdmin, SalesTracker.frmSQLSettings)
        Assert.Equal(wo_App.Host.Server, lo_Form.txtServer.Text)
        Assert.Equal("sa", lo_Form.txtpwd.Text)
        ' Expects Save off until a Verify succeeds.
        Assert.False(lo_Form.btnSave.Enabled)
        lo_Form.txtdbname.Text = "NoSuchDb"
        lo_Form.tsbVerify.PerformClick()
        Assert.False(lo_Form.btnSave.Enabled)
        ' Expects the failure text with two spaces before "Not OK" and a CRLF at the end. The
        ' success text below spaces differently, so both are compared exactly.
        Assert.EndsWith("SQL Connection ...   Not OK" & vbCrLf, BehindLicence.Messages.Last())
        lo_Form.txtdbname.Text = wo_App.Host.Database
        lo_Form.tsbVerify.PerformClick()
        Assert.True(lo_Form.btnSave.Enabled)
        Assert.Equal("Connection Succeeded SQL Connection ...  OK " & vbCrLf, BehindLicence.Messages.Last())
        ' Export copies the settings file into a chosen folder; Import reads one back.
        Dim ls_Folder As String = Path.Combine(Path.GetTempPath(), wf_Unique("re-ini"))
        Directory.CreateDirectory(ls_Folder)
        Try
            ' Armed before the click, because the folder dialog opens inside it.
            wp_PickNext(ls_Folder)
            lo_Form.btnExport.PerformClick()
            ' Expects the export, named SalesTracker-Setting.db, to match the INI text.
            Assert.Equal(File.ReadAllText(SalesTracker.sl_INIPath), File.ReadAllText(Path.Combine(ls_Folder, "SalesTracker-Setting.db")))
            ' Blanks the server, so Import filling it back in is visible.
            lo_Form.txtServer.Text = ""
            wp_PickNext(Path.Combine(ls_Folder, "SalesTracker-Setting.db"))
            lo_Form.btnImport.PerformClick()
            Assert.Equal(wo_App.Host.Server, lo_Form.txtServer.Text)
        Finally
            BehindLicence.OnDialog = Nothing
            Directory.Delete(ls_Folder, True)
        End Try
        ' Save writes the INI and then ends the program (Application.Exit), so it is not clicked here.
        lo_Form.Close()
        ' Closing the form is expected to clear its global.
        Assert.Null(SalesTracker.ObjFrmAdmin)
    End Sub

    <Fact>
    Public Sub ControlPanelVerifiesAndSavesItsSettingsAndTheBackupUsesThem()
        Dim ls_Folder As String = Path.Combine(Path.GetTempPath(), wf_Unique("re-cp"))
        ' Makes an ST_DMS subfolder in advance inside the path later used for attachments.
        Directory.CreateDirectory(Path.Combine(ls_Folder, "ST_DMS"))
        Try
            wf_Admin()
            wp_Click("Admin", "Settings", "Control Panel")
            Dim lo_Form As SalesTracker.frmCpNew = SalesTracker.ObjFrmCpNew
            With lo_Form
                .utControlPanel.Tabs("Backup").Selected = True
                .ChkEnableBup.Checked = True
                ' Uses a folder that does not exist, so Verify fails and Save stays off.
                .txtBupPath.Text = ls_Folder & "-missing"
                .btnBupVerify.PerformClick()
                Assert.False(.btnBupSave.Enabled)
                .txtBupPath.Text = ls_Folder
                .btnBupVerify.PerformClick()
                .btnBupSave.PerformClick()
                ' Expects the backup path stored in sscText1 of row 5.
                Assert.Equal(ls_Folder, wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 5"))
                .utControlPanel.Tabs("DMS").Selected = True
                .chkAttachment.Checked = True
                .txtDMSpath.Text = ls_Folder
                .btnDMSVerify.PerformClick()
                .btnDMSSave.PerformClick()
                Assert.Equal(ls_Folder, wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 2"))
                .chkAttachment.Checked = False
                .btnDMSSave.PerformClick()
                ' Expects that turning attachments off saves an empty path in row 2.
                Assert.Equal("", wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 2"))
                .utControlPanel.Tabs("Mail").Selected = True
                .chkEmpMail.Checked = True
                ' The first save uses "x" as the port. The message list below holds a single "Mail
                ' settings saved!" before the year's, so that save records nothing; the retry with
                ' 2525 saves.
                .txtEmpEmail.Text = "crm@example.com" : .txtEmpHostName.Text = "127.0.0.1" : .txtEmpSMTP.Text = "x" : .txtEmpPasswd.Text = "secret"
                .btnEmailEmpSave.PerformClick()
                .txtEmpSMTP.Text = "2525"
                .btnEmailEmpSave.PerformClick()
                Assert.Equal("127.0.0.1", wf_Value("SELECT sscText3 FROM SystemSettingsChild WHERE sscID = 9"))
                ' Expects the password stored encrypted in sscText4; it is decrypted to compare.
                Assert.Equal("secret", SalesTracker.ClsEncryptDecrypt.Decrypt(CStr(wf_Value("SELECT sscText4 FROM SystemSettingsChild WHERE sscID = 9"))))
                .utControlPanel.Tabs("Year").Selected = True
                .chkFinYear.Checked = True
                ' The date and month combos are set by their Long values, and the month is
                ' expected back as 4 in sscNumber2 of row 10.
                .cboDate.SelectedValue = 1L : .cboMonth.SelectedValue = 4L
                .btnVerifyYear.PerformClick()
                .btnYearSave.PerformClick()
                Assert.Equal(4L, CLng(wf_Value("SELECT sscNumber2 FROM SystemSettingsChild WHERE sscID = 10")))
                .utControlPanel.Tabs("ReportTitle").Selected = True
                .txtName.Text = "Re Traders"
                .btnSaveTitle.PerformClick()
                Assert.Equal("Re Traders", wf_Value("SELECT sscText1 FROM SystemSettingsChild WHERE sscID = 11"))
                .utControlPanel.Tabs("Quotation").Selected = True
                .txtThankYouNote.Text = "Thank you, it's ready"
                .btnQuotationThankyouNote.PerformClick()
                Assert.Equal("Thank you, it's ready", wf_Value("SELECT sscText2 FROM SystemSettingsChild WHERE sscID = 13"))
                .utControlPanel.Tabs("Report").Selected = True
                ' Points at a report file that does not exist, so Verify fails and Save stays off.
                .txtReportPath.Text = Path.Combine(ls_Folder, "none.rpt")
                .btnVerifyReport.PerformClick()
                Assert.False(.btnSaveReport.Enabled)
                .utControlPanel.Tabs("SMS").Selected = True
                ' Expects the SMS save refused in the trial. Its message is the twelfth, which
                ' Skip(12) passes over below.
                .btnEmpSave.PerformClick()
                Assert.StartsWith("SMS option is not available in Trial Edition.", BehindLicence.Messages.Last())
                ' Switched off, mail and the financial year are saved without checks.
                .utControlPanel.Tabs("Mail").Selected = True
                .chkEmpMail.Checked = False
                .btnEmailEmpSave.PerformClick()
                Assert.False(CBool(wf_Value("SELECT sscYesNo1 FROM SystemSettingsChild WHERE sscID = 9")))
                .utControlPanel.Tabs("Year").Selected = True
                .chkFinYear.Checked = False
                .btnYearSave.PerformClick()
                ' A freshly made FinancialYear must read the setting as off.
                Assert.False(New SalesTracker.clsApp.DatePeriod.FinancialYear().IsEnable)
                .utControlPanel.Tabs("Others").Selected = True
                .btnSystemCheck.PerformClick()
            End With
            ' Expects the first eleven messages in order. The year's Verify adds none here, and
            ' the attachment save shows once on and once off.
            Assert.Equal({" Backup Path ...   Not OK" & vbNewLine, " Backup Path ...  OK " & vbNewLine, "Backup Path saved!",
                          " Attachment Path ...  OK " & vbNewLine, "Attachment settings saved!", "Attachment settings saved!", "Mail settings saved!",
                          "Financial Year saved!", "Report Title saved!", "Quotation Saved!", " Report ...   Not OK"}, BehindLicence.Messages.Take(11).ToArray())
            Assert.Equal({"Mail settings saved!", "Financial Year saved!"}, BehindLicence.Messages.Skip(12).ToArray())
            Dim lo_Check As SalesTracker.frmSystemCheck = SalesTracker.ow_Main.MdiChildren.OfType(Of SalesTracker.frmSystemCheck)().Last()
            ' Strips thousands separators from the label before comparing it with the count of
            ' active employees.
            Assert.Equal(CLng(wf_Value("SELECT COUNT(empID) FROM Employee WHERE empIsActive = 1")), CLng(lo_Check.lblValueEmployee.Text.Replace(",", "")))
            lo_Check.Close()
            lo_Form.Close()
            ' Data > Backup writes the database into the month's folder of that backup path.
            BehindLicence.Messages.Clear()
            wp_Click("Admin", "Data", "Backup")
            ' Takes the text after "File Name: " as the written file's path.
            Dim ls_File As String = BehindLicence.Messages.Single().Split({"File Name: "}, StringSplitOptions.None)(1)
            ' Expects the file under a folder named by the month name and two-digit year (format
            ' MMMM-yy) inside the saved backup path.
            Assert.StartsWith(ls_Folder & "\" & Format(Today, "MMMM-yy") & "\", ls_File)
            ' The first 15 bytes must be the SQLite file header, so the backup is an SQLite
            ' database file.
            Assert.Equal("SQLite format 3", Text.Encoding.ASCII.GetString(File.ReadAllBytes(ls_File).Take(15).ToArray()))
            wp_Click("Admin", "Data", "Restore")
            Assert.StartsWith("Restore option is not available in current edition.", BehindLicence.Messages.Last())
        Finally
            Directory.Delete(ls_Folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReplaceReportCopiesTheReportWhereTheQuotationPrintOpensIt()
        ' Uses a fixed folder name, so later runs find the same place; the Finally keeps it.
        Dim ls_Folder As String = Path.Combine(Path.GetTempPath(), "re-rpt")
        Dim ls_File As String = Path.Combine(ls_Folder, "ST_Ent_Quote_SQL.rpt")
        ' The replaced copy is expected here, in RPT under the path held by
        ' PririLio.modconnection.sl_ApplicationPath.
        Dim ls_Replaced As String = Path.Combine(PririLio.modconnection.sl_ApplicationPath, "RPT", "ST_Ent_Quote_SQL.rpt")
        Directory.CreateDirectory(ls_Folder)
        File.WriteAllText(ls_File, "re quotation layout")
        Try
            wf_Admin()
            ' InsertStatement returns the new row's id, used later as the qhID to click in the
            ' quotation grid.
            Dim ll_Quotation As Long = Access.InsertStatement("INSERT INTO QuotationHeader(qhNo,qhDate,cusID,qhNetAmount,qhName,enqID,empID,tID) VALUES(1,'" & Format(Today, "yyyy/MM/dd") & "',0,10,'Re Report',0,1,0)")
            wp_Click("Admin", "Settings", "Control Panel")
            With SalesTracker.ObjFrmCpNew
                .utControlPanel.Tabs("Report").Selected = True
                ' Browse lists the report in its folder, and a click on it picks it.
                Dim lb_Listed As Boolean
                ' The handler records through lb_Listed whether the report was listed.
                wp_ClickListedNext(ls_Folder, "ST_Ent_Quote_SQL.rpt", Sub(b) lb_Listed = b)
                .btnReportPath.PerformClick()
                ' Cleared right after Browse, so later dialogs are not answered by it.
                BehindLicence.OnDialog = Nothing
                Assert.True(lb_Listed)
                Assert.Equal(ls_File, .txtReportPath.Text)
                .btnVerifyReport.PerformClick()
                .btnSaveReport.PerformClick()
                .Close()
            End With
            ' Expects exactly these two messages; unlike the other Control Panel test's texts,
            ' they end without a line break.
            Assert.Equal({" Report ...  OK ", "Report replaced successfully"}, BehindLicence.Messages.ToArray())
            ' The quotation's print hands the viewer the replaced file.
            wp_Click("Organization", "Quotation")
            Dim lo_Quotation As SalesTracker.frmQuotation = SalesTracker.ObjfrmOrg_Quotation
            BehindLicence.ClickRow(lo_Quotation.grdQuotation, "qhID", ll_Quotation)
            Dim lo_Document As CrystalDecisions.CrystalReports.Engine.ReportDocument = Nothing
            ' Keeps the viewer's report source and closes the viewer, so the print click returns.
            BehindLicence.OnDialog = Sub(f)
                                         lo_Document = CType(f, SalesTracker.frmReport).crvReport.ReportSource
                                         f.Close()
                                     End Sub
            lo_Quotation.tsmiPlainPaper.PerformClick()
            lo_Quotation.Close()
            ' Turns backslashes into slashes before reading, since the reported file name uses
            ' them.
            Assert.Equal("re quotation layout", File.ReadAllText(lo_Document.FileName.Replace("\", "/")))
        Finally
            BehindLicence.OnDialog = Nothing
            ' The folder keeps no replaced report for the other tests. The picked report goes but its
            ' folder stays: Mono's file dialog now starts there, and hangs in a folder that is gone.
            File.Delete(ls_Replaced)
            ' Deletes the picked report only, leaving its folder for the reason given above.
            File.Delete(ls_File)
        End Try
    End Sub

    <Fact>
    Public Sub ControlPanelShowsTheSavedFinancialYearWhenReopened()
        wf_Admin()
        wp_Click("Admin", "Settings", "Control Panel")
        With SalesTracker.ObjFrmCpNew
            .utControlPanel.Tabs("Year").Selected = True
            .chkFinYear.Checked = True
            ' Selects by displayed text. MonthName(10) gives the month name in the current
            ' culture, so the match follows the culture.
            .cboDate.SelectedIndex = .cboDate.FindStringExact("15")
            .cboMonth.SelectedIndex = .cboMonth.FindStringExact(MonthName(10))
            .btnVerifyYear.PerformClick()
            .btnYearSave.PerformClick()
            .Close()
        End With
        wp_Click("Admin", "Settings", "Control Panel")
        With SalesTracker.ObjFrmCpNew
            ' Reopening must show the saved day and month.
            Assert.Equal({"15", MonthName(10)}, {.cboDate.Text, .cboMonth.Text})
            .chkFinYear.Checked = False
            ' Switches the year off again, so other tests find it off.
            .btnYearSave.PerformClick()
            .Close()
        End With
    End Sub

    <Fact>
    Public Sub SysadminEncryptsAScriptRunsItAndUpdatesTheLastNumber()
        Dim lo_Main As SalesTracker.frmMain = wf_Admin()
        ' Keeps the last number and description of row 1, to put back in the Finally.
        Dim lo_Saved As DataRow = Access.FillStatement_Param("SELECT lnoLastNumber, lnoDescription FROM LastNo WHERE lnoID = 1").Rows(0)
        ' No login is the system administrator (gl_EmpID = -1), so the screens are opened as the Sysadmin handlers do.
        SalesTracker.go_frmEncrypt = New SalesTracker.frmEncrypt With {.MdiParent = lo_Main}
        SalesTracker.go_frmEncrypt.Show()
        ' Encrypts a plain UPDATE; its encrypted form is what the script screen takes.
        SalesTracker.go_frmEncrypt.txtEncrypt.Text = "UPDATE LastNo SET lnoDescription = 'Quotation number of the sales office' WHERE lnoID = 1"
        SalesTracker.go_frmEncrypt.btnEncrypt.PerformClick()
        Dim ls_Script As String = SalesTracker.go_frmEncrypt.txtCopy.Text
        Assert.True(ls_Script.Length > 100)
        SalesTracker.go_frmRunScript = New SalesTracker.frmRunScript With {.MdiParent = lo_Main}
        Dim lo_Run As SalesTracker.frmRunScript = SalesTracker.go_frmRunScript
        lo_Run.Show()
        ' Focuses the box so the character messages below reach it.
        lo_Run.txtRunScript.Focus()
        ' Typed key by key into the script box, as the user types it.
        Dim lo_WndProc = GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        For Each lc_Key As Char In ls_Script
            ' Sends each character as a character message (&H102) through the protected WndProc,
            ' so the box receives typed input. The second script below is set through Text
            ' instead.
            lo_WndProc.Invoke(lo_Run.txtRunScript, {Message.Create(lo_Run.txtRunScript.Handle, &H102, New IntPtr(AscW(lc_Key)), IntPtr.Zero)})
        Next
        lo_Run.btnRunScript.PerformClick()
        Assert.Contains("Script Successful", BehindLicence.Messages)
        Assert.Equal("Quotation number of the sales office", wf_Value("SELECT lnoDescription FROM LastNo WHERE lnoID = 1"))
        lo_Run.btnNew.PerformClick()
        ' Runs an encrypted SELECT; its rows are expected in grdCustomerContact.
        lo_Run.txtRunScript.Text = SalesTracker.ClsEncryptDecrypt.Encrypt("SELECT lnoID, lnoDescription FROM LastNo")
        lo_Run.btnRunScript.PerformClick()
        Assert.True(lo_Run.grdCustomerContact.Rows.Count > 0)
        Dim lo_Last As New SalesTracker.frmUpdateLastNo With {.MdiParent = lo_Main}
        lo_Last.Show()
        ' Makes cell 1 of the row for id 1 current; OK then opens an input dialog for it.
        lo_Last.grdLastNo.CurrentCell = lo_Last.grdLastNo.Rows.Cast(Of DataGridViewRow)().First(Function(r) CLng(r.Cells(0).Value) = 1).Cells(1)
        BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                       ' Types the number with the current culture's group
                                                                       ' separator, e.g. "4,711" where that is a comma; it
                                                                       ' is expected stored as 4711.
                                                                       f.Controls.OfType(Of TextBox)().First().Text = "4" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberGroupSeparator & "711"
                                                                       f.AcceptButton.PerformClick()
                                                                   End Sub))
        Try
            lo_Last.btnOk.PerformClick()
            Assert.Equal(4711L, CLng(wf_Value("SELECT lnoLastNumber FROM LastNo WHERE lnoID = 1")))
        Finally
            BehindLicence.OnDialog = Nothing
            ' Restores the saved values even when an assert failed.
            Access.FillStatement_Param("UPDATE LastNo SET lnoLastNumber = @p0, lnoDescription = @p1 WHERE lnoID = 1", lo_Saved(0), lo_Saved(1))
        End Try
        SalesTracker.go_frmEncrypt.Close() : lo_Run.Close() : lo_Last.Close()
    End Sub

    <Fact>
    Public Sub LicenceAndMyProfileScreensShowTheirRecords()
        Dim lo_Main As SalesTracker.frmMain = wf_Admin()
        wp_Click("Admin", "Settings", "License")
        ' Expects exactly one licence screen among the main window's children.
        Dim lo_Licence As SalesTracker.frmRegisterTo = lo_Main.MdiChildren.OfType(Of SalesTracker.frmRegisterTo)().Single()
        ' A free trial has no licensee record: the screen shows none and Save makes none.
        Assert.Equal("", lo_Licence.txtName.Text)
        lo_Licence.txtName.Text = "Re Traders"
        lo_Licence.btnSave.PerformClick()
        Assert.Empty(BehindLicence.Messages)
        ' Save must add no LicensedTo row and show no message.
        Assert.Equal(0L, CLng(wf_Value("SELECT COUNT(*) FROM LicensedTo")))
        lo_Licence.Close()
        wp_Click("My", "My Profile")
        ' My Profile must show the logged-in employee's name.
        Assert.Equal(SalesTracker.gs_EmployeeName, SalesTracker.ObjFrmMyProfile.txtEmpName.Text)
        SalesTracker.ObjFrmMyProfile.Close()
    End Sub

    <Fact>
    Public Sub AttachmentBackupZipsTheAttachmentFolderAndRestorePutsItBack()
        Dim ls_Root As String = Path.Combine(Path.GetTempPath(), wf_Unique("re-att"))
        Dim ls_DMS As String = Path.Combine(ls_Root, "ST_DMS")
        ' Puts a file in a subfolder, so the restore of nested content can be checked.
        Directory.CreateDirectory(Path.Combine(ls_DMS, "Lead1"))
        File.WriteAllText(Path.Combine(ls_DMS, "Lead1", "offer.txt"), "offer 1")
        Dim lo_Main As SalesTracker.frmMain = wf_Admin()
        ' Attachments are off in a free trial (frmMain reads their folder when it loads): this test runs them as a bought licence.
        Dim lm_Retrieve As Reflection.MethodInfo = GetType(SalesTracker.frmMain).GetMethod("wp_Retrieve_Attachment", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' Stores the root as the attachment path with the flag on; ST_DMS sits inside it.
        Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = @p0, sscYesNo1 = 1 WHERE sscID = 2", ls_Root)
        SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
        Try
            ' wp_Retrieve_Attachment is private, so it is invoked by reflection to make the main
            ' window re-read the settings just changed.
            lm_Retrieve.Invoke(lo_Main, Nothing)
            ' Answers the next dialog with a Backup folder under the root.
            wp_PickNext(Path.Combine(ls_Root, "Backup"))
            wp_Click("Admin", "Attachment", "Backup")
            ' Expects the first recorded message to start with this text, and the last one to give
            ' the archive's path.
            Assert.StartsWith("Attachment path not set.", BehindLicence.Messages(0))
            Dim ls_File As String = BehindLicence.Messages.Last().Split({"File Name: "}, StringSplitOptions.None)(1)
            ' Expects the archive in that month's folder, with a name starting ST_DMS_.
            Assert.StartsWith(Path.Combine(ls_Root, "Backup") & "\" & Format(Today, "MMMM-yy") & "\ST_DMS_", ls_File)
            ' "PK" is the ZIP signature, so the archive is a ZIP file.
            Assert.Equal("PK", Text.Encoding.ASCII.GetString(File.ReadAllBytes(ls_File).Take(2).ToArray()))
            File.WriteAllText(Path.Combine(ls_DMS, "Lead1", "offer.txt"), "changed")
            ' After the backup, one file is changed and one is added; the restore must undo both,
            ' so ST_DMS is expected back as it was.
            File.WriteAllText(Path.Combine(ls_DMS, "later.txt"), "later")
            wp_PickNext(ls_File)
            wp_Click("Admin", "Attachment", "Restore")
            Assert.Equal("File restoration successful. ", BehindLicence.Messages.Last())
            Assert.Equal("offer 1", File.ReadAllText(Path.Combine(ls_DMS, "Lead1", "offer.txt")))
            Assert.False(File.Exists(Path.Combine(ls_DMS, "later.txt")))
            ' A damaged archive restores nothing and leaves the attachments in place.
            File.WriteAllText(Path.Combine(ls_Root, "broken.bup"), "not a zip")
            ' A file that is not a ZIP, picked for restore.
            wp_PickNext(Path.Combine(ls_Root, "broken.bup"))
            wp_Click("Admin", "Attachment", "Restore")
            Assert.Equal("offer 1", File.ReadAllText(Path.Combine(ls_DMS, "Lead1", "offer.txt")))
        Finally
            BehindLicence.OnDialog = Nothing
            ' The Finally puts back the trial licence, clears row 2 and re-reads it, so the main
            ' window drops the attachment settings before the folder is deleted.
            SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
            Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscText1 = '', sscYesNo1 = 0 WHERE sscID = 2")
            lm_Retrieve.Invoke(lo_Main, Nothing)
            Directory.Delete(ls_Root, True)
        End Try
    End Sub

End Class
