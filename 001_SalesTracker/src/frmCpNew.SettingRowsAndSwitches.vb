Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

#Region "Settings rows"
    ''' <summary>
    ''' The SystemSettingsChild row ID, with every DBNull read as "" (text) by the callers' V.
    ''' </summary>
    Private Function wf_Setting(ByVal ID As clsApp.eSettings) As Func(Of String, String)
        ' Rows(0) throws when no row has this sscID. The callers' Try blocks catch that and show
        ' the message before any box is changed. The row is read once, and the returned function
        ' closes over it, so every V(column) call reads the same row with no further query.
        Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param("SELECT * FROM SystemSettingsChild WHERE sscID = @p0", CLng(ID)).Rows(0)
        ' When a column holds a Boolean, CStr gives "True" or "False", which is why the callers
        ' compare sscYesNo columns with "True". A DBNull flag reads as "" and leaves its check box
        ' clear.
        Return Function(c As String) If(IsDBNull(lo_Row(c)), "", CStr(lo_Row(c)))
    End Function

    ''' <summary>
    ''' Writes Values (@p0, @p1 ...) into the columns SetList names on row ID and says Message.
    ''' </summary>
    Private Sub wp_SaveSetting(ByVal ID As clsApp.eSettings, ByVal Message As String, ByVal SetList As String, ByVal ParamArray Values() As Object)
        ' The column list is joined into the statement text while the values go as parameters, so
        ' SetList must name @p0, @p1 ... in the same order as Values. The ID is converted with
        ' CLng, so only its number enters the text.
        clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET " & SetList & " WHERE sscID = " & CLng(ID), Values)
        ' The message shows only after the update returns. An exception from the update skips it
        ' and reaches the caller's Catch.
        MsgBox(Message, MsgBoxStyle.Information, "SalesTracker")
    End Sub

    Private Shared Function wf_Decrypt(ByVal Text As String) As String
        ' An empty stored value is not passed to Decrypt and loads as an empty box, so a row never
        ' given a password shows blank.
        Return If(Text = "", "", ClsEncryptDecrypt.Decrypt(Text))
    End Function

    ''' <summary>
    ''' Attachment(S) row (sscID 3): FTP URL, user, password (stored encrypted), on/off flag, max
    ''' file size, disk quota and disk used.
    ''' </summary>
    Private Sub wp_Retrieve_FTP()
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.Attachment_S)
            txtFTPUrl.Text = V("sscText1")
            txtFTPUserID.Text = V("sscText2")
            txtFTPPass.Text = wf_Decrypt(V("sscText3"))
            ' A flag counts as on only when its text is exactly "True"; "False" and "" (from
            ' DBNull) both leave the box clear.
            chkAttachS.Checked = V("sscYesNo1") = "True"
            txtMaxFileSize_FTP.Text = V("sscNumber1")
            txtDiskQuotaFTP.Text = V("sscNumber2")
            txtDiskUsedFTP.Text = V("sscNumber3")
            ' The handler is called directly so the enabled states follow the loaded flag even
            ' when setting Checked above did not change its value and so raised no CheckedChanged
            ' event. Nothing is passed for sender and e because the handler reads neither.
            chkAttachS_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            ' A failure partway through leaves the boxes filled before the failing column with
            ' their new text, and the rest unchanged.
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Customer SMS row layout: sscText1 gateway URL, sscText2 user, sscText3 password (encrypted),
    ''' sscText4 sender name, sscText5 signature, sscYesNo1 on/off. The employee SMS row uses the
    ''' same columns.
    ''' </summary>
    Private Sub wp_Retrieve_SMS_Customer()
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.CustomerSMS)
            txtCusURL.Text = V("sscText1")
            txtCusUsername.Text = V("sscText2")
            txtCusPassword.Text = wf_Decrypt(V("sscText3"))
            txtCusSendername.Text = V("sscText4")
            txtCusSmsSignature.Text = V("sscText5")
            chkCusSms.Checked = V("sscYesNo1") = "True"
            chkCusSms_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Save_SMS_Employee writes these columns back in this same order, encrypting sscText3.
    ''' </summary>
    Private Sub wp_Retrieve_SMS_Employee()
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.EmployeeSms)
            txtEmpURL.Text = V("sscText1")
            txtEmpUserName.Text = V("sscText2")
            txtEmpPwd.Text = wf_Decrypt(V("sscText3"))
            txtEmpSenderName.Text = V("sscText4")
            txtEmpSMSsignature.Text = V("sscText5")
            chkEmpSms.Checked = V("sscYesNo1") = "True"
            chkEmpSms_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Mail rows (9 employee, 8 customer), laid out as clsApp.Utility.Mail reads them: sscText1
    ''' name, 2 e-mail, 3 host, 4 password (encrypted), 5 signature, sscNumber1 port, sscYesNo1 on,
    ''' sscYesNo2 SSL.
    ''' </summary>
    Private Sub wp_Retrieve_Mail_Employee()
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.EmployeeMail)
            txtEmpName.Text = V("sscText1")
            txtEmpEmail.Text = V("sscText2")
            txtEmpHostName.Text = V("sscText3")
            ' On the mail rows the password is sscText4, not sscText3 as on the SMS rows. It
            ' matches Boxes(3), the one wp_Save_Mail encrypts.
            txtEmpPasswd.Text = wf_Decrypt(V("sscText4"))
            txtEmpMailSignature.Text = V("sscText5")
            ' wp_Save_Mail stores the port through Val, so a port box saved empty reloads here as
            ' "0".
            txtEmpSMTP.Text = V("sscNumber1")
            chkEmpMail.Checked = V("sscYesNo1") = "True"
            chkEmpSSl.Checked = V("sscYesNo2") = "True"
            chkEmpMail_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the employee mail load column for column. btnMailCusSave_Click must pass these boxes
    ''' to wp_Save_Mail in the same column order.
    ''' </summary>
    Private Sub wp_Retrieve_Mail_Customer()
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.CustomerMail)
            txtCusName.Text = V("sscText1")
            txtCusEmail.Text = V("sscText2")
            txtCusHostname.Text = V("sscText3")
            txtCusPwd.Text = wf_Decrypt(V("sscText4"))
            txtCusMailSignature.Text = V("sscText5")
            txtCusSMTP.Text = V("sscNumber1")
            chkCusMail.Checked = V("sscYesNo1") = "True"
            chkCusSSL.Checked = V("sscYesNo2") = "True"
            chkCusMail_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Report title row (sscID 11): company name, address, telephone and e-mail, tax number.
    ''' </summary>
    Private Sub wp_Retrieve_ReportTitle()
        ' The report title row has no on/off flag, so no switch handler is called after loading.
        Try
            Dim V As Func(Of String, String) = wf_Setting(clsApp.eSettings.ReportTitle)
            txtName.Text = V("sscText1")
            txtAddress.Text = V("sscText2")
            txtContact.Text = V("sscText3")
            txtTaxNo.Text = V("sscText4")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Checks"
    ''' <summary>
    ''' With Attachment(S) on, the URL and user are required and the size and quota must be
    ''' numbers.
    ''' </summary>
    Private Function wf_Isvalid_FTP() As Boolean
        ' SetError with "" clears an earlier mark on the box, so each run both sets and clears its
        ' own marks.
        epControlPanel.SetError(txtFTPUrl, If(Trim(txtFTPUrl.Text) = "", "Please enter the URL", ""))
        epControlPanel.SetError(txtFTPUserID, If(Trim(txtFTPUserID.Text) = "", "Please enter the User ID", ""))
        ' The size box may stay empty. Only text that IsNumeric rejects, such as "10MB", is
        ' marked.
        epControlPanel.SetError(txtMaxFileSize_FTP, If(txtMaxFileSize_FTP.Text <> "" And Not IsNumeric(txtMaxFileSize_FTP.Text), "Please enter figures only", ""))
        Return Trim(txtFTPUrl.Text) <> "" And Trim(txtFTPUserID.Text) <> "" And (txtMaxFileSize_FTP.Text = "" Or IsNumeric(txtMaxFileSize_FTP.Text))
    End Function

    Private Function wf_Isvalid_DMS() As Boolean
        ' Both DMS boxes are optional but must be numeric when filled. For example, "" with "500"
        ' passes, while "abc" in either box fails.
        epControlPanel.SetError(txtMaxFileSize_Dms, If(txtMaxFileSize_Dms.Text <> "" And Not IsNumeric(txtMaxFileSize_Dms.Text), "Please enter figures only", ""))
        epControlPanel.SetError(txtDiskQuotaDms, If(txtDiskQuotaDms.Text <> "" And Not IsNumeric(txtDiskQuotaDms.Text), "Please enter figures only", ""))
        Return (txtMaxFileSize_Dms.Text = "" Or IsNumeric(txtMaxFileSize_Dms.Text)) And (txtDiskQuotaDms.Text = "" Or IsNumeric(txtDiskQuotaDms.Text))
    End Function

    ''' <summary>
    ''' As wf_Verify_SMS_Customer, with the employee SMS gateway: sends an OTP to a number the user
    ''' types and asks for it back.
    ''' </summary>
    Private Function wf_Verify_SMS_Employee() As Boolean
        Try
            ' The boxes are tested as typed, and the password box holds the decrypted text. The
            ' check stops here before any OTP is made or sent.
            If txtEmpURL.Text = "" Or txtEmpUserName.Text = "" Or txtEmpPwd.Text = "" Then
                MsgBox("SMS settings are not configured." & vbNewLine & "Please contact your System Administrator for more details.", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            Dim ls_OTP As String = CStr(New clsApp.OTP().GetOTP_Number(4))
            Dim ls_MobileNo As String = InputBox("Please enter valid mobile number.", "Enter Mobile No.", "")
            ' Cancelling the input box and leaving it empty both give "", which ends the check as
            ' failed with no message.
            If ls_MobileNo = "" Then Return False
            ' SendSMS gets the plain password from the box. An exception from the send is caught
            ' below and shown as "SMS sending failed".
            Call New clsApp.Utility.SMS().SendSMS(txtEmpURL.Text, txtEmpUserName.Text, txtEmpPwd.Text, txtEmpSenderName.Text, ls_MobileNo, "SMS setting OTP is " & ls_OTP & vbNewLine & vbNewLine & "Powered by SalesTracker")
            Dim ls_Input As String = InputBox("Please enter the OTP" & vbNewLine & "OTP has been sms to mobile number: " & ls_MobileNo)
            If ls_Input = "" Then Return False
            ' The comparison is exact text, so a space typed around the code makes it fail.
            If ls_Input <> ls_OTP Then MsgBox("Invalid OTP", MsgBoxStyle.Critical, "SalesTracker")
            Return ls_Input = ls_OTP
        Catch ex As Exception
            MsgBox("SMS sending failed." & vbNewLine & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Return False
        End Try
    End Function
#End Region

#Region "Saves"
    Private Sub wp_Save_SMS_Employee()
        Try
            ' With the switch off the boxes are emptied first, so the row is stored blank with its
            ' flag false and the form shows what was saved.
            If Not chkEmpSms.Checked Then
                txtEmpURL.Text = "" : txtEmpUserName.Text = "" : txtEmpPwd.Text = "" : txtEmpSenderName.Text = "" : txtEmpSMSsignature.Text = ""
            End If
            ' The password is encrypted on the way in, matching wf_Decrypt on load. The six values
            ' must follow @p0 to @p5 in order.
            wp_SaveSetting(clsApp.eSettings.EmployeeSms, "Employee SMS settings saved!", "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscText5=@p4, sscYesNo1=@p5", _
                           txtEmpURL.Text, txtEmpUserName.Text, ClsEncryptDecrypt.Encrypt(txtEmpPwd.Text), txtEmpSenderName.Text, txtEmpSMSsignature.Text, chkEmpSms.Checked)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' As btnEmpSave_Click, for the customer SMS gateway.
    ''' </summary>
    Private Sub btnCusSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCusSave.Click
        Try
            ' The trial licence blocks saving whether the switch is on or off.
            If lg_LicenseType = eLicenseType.Free_Trial Then
                MsgBox("SMS option is not available in Trial Edition." + vbNewLine + "SMS option would be enabled on purchase  of license", MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            End If
            ' OrElse skips the OTP check, and the SMS it sends, while the switch is off. While it
            ' is on, the row is saved only after the OTP is typed back correctly.
            If Not chkCusSms.Checked OrElse wf_Verify_SMS_Customer() Then wp_Save_SMS_Customer()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Saves a mail row. Switched off, the row is saved empty without checks.
    ''' </summary>
    Private Sub wp_Save_Mail(ByVal ID As clsApp.eSettings, ByVal IsOn As Boolean, ByVal SSL As Boolean, ByVal Boxes() As TextBox)
        ' Clearing every box also empties the port box, so Val("") stores 0 in sscNumber1.
        If Not IsOn Then
            For Each lo_Box As TextBox In Boxes
                lo_Box.Text = ""
            Next
        End If
        ' Boxes must run name, e-mail, host, password, signature, port: index 3 is encrypted and
        ' index 5 goes through Val. For example, "587" becomes 587 and "25a" becomes 25.
        wp_SaveSetting(ID, "Mail settings saved!", "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3, sscText5=@p4, sscNumber1=@p5, sscYesNo1=@p6, sscYesNo2=@p7", _
                       Boxes(0).Text, Boxes(1).Text, Boxes(2).Text, ClsEncryptDecrypt.Encrypt(Boxes(3).Text), Boxes(4).Text, Val(Boxes(5).Text), IsOn, SSL)
    End Sub

    Private Sub btnEmailEmpSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmailEmpSave.Click
        Try
            ' Same OrElse pattern as the SMS save: wf_Isvalid_Employee runs only while mail is
            ' switched on.
            If Not chkEmpMail.Checked OrElse wf_Isvalid_Employee() Then
                wp_Save_Mail(clsApp.eSettings.EmployeeMail, chkEmpMail.Checked, chkEmpSSl.Checked, New TextBox() {txtEmpName, txtEmpEmail, txtEmpHostName, txtEmpPasswd, txtEmpMailSignature, txtEmpSMTP})
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnMailCusSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMailCusSave.Click
        Try
            If Not chkCusMail.Checked OrElse wf_Isvalid_Customer() Then
                wp_Save_Mail(clsApp.eSettings.CustomerMail, chkCusMail.Checked, chkCusSSL.Checked, New TextBox() {txtCusName, txtCusEmail, txtCusHostname, txtCusPwd, txtCusMailSignature, txtCusSMTP})
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSaveTitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveTitle.Click
        Try
            ' The title is saved without checks, and empty boxes are stored as "".
            wp_SaveSetting(clsApp.eSettings.ReportTitle, "Report Title saved!", "sscText1=@p0, sscText2=@p1, sscText3=@p2, sscText4=@p3", txtName.Text, txtAddress.Text, txtContact.Text, txtTaxNo.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A financial year start is checked by clsApp.DatePeriod.FinancialYear.Verify, which fills
    ''' the year it gives; Save is enabled only after a good check.
    ''' </summary>
    Private Sub btnVerifyYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerifyYear.Click
        Try
            ' SelectedIndex -1 means nothing is picked. Either combo being empty stops the check
            ' before Verify runs.
            If cboDate.SelectedIndex = -1 Or cboMonth.SelectedIndex = -1 Then
                MsgBox("Please select the date and the month", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ld_From, ld_To As Date
            ' ld_From starts at Date.MinValue, the default for Date. If Verify leaves it there,
            ' the next line reads that as a failed check.
            clsApp.DatePeriod.FinancialYear.Verify(CLng(cboDate.SelectedValue), CLng(cboMonth.SelectedValue), ld_From, ld_To)
            ' Only a good check enables Save. A failed check turns Save off even if an earlier
            ' check had enabled it.
            btnYearSave.Enabled = ld_From <> Date.MinValue
            ' The label is cleared on a failed check so it cannot keep showing the year from an
            ' earlier success.
            lblFinancialcurrentDate.Text = If(btnYearSave.Enabled, "Current financial year: " & Format(ld_From, "dd-MMM-yyyy") & " to " & Format(ld_To, "dd-MMM-yyyy"), "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnYearSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnYearSave.Click
        Try
            ' The day and month are kept (0 when none is picked) whether the year is on or off:
            ' clsApp.DatePeriod.FinancialYear reads them whenever the on/off flag is set.
            wp_SaveSetting(clsApp.eSettings.FinancialYear, "Financial Year saved!", "sscNumber1=@p0, sscNumber2=@p1, sscYesNo1=@p2", _
                           Val(cboDate.SelectedValue & ""), Val(cboMonth.SelectedValue & ""), chkFinYear.Checked)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Replace report"
    ''' <summary>
    ''' The button and the link label share this handler. Each new pick disables Save, so the chosen
    ''' file must pass Verify again before it can be saved.
    ''' </summary>
    Private Sub btnReportPath_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReportPath.Click, lbllnkQuotation.LinkClicked
        Try
            Dim ofd As New OpenFileDialog()
            ofd.Filter = "RPT files(*.RPT*)|*.RPT*;*.rpt"
            If ofd.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtReportPath.Text = ofd.FileName
                btnSaveReport.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnVerifyReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerifyReport.Click
        ' AndAlso keeps File.Exists from running on an empty path. The check only confirms that
        ' the file exists at that path.
        btnSaveReport.Enabled = txtReportPath.Text <> "" AndAlso IO.File.Exists(txtReportPath.Text)
        If btnSaveReport.Enabled Then
            MsgBox(" Report ...  OK ", MsgBoxStyle.Information, "SalesTracker")
        Else
            MsgBox(" Report ...   Not OK", MsgBoxStyle.Critical, "SalesTracker")
        End If
    End Sub

    Private Sub btnSaveReport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSaveReport.Click
        ' Within this code, Save is enabled only by a passing btnVerifyReport_Click, and
        ' btnReportPath_Click turns it off again.
        wp_CopyFlieClientToServer()
    End Sub
#End Region

#Region "On/off switches"
    ''' <summary>
    ''' Each switch enables its settings and Verify while on; while off only Save is enabled, so the
    ''' feature can be switched off without checks.
    ''' </summary>
    Private Sub ChkEnableBup_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ChkEnableBup.CheckedChanged
        ' Verify and Save are set opposite, so turning the switch on disables Save until another
        ' handler enables it.
        txtBupPath.Enabled = ChkEnableBup.Checked : btnBupPath.Enabled = ChkEnableBup.Checked
        btnBupVerify.Enabled = ChkEnableBup.Checked : btnBupSave.Enabled = Not ChkEnableBup.Checked
    End Sub

    Private Sub chkAttachment_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachment.CheckedChanged
        ' The array lists every control the switch governs. A new DMS setting box must be added
        ' here to follow the switch.
        For Each lo_Ctl As Control In New Control() {txtDMSpath, btnDMSPath, btnDMSVerify, txtMaxFileSize_Dms, txtDiskQuotaDms}
            lo_Ctl.Enabled = chkAttachment.Checked
        Next
        btnDMSSave.Enabled = Not chkAttachment.Checked
    End Sub

    Private Sub chkAttachS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAttachS.CheckedChanged
        ' wp_Retrieve_FTP calls this directly after loading, so these states match the stored flag
        ' from the start.
        For Each lo_Ctl As Control In New Control() {txtFTPUrl, txtFTPUserID, txtFTPPass, btnFTPVerify, txtMaxFileSize_FTP, txtDiskQuotaFTP}
            lo_Ctl.Enabled = chkAttachS.Checked
        Next
        btnFTPSave.Enabled = Not chkAttachS.Checked
    End Sub

    Private Sub chkCusSms_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCusSms.CheckedChanged
        ' Unlike the backup, DMS, FTP and year switches, the SMS and mail switches leave their
        ' Save buttons enabled either way. Their save handlers skip the checks while a switch is
        ' off.
        For Each lo_Ctl As Control In New Control() {txtCusURL, txtCusUsername, txtCusPassword, txtCusSendername, txtCusSmsSignature, btnCTemplate}
            lo_Ctl.Enabled = chkCusSms.Checked
        Next
    End Sub

    Private Sub chkEmpSms_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEmpSms.CheckedChanged
        For Each lo_Ctl As Control In New Control() {txtEmpURL, txtEmpUserName, txtEmpPwd, txtEmpSenderName, txtEmpSMSsignature, btnETemplate}
            lo_Ctl.Enabled = chkEmpSms.Checked
        Next
    End Sub

    Private Sub chkCusMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkCusMail.CheckedChanged
        ' chkCusSSL is disabled with the other mail controls, but wp_Save_Mail still saves its
        ' current value while mail is off.
        For Each lo_Ctl As Control In New Control() {txtCusName, txtCusEmail, txtCusHostname, txtCusPwd, txtCusSMTP, txtCusMailSignature, chkCusSSL}
            lo_Ctl.Enabled = chkCusMail.Checked
        Next
    End Sub

    Private Sub chkEmpMail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkEmpMail.CheckedChanged
        For Each lo_Ctl As Control In New Control() {txtEmpName, txtEmpEmail, txtEmpHostName, txtEmpPasswd, txtEmpSMTP, txtEmpMailSignature, chkEmpSSl}
            lo_Ctl.Enabled = chkEmpMail.Checked
        Next
    End Sub

    Private Sub chkFinYear_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkFinYear.CheckedChanged
        ' Same Save/Verify pattern as the backup switch. btnVerifyYear_Click enables Save again
        ' only after a good check.
        cboDate.Enabled = chkFinYear.Checked : cboMonth.Enabled = chkFinYear.Checked
        btnVerifyYear.Enabled = chkFinYear.Checked : btnYearSave.Enabled = Not chkFinYear.Checked
    End Sub
#End Region

#Region "SMS URL samples"
    Private Sub btnETemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnETemplate.Click
        ' The menu opens 2 pixels right of and below the button's top-left corner, because the
        ' offsets are relative to the button.
        cmsESMSPopup.Show(btnETemplate, 2, 2)
    End Sub

    Private Sub btnCTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCTemplate.Click
        cmsCSMSPopup.Show(btnCTemplate, 2, 2)
    End Sub

    ''' <summary>
    ''' Puts a sample gateway URL with the tags clsApp.Utility.SMS fills in (@un@ user, @pwd@
    ''' password, @sID@ sender, @mno@ mobile number, @msg@ message).
    ''' </summary>
    Private Sub tsmiSMS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiESMS.Click, tsmiCSMS.Click
        Dim ls_Sample As String = "http://<sms gateway>/send?user=@un@&password=@pwd@&sender=@sID@&to=@mno@&text=@msg@"
        ' Both menu items share this handler. Only tsmiESMS fills the employee URL box, and any
        ' other sender fills the customer box.
        If sender Is tsmiESMS Then txtEmpURL.Text = ls_Sample Else txtCusURL.Text = ls_Sample
    End Sub
#End Region
End Class
