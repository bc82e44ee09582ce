Imports System.IO
Imports System.Text
Imports System.Threading

''' <summary>
''' Bulk SMS and e-mail, and the other jobs that reach outside the program: each job's settings
''' point at the messaging stand-in (MessagingHost: an SMS gateway, a mail server, an FTP server),
''' and the test reads back what it kept in its folder. Each test switches its settings off again.
''' </summary>
<Collection("Program")>
Public Class MessagingTests

    ''' <summary>
    ''' The program fixture that xUnit passes to the constructor through the Program collection;
    ''' every test opens its forms and reads its messages through it.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this login as admin and the acceptance of the
    ''' terms run again before every test.
    ''' </summary>
    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
    End Sub

    ''' <summary>Writes a SystemSettingsChild row as the control panel saves it.</summary>
    Private Shared Sub wp_Setting(ByVal ID As SalesTracker.clsApp.eSettings, ByVal SetList As String, ByVal ParamArray Values() As Object)
        ' SetList is spliced into the SQL as written, and the row is picked by the enum's numeric
        ' value. Values bind in order to @p0, @p1 and so on. For example, wp_Off passes
        ' "sscYesNo1=0" and no values.
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET " & SetList & " WHERE sscID = " & CLng(ID), Values)
    End Sub

    ''' <summary>Switches the settings rows off.</summary>
    Private Shared Sub wp_Off(ByVal ParamArray IDs() As SalesTracker.clsApp.eSettings)
        ' Only the on/off flag sscYesNo1 is cleared. The URL, credentials and host written by
        ' wp_Sms or wp_Mail stay in the row until a later test overwrites them.
        For Each ll_ID As SalesTracker.clsApp.eSettings In IDs
            wp_Setting(ll_ID, "sscYesNo1=0")
        Next
    End Sub

    ''' <summary>The SMS gateway row (customer or employee) switched on, pointing at the stand-in.</summary>
    Private Shared Sub wp_Sms(ByVal ID As SalesTracker.clsApp.eSettings, ByVal Host As MessagingHost)
        ' The URL keeps the @un@, @pwd@, @sID@, @mno@ and @msg@ placeholders for the sending code
        ' to fill. The log assertions show them replaced by the user, the decrypted password, the
        ' sender, the mobile and the text, for example
        ' "user=rfuser&password=rfpass&sender=RFSEND". The password is stored encrypted, as the
        ' control panel keeps it. Ports(1) is the port this file uses for HTTP; 0 serves mail and
        ' 2 serves FTP.
        wp_Setting(ID, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscYesNo1=1", "http://127.0.0.1:" & Host.Ports(1) & _
                   "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@", "rfuser", SalesTracker.ClsEncryptDecrypt.Encrypt("rfpass"), "RFSEND")
    End Sub

    ''' <summary>The mail row (customer or employee) switched on, without SSL, pointing at the stand-in.</summary>
    Private Shared Sub wp_Mail(ByVal ID As SalesTracker.clsApp.eSettings, ByVal Host As MessagingHost)
        ' The fields are, in order: a display name, sscText2, which the mail tests find on the
        ' From line, the host, an empty fourth text and the port from Ports(0). sscYesNo2=0 turns
        ' SSL off.
        wp_Setting(ID, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscNumber1=@p4, sscYesNo1=1, sscYesNo2=0", "Rf Sales", "sales@rf.example", "127.0.0.1", "", Host.Ports(0))
    End Sub

    ''' <summary>The gateway's requests from its sms.log, each its URL decoded (line breaks shown as " / ").</summary>
    Private Shared Function wf_Sms(ByVal Host As MessagingHost) As String()
        ' The gateway writes its log inside the host's folder, so each MessagingHost starts with
        ' its own log.
        Dim ls_Log As String = Path.Combine(Host.Folder, "sms.log")
        ' Each line loses everything up to and including its first space, leaving the request path
        ' and query. For a line with no space, IndexOf gives -1, so Substring(0) keeps the whole
        ' line. A missing log gives an empty array, so tests can assert that nothing was sent
        ' before the first send.
        Return If(File.Exists(ls_Log), File.ReadAllLines(ls_Log).Select(Function(l) l.Substring(l.IndexOf(" "c) + 1)).ToArray(), New String() {})
    End Function

    ''' <summary>The mails the server kept (mail/*.eml), each its RCPT lines and data.</summary>
    Private Shared Function wf_Mails(ByVal Host As MessagingHost) As String()
        ' Returns every kept mail in no set order. Directory.GetFiles throws, rather than
        ' returning an empty array, if the mail folder does not exist.
        Return Directory.GetFiles(Path.Combine(Host.Folder, "mail")).Select(Function(f) File.ReadAllText(f)).ToArray()
    End Function

    ''' <summary>An open lead of the logged-in user with the given mobile and e-mail, of today or the given day.</summary>
    Private Shared Function wf_Lead(ByVal Name As String, ByVal Mobile As String, ByVal Email As String, Optional ByVal Day As Date = Nothing) As Long
        ' Status 0 makes the lead open, and gl_EmpID makes it the logged-in user's own lead. Day
        ' defaults to Nothing, which for a Date is the zero date. The If therefore swaps in today
        ' only when no day was passed.
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Enquiry (enqDate, enqName, enqContactPerson, enqMoblie, enqEmail, empID, enqStatus_syscID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0)", _
                                                            If(Day = Nothing, Date.Today, Day), Name, Name & " Contact", Mobile, Email, SalesTracker.gl_EmpID)
        ' Takes the largest id among rows with this name, so a lead of the same name left by an
        ' earlier run does not hide this one while ids keep growing.
        Return CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT MAX(enqID) FROM Enquiry WHERE enqName = @p0", Name).Rows(0)(0))
    End Function

    ''' <summary>My Leads with the lead loaded by its number, as the user types it and presses Enter.</summary>
    Private Function wf_OpenLead(ByVal ID As Long) As SalesTracker.frmNewEnquiry
        ' The result is assigned to the function name first and then used like a variable. Open
        ' reaches the form through the My › Leads menu.
        wf_OpenLead = wo_App.Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        wf_OpenLead.txtEnquiryNo.Text = CStr(ID)
        ' OnKeyPress is protected, so it is called by reflection to raise KeyPress with Enter
        ' (character 13) on the number box. The form's handler then loads the lead, just as it
        ' would for a user who pressed Enter.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(wf_OpenLead.txtEnquiryNo, {New KeyPressEventArgs(ChrW(Keys.Enter))})
    End Function

    Private Shared Function wf_Rows(ByVal Grid As DataGridView, ByVal Column As String) As String()
        ' Reads the DataTable bound to the grid, not the grid's visible rows. The result is
        ' therefore in table order even after the grid has been sorted, and the Remove checks rely
        ' on this.
        Return CType(Grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(Column))).ToArray()
    End Function

    <Fact>
    Public Sub BulkSmsWizardSendsTheTextToEachMobileOfTheLeadsThroughTheGateway()
        ' The host is disposed only at End Using, so the gateway log is still readable after the
        ' Finally block has closed the form.
        Using lo_Messaging As New MessagingHost
            ' Switches on the customer gateway row, pointing at this host.
            wp_Sms(SalesTracker.clsApp.eSettings.CustomerSMS, lo_Messaging)
            ' One lead carrying two mobiles separated by a comma. The asserts further down show
            ' the wizard splits it into two recipient rows.
            wf_Lead("RfSmsLead", "9100000001,9100000002", "")
            ' This lead is dated 10 December of last year, ten days before the From date set
            ' below, so the date filter must drop it.
            wf_Lead("RfSmsOldLead", "9100000009", "", New Date(Date.Today.Year - 1, 12, 10))
            Dim lo_Form As SalesTracker.frmSendSMS = wo_App.Open(Function() SalesTracker.ObjFrmSendSms, "My", "Utility", "SMS")
            Try
                Assert.Equal(43L, lo_Form.LoadSMS)
                ' Each page's Next button must be clicked in order, because the later pages act
                ' only on what the earlier ones have loaded.
                lo_Form.btnSMSNext.PerformClick()
                ' From a day whose number can't be a month: the leads since then, not the older one.
                lo_Form.dtpFromDt.Checked = True
                lo_Form.dtpFromDt.Value = New Date(Date.Today.Year - 1, 12, 20)
                lo_Form.btnEnquiryNext.PerformClick()
                ' The customer and product pages are passed with their defaults.
                lo_Form.btnCustNext.PerformClick()
                lo_Form.btnProdNext.PerformClick()
                ' The ampersand stays raw, and the final assert shows the gateway receiving the
                ' text "Rf offer & more".
                lo_Form.txtSMSContain.Text = "Rf offer & more"
                lo_Form.btnTypetxtNext.PerformClick()
                Dim ls_Mobiles() As String = wf_Rows(lo_Form.grdCustomerList, "Mobile No")
                Assert.Contains("9100000001", ls_Mobiles)
                Assert.Contains("9100000002", ls_Mobiles)
                Assert.DoesNotContain("9100000009", ls_Mobiles)
                ' Sorted by mobile, descending, the grid lists the rows out of table order: Remove drops the row selected.
                lo_Form.grdCustomerList.Sort(lo_Form.grdCustomerList.Columns("Mobile No"), System.ComponentModel.ListSortDirection.Descending)
                ' The current cell is chosen on the displayed row that holds 9100000002. After the
                ' descending sort, that row's position differs from its index in the table.
                lo_Form.grdCustomerList.CurrentCell = lo_Form.grdCustomerList.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("Mobile No").Value) = "9100000002").Cells("Name")
                lo_Form.btnRemove.PerformClick()
                ' The table must keep every mobile it had except 9100000002, in its original
                ' order. Removing by display index would take a different table row and fail this
                ' comparison.
                Assert.Equal(ls_Mobiles.Where(Function(m) m <> "9100000002"), wf_Rows(lo_Form.grdCustomerList, "Mobile No"))
                ' A free trial sends nothing; a bought licence sends.
                BehindLicence.Messages.Clear()
                lo_Form.btnSMSFinish.PerformClick()
                Assert.Contains(BehindLicence.Messages, Function(m) m.Contains("not avaliable in Trial"))
                Assert.Empty(wf_Sms(lo_Messaging))
                ' lg_LicenseType is a program-wide global, so the Finally block puts it back to
                ' Free_Trial for the tests that follow.
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                lo_Form.btnSMSFinish.PerformClick()
                ' The result page paints (its status cells empty before the send) and shows the numbers under their header.
                Assert.False(SalesTracker.ow_Main.IsDisposed)
                ' Single throws if no column, or more than one column, has this header, so this
                ' also checks that the header is unique.
                Dim lo_Mobile As DataGridViewColumn = lo_Form.grdSendSMSCustomer.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "Mobile No.")
                Assert.True(lo_Mobile.Visible AndAlso lo_Mobile.DataPropertyName = "Mobile No")
            Finally
                ' Runs even when an assert fails, so the licence, the open form and the gateway
                ' switch never leak into other tests.
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Form.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerSMS)
            End Try
            ' Only 9100000001 may reach the gateway: 9100000002 was removed and 9100000009 belongs
            ' to the older lead. The "&to=91000000" filter ignores any other requests in the log,
            ' and OrderBy makes the comparison independent of send order.
            Assert.Equal({"9100000001"}.Select(Function(m) "/send?user=rfuser&password=rfpass&sender=RFSEND&to=" & m & "&text=Rf offer & more").ToArray(), _
                         wf_Sms(lo_Messaging).Where(Function(u) u.Contains("&to=91000000")).OrderBy(Function(u) u).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub BulkMailWizardSendsTheMailToEachAddressOfTheLeadsOverSmtp()
        Using lo_Messaging As New MessagingHost
            ' Switches on the customer mail row, pointing at this host's mail port.
            wp_Mail(SalesTracker.clsApp.eSettings.CustomerMail, lo_Messaging)
            ' One lead with two addresses separated by a semicolon. The asserts show they become
            ' two rows.
            wf_Lead("RfMailLead", "", "a@rf.example;b@rf.example")
            ' This lead is dated before the From date of 20 December, so its address must not be
            ' listed.
            wf_Lead("RfMailOldLead", "", "old@rf.example", New Date(Date.Today.Year - 1, 12, 10))
            Dim lo_Form As SalesTracker.frmSendMail = wo_App.Open(Function() SalesTracker.ObjFrmSendMail, "My", "Utility", "Email")
            Try
                Assert.Equal(44L, lo_Form.LoadMail)
                lo_Form.btnEmailNext.PerformClick()
                lo_Form.dtpFromDt.Checked = True
                lo_Form.dtpFromDt.Value = New Date(Date.Today.Year - 1, 12, 20)
                lo_Form.btnEnquiryNext.PerformClick()
                lo_Form.btnCustNext.PerformClick()
                lo_Form.btnProdNext.PerformClick()
                lo_Form.txtSubject.Text = "Rf news"
                lo_Form.txtMsgText.Text = "Rf offer ends soon"
                ' The messages are cleared before Preview. The assert after the trial Finish click
                ' expects exactly one message, so Preview must add none.
                BehindLicence.Messages.Clear()
                lo_Form.btnPreview.PerformClick()
                lo_Form.btnTypetxtNext.PerformClick()
                Dim ls_Mails() As String = wf_Rows(lo_Form.grdCustomerList, "E-MailID")
                Assert.Contains("a@rf.example", ls_Mails)
                Assert.Contains("b@rf.example", ls_Mails)
                Assert.DoesNotContain("old@rf.example", ls_Mails)
                ' Sorted by address, descending, the grid lists the rows out of table order: Remove drops the row selected.
                lo_Form.grdCustomerList.Sort(lo_Form.grdCustomerList.Columns("E-MailID"), System.ComponentModel.ListSortDirection.Descending)
                lo_Form.grdCustomerList.CurrentCell = lo_Form.grdCustomerList.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells("E-MailID").Value) = "b@rf.example").Cells("Name")
                lo_Form.btnRemove.PerformClick()
                Assert.Equal(ls_Mails.Where(Function(m) m <> "b@rf.example"), wf_Rows(lo_Form.grdCustomerList, "E-MailID"))
                lo_Form.btnMailFinish.PerformClick()
                ' On a trial licence the only message is the trial notice, and the mail folder
                ' stays empty.
                Assert.Equal(1, BehindLicence.Messages.Count)
                Assert.Contains("not avaliable in Trial", BehindLicence.Messages(0))
                Assert.Empty(wf_Mails(lo_Messaging))
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                ' With a bought licence the same Finish click sends.
                lo_Form.btnMailFinish.PerformClick()
                Assert.False(SalesTracker.ow_Main.IsDisposed)
                Dim lo_Mail As DataGridViewColumn = lo_Form.grdSendMailCustomer.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "E-Mail ID")
                Assert.True(lo_Mail.Visible AndAlso lo_Mail.DataPropertyName = "E-MailID")
            Finally
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Form.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerMail)
            End Try
            Dim lo_Sent = wf_Mails(lo_Messaging).Where(Function(m) m.Contains("<a@rf.example>") OrElse m.Contains("<b@rf.example>")).ToList()
            Assert.Equal(1, lo_Sent.Count)
            ' Assert.True's second argument is the mail text, so a failure prints the whole mail.
            Assert.All(lo_Sent, Sub(m) Assert.True(m.Contains("<a@rf.example>") AndAlso m.Contains("Subject: Rf news") AndAlso m.Contains("Rf offer ends soon") AndAlso m.Contains("From: sales@rf.example"), m))
        End Using
    End Sub

    <Fact>
    Public Sub UploadFormatOfLeadsWritesTheSheetWithTheHeaderRowTheUploadChecks()
        ' Mono makes "C:\Temp\SalesTracker" as one name (folder calls are not mapped), so the folder the copy needs is made here.
        Dim ls_File As String = Directory.CreateDirectory("C:/Temp/SalesTracker").FullName & "/ST-Lead.xls"
        ' The old sheet is deleted first, so reading it afterwards proves that this click wrote
        ' it.
        If File.Exists(ls_File) Then File.Delete(ls_File)
        Dim lo_Form As SalesTracker.frmUploadEnquiry = wo_App.Open(Function() SalesTracker.ObjFrmUploadEnquiry_Org, "Organization", "Upload", "Leads")
        Try
            lo_Form.btnuploadformat.PerformClick()
        Finally
            lo_Form.Close()
        End Try
        ' Reads the binary sheet as ASCII so the sheet name and the header names can be searched
        ' as plain substrings.
        Dim ls_Text As String = Encoding.ASCII.GetString(File.ReadAllBytes(ls_File))
        ' Each header the upload checks, together with the sheet name, must be found somewhere in
        ' the file.
        Assert.All({"Sheet1", "Name", "ContactPerson", "Address", "TelephoneNo", "MobileNo", "Email", "Website", "Notes"}, Sub(h) Assert.Contains(h, ls_Text))
    End Sub

    <Fact>
    Public Sub LeadSmsAndMailToTheExecutiveReachTheGatewayAndTheMailServer()
        Using lo_Messaging As New MessagingHost
            ' Both employee channels point at this host: the gateway for SMS and the mail port for
            ' e-mail.
            wp_Sms(SalesTracker.clsApp.eSettings.EmployeeSms, lo_Messaging)
            wp_Mail(SalesTracker.clsApp.eSettings.EmployeeMail, lo_Messaging)
            ' Keeps the logged-in employee's own mobile and e-mail so the Finally block can write
            ' them back.
            Dim lo_Emp As DataRow = SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT empMobileNo, empEmail FROM Employee WHERE empID = @p0", SalesTracker.gl_EmpID).Rows(0)
            ' Gives the executive a known mobile and address, so the asserts can look for them in
            ' the log and in the mail.
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0, empEmail = @p1 WHERE empID = @p2", "919100000004", "exec@rf.example", SalesTracker.gl_EmpID)
            ' This lead has no mobile and no e-mail, so whatever is sent can only be going to the
            ' executive.
            Dim ll_ID As Long = wf_Lead("RfExecLead", "", "")
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
            Try
                ' Each dialog is answered once it runs (BeginInvoke), so that its own messages are answered too.
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub() If TypeOf f Is SalesTracker.frmSMS Then CType(f, SalesTracker.frmSMS).tsbSendSMS.PerformClick() Else CType(f, SalesTracker.frmEmail).tsbMailMe.PerformClick()))
                BehindLicence.Messages.Clear()
                ' The SMS is sent first and the mail second, matching the order of the expected
                ' messages.
                lo_Leads.tsmiSmsExec.PerformClick()
                lo_Leads.tsmiMailExec.PerformClick()
            Finally
                ' Unhooks the handler, so dialogs in later tests are not answered by it.
                BehindLicence.OnDialog = Nothing
                lo_Leads.Close()
                ' Restores the mobile and e-mail saved earlier, even if a step above failed.
                SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0, empEmail = @p1 WHERE empID = @p2", lo_Emp(0), lo_Emp(1), SalesTracker.gl_EmpID)
                wp_Off(SalesTracker.clsApp.eSettings.EmployeeSms, SalesTracker.clsApp.eSettings.EmployeeMail)
            End Try
            Assert.Equal({"SMS sent successfully", "Email sent successfully"}, BehindLicence.Messages.ToArray())
            ' StartsWith is used because the text goes on after the name. wf_Sms shows line breaks
            ' as " / ", so for lead 57 the text reads "LN: 57 / RfExecLead…".
            Assert.StartsWith("/send?user=rfuser&password=rfpass&sender=RFSEND&to=919100000004&text=LN: " & ll_ID & " / RfExecLead", wf_Sms(lo_Messaging).Single())
            ' Single also checks that exactly one mail was kept, with the executive as its
            ' recipient.
            Assert.Contains("RCPT TO:<exec@rf.example>", wf_Mails(lo_Messaging).Single())
            Assert.Contains("Subject: Contact details for RfExecLead", wf_Mails(lo_Messaging).Single())
        End Using
    End Sub

    <Fact>
    Public Sub NewLeadSavedWithTheCustomerBoxesTickedSendsTheCustomerItsNumberBySmsAndMail()
        Using lo_Messaging As New MessagingHost
            wp_Sms(SalesTracker.clsApp.eSettings.CustomerSMS, lo_Messaging)
            wp_Mail(SalesTracker.clsApp.eSettings.CustomerMail, lo_Messaging)
            ' Opens the My › Leads screen without loading any lead.
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wo_App.Open(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
            Try
                lo_Leads.btnNew.PerformClick()
                lo_Leads.txtName.Text = "RfNotifyLead"
                lo_Leads.txtContactPerson.Text = "Rf Contact"
                lo_Leads.txtMobileNo.Text = "919100000005"
                lo_Leads.txtEmailId.Text = "c@rf.example"
                ' Each combo box that has items gets its first item, and empty ones are skipped,
                ' so the save is not blocked by an unset list.
                For Each lo_Combo As ComboBox In New ComboBox() {lo_Leads.cboRegion, lo_Leads.cboCustType, lo_Leads.cboSource, lo_Leads.cboPriority, lo_Leads.cboEnqStage, lo_Leads.cboEnqType, lo_Leads.cboTeam}
                    If lo_Combo.Items.Count > 0 Then lo_Combo.SelectedIndex = 0
                Next
                ' The last employee in the list is the one the lead is assigned to.
                lo_Leads.cboEmpAssignedTo.SelectedIndex = lo_Leads.cboEmpAssignedTo.Items.Count - 1
                ' Ticking both customer boxes is what makes the save notify the customer.
                lo_Leads.chkCusSMS.Checked = True
                lo_Leads.chkCusMail.Checked = True
                BehindLicence.Messages.Clear()
                lo_Leads.btnSave.PerformClick()
            Finally
                lo_Leads.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerSMS, SalesTracker.clsApp.eSettings.CustomerMail)
            End Try
            ' The new id is read after the save, because it is only known once the form has
            ' written the row.
            Dim ll_ID As Long = CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT MAX(enqID) FROM Enquiry WHERE enqName = @p0", "RfNotifyLead").Rows(0)(0))
            ' The only message is the one announcing the new lead's number.
            Assert.Equal({"New Lead no. " & ll_ID & " is generated."}, BehindLicence.Messages.ToArray())
            ' The "/  /" shows an empty line between the thanks and the reference. For lead 57,
            ' the text ends "Your Reference No. is 57.".
            Assert.Contains("&to=919100000005&text=Thanks for your interest in our products & services. /  / Your Reference No. is " & ll_ID & ".", wf_Sms(lo_Messaging).Single())
            Assert.Contains("RCPT TO:<c@rf.example>", wf_Mails(lo_Messaging).Single())
            ' The mail's subject carries the same reference number as the SMS.
            Assert.Contains("Subject: Your Reference No. " & ll_ID & " is Registered.", wf_Mails(lo_Messaging).Single())
        End Using
    End Sub

    <Fact>
    Public Sub WhatsAppToTheCustomerOfALeadOpensTheWaMeLinkWithItsMobileAndEscapedText()
        ' The desktop's URL opener, xdg-open, stood in by a script that keeps the URL it is given.
        Dim ls_Bin As String = Path.Combine(Path.GetTempPath(), "rf-bin-" & Guid.NewGuid().ToString("N"))
        ' The script writes its argument to this file, so the test can read the URL the program
        ' opened.
        Dim ls_Opened As String = Path.Combine(ls_Bin, "opened")
        Directory.CreateDirectory(ls_Bin)
        ' printf '%s' writes the first argument with no trailing newline, so the file holds
        ' exactly the URL.
        File.WriteAllText(Path.Combine(ls_Bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & ls_Opened & "'" & vbLf)
        ' The script must be executable before it can be found on the PATH. WaitForExit makes sure
        ' chmod has finished first.
        Process.Start("chmod", "+x """ & Path.Combine(ls_Bin, "xdg-open") & """").WaitForExit()
        Dim ls_Path As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first on the PATH makes this script win over any real xdg-open for
        ' processes started from here. The old PATH is kept so the Finally block can restore it.
        Environment.SetEnvironmentVariable("PATH", ls_Bin & ":" & ls_Path)
        ' The lead gets a mobile but no e-mail; the mobile is expected in the wa.me link.
        Dim ll_ID As Long = wf_Lead("RfWaLead", "919100000003", "")
        Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
        Try
            BehindLicence.Messages.Clear()
            ' The WhatsApp dialog is answered by pressing its send button once it is running.
            BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub() CType(f, SalesTracker.frmWhatsApp).tsbSendWhatsApp.PerformClick()))
            lo_Leads.tsmiWhatsUpCustomer.PerformClick()
            ' The opener runs as a separate process, so the test polls for its file up to 50 times
            ' at 100 ms, about 5 seconds. If the file never appears, ReadAllText below throws and
            ' the test fails.
            For li_Wait As Integer = 1 To 50
                If File.Exists(ls_Opened) Then Exit For
                Thread.Sleep(100)
            Next
            Assert.Empty(BehindLicence.Messages)
            Dim ls_Url As String = File.ReadAllText(ls_Opened)
            ' The text arrives URL-escaped: spaces become %20 and the ampersand becomes %26.
            Assert.StartsWith("https://wa.me/919100000003/?text=Thanks%20for%20your%20interest%20in%20our%20products%20%26%20services.", ls_Url)
            Assert.Contains("Your%20Reference%20No.%20is%20" & ll_ID & ".", ls_Url)
        Finally
            BehindLicence.OnDialog = Nothing
            lo_Leads.Close()
            ' Restores the PATH and removes the script folder whether or not the asserts passed.
            Environment.SetEnvironmentVariable("PATH", ls_Path)
            Directory.Delete(ls_Bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub ControlPanelAttachmentSVerifiesTheFtpServerAndSavesItsSettings()
        Using lo_Messaging As New MessagingHost
            Dim lo_Cp As SalesTracker.frmCpNew = wo_App.Open(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
            Dim lo_Row As DataRow
            Try
                ' Selects the FTP tab before filling its boxes.
                lo_Cp.utControlPanel.SelectedTab = lo_Cp.utControlPanel.Tabs("FTP")
                lo_Cp.chkAttachS.Checked = True
                ' Ports(2) is the host's FTP port.
                lo_Cp.txtFTPUrl.Text = "ftp://127.0.0.1:" & lo_Messaging.Ports(2)
                lo_Cp.txtFTPUserID.Text = "rfftp"
                lo_Cp.txtFTPPass.Text = "rfsecret"
                BehindLicence.Messages.Clear()
                lo_Cp.btnFTPVerify.PerformClick()
                ' OK: Verify stored a file in a new DMSTemp folder, read it back and removed both again.
                Assert.Equal({"Attachment(S) Path ... OK"}, BehindLicence.Messages.ToArray())
                ' Saves the settings only after Verify has reported OK.
                lo_Cp.btnFTPSave.PerformClick()
                ' The row is read inside the Try block, before wp_Off clears its flag, so its
                ' stored on/off value can be checked.
                lo_Row = SalesTracker.clsDataStore.Access.FillStatement("SELECT sscText1, sscText2, sscText3, sscYesNo1 FROM SystemSettingsChild WHERE sscID = 3").Rows(0)
            Finally
                lo_Cp.Close()
                wp_Off(SalesTracker.clsApp.eSettings.Attachment_S)
            End Try
            ' An empty ST_DMS folder shows that Verify left nothing behind on the server.
            Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(lo_Messaging.Folder, "ftp", "ST_DMS")))
            ' Joins the row as "url|user|password|flag". The password is stored encrypted and is
            ' decrypted before the comparison, and the on flag formats as "True".
            Assert.Equal("ftp://127.0.0.1:" & lo_Messaging.Ports(2) & "|rfftp|rfsecret|True", lo_Row(0) & "|" & lo_Row(1) & "|" & SalesTracker.ClsEncryptDecrypt.Decrypt(lo_Row(2)) & "|" & lo_Row(3))
        End Using
    End Sub

    <Fact>
    Public Sub LeadAttachmentSIsUploadedToTheFtpServerWhenTheLeadIsSaved()
        Using lo_Messaging As New MessagingHost
            ' The file is written inside the host's folder, so it goes away with the host.
            Dim ls_File As String = Path.Combine(lo_Messaging.Folder, "rf-quote.txt")
            File.WriteAllText(ls_File, "Rf quote")
            ' Writes the attachment row directly, switched on, with the password encrypted as the
            ' control panel would save it.
            wp_Setting(SalesTracker.clsApp.eSettings.Attachment_S, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscYesNo1=1, sscNumber1=10, sscNumber2=100, sscNumber3=0", _
                       "ftp://127.0.0.1:" & lo_Messaging.Ports(2), "rfftp", SalesTracker.ClsEncryptDecrypt.Encrypt("rfsecret"))
            Dim ll_ID As Long = wf_Lead("RfFtpLead", "", "")
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
            Try
                ' The attachment dialog is answered by typing the file's path and pressing OK.
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                              CType(f, SalesTracker.frmEnqAttachment).txtFileName.Text = ls_File
                                                                              CType(f, SalesTracker.frmEnqAttachment).btnOK.PerformClick()
                                                                          End Sub))
                ' The file is held open for reading by another program (here the test) while the lead is saved.
                Using lo_Held As New FileStream(ls_File, FileMode.Open, FileAccess.Read, FileShare.Read)
                    ' The file is added first and uploaded on the save, both while this test still
                    ' holds the file open.
                    lo_Leads.tsmiAddFile.PerformClick()
                    lo_Leads.btnSave.PerformClick()
                End Using
            Finally
                BehindLicence.OnDialog = Nothing
                lo_Leads.Close()
                wp_Off(SalesTracker.clsApp.eSettings.Attachment_S)
            End Try
            ' The lead's folder ST_DMS/Enquiry/<lead> did not exist: it is made, then the file stored.
            Assert.Equal("Rf quote", File.ReadAllText(Path.Combine(lo_Messaging.Folder, "ftp", "ST_DMS", "Enquiry", CStr(ll_ID), "rf-quote.txt")))
            ' The lead's attachment is also recorded in EnquiryFTP under its file name.
            Assert.Equal("rf-quote.txt", SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT efFileName FROM EnquiryFTP WHERE enqID = @p0", ll_ID).Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ControlPanelSavesTheEmployeeSmsGatewayOnlyAfterTheOtpItSentIsTypedBack()
        Using lo_Messaging As New MessagingHost
            Dim lo_Cp As SalesTracker.frmCpNew = wo_App.Open(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
            Dim ls_Url As String = "http://127.0.0.1:" & lo_Messaging.Ports(1) & "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@"
            ' The dialog handler closes over this variable, so setting it to True before the
            ' second save changes the OTP typed into the next prompt.
            Dim lb_Right As Boolean = False
            Try
                ' Sets the licence to bought for the send; the Finally block puts back the trial.
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                lo_Cp.utControlPanel.SelectedTab = lo_Cp.utControlPanel.Tabs("SMS")
                lo_Cp.chkEmpSms.Checked = True
                lo_Cp.txtEmpURL.Text = ls_Url
                lo_Cp.txtEmpUserName.Text = "rfuser"
                ' The '#' in the password is checked at the end to reach the gateway unchanged.
                lo_Cp.txtEmpPwd.Text = "rf#pass"
                lo_Cp.txtEmpSenderName.Text = "RFSEND"
                ' The two input boxes: the mobile number, then the OTP (first a wrong one, then the one the gateway got).
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                              ' The mobile prompt is told apart by its title.
                                                                              ' Every other prompt gets the OTP: "0" on the first
                                                                              ' save, then the digits the regex finds in the last
                                                                              ' logged SMS.
                                                                              f.Controls.OfType(Of TextBox)().First().Text = If(f.Text = "Enter Mobile No.", "919100000006", _
                                                                                  If(lb_Right, Text.RegularExpressions.Regex.Match(wf_Sms(lo_Messaging).Last(), "OTP is (\d+)").Groups(1).Value, "0"))
                                                                              ' The mnemonic '&' is removed from each button's
                                                                              ' text so the OK button matches whether or not it
                                                                              ' has an access key.
                                                                              f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                                                          End Sub))
                BehindLicence.Messages.Clear()
                lo_Cp.btnEmpSave.PerformClick()
                ' After the wrong OTP, row 7 must not be switched on.
                Assert.Equal(0, CInt(SalesTracker.clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM SystemSettingsChild WHERE sscID = 7 AND sscYesNo1 = 1")))
                lb_Right = True
                lo_Cp.btnEmpSave.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Cp.Close()
            End Try
            ' The row is read once the form is closed, and before wp_Off switches it off again.
            Dim lo_Row As DataRow = SalesTracker.clsDataStore.Access.FillStatement("SELECT sscText1, sscYesNo1 FROM SystemSettingsChild WHERE sscID = 7").Rows(0)
            wp_Off(SalesTracker.clsApp.eSettings.EmployeeSms)
            ' The first save reports the wrong OTP, and the second one confirms the settings were
            ' saved.
            Assert.Equal({"Invalid OTP", "Employee SMS settings saved!"}, BehindLicence.Messages.ToArray())
            Assert.Equal(ls_Url & "|True", lo_Row(0) & "|" & lo_Row(1))
            ' Every request in the log, both OTP sends, goes to the typed mobile with the typed
            ' credentials.
            Assert.All(wf_Sms(lo_Messaging), Sub(u) Assert.StartsWith("/send?user=rfuser&password=rf#pass&sender=RFSEND&to=919100000006&", u))
        End Using
    End Sub

End Class
