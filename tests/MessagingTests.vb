Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' Bulk SMS and e-mail, and the other jobs that reach outside the program: each job's settings
''' point at a small server on 127.0.0.1 made here (an SMS gateway, a mail server, an FTP server)
''' that keeps what it is sent. Each test switches its settings off again.
''' </summary>
<Collection("Program")>
Public Class MessagingTests

    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
    End Sub

    ''' <summary>
    ''' Clicks the main menu tool at Path (captions without "&amp;") and returns its screen, Screen
    ''' (its ObjectForm variable); a screen left open by another test is closed first, so that the
    ''' new one reads the settings as they are now.
    ''' </summary>
    Private Shared Function wf_Menu(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        If Screen() IsNot Nothing Then Screen().Close()
        Dim lo_Items As ToolStripItemCollection = SalesTracker.ow_Main.MainMenuStrip.Items
        Dim lo_Item As ToolStripMenuItem = Nothing
        For Each ls_Caption As String In Path
            lo_Item = lo_Items.OfType(Of ToolStripMenuItem)().First(Function(i) (i.Text & "").Replace("&", "") = ls_Caption)
            lo_Items = lo_Item.DropDownItems
        Next
        lo_Item.PerformClick()
        Return Screen()
    End Function

    ''' <summary>Writes a SystemSettingsChild row as the control panel saves it.</summary>
    Private Shared Sub wp_Setting(ByVal ID As SalesTracker.clsApp.eSettings, ByVal SetList As String, ByVal ParamArray Values() As Object)
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET " & SetList & " WHERE sscID = " & CLng(ID), Values)
    End Sub

    ''' <summary>Switches the settings rows off.</summary>
    Private Shared Sub wp_Off(ByVal ParamArray IDs() As SalesTracker.clsApp.eSettings)
        For Each ll_ID As SalesTracker.clsApp.eSettings In IDs
            wp_Setting(ll_ID, "sscYesNo1=0")
        Next
    End Sub

    ''' <summary>The SMS gateway row (customer or employee) switched on, pointing at the stand-in.</summary>
    Private Shared Sub wp_Sms(ByVal ID As SalesTracker.clsApp.eSettings, ByVal Gateway As GatewayStandIn)
        wp_Setting(ID, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscYesNo1=1", "http://127.0.0.1:" & Gateway.Port & _
                   "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@", "rfuser", SalesTracker.ClsEncryptDecrypt.Encrypt("rfpass"), "RFSEND")
    End Sub

    ''' <summary>The mail row (customer or employee) switched on, without SSL, pointing at the stand-in.</summary>
    Private Shared Sub wp_Mail(ByVal ID As SalesTracker.clsApp.eSettings, ByVal Server As SmtpStandIn)
        wp_Setting(ID, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscNumber1=@p4, sscYesNo1=1, sscYesNo2=0", "Rf Sales", "sales@rf.example", "127.0.0.1", "", Server.Port)
    End Sub

    ''' <summary>An open lead of the logged-in user with the given mobile and e-mail, of today or the given day.</summary>
    Private Shared Function wf_Lead(ByVal Name As String, ByVal Mobile As String, ByVal Email As String, Optional ByVal Day As Date = Nothing) As Long
        SalesTracker.clsDataStore.Access.FillStatement_Param("INSERT INTO Enquiry (enqDate, enqName, enqContactPerson, enqMoblie, enqEmail, empID, enqStatus_syscID) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, 0)", _
                                                            If(Day = Nothing, Date.Today, Day), Name, Name & " Contact", Mobile, Email, SalesTracker.gl_EmpID)
        Return CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT MAX(enqID) FROM Enquiry WHERE enqName = @p0", Name).Rows(0)(0))
    End Function

    ''' <summary>My Leads with the lead loaded by its number, as the user types it and presses Enter.</summary>
    Private Shared Function wf_OpenLead(ByVal ID As Long) As SalesTracker.frmNewEnquiry
        wf_OpenLead = wf_Menu(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
        wf_OpenLead.txtEnquiryNo.Text = CStr(ID)
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(wf_OpenLead.txtEnquiryNo, {New KeyPressEventArgs(ChrW(Keys.Enter))})
    End Function

    Private Shared Function wf_Rows(ByVal Grid As DataGridView, ByVal Column As String) As String()
        Return CType(Grid.DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(Column))).ToArray()
    End Function

    <Fact>
    Public Sub BulkSmsWizardSendsTheTextToEachMobileOfTheLeadsThroughTheGateway()
        Using lo_Gateway As New GatewayStandIn
            wp_Sms(SalesTracker.clsApp.eSettings.CustomerSMS, lo_Gateway)
            wf_Lead("RfSmsLead", "9100000001,9100000002", "")
            wf_Lead("RfSmsOldLead", "9100000009", "", New Date(Date.Today.Year - 1, 12, 10))
            Dim lo_Form As SalesTracker.frmSendSMS = wf_Menu(Function() SalesTracker.ObjFrmSendSms, "My", "Utility", "SMS")
            Try
                Assert.Equal(43L, lo_Form.LoadSMS)
                lo_Form.btnSMSNext.PerformClick()
                ' From a day whose number can't be a month: the leads since then, not the older one.
                lo_Form.dtpFromDt.Checked = True
                lo_Form.dtpFromDt.Value = New Date(Date.Today.Year - 1, 12, 20)
                lo_Form.btnEnquiryNext.PerformClick()
                lo_Form.btnCustNext.PerformClick()
                lo_Form.btnProdNext.PerformClick()
                lo_Form.txtSMSContain.Text = "Rf offer & more"
                lo_Form.btnTypetxtNext.PerformClick()
                Dim ls_Mobiles() As String = wf_Rows(lo_Form.grdCustomerList, "Mobile No")
                Assert.Contains("9100000001", ls_Mobiles)
                Assert.Contains("9100000002", ls_Mobiles)
                Assert.DoesNotContain("9100000009", ls_Mobiles)
                ' A free trial sends nothing; a bought licence sends.
                BehindLicence.Messages.Clear()
                lo_Form.btnSMSFinish.PerformClick()
                Assert.Contains(BehindLicence.Messages, Function(m) m.Contains("not avaliable in Trial"))
                Assert.Empty(lo_Gateway.Requests)
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                lo_Form.btnSMSFinish.PerformClick()
                ' The result page paints (its status cells empty before the send) and shows the numbers under their header.
                Assert.False(SalesTracker.ow_Main.IsDisposed)
                Dim lo_Mobile As DataGridViewColumn = lo_Form.grdSendSMSCustomer.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "Mobile No.")
                Assert.True(lo_Mobile.Visible AndAlso lo_Mobile.DataPropertyName = "Mobile No")
            Finally
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Form.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerSMS)
            End Try
            Dim lo_Sent = lo_Gateway.Requests.Where(Function(q) q("to").StartsWith("91000000")).ToList()
            Assert.Equal({"9100000001", "9100000002"}, lo_Sent.Select(Function(q) q("to")).OrderBy(Function(s) s).ToArray())
            Assert.All(lo_Sent, Sub(q) Assert.Equal("rfuser|rfpass|RFSEND|Rf offer & more", q("user") & "|" & q("password") & "|" & q("sender") & "|" & q("text")))
        End Using
    End Sub

    <Fact>
    Public Sub BulkMailWizardSendsTheMailToEachAddressOfTheLeadsOverSmtp()
        Using lo_Server As New SmtpStandIn
            wp_Mail(SalesTracker.clsApp.eSettings.CustomerMail, lo_Server)
            wf_Lead("RfMailLead", "", "a@rf.example;b@rf.example")
            wf_Lead("RfMailOldLead", "", "old@rf.example", New Date(Date.Today.Year - 1, 12, 10))
            Dim lo_Form As SalesTracker.frmSendMail = wf_Menu(Function() SalesTracker.ObjFrmSendMail, "My", "Utility", "Email")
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
                BehindLicence.Messages.Clear()
                lo_Form.btnPreview.PerformClick()
                lo_Form.btnTypetxtNext.PerformClick()
                Dim ls_Mails() As String = wf_Rows(lo_Form.grdCustomerList, "E-MailID")
                Assert.Contains("a@rf.example", ls_Mails)
                Assert.Contains("b@rf.example", ls_Mails)
                Assert.DoesNotContain("old@rf.example", ls_Mails)
                lo_Form.btnMailFinish.PerformClick()
                Assert.Equal(1, BehindLicence.Messages.Count)
                Assert.Contains("not avaliable in Trial", BehindLicence.Messages(0))
                Assert.Empty(lo_Server.Mails)
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                lo_Form.btnMailFinish.PerformClick()
                Assert.False(SalesTracker.ow_Main.IsDisposed)
                Dim lo_Mail As DataGridViewColumn = lo_Form.grdSendMailCustomer.Columns.Cast(Of DataGridViewColumn)().Single(Function(c) c.HeaderText = "E-Mail ID")
                Assert.True(lo_Mail.Visible AndAlso lo_Mail.DataPropertyName = "E-MailID")
            Finally
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Form.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerMail)
            End Try
            Dim lo_Sent = lo_Server.Mails.Where(Function(m) m.Contains("<a@rf.example>") OrElse m.Contains("<b@rf.example>")).ToList()
            Assert.Equal(2, lo_Sent.Count)
            Assert.All(lo_Sent, Sub(m) Assert.True(m.Contains("Subject: Rf news") AndAlso m.Contains("Rf offer ends soon") AndAlso m.Contains("From: sales@rf.example"), m))
        End Using
    End Sub

    <Fact>
    Public Sub UploadFormatOfLeadsWritesTheSheetWithTheHeaderRowTheUploadChecks()
        ' Mono makes "C:\Temp\SalesTracker" as one name (folder calls are not mapped), so the folder the copy needs is made here.
        Dim ls_File As String = Directory.CreateDirectory("C:/Temp/SalesTracker").FullName & "/ST-Lead.xls"
        If File.Exists(ls_File) Then File.Delete(ls_File)
        Dim lo_Form As SalesTracker.frmUploadEnquiry = wf_Menu(Function() SalesTracker.ObjFrmUploadEnquiry_Org, "Organization", "Upload", "Leads")
        Try
            lo_Form.btnuploadformat.PerformClick()
        Finally
            lo_Form.Close()
        End Try
        Dim ls_Text As String = Encoding.ASCII.GetString(File.ReadAllBytes(ls_File))
        Assert.All({"Sheet1", "Name", "ContactPerson", "Address", "TelephoneNo", "MobileNo", "Email", "Website", "Notes"}, Sub(h) Assert.Contains(h, ls_Text))
    End Sub

    <Fact>
    Public Sub LeadSmsAndMailToTheExecutiveReachTheGatewayAndTheMailServer()
        Using lo_Gateway As New GatewayStandIn, lo_Server As New SmtpStandIn
            wp_Sms(SalesTracker.clsApp.eSettings.EmployeeSms, lo_Gateway)
            wp_Mail(SalesTracker.clsApp.eSettings.EmployeeMail, lo_Server)
            Dim lo_Emp As DataRow = SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT empMobileNo, empEmail FROM Employee WHERE empID = @p0", SalesTracker.gl_EmpID).Rows(0)
            SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0, empEmail = @p1 WHERE empID = @p2", "919100000004", "exec@rf.example", SalesTracker.gl_EmpID)
            Dim ll_ID As Long = wf_Lead("RfExecLead", "", "")
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
            Try
                ' Each dialog is answered once it runs (BeginInvoke), so that its own messages are answered too.
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub() If TypeOf f Is SalesTracker.frmSMS Then CType(f, SalesTracker.frmSMS).tsbSendSMS.PerformClick() Else CType(f, SalesTracker.frmEmail).tsbMailMe.PerformClick()))
                BehindLicence.Messages.Clear()
                lo_Leads.tsmiSmsExec.PerformClick()
                lo_Leads.tsmiMailExec.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
                lo_Leads.Close()
                SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE Employee SET empMobileNo = @p0, empEmail = @p1 WHERE empID = @p2", lo_Emp(0), lo_Emp(1), SalesTracker.gl_EmpID)
                wp_Off(SalesTracker.clsApp.eSettings.EmployeeSms, SalesTracker.clsApp.eSettings.EmployeeMail)
            End Try
            Assert.Equal({"SMS sent successfully", "Email sent successfully"}, BehindLicence.Messages.ToArray())
            Assert.Equal("919100000004", lo_Gateway.Requests.Single()("to"))
            Assert.StartsWith("LN: " & ll_ID & vbCrLf & "RfExecLead", lo_Gateway.Requests.Single()("text"))
            Assert.Contains("RCPT TO:<exec@rf.example>", lo_Server.Mails.Single())
            Assert.Contains("Subject: Contact details for RfExecLead", lo_Server.Mails.Single())
        End Using
    End Sub

    <Fact>
    Public Sub NewLeadSavedWithTheCustomerBoxesTickedSendsTheCustomerItsNumberBySmsAndMail()
        Using lo_Gateway As New GatewayStandIn, lo_Server As New SmtpStandIn
            wp_Sms(SalesTracker.clsApp.eSettings.CustomerSMS, lo_Gateway)
            wp_Mail(SalesTracker.clsApp.eSettings.CustomerMail, lo_Server)
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_Menu(Function() SalesTracker.ObjFrmNewEnquiry_My, "My", "Leads")
            Try
                lo_Leads.btnNew.PerformClick()
                lo_Leads.txtName.Text = "RfNotifyLead"
                lo_Leads.txtContactPerson.Text = "Rf Contact"
                lo_Leads.txtMobileNo.Text = "919100000005"
                lo_Leads.txtEmailId.Text = "c@rf.example"
                For Each lo_Combo As ComboBox In New ComboBox() {lo_Leads.cboRegion, lo_Leads.cboCustType, lo_Leads.cboSource, lo_Leads.cboPriority, lo_Leads.cboEnqStage, lo_Leads.cboEnqType, lo_Leads.cboTeam}
                    If lo_Combo.Items.Count > 0 Then lo_Combo.SelectedIndex = 0
                Next
                lo_Leads.cboEmpAssignedTo.SelectedIndex = lo_Leads.cboEmpAssignedTo.Items.Count - 1
                lo_Leads.chkCusSMS.Checked = True
                lo_Leads.chkCusMail.Checked = True
                BehindLicence.Messages.Clear()
                lo_Leads.btnSave.PerformClick()
            Finally
                lo_Leads.Close()
                wp_Off(SalesTracker.clsApp.eSettings.CustomerSMS, SalesTracker.clsApp.eSettings.CustomerMail)
            End Try
            Dim ll_ID As Long = CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT MAX(enqID) FROM Enquiry WHERE enqName = @p0", "RfNotifyLead").Rows(0)(0))
            Assert.Equal({"New Lead no. " & ll_ID & " is generated."}, BehindLicence.Messages.ToArray())
            Assert.Equal("919100000005", lo_Gateway.Requests.Single()("to"))
            Assert.StartsWith("Thanks for your interest in our products & services." & vbCrLf & vbCrLf & "Your Reference No. is " & ll_ID & ".", lo_Gateway.Requests.Single()("text"))
            Assert.Contains("RCPT TO:<c@rf.example>", lo_Server.Mails.Single())
            Assert.Contains("Subject: Your Reference No. " & ll_ID & " is Registered.", lo_Server.Mails.Single())
        End Using
    End Sub

    <Fact>
    Public Sub WhatsAppToTheCustomerOfALeadOpensTheWaMeLinkWithItsMobileAndEscapedText()
        ' The desktop's URL opener, xdg-open, stood in by a script that keeps the URL it is given.
        Dim ls_Bin As String = Path.Combine(Path.GetTempPath(), "rf-bin-" & Guid.NewGuid().ToString("N"))
        Dim ls_Opened As String = Path.Combine(ls_Bin, "opened")
        Directory.CreateDirectory(ls_Bin)
        File.WriteAllText(Path.Combine(ls_Bin, "xdg-open"), "#!/bin/sh" & vbLf & "printf '%s' ""$1"" > '" & ls_Opened & "'" & vbLf)
        Process.Start("chmod", "+x """ & Path.Combine(ls_Bin, "xdg-open") & """").WaitForExit()
        Dim ls_Path As String = Environment.GetEnvironmentVariable("PATH")
        Environment.SetEnvironmentVariable("PATH", ls_Bin & ":" & ls_Path)
        Dim ll_ID As Long = wf_Lead("RfWaLead", "919100000003", "")
        Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
        Try
            BehindLicence.Messages.Clear()
            BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub() CType(f, SalesTracker.frmWhatsApp).tsbSendWhatsApp.PerformClick()))
            lo_Leads.tsmiWhatsUpCustomer.PerformClick()
            For li_Wait As Integer = 1 To 50
                If File.Exists(ls_Opened) Then Exit For
                Thread.Sleep(100)
            Next
            Assert.Empty(BehindLicence.Messages)
            Dim ls_Url As String = File.ReadAllText(ls_Opened)
            Assert.StartsWith("https://wa.me/919100000003/?text=Thanks%20for%20your%20interest%20in%20our%20products%20%26%20services.", ls_Url)
            Assert.Contains("Your%20Reference%20No.%20is%20" & ll_ID & ".", ls_Url)
        Finally
            BehindLicence.OnDialog = Nothing
            lo_Leads.Close()
            Environment.SetEnvironmentVariable("PATH", ls_Path)
            Directory.Delete(ls_Bin, True)
        End Try
    End Sub

    <Fact>
    Public Sub ControlPanelAttachmentSVerifiesTheFtpServerAndSavesItsSettings()
        Using lo_Ftp As New FtpStandIn
            Directory.CreateDirectory(Path.Combine(lo_Ftp.Root, "ST_DMS"))
            Dim lo_Cp As SalesTracker.frmCpNew = wf_Menu(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
            Dim lo_Row As DataRow
            Try
                lo_Cp.utControlPanel.SelectedTab = lo_Cp.utControlPanel.Tabs("FTP")
                lo_Cp.chkAttachS.Checked = True
                lo_Cp.txtFTPUrl.Text = "ftp://127.0.0.1:" & lo_Ftp.Port
                lo_Cp.txtFTPUserID.Text = "rfftp"
                lo_Cp.txtFTPPass.Text = "rfsecret"
                BehindLicence.Messages.Clear()
                lo_Cp.btnFTPVerify.PerformClick()
                Assert.Equal({"Attachment(S) Path ... OK"}, BehindLicence.Messages.ToArray())
                lo_Cp.btnFTPSave.PerformClick()
                lo_Row = SalesTracker.clsDataStore.Access.FillStatement("SELECT sscText1, sscText2, sscText3, sscYesNo1 FROM SystemSettingsChild WHERE sscID = 3").Rows(0)
            Finally
                lo_Cp.Close()
                wp_Off(SalesTracker.clsApp.eSettings.Attachment_S)
            End Try
            ' Verify stored a file in a new DMSTemp folder, read it back and removed both again.
            Assert.Contains(lo_Ftp.Log, Function(l) l.StartsWith("STOR /ST_DMS/DMSTemp/ST.txt ST DMS"))
            Assert.Empty(Directory.GetFileSystemEntries(Path.Combine(lo_Ftp.Root, "ST_DMS")))
            Assert.Equal("ftp://127.0.0.1:" & lo_Ftp.Port & "|rfftp|rfsecret|True", lo_Row(0) & "|" & lo_Row(1) & "|" & SalesTracker.ClsEncryptDecrypt.Decrypt(lo_Row(2)) & "|" & lo_Row(3))
        End Using
    End Sub

    <Fact>
    Public Sub LeadAttachmentSIsUploadedToTheFtpServerWhenTheLeadIsSaved()
        Using lo_Ftp As New FtpStandIn
            Directory.CreateDirectory(Path.Combine(lo_Ftp.Root, "ST_DMS"))
            Dim ls_File As String = Path.Combine(lo_Ftp.Root, "rf-quote.txt")
            File.WriteAllText(ls_File, "Rf quote")
            wp_Setting(SalesTracker.clsApp.eSettings.Attachment_S, "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscYesNo1=1, sscNumber1=10, sscNumber2=100, sscNumber3=0", _
                       "ftp://127.0.0.1:" & lo_Ftp.Port, "rfftp", SalesTracker.ClsEncryptDecrypt.Encrypt("rfsecret"))
            Dim ll_ID As Long = wf_Lead("RfFtpLead", "", "")
            Dim lo_Leads As SalesTracker.frmNewEnquiry = wf_OpenLead(ll_ID)
            Try
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                              CType(f, SalesTracker.frmEnqAttachment).txtFileName.Text = ls_File
                                                                              CType(f, SalesTracker.frmEnqAttachment).btnOK.PerformClick()
                                                                          End Sub))
                lo_Leads.tsmiAddFile.PerformClick()
                lo_Leads.btnSave.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
                lo_Leads.Close()
                wp_Off(SalesTracker.clsApp.eSettings.Attachment_S)
            End Try
            ' The lead's folder ST_DMS/Enquiry/<lead> did not exist: it is made, then the file stored.
            Assert.Contains("STOR /ST_DMS/Enquiry/" & ll_ID & "/rf-quote.txt Rf quote", lo_Ftp.Log)
            Assert.Equal("rf-quote.txt", SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT efFileName FROM EnquiryFTP WHERE enqID = @p0", ll_ID).Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ControlPanelSavesTheEmployeeSmsGatewayOnlyAfterTheOtpItSentIsTypedBack()
        Using lo_Gateway As New GatewayStandIn
            Dim lo_Cp As SalesTracker.frmCpNew = wf_Menu(Function() SalesTracker.ObjFrmCpNew, "Admin", "Settings", "Control Panel")
            Dim ls_Url As String = "http://127.0.0.1:" & lo_Gateway.Port & "/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@"
            Dim lb_Right As Boolean = False
            Try
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.BUY
                lo_Cp.utControlPanel.SelectedTab = lo_Cp.utControlPanel.Tabs("SMS")
                lo_Cp.chkEmpSms.Checked = True
                lo_Cp.txtEmpURL.Text = ls_Url
                lo_Cp.txtEmpUserName.Text = "rfuser"
                lo_Cp.txtEmpPwd.Text = "rfpass"
                lo_Cp.txtEmpSenderName.Text = "RFSEND"
                ' The two input boxes: the mobile number, then the OTP (first a wrong one, then the one the gateway got).
                BehindLicence.OnDialog = Sub(f) f.BeginInvoke(New Action(Sub()
                                                                              f.Controls.OfType(Of TextBox)().First().Text = If(f.Text = "Enter Mobile No.", "919100000006", _
                                                                                  If(lb_Right, Text.RegularExpressions.Regex.Match(lo_Gateway.Requests.Last()("text"), "OTP is (\d+)").Groups(1).Value, "0"))
                                                                              f.Controls.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "OK").PerformClick()
                                                                          End Sub))
                BehindLicence.Messages.Clear()
                lo_Cp.btnEmpSave.PerformClick()
                Assert.Equal(0, CInt(SalesTracker.clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM SystemSettingsChild WHERE sscID = 7 AND sscYesNo1 = 1")))
                lb_Right = True
                lo_Cp.btnEmpSave.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
                SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
                lo_Cp.Close()
            End Try
            Dim lo_Row As DataRow = SalesTracker.clsDataStore.Access.FillStatement("SELECT sscText1, sscYesNo1 FROM SystemSettingsChild WHERE sscID = 7").Rows(0)
            wp_Off(SalesTracker.clsApp.eSettings.EmployeeSms)
            Assert.Equal({"Invalid OTP", "Employee SMS settings saved!"}, BehindLicence.Messages.ToArray())
            Assert.Equal(ls_Url & "|True", lo_Row(0) & "|" & lo_Row(1))
            Assert.All(lo_Gateway.Requests, Sub(q) Assert.Equal("919100000006|rfuser|rfpass", q("to") & "|" & q("user") & "|" & q("password")))
        End Using
    End Sub

#Region "Stand-ins"
    Private Shared Function wf_FreePort() As Integer
        Dim lo_Listener As New TcpListener(IPAddress.Loopback, 0)
        lo_Listener.Start()
        wf_FreePort = CType(lo_Listener.LocalEndpoint, IPEndPoint).Port
        lo_Listener.Stop()
    End Function

    ''' <summary>An SMS gateway on 127.0.0.1: keeps each request's query and answers OK.</summary>
    Private NotInheritable Class GatewayStandIn
        Implements IDisposable
        Public ReadOnly Port As Integer = wf_FreePort()
        Public ReadOnly Requests As New List(Of Specialized.NameValueCollection)
        Private ReadOnly wo_Listener As New HttpListener

        Public Sub New()
            wo_Listener.Prefixes.Add("http://127.0.0.1:" & Port & "/")
            wo_Listener.Start()
            Dim lo_Thread As New Thread(AddressOf wp_Serve) With {.IsBackground = True}
            lo_Thread.Start()
        End Sub

        Private Sub wp_Serve()
            Try
                Do
                    Dim lo_Context As HttpListenerContext = wo_Listener.GetContext()
                    SyncLock Requests
                        Requests.Add(lo_Context.Request.QueryString)
                    End SyncLock
                    Dim lb_Body() As Byte = Encoding.ASCII.GetBytes("OK")
                    lo_Context.Response.OutputStream.Write(lb_Body, 0, lb_Body.Length)
                    lo_Context.Response.Close()
                Loop
            Catch ex As Exception
            End Try
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            wo_Listener.Close()
        End Sub
    End Class

    ''' <summary>A mail server on 127.0.0.1 without TLS or login: keeps each mail's RCPT lines and data.</summary>
    Private NotInheritable Class SmtpStandIn
        Implements IDisposable
        Public ReadOnly Mails As New List(Of String)
        Private ReadOnly wo_Listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New()
            wo_Listener.Start()
            Dim lo_Thread As New Thread(AddressOf wp_Serve) With {.IsBackground = True}
            lo_Thread.Start()
        End Sub

        Public ReadOnly Property Port() As Integer
            Get
                Return CType(wo_Listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Private Sub wp_Serve()
            Do
                Dim lo_Client As TcpClient
                Try
                    lo_Client = wo_Listener.AcceptTcpClient()
                Catch ex As Exception
                    Exit Do
                End Try
                Try
                    Using lo_In As New StreamReader(lo_Client.GetStream(), Encoding.ASCII), lo_Out As New StreamWriter(lo_Client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                        Dim ls_Mail As String = ""
                        Dim ls_Line As String = "220 127.0.0.1"
                        Do
                            lo_Out.WriteLine(ls_Line)
                            ls_Line = lo_In.ReadLine()
                            If ls_Line Is Nothing Then Exit Do
                            If ls_Line.StartsWith("QUIT") Then lo_Out.WriteLine("221 Bye") : Exit Do
                            If ls_Line.StartsWith("RCPT") Then ls_Mail &= ls_Line & vbLf
                            If ls_Line = "DATA" Then
                                lo_Out.WriteLine("354 Go on")
                                ls_Line = lo_In.ReadLine()
                                While ls_Line IsNot Nothing AndAlso ls_Line <> "."
                                    ls_Mail &= ls_Line & vbLf
                                    ls_Line = lo_In.ReadLine()
                                End While
                                SyncLock Mails
                                    Mails.Add(ls_Mail)
                                End SyncLock
                                ls_Mail = ""
                            End If
                            ls_Line = "250 OK"
                        Loop
                    End Using
                Catch ex As IOException
                End Try
                lo_Client.Close()
            Loop
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            wo_Listener.Stop()
        End Sub
    End Class

    ''' <summary>
    ''' An FTP server on 127.0.0.1 over a temporary folder (passive mode): takes any login, logs
    ''' each command, and each stored file as "STOR path text".
    ''' </summary>
    Private NotInheritable Class FtpStandIn
        Implements IDisposable
        Public ReadOnly Root As String = Path.Combine(Path.GetTempPath(), "rf-ftp-" & Guid.NewGuid().ToString("N"))
        Public ReadOnly Log As New List(Of String)
        Private ReadOnly wo_Listener As New TcpListener(IPAddress.Loopback, 0)

        Public Sub New()
            Directory.CreateDirectory(Root)
            wo_Listener.Start()
            Dim lo_Thread As New Thread(AddressOf wp_Serve) With {.IsBackground = True}
            lo_Thread.Start()
        End Sub

        Public ReadOnly Property Port() As Integer
            Get
                Return CType(wo_Listener.LocalEndpoint, IPEndPoint).Port
            End Get
        End Property

        Private Sub wp_Serve()
            Do
                Dim lo_Client As TcpClient
                Try
                    lo_Client = wo_Listener.AcceptTcpClient()
                Catch ex As Exception
                    Exit Do
                End Try
                Dim lo_Thread As New Thread(Sub() wp_Session(lo_Client)) With {.IsBackground = True}
                lo_Thread.Start()
            Loop
        End Sub

        Private Sub wp_Session(ByVal Client As TcpClient)
            Dim ls_Cwd As String = "/"
            Dim lo_Data As TcpListener = Nothing
            Try
                Using lo_In As New StreamReader(Client.GetStream(), Encoding.ASCII), lo_Out As New StreamWriter(Client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
                    lo_Out.WriteLine("220 Ready")
                    Do
                        Dim ls_Line As String = lo_In.ReadLine()
                        If ls_Line Is Nothing Then Exit Do
                        SyncLock Log
                            Log.Add(ls_Line)
                        End SyncLock
                        Dim ls_Verb As String = ls_Line.Split(" "c)(0).ToUpperInvariant()
                        Dim ls_Arg As String = If(ls_Line.Length > ls_Verb.Length, ls_Line.Substring(ls_Verb.Length + 1), "")
                        Dim ls_Virtual As String = If(ls_Arg.StartsWith("/"), ls_Arg, ls_Cwd.TrimEnd("/"c) & "/" & ls_Arg)
                        Dim ls_Local As String = Path.Combine(Root, ls_Virtual.TrimStart("/"c))
                        Select Case ls_Verb
                            Case "USER" : lo_Out.WriteLine("331 Password")
                            Case "PASS" : lo_Out.WriteLine("230 Logged in")
                            Case "SYST" : lo_Out.WriteLine("215 UNIX Type: L8")
                            Case "TYPE", "OPTS", "MODE", "STRU" : lo_Out.WriteLine("200 OK")
                            Case "PWD", "XPWD" : lo_Out.WriteLine("257 """ & ls_Cwd & """")
                            Case "CWD"
                                If Directory.Exists(ls_Local) Then
                                    ls_Cwd = ls_Virtual
                                    lo_Out.WriteLine("250 OK")
                                Else
                                    lo_Out.WriteLine("550 No such directory")
                                End If
                            Case "CDUP"
                                ls_Cwd = "/" : lo_Out.WriteLine("250 OK")
                            Case "MKD"
                                If Directory.Exists(ls_Local) OrElse Not Directory.Exists(Path.GetDirectoryName(ls_Local)) Then
                                    lo_Out.WriteLine("550 Cannot create")
                                Else
                                    Directory.CreateDirectory(ls_Local) : lo_Out.WriteLine("257 Created")
                                End If
                            Case "RMD"
                                If Directory.Exists(ls_Local) AndAlso Directory.GetFileSystemEntries(ls_Local).Length = 0 Then
                                    Directory.Delete(ls_Local) : lo_Out.WriteLine("250 Removed")
                                Else
                                    lo_Out.WriteLine("550 Cannot remove")
                                End If
                            Case "DELE"
                                If File.Exists(ls_Local) Then
                                    File.Delete(ls_Local) : lo_Out.WriteLine("250 Deleted")
                                Else
                                    lo_Out.WriteLine("550 No such file")
                                End If
                            Case "SIZE"
                                lo_Out.WriteLine(If(File.Exists(ls_Local), "213 " & New FileInfo(ls_Local).Length, "550 No such file"))
                            Case "PASV"
                                lo_Data = New TcpListener(IPAddress.Loopback, 0)
                                lo_Data.Start()
                                Dim li_Port As Integer = CType(lo_Data.LocalEndpoint, IPEndPoint).Port
                                lo_Out.WriteLine("227 Entering Passive Mode (127,0,0,1," & (li_Port \ 256) & "," & (li_Port Mod 256) & ")")
                            Case "STOR", "RETR", "NLST", "LIST"
                                Dim lb_Exists As Boolean = If(ls_Verb = "RETR", File.Exists(ls_Local), ls_Verb = "STOR" OrElse File.Exists(ls_Local) OrElse Directory.Exists(ls_Local))
                                If lo_Data Is Nothing OrElse Not lb_Exists OrElse Not Directory.Exists(Path.GetDirectoryName(ls_Local)) Then
                                    lo_Out.WriteLine("550 Not found")
                                Else
                                    lo_Out.WriteLine("150 Opening data connection")
                                    Using lo_Conn As TcpClient = lo_Data.AcceptTcpClient(), lo_Stream As NetworkStream = lo_Conn.GetStream()
                                        If ls_Verb = "STOR" Then
                                            Using lo_File As FileStream = File.Create(ls_Local)
                                                lo_Stream.CopyTo(lo_File)
                                            End Using
                                            SyncLock Log
                                                Log.Add("STOR " & ls_Virtual & " " & File.ReadAllText(ls_Local).Trim())
                                            End SyncLock
                                        Else
                                            Dim lb_Bytes() As Byte = If(ls_Verb = "RETR", File.ReadAllBytes(ls_Local), Encoding.ASCII.GetBytes(String.Join(vbCrLf, If(File.Exists(ls_Local), {Path.GetFileName(ls_Local)}, Directory.GetFileSystemEntries(ls_Local).Select(Function(f) Path.GetFileName(f)).ToArray())) & vbCrLf))
                                            lo_Stream.Write(lb_Bytes, 0, lb_Bytes.Length)
                                        End If
                                    End Using
                                    lo_Out.WriteLine("226 Transfer complete")
                                End If
                                If lo_Data IsNot Nothing Then lo_Data.Stop()
                                lo_Data = Nothing
                            Case "QUIT"
                                lo_Out.WriteLine("221 Bye")
                                Exit Do
                            Case Else
                                lo_Out.WriteLine("502 Not implemented")
                        End Select
                    Loop
                End Using
            Catch ex As IOException
            End Try
            Client.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            wo_Listener.Stop()
            Directory.Delete(Root, True)
        End Sub
    End Class
#End Region

End Class
