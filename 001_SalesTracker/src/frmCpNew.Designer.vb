Partial Class frmCpNew
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance15 = New Infragistics.Win.Appearance
        Appearance16 = New Infragistics.Win.Appearance
        Appearance17 = New Infragistics.Win.Appearance
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab(True)
        Appearance18 = New Infragistics.Win.Appearance
        Appearance19 = New Infragistics.Win.Appearance
        Appearance20 = New Infragistics.Win.Appearance
        UltraTab3 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance34 = New Infragistics.Win.Appearance
        Appearance35 = New Infragistics.Win.Appearance
        Appearance36 = New Infragistics.Win.Appearance
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance38 = New Infragistics.Win.Appearance
        Appearance2 = New Infragistics.Win.Appearance
        Appearance37 = New Infragistics.Win.Appearance
        UltraTab1 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance12 = New Infragistics.Win.Appearance
        Appearance23 = New Infragistics.Win.Appearance
        Appearance33 = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance3 = New Infragistics.Win.Appearance
        Appearance4 = New Infragistics.Win.Appearance
        Appearance5 = New Infragistics.Win.Appearance
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance6 = New Infragistics.Win.Appearance
        Appearance21 = New Infragistics.Win.Appearance
        Appearance22 = New Infragistics.Win.Appearance
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance24 = New Infragistics.Win.Appearance
        Appearance25 = New Infragistics.Win.Appearance
        Appearance26 = New Infragistics.Win.Appearance
        UltraTab2 = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance30 = New Infragistics.Win.Appearance
        Appearance31 = New Infragistics.Win.Appearance
        Appearance32 = New Infragistics.Win.Appearance
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Appearance27 = New Infragistics.Win.Appearance
        Appearance28 = New Infragistics.Win.Appearance
        Appearance29 = New Infragistics.Win.Appearance
        Me.utpCurrency = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ChkEnableBup = New System.Windows.Forms.CheckBox
        Me.btnBupPath = New System.Windows.Forms.Button
        Me.btnBupVerify = New System.Windows.Forms.Button
        Me.lblBupPath = New System.Windows.Forms.Label
        Me.btnBupSave = New System.Windows.Forms.Button
        Me.txtBupPath = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnReportPath = New System.Windows.Forms.Button
        Me.btnVerifyReport = New System.Windows.Forms.Button
        Me.btnSaveReport = New System.Windows.Forms.Button
        Me.txtReportPath = New System.Windows.Forms.TextBox
        Me.lbllnkQuotation = New System.Windows.Forms.LinkLabel
        Me.lblComplaint = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtDiskUsedDMS = New System.Windows.Forms.TextBox
        Me.lblDiskUsedDMS = New System.Windows.Forms.Label
        Me.txtDiskQuotaDms = New System.Windows.Forms.TextBox
        Me.lblDiskQuotaDMS = New System.Windows.Forms.Label
        Me.txtMaxFileSize_Dms = New System.Windows.Forms.TextBox
        Me.lblAttchMaxFileSize = New System.Windows.Forms.Label
        Me.chkAttachment = New System.Windows.Forms.CheckBox
        Me.btnDMSSave = New System.Windows.Forms.Button
        Me.btnDMSVerify = New System.Windows.Forms.Button
        Me.btnDMSPath = New System.Windows.Forms.Button
        Me.txtDMSpath = New System.Windows.Forms.TextBox
        Me.lblDMSpath = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtDiskUsedFTP = New System.Windows.Forms.TextBox
        Me.lblDiskUsedFtp = New System.Windows.Forms.Label
        Me.txtDiskQuotaFTP = New System.Windows.Forms.TextBox
        Me.lblDiskQuotaFTP = New System.Windows.Forms.Label
        Me.txtMaxFileSize_FTP = New System.Windows.Forms.TextBox
        Me.lblMaxFileSize = New System.Windows.Forms.Label
        Me.chkAttachS = New System.Windows.Forms.CheckBox
        Me.btnFTPSave = New System.Windows.Forms.Button
        Me.btnFTPVerify = New System.Windows.Forms.Button
        Me.txtFTPUrl = New System.Windows.Forms.TextBox
        Me.txtFTPPass = New System.Windows.Forms.TextBox
        Me.txtFTPUserID = New System.Windows.Forms.TextBox
        Me.lblFTPUrl = New System.Windows.Forms.Label
        Me.lblFTPPass = New System.Windows.Forms.Label
        Me.lblFTPUserid = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtEmpSMSsignature = New System.Windows.Forms.TextBox
        Me.lblEmpSMSsignature = New System.Windows.Forms.Label
        Me.txtCusSmsSignature = New System.Windows.Forms.TextBox
        Me.lblCusSmsSignature = New System.Windows.Forms.Label
        Me.chkEmpSms = New System.Windows.Forms.CheckBox
        Me.chkCusSms = New System.Windows.Forms.CheckBox
        Me.btnCTemplate = New System.Windows.Forms.Button
        Me.cmsCSMSPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiCSMS = New System.Windows.Forms.ToolStripMenuItem
        Me.btnETemplate = New System.Windows.Forms.Button
        Me.cmsESMSPopup = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiESMS = New System.Windows.Forms.ToolStripMenuItem
        Me.lblCustomerSMS = New System.Windows.Forms.Label
        Me.btnCusSave = New System.Windows.Forms.Button
        Me.txtCusSendername = New System.Windows.Forms.TextBox
        Me.txtCusPassword = New System.Windows.Forms.TextBox
        Me.txtCusUsername = New System.Windows.Forms.TextBox
        Me.txtCusURL = New System.Windows.Forms.TextBox
        Me.lblSendername = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUsername = New System.Windows.Forms.Label
        Me.lblUrl = New System.Windows.Forms.Label
        Me.lblEmployeeSMS = New System.Windows.Forms.Label
        Me.txtEmpSenderName = New System.Windows.Forms.TextBox
        Me.txtEmpPwd = New System.Windows.Forms.TextBox
        Me.txtEmpUserName = New System.Windows.Forms.TextBox
        Me.txtEmpURL = New System.Windows.Forms.TextBox
        Me.btnEmpSave = New System.Windows.Forms.Button
        Me.lblEmpSenderName = New System.Windows.Forms.Label
        Me.lblEmpPwd = New System.Windows.Forms.Label
        Me.lblEmpUserName = New System.Windows.Forms.Label
        Me.lblEmpURL = New System.Windows.Forms.Label
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtEmpMailSignature = New System.Windows.Forms.TextBox
        Me.lblEmpMailSignature = New System.Windows.Forms.Label
        Me.txtCusMailSignature = New System.Windows.Forms.TextBox
        Me.lblCusMailSignature = New System.Windows.Forms.Label
        Me.chkEmpMail = New System.Windows.Forms.CheckBox
        Me.chkCusMail = New System.Windows.Forms.CheckBox
        Me.chkCusSSL = New System.Windows.Forms.CheckBox
        Me.chkEmpSSl = New System.Windows.Forms.CheckBox
        Me.btnMailCusSave = New System.Windows.Forms.Button
        Me.btnEmailEmpSave = New System.Windows.Forms.Button
        Me.txtCusPwd = New System.Windows.Forms.TextBox
        Me.txtCusSMTP = New System.Windows.Forms.TextBox
        Me.txtCusHostname = New System.Windows.Forms.TextBox
        Me.txtCusEmail = New System.Windows.Forms.TextBox
        Me.txtCusName = New System.Windows.Forms.TextBox
        Me.txtEmpPasswd = New System.Windows.Forms.TextBox
        Me.txtEmpSMTP = New System.Windows.Forms.TextBox
        Me.txtEmpHostName = New System.Windows.Forms.TextBox
        Me.txtEmpEmail = New System.Windows.Forms.TextBox
        Me.txtEmpName = New System.Windows.Forms.TextBox
        Me.lblCusPwd = New System.Windows.Forms.Label
        Me.lblCusSMTP = New System.Windows.Forms.Label
        Me.lblCusHostName = New System.Windows.Forms.Label
        Me.lblCusEmail = New System.Windows.Forms.Label
        Me.lblCusName = New System.Windows.Forms.Label
        Me.lblEmpPasswd = New System.Windows.Forms.Label
        Me.lblEmpSMTP = New System.Windows.Forms.Label
        Me.lblEmpHostName = New System.Windows.Forms.Label
        Me.lblEmpEmail = New System.Windows.Forms.Label
        Me.lblEmpName = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblEmpMail = New System.Windows.Forms.Label
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkFinYear = New System.Windows.Forms.CheckBox
        Me.lblFinancialcurrentDate = New System.Windows.Forms.Label
        Me.btnVerifyYear = New System.Windows.Forms.Button
        Me.btnYearSave = New System.Windows.Forms.Button
        Me.lblMonth = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.cboMonth = New System.Windows.Forms.ComboBox
        Me.cboDate = New System.Windows.Forms.ComboBox
        Me.lblFinancial = New System.Windows.Forms.Label
        Me.UltraTabPageControl9 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnSaveTitle = New System.Windows.Forms.Button
        Me.lblTaxNo = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.txtTaxNo = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl11 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblNotesCountThankYou = New System.Windows.Forms.Label
        Me.lblNotesCountHeader = New System.Windows.Forms.Label
        Me.btnQuotationThankyouNote = New System.Windows.Forms.Button
        Me.lblThankYouNote = New System.Windows.Forms.Label
        Me.lblHeaderNote = New System.Windows.Forms.Label
        Me.txtThankYouNote = New System.Windows.Forms.TextBox
        Me.txtHeaderNote = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl10 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblSystemInformation = New System.Windows.Forms.Label
        Me.btnSystemCheck = New System.Windows.Forms.Button
        Me.ugCPHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.picCP = New System.Windows.Forms.PictureBox
        Me.lblCPCaption = New System.Windows.Forms.Label
        Me.utControlPanel = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ToolTipControlPanel = New System.Windows.Forms.ToolTip(Me.components)
        Me.tlStripControlPanel = New System.Windows.Forms.ToolStrip
        Me.tsbClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.CmsESMSTemplate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CmsCSMSTemplate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.epControlPanel = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.utpCurrency.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.cmsCSMSPopup.SuspendLayout()
        Me.cmsESMSPopup.SuspendLayout()
        Me.UltraTabPageControl7.SuspendLayout()
        Me.UltraTabPageControl8.SuspendLayout()
        Me.UltraTabPageControl9.SuspendLayout()
        Me.UltraTabPageControl11.SuspendLayout()
        Me.UltraTabPageControl10.SuspendLayout()
        CType(Me.ugCPHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugCPHeader.SuspendLayout()
        CType(Me.picCP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utControlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utControlPanel.SuspendLayout()
        Me.tlStripControlPanel.SuspendLayout()
        CType(Me.epControlPanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utpCurrency
        '
        Me.utpCurrency.AutoScroll = True
        Me.utpCurrency.Controls.Add(Me.ChkEnableBup)
        Me.utpCurrency.Controls.Add(Me.btnBupPath)
        Me.utpCurrency.Controls.Add(Me.btnBupVerify)
        Me.utpCurrency.Controls.Add(Me.lblBupPath)
        Me.utpCurrency.Controls.Add(Me.btnBupSave)
        Me.utpCurrency.Controls.Add(Me.txtBupPath)
        Me.utpCurrency.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpCurrency.Name = "utpCurrency"
        Me.utpCurrency.Size = New System.Drawing.Size(810, 447)
        '
        'ChkEnableBup
        '
        Me.ChkEnableBup.AutoSize = True
        Me.ChkEnableBup.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkEnableBup.Location = New System.Drawing.Point(97, 111)
        Me.ChkEnableBup.Name = "ChkEnableBup"
        Me.ChkEnableBup.Size = New System.Drawing.Size(117, 20)
        Me.ChkEnableBup.TabIndex = 0
        Me.ChkEnableBup.Text = "Backup path"
        Me.ChkEnableBup.UseVisualStyleBackColor = True
        '
        'btnBupPath
        '
        Me.btnBupPath.BackgroundImage = Global.SalesTracker.My.Resources.Resources.bFolder2018
        Me.btnBupPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBupPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnBupPath.FlatAppearance.BorderSize = 0
        Me.btnBupPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnBupPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupPath.Location = New System.Drawing.Point(531, 144)
        Me.btnBupPath.Name = "btnBupPath"
        Me.btnBupPath.Size = New System.Drawing.Size(20, 20)
        Me.btnBupPath.TabIndex = 2
        Me.ToolTipControlPanel.SetToolTip(Me.btnBupPath, "Select Backup Path")
        Me.btnBupPath.UseVisualStyleBackColor = True
        '
        'btnBupVerify
        '
        Me.btnBupVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnBupVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnBupVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupVerify.Location = New System.Drawing.Point(345, 173)
        Me.btnBupVerify.Name = "btnBupVerify"
        Me.btnBupVerify.Size = New System.Drawing.Size(77, 30)
        Me.btnBupVerify.TabIndex = 3
        Me.btnBupVerify.Text = "Verify"
        Me.ToolTipControlPanel.SetToolTip(Me.btnBupVerify, "Verify Backup Path Set")
        Me.btnBupVerify.UseVisualStyleBackColor = True
        '
        'lblBupPath
        '
        Me.lblBupPath.AutoSize = True
        Me.lblBupPath.ForeColor = System.Drawing.Color.Red
        Me.lblBupPath.Location = New System.Drawing.Point(57, 306)
        Me.lblBupPath.Name = "lblBupPath"
        Me.lblBupPath.Size = New System.Drawing.Size(90, 16)
        Me.lblBupPath.TabIndex = 12
        Me.lblBupPath.Text = "Backup path"
        Me.lblBupPath.Visible = False
        '
        'btnBupSave
        '
        Me.btnBupSave.Enabled = False
        Me.btnBupSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnBupSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnBupSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBupSave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBupSave.ForeColor = System.Drawing.Color.Black
        Me.btnBupSave.Location = New System.Drawing.Point(442, 173)
        Me.btnBupSave.Name = "btnBupSave"
        Me.btnBupSave.Size = New System.Drawing.Size(77, 30)
        Me.btnBupSave.TabIndex = 4
        Me.btnBupSave.Text = "Save"
        Me.ToolTipControlPanel.SetToolTip(Me.btnBupSave, "Click on Save ")
        Me.btnBupSave.UseVisualStyleBackColor = True
        '
        'txtBupPath
        '
        Me.txtBupPath.BackColor = System.Drawing.Color.White
        Me.txtBupPath.ForeColor = System.Drawing.Color.Black
        Me.txtBupPath.Location = New System.Drawing.Point(97, 144)
        Me.txtBupPath.Name = "txtBupPath"
        Me.txtBupPath.Size = New System.Drawing.Size(424, 23)
        Me.txtBupPath.TabIndex = 1
        Me.ToolTipControlPanel.SetToolTip(Me.txtBupPath, "Enter Backup Path")
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.btnReportPath)
        Me.UltraTabPageControl2.Controls.Add(Me.btnVerifyReport)
        Me.UltraTabPageControl2.Controls.Add(Me.btnSaveReport)
        Me.UltraTabPageControl2.Controls.Add(Me.txtReportPath)
        Me.UltraTabPageControl2.Controls.Add(Me.lbllnkQuotation)
        Me.UltraTabPageControl2.Controls.Add(Me.lblComplaint)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(810, 447)
        '
        'btnReportPath
        '
        Me.btnReportPath.BackgroundImage = Global.SalesTracker.My.Resources.Resources.bFolder2018
        Me.btnReportPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnReportPath.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnReportPath.FlatAppearance.BorderSize = 0
        Me.btnReportPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnReportPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReportPath.Location = New System.Drawing.Point(552, 68)
        Me.btnReportPath.Name = "btnReportPath"
        Me.btnReportPath.Size = New System.Drawing.Size(20, 20)
        Me.btnReportPath.TabIndex = 29
        Me.ToolTipControlPanel.SetToolTip(Me.btnReportPath, "Click to set Report path")
        Me.btnReportPath.UseVisualStyleBackColor = True
        '
        'btnVerifyReport
        '
        Me.btnVerifyReport.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnVerifyReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnVerifyReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerifyReport.Location = New System.Drawing.Point(366, 97)
        Me.btnVerifyReport.Name = "btnVerifyReport"
        Me.btnVerifyReport.Size = New System.Drawing.Size(77, 30)
        Me.btnVerifyReport.TabIndex = 30
        Me.btnVerifyReport.Text = "Verify"
        Me.ToolTipControlPanel.SetToolTip(Me.btnVerifyReport, "Verify the Report Path")
        Me.btnVerifyReport.UseVisualStyleBackColor = True
        '
        'btnSaveReport
        '
        Me.btnSaveReport.Enabled = False
        Me.btnSaveReport.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSaveReport.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSaveReport.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveReport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveReport.ForeColor = System.Drawing.Color.Black
        Me.btnSaveReport.Location = New System.Drawing.Point(463, 97)
        Me.btnSaveReport.Name = "btnSaveReport"
        Me.btnSaveReport.Size = New System.Drawing.Size(77, 30)
        Me.btnSaveReport.TabIndex = 31
        Me.btnSaveReport.Text = "Save"
        Me.ToolTipControlPanel.SetToolTip(Me.btnSaveReport, "Save Report Path")
        Me.btnSaveReport.UseVisualStyleBackColor = True
        '
        'txtReportPath
        '
        Me.txtReportPath.BackColor = System.Drawing.Color.White
        Me.txtReportPath.ForeColor = System.Drawing.Color.Black
        Me.txtReportPath.Location = New System.Drawing.Point(118, 68)
        Me.txtReportPath.Name = "txtReportPath"
        Me.txtReportPath.Size = New System.Drawing.Size(424, 23)
        Me.txtReportPath.TabIndex = 28
        Me.ToolTipControlPanel.SetToolTip(Me.txtReportPath, "Report Path")
        '
        'lbllnkQuotation
        '
        Me.lbllnkQuotation.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lbllnkQuotation.AutoSize = True
        Me.lbllnkQuotation.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllnkQuotation.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lbllnkQuotation.LinkColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(69, Byte), Integer))
        Me.lbllnkQuotation.Location = New System.Drawing.Point(114, 313)
        Me.lbllnkQuotation.Name = "lbllnkQuotation"
        Me.lbllnkQuotation.Size = New System.Drawing.Size(169, 14)
        Me.lbllnkQuotation.TabIndex = 5
        Me.lbllnkQuotation.TabStop = True
        Me.lbllnkQuotation.Text = "Change Quotation Report"
        Me.lbllnkQuotation.Visible = False
        '
        'lblComplaint
        '
        Me.lblComplaint.AutoSize = True
        Me.lblComplaint.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComplaint.Location = New System.Drawing.Point(114, 288)
        Me.lblComplaint.Name = "lblComplaint"
        Me.lblComplaint.Size = New System.Drawing.Size(95, 18)
        Me.lblComplaint.TabIndex = 0
        Me.lblComplaint.Text = "Quotation"
        Me.lblComplaint.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.txtDiskUsedDMS)
        Me.UltraTabPageControl5.Controls.Add(Me.lblDiskUsedDMS)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDiskQuotaDms)
        Me.UltraTabPageControl5.Controls.Add(Me.lblDiskQuotaDMS)
        Me.UltraTabPageControl5.Controls.Add(Me.txtMaxFileSize_Dms)
        Me.UltraTabPageControl5.Controls.Add(Me.lblAttchMaxFileSize)
        Me.UltraTabPageControl5.Controls.Add(Me.chkAttachment)
        Me.UltraTabPageControl5.Controls.Add(Me.btnDMSSave)
        Me.UltraTabPageControl5.Controls.Add(Me.btnDMSVerify)
        Me.UltraTabPageControl5.Controls.Add(Me.btnDMSPath)
        Me.UltraTabPageControl5.Controls.Add(Me.txtDMSpath)
        Me.UltraTabPageControl5.Controls.Add(Me.lblDMSpath)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(810, 447)
        '
        'txtDiskUsedDMS
        '
        Me.txtDiskUsedDMS.BackColor = System.Drawing.Color.White
        Me.txtDiskUsedDMS.Enabled = False
        Me.txtDiskUsedDMS.ForeColor = System.Drawing.Color.Black
        Me.txtDiskUsedDMS.Location = New System.Drawing.Point(728, 206)
        Me.txtDiskUsedDMS.Name = "txtDiskUsedDMS"
        Me.txtDiskUsedDMS.Size = New System.Drawing.Size(64, 23)
        Me.txtDiskUsedDMS.TabIndex = 24
        '
        'lblDiskUsedDMS
        '
        Me.lblDiskUsedDMS.AutoSize = True
        Me.lblDiskUsedDMS.Location = New System.Drawing.Point(581, 209)
        Me.lblDiskUsedDMS.Name = "lblDiskUsedDMS"
        Me.lblDiskUsedDMS.Size = New System.Drawing.Size(105, 16)
        Me.lblDiskUsedDMS.TabIndex = 23
        Me.lblDiskUsedDMS.Text = "Disk Used (GB)"
        '
        'txtDiskQuotaDms
        '
        Me.txtDiskQuotaDms.BackColor = System.Drawing.Color.White
        Me.txtDiskQuotaDms.ForeColor = System.Drawing.Color.Black
        Me.txtDiskQuotaDms.Location = New System.Drawing.Point(728, 174)
        Me.txtDiskQuotaDms.Name = "txtDiskQuotaDms"
        Me.txtDiskQuotaDms.Size = New System.Drawing.Size(64, 23)
        Me.txtDiskQuotaDms.TabIndex = 22
        '
        'lblDiskQuotaDMS
        '
        Me.lblDiskQuotaDMS.AutoSize = True
        Me.lblDiskQuotaDMS.Location = New System.Drawing.Point(581, 177)
        Me.lblDiskQuotaDMS.Name = "lblDiskQuotaDMS"
        Me.lblDiskQuotaDMS.Size = New System.Drawing.Size(127, 16)
        Me.lblDiskQuotaDMS.TabIndex = 21
        Me.lblDiskQuotaDMS.Text = "Disk Quota (GB) *"
        '
        'txtMaxFileSize_Dms
        '
        Me.txtMaxFileSize_Dms.BackColor = System.Drawing.Color.White
        Me.txtMaxFileSize_Dms.ForeColor = System.Drawing.Color.Black
        Me.txtMaxFileSize_Dms.Location = New System.Drawing.Point(728, 143)
        Me.txtMaxFileSize_Dms.Name = "txtMaxFileSize_Dms"
        Me.txtMaxFileSize_Dms.Size = New System.Drawing.Size(64, 23)
        Me.txtMaxFileSize_Dms.TabIndex = 20
        '
        'lblAttchMaxFileSize
        '
        Me.lblAttchMaxFileSize.AutoSize = True
        Me.lblAttchMaxFileSize.Location = New System.Drawing.Point(581, 146)
        Me.lblAttchMaxFileSize.Name = "lblAttchMaxFileSize"
        Me.lblAttchMaxFileSize.Size = New System.Drawing.Size(143, 16)
        Me.lblAttchMaxFileSize.TabIndex = 19
        Me.lblAttchMaxFileSize.Text = "Max File Size (MB) *"
        '
        'chkAttachment
        '
        Me.chkAttachment.AutoSize = True
        Me.chkAttachment.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAttachment.Location = New System.Drawing.Point(97, 111)
        Me.chkAttachment.Name = "chkAttachment"
        Me.chkAttachment.Size = New System.Drawing.Size(150, 20)
        Me.chkAttachment.TabIndex = 6
        Me.chkAttachment.Text = "Attachment Path"
        Me.chkAttachment.UseVisualStyleBackColor = True
        '
        'btnDMSSave
        '
        Me.btnDMSSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDMSSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDMSSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMSSave.Location = New System.Drawing.Point(444, 177)
        Me.btnDMSSave.Name = "btnDMSSave"
        Me.btnDMSSave.Size = New System.Drawing.Size(77, 30)
        Me.btnDMSSave.TabIndex = 10
        Me.btnDMSSave.Text = "Save"
        Me.btnDMSSave.UseVisualStyleBackColor = True
        '
        'btnDMSVerify
        '
        Me.btnDMSVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDMSVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDMSVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMSVerify.Location = New System.Drawing.Point(358, 177)
        Me.btnDMSVerify.Name = "btnDMSVerify"
        Me.btnDMSVerify.Size = New System.Drawing.Size(77, 30)
        Me.btnDMSVerify.TabIndex = 9
        Me.btnDMSVerify.Text = "Verify"
        Me.btnDMSVerify.UseVisualStyleBackColor = True
        '
        'btnDMSPath
        '
        Me.btnDMSPath.BackgroundImage = Global.SalesTracker.My.Resources.Resources.bFolder2018
        Me.btnDMSPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDMSPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDMSPath.FlatAppearance.BorderSize = 0
        Me.btnDMSPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDMSPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMSPath.Location = New System.Drawing.Point(530, 146)
        Me.btnDMSPath.Name = "btnDMSPath"
        Me.btnDMSPath.Size = New System.Drawing.Size(20, 20)
        Me.btnDMSPath.TabIndex = 8
        Me.btnDMSPath.UseVisualStyleBackColor = True
        '
        'txtDMSpath
        '
        Me.txtDMSpath.BackColor = System.Drawing.Color.White
        Me.txtDMSpath.ForeColor = System.Drawing.Color.Black
        Me.txtDMSpath.Location = New System.Drawing.Point(97, 144)
        Me.txtDMSpath.Name = "txtDMSpath"
        Me.txtDMSpath.Size = New System.Drawing.Size(424, 23)
        Me.txtDMSpath.TabIndex = 7
        '
        'lblDMSpath
        '
        Me.lblDMSpath.AutoSize = True
        Me.lblDMSpath.ForeColor = System.Drawing.Color.Red
        Me.lblDMSpath.Location = New System.Drawing.Point(30, 313)
        Me.lblDMSpath.Name = "lblDMSpath"
        Me.lblDMSpath.Size = New System.Drawing.Size(121, 16)
        Me.lblDMSpath.TabIndex = 0
        Me.lblDMSpath.Text = "Attachment Path"
        Me.lblDMSpath.Visible = False
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.txtDiskUsedFTP)
        Me.UltraTabPageControl6.Controls.Add(Me.lblDiskUsedFtp)
        Me.UltraTabPageControl6.Controls.Add(Me.txtDiskQuotaFTP)
        Me.UltraTabPageControl6.Controls.Add(Me.lblDiskQuotaFTP)
        Me.UltraTabPageControl6.Controls.Add(Me.txtMaxFileSize_FTP)
        Me.UltraTabPageControl6.Controls.Add(Me.lblMaxFileSize)
        Me.UltraTabPageControl6.Controls.Add(Me.chkAttachS)
        Me.UltraTabPageControl6.Controls.Add(Me.btnFTPSave)
        Me.UltraTabPageControl6.Controls.Add(Me.btnFTPVerify)
        Me.UltraTabPageControl6.Controls.Add(Me.txtFTPUrl)
        Me.UltraTabPageControl6.Controls.Add(Me.txtFTPPass)
        Me.UltraTabPageControl6.Controls.Add(Me.txtFTPUserID)
        Me.UltraTabPageControl6.Controls.Add(Me.lblFTPUrl)
        Me.UltraTabPageControl6.Controls.Add(Me.lblFTPPass)
        Me.UltraTabPageControl6.Controls.Add(Me.lblFTPUserid)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(810, 447)
        '
        'txtDiskUsedFTP
        '
        Me.txtDiskUsedFTP.BackColor = System.Drawing.Color.White
        Me.txtDiskUsedFTP.Enabled = False
        Me.txtDiskUsedFTP.ForeColor = System.Drawing.Color.Black
        Me.txtDiskUsedFTP.Location = New System.Drawing.Point(672, 194)
        Me.txtDiskUsedFTP.Name = "txtDiskUsedFTP"
        Me.txtDiskUsedFTP.Size = New System.Drawing.Size(73, 23)
        Me.txtDiskUsedFTP.TabIndex = 26
        '
        'lblDiskUsedFtp
        '
        Me.lblDiskUsedFtp.AutoSize = True
        Me.lblDiskUsedFtp.Location = New System.Drawing.Point(525, 194)
        Me.lblDiskUsedFtp.Name = "lblDiskUsedFtp"
        Me.lblDiskUsedFtp.Size = New System.Drawing.Size(105, 16)
        Me.lblDiskUsedFtp.TabIndex = 25
        Me.lblDiskUsedFtp.Text = "Disk Used (GB)"
        '
        'txtDiskQuotaFTP
        '
        Me.txtDiskQuotaFTP.BackColor = System.Drawing.Color.White
        Me.txtDiskQuotaFTP.Enabled = False
        Me.txtDiskQuotaFTP.ForeColor = System.Drawing.Color.Black
        Me.txtDiskQuotaFTP.Location = New System.Drawing.Point(672, 149)
        Me.txtDiskQuotaFTP.Name = "txtDiskQuotaFTP"
        Me.txtDiskQuotaFTP.Size = New System.Drawing.Size(73, 23)
        Me.txtDiskQuotaFTP.TabIndex = 24
        '
        'lblDiskQuotaFTP
        '
        Me.lblDiskQuotaFTP.AutoSize = True
        Me.lblDiskQuotaFTP.Location = New System.Drawing.Point(525, 152)
        Me.lblDiskQuotaFTP.Name = "lblDiskQuotaFTP"
        Me.lblDiskQuotaFTP.Size = New System.Drawing.Size(113, 16)
        Me.lblDiskQuotaFTP.TabIndex = 23
        Me.lblDiskQuotaFTP.Text = "Disk Quota (GB)"
        '
        'txtMaxFileSize_FTP
        '
        Me.txtMaxFileSize_FTP.BackColor = System.Drawing.Color.White
        Me.txtMaxFileSize_FTP.ForeColor = System.Drawing.Color.Black
        Me.txtMaxFileSize_FTP.Location = New System.Drawing.Point(672, 101)
        Me.txtMaxFileSize_FTP.Name = "txtMaxFileSize_FTP"
        Me.txtMaxFileSize_FTP.Size = New System.Drawing.Size(73, 23)
        Me.txtMaxFileSize_FTP.TabIndex = 18
        '
        'lblMaxFileSize
        '
        Me.lblMaxFileSize.AutoSize = True
        Me.lblMaxFileSize.Location = New System.Drawing.Point(525, 106)
        Me.lblMaxFileSize.Name = "lblMaxFileSize"
        Me.lblMaxFileSize.Size = New System.Drawing.Size(143, 16)
        Me.lblMaxFileSize.TabIndex = 17
        Me.lblMaxFileSize.Text = "Max File Size (MB) *"
        '
        'chkAttachS
        '
        Me.chkAttachS.AutoSize = True
        Me.chkAttachS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAttachS.Location = New System.Drawing.Point(78, 63)
        Me.chkAttachS.Name = "chkAttachS"
        Me.chkAttachS.Size = New System.Drawing.Size(135, 20)
        Me.chkAttachS.TabIndex = 11
        Me.chkAttachS.Text = "Attachment(s)"
        Me.chkAttachS.UseVisualStyleBackColor = True
        '
        'btnFTPSave
        '
        Me.btnFTPSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnFTPSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnFTPSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFTPSave.Location = New System.Drawing.Point(412, 237)
        Me.btnFTPSave.Name = "btnFTPSave"
        Me.btnFTPSave.Size = New System.Drawing.Size(77, 30)
        Me.btnFTPSave.TabIndex = 16
        Me.btnFTPSave.Text = "Save"
        Me.btnFTPSave.UseVisualStyleBackColor = True
        '
        'btnFTPVerify
        '
        Me.btnFTPVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnFTPVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnFTPVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFTPVerify.Location = New System.Drawing.Point(315, 237)
        Me.btnFTPVerify.Name = "btnFTPVerify"
        Me.btnFTPVerify.Size = New System.Drawing.Size(77, 30)
        Me.btnFTPVerify.TabIndex = 15
        Me.btnFTPVerify.Text = "Verify"
        Me.btnFTPVerify.UseVisualStyleBackColor = True
        '
        'txtFTPUrl
        '
        Me.txtFTPUrl.BackColor = System.Drawing.Color.White
        Me.txtFTPUrl.ForeColor = System.Drawing.Color.Black
        Me.txtFTPUrl.Location = New System.Drawing.Point(189, 194)
        Me.txtFTPUrl.Name = "txtFTPUrl"
        Me.txtFTPUrl.Size = New System.Drawing.Size(300, 23)
        Me.txtFTPUrl.TabIndex = 14
        '
        'txtFTPPass
        '
        Me.txtFTPPass.BackColor = System.Drawing.Color.White
        Me.txtFTPPass.ForeColor = System.Drawing.Color.Black
        Me.txtFTPPass.Location = New System.Drawing.Point(189, 148)
        Me.txtFTPPass.Name = "txtFTPPass"
        Me.txtFTPPass.Size = New System.Drawing.Size(300, 23)
        Me.txtFTPPass.TabIndex = 13
        Me.txtFTPPass.UseSystemPasswordChar = True
        '
        'txtFTPUserID
        '
        Me.txtFTPUserID.BackColor = System.Drawing.Color.White
        Me.txtFTPUserID.ForeColor = System.Drawing.Color.Black
        Me.txtFTPUserID.Location = New System.Drawing.Point(189, 103)
        Me.txtFTPUserID.Name = "txtFTPUserID"
        Me.txtFTPUserID.Size = New System.Drawing.Size(300, 23)
        Me.txtFTPUserID.TabIndex = 12
        '
        'lblFTPUrl
        '
        Me.lblFTPUrl.AutoSize = True
        Me.lblFTPUrl.Location = New System.Drawing.Point(75, 194)
        Me.lblFTPUrl.Name = "lblFTPUrl"
        Me.lblFTPUrl.Size = New System.Drawing.Size(32, 16)
        Me.lblFTPUrl.TabIndex = 2
        Me.lblFTPUrl.Text = "URL"
        '
        'lblFTPPass
        '
        Me.lblFTPPass.AutoSize = True
        Me.lblFTPPass.Location = New System.Drawing.Point(75, 148)
        Me.lblFTPPass.Name = "lblFTPPass"
        Me.lblFTPPass.Size = New System.Drawing.Size(70, 16)
        Me.lblFTPPass.TabIndex = 1
        Me.lblFTPPass.Text = "Password"
        '
        'lblFTPUserid
        '
        Me.lblFTPUserid.AutoSize = True
        Me.lblFTPUserid.Location = New System.Drawing.Point(75, 108)
        Me.lblFTPUserid.Name = "lblFTPUserid"
        Me.lblFTPUserid.Size = New System.Drawing.Size(56, 16)
        Me.lblFTPUserid.TabIndex = 0
        Me.lblFTPUserid.Text = "User ID"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpSMSsignature)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmpSMSsignature)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCusSmsSignature)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCusSmsSignature)
        Me.UltraTabPageControl1.Controls.Add(Me.chkEmpSms)
        Me.UltraTabPageControl1.Controls.Add(Me.chkCusSms)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCTemplate)
        Me.UltraTabPageControl1.Controls.Add(Me.btnETemplate)
        Me.UltraTabPageControl1.Controls.Add(Me.lblCustomerSMS)
        Me.UltraTabPageControl1.Controls.Add(Me.btnCusSave)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCusSendername)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCusPassword)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCusUsername)
        Me.UltraTabPageControl1.Controls.Add(Me.txtCusURL)
        Me.UltraTabPageControl1.Controls.Add(Me.lblSendername)
        Me.UltraTabPageControl1.Controls.Add(Me.lblPassword)
        Me.UltraTabPageControl1.Controls.Add(Me.lblUsername)
        Me.UltraTabPageControl1.Controls.Add(Me.lblUrl)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmployeeSMS)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpSenderName)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpPwd)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpUserName)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpURL)
        Me.UltraTabPageControl1.Controls.Add(Me.btnEmpSave)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmpSenderName)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmpPwd)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmpUserName)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmpURL)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(121, 1)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(810, 447)
        '
        'txtEmpSMSsignature
        '
        Me.txtEmpSMSsignature.BackColor = System.Drawing.Color.White
        Me.txtEmpSMSsignature.ForeColor = System.Drawing.Color.Black
        Me.txtEmpSMSsignature.Location = New System.Drawing.Point(50, 270)
        Me.txtEmpSMSsignature.MaxLength = 100
        Me.txtEmpSMSsignature.Multiline = True
        Me.txtEmpSMSsignature.Name = "txtEmpSMSsignature"
        Me.txtEmpSMSsignature.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEmpSMSsignature.Size = New System.Drawing.Size(353, 69)
        Me.txtEmpSMSsignature.TabIndex = 64
        Me.ToolTipControlPanel.SetToolTip(Me.txtEmpSMSsignature, "Sms Signature")
        '
        'lblEmpSMSsignature
        '
        Me.lblEmpSMSsignature.AutoSize = True
        Me.lblEmpSMSsignature.Location = New System.Drawing.Point(50, 239)
        Me.lblEmpSMSsignature.Name = "lblEmpSMSsignature"
        Me.lblEmpSMSsignature.Size = New System.Drawing.Size(105, 16)
        Me.lblEmpSMSsignature.TabIndex = 65
        Me.lblEmpSMSsignature.Text = "SMS Signature"
        '
        'txtCusSmsSignature
        '
        Me.txtCusSmsSignature.BackColor = System.Drawing.Color.White
        Me.txtCusSmsSignature.ForeColor = System.Drawing.Color.Black
        Me.txtCusSmsSignature.Location = New System.Drawing.Point(433, 270)
        Me.txtCusSmsSignature.MaxLength = 100
        Me.txtCusSmsSignature.Multiline = True
        Me.txtCusSmsSignature.Name = "txtCusSmsSignature"
        Me.txtCusSmsSignature.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCusSmsSignature.Size = New System.Drawing.Size(353, 69)
        Me.txtCusSmsSignature.TabIndex = 62
        Me.ToolTipControlPanel.SetToolTip(Me.txtCusSmsSignature, "Sms Signature")
        '
        'lblCusSmsSignature
        '
        Me.lblCusSmsSignature.AutoSize = True
        Me.lblCusSmsSignature.Location = New System.Drawing.Point(433, 239)
        Me.lblCusSmsSignature.Name = "lblCusSmsSignature"
        Me.lblCusSmsSignature.Size = New System.Drawing.Size(105, 16)
        Me.lblCusSmsSignature.TabIndex = 63
        Me.lblCusSmsSignature.Text = "SMS Signature"
        '
        'chkEmpSms
        '
        Me.chkEmpSms.AutoSize = True
        Me.chkEmpSms.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpSms.Location = New System.Drawing.Point(50, 38)
        Me.chkEmpSms.Name = "chkEmpSms"
        Me.chkEmpSms.Size = New System.Drawing.Size(133, 20)
        Me.chkEmpSms.TabIndex = 25
        Me.chkEmpSms.Text = "Employee SMS"
        Me.chkEmpSms.UseVisualStyleBackColor = True
        '
        'chkCusSms
        '
        Me.chkCusSms.AutoSize = True
        Me.chkCusSms.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCusSms.Location = New System.Drawing.Point(433, 38)
        Me.chkCusSms.Name = "chkCusSms"
        Me.chkCusSms.Size = New System.Drawing.Size(132, 20)
        Me.chkCusSms.TabIndex = 17
        Me.chkCusSms.Text = "Customer SMS"
        Me.chkCusSms.UseVisualStyleBackColor = True
        '
        'btnCTemplate
        '
        Me.btnCTemplate.BackgroundImage = Global.SalesTracker.My.Resources.Resources.b2018More
        Me.btnCTemplate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCTemplate.ContextMenuStrip = Me.cmsCSMSPopup
        Me.btnCTemplate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCTemplate.FlatAppearance.BorderSize = 0
        Me.btnCTemplate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCTemplate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnCTemplate.ForeColor = System.Drawing.Color.Black
        Me.btnCTemplate.Location = New System.Drawing.Point(753, 90)
        Me.btnCTemplate.Name = "btnCTemplate"
        Me.btnCTemplate.Size = New System.Drawing.Size(20, 20)
        Me.btnCTemplate.TabIndex = 19
        Me.btnCTemplate.UseVisualStyleBackColor = True
        '
        'cmsCSMSPopup
        '
        Me.cmsCSMSPopup.BackColor = System.Drawing.Color.White
        Me.cmsCSMSPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCSMS})
        Me.cmsCSMSPopup.Name = "cmsCSMSPopup"
        Me.cmsCSMSPopup.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsCSMSPopup.Size = New System.Drawing.Size(141, 26)
        '
        'tsmiCSMS
        '
        Me.tsmiCSMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiCSMS.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiCSMS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiCSMS.Name = "tsmiCSMS"
        Me.tsmiCSMS.Size = New System.Drawing.Size(140, 22)
        Me.tsmiCSMS.Text = "Sample SMS"
        Me.tsmiCSMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnETemplate
        '
        Me.btnETemplate.BackgroundImage = Global.SalesTracker.My.Resources.Resources.b2018More
        Me.btnETemplate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnETemplate.ContextMenuStrip = Me.cmsESMSPopup
        Me.btnETemplate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnETemplate.FlatAppearance.BorderSize = 0
        Me.btnETemplate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnETemplate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnETemplate.ForeColor = System.Drawing.Color.Black
        Me.btnETemplate.Location = New System.Drawing.Point(363, 90)
        Me.btnETemplate.Name = "btnETemplate"
        Me.btnETemplate.Size = New System.Drawing.Size(20, 20)
        Me.btnETemplate.TabIndex = 28
        Me.btnETemplate.Text = "..."
        Me.btnETemplate.UseVisualStyleBackColor = True
        '
        'cmsESMSPopup
        '
        Me.cmsESMSPopup.BackColor = System.Drawing.Color.White
        Me.cmsESMSPopup.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiESMS})
        Me.cmsESMSPopup.Name = "cmsESMSPopup"
        Me.cmsESMSPopup.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsESMSPopup.Size = New System.Drawing.Size(141, 26)
        '
        'tsmiESMS
        '
        Me.tsmiESMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiESMS.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiESMS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiESMS.Name = "tsmiESMS"
        Me.tsmiESMS.Size = New System.Drawing.Size(140, 22)
        Me.tsmiESMS.Text = "Sample SMS"
        Me.tsmiESMS.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCustomerSMS
        '
        Me.lblCustomerSMS.AutoSize = True
        Me.lblCustomerSMS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerSMS.ForeColor = System.Drawing.Color.Red
        Me.lblCustomerSMS.Location = New System.Drawing.Point(636, 303)
        Me.lblCustomerSMS.Name = "lblCustomerSMS"
        Me.lblCustomerSMS.Size = New System.Drawing.Size(104, 16)
        Me.lblCustomerSMS.TabIndex = 32
        Me.lblCustomerSMS.Text = "Customer SMS"
        Me.lblCustomerSMS.Visible = False
        '
        'btnCusSave
        '
        Me.btnCusSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCusSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnCusSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCusSave.Location = New System.Drawing.Point(693, 345)
        Me.btnCusSave.Name = "btnCusSave"
        Me.btnCusSave.Size = New System.Drawing.Size(91, 30)
        Me.btnCusSave.TabIndex = 24
        Me.btnCusSave.Text = "Save"
        Me.btnCusSave.UseVisualStyleBackColor = True
        '
        'txtCusSendername
        '
        Me.txtCusSendername.BackColor = System.Drawing.Color.White
        Me.txtCusSendername.ForeColor = System.Drawing.Color.Black
        Me.txtCusSendername.Location = New System.Drawing.Point(537, 205)
        Me.txtCusSendername.Name = "txtCusSendername"
        Me.txtCusSendername.Size = New System.Drawing.Size(252, 23)
        Me.txtCusSendername.TabIndex = 22
        '
        'txtCusPassword
        '
        Me.txtCusPassword.BackColor = System.Drawing.Color.White
        Me.txtCusPassword.ForeColor = System.Drawing.Color.Black
        Me.txtCusPassword.Location = New System.Drawing.Point(537, 166)
        Me.txtCusPassword.Name = "txtCusPassword"
        Me.txtCusPassword.Size = New System.Drawing.Size(252, 23)
        Me.txtCusPassword.TabIndex = 21
        Me.txtCusPassword.UseSystemPasswordChar = True
        '
        'txtCusUsername
        '
        Me.txtCusUsername.BackColor = System.Drawing.Color.White
        Me.txtCusUsername.ForeColor = System.Drawing.Color.Black
        Me.txtCusUsername.Location = New System.Drawing.Point(537, 127)
        Me.txtCusUsername.Name = "txtCusUsername"
        Me.txtCusUsername.Size = New System.Drawing.Size(252, 23)
        Me.txtCusUsername.TabIndex = 20
        '
        'txtCusURL
        '
        Me.txtCusURL.BackColor = System.Drawing.Color.White
        Me.txtCusURL.ForeColor = System.Drawing.Color.Black
        Me.txtCusURL.Location = New System.Drawing.Point(537, 88)
        Me.txtCusURL.Name = "txtCusURL"
        Me.txtCusURL.Size = New System.Drawing.Size(203, 23)
        Me.txtCusURL.TabIndex = 18
        '
        'lblSendername
        '
        Me.lblSendername.AutoSize = True
        Me.lblSendername.Location = New System.Drawing.Point(433, 207)
        Me.lblSendername.Name = "lblSendername"
        Me.lblSendername.Size = New System.Drawing.Size(95, 16)
        Me.lblSendername.TabIndex = 25
        Me.lblSendername.Text = "Sender Name"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Location = New System.Drawing.Point(433, 168)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(70, 16)
        Me.lblPassword.TabIndex = 24
        Me.lblPassword.Text = "Password"
        '
        'lblUsername
        '
        Me.lblUsername.AutoSize = True
        Me.lblUsername.Location = New System.Drawing.Point(433, 129)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(78, 16)
        Me.lblUsername.TabIndex = 23
        Me.lblUsername.Text = "User Name"
        '
        'lblUrl
        '
        Me.lblUrl.AutoSize = True
        Me.lblUrl.Location = New System.Drawing.Point(433, 90)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(32, 16)
        Me.lblUrl.TabIndex = 22
        Me.lblUrl.Text = "URL"
        '
        'lblEmployeeSMS
        '
        Me.lblEmployeeSMS.AutoSize = True
        Me.lblEmployeeSMS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeSMS.ForeColor = System.Drawing.Color.Red
        Me.lblEmployeeSMS.Location = New System.Drawing.Point(45, 303)
        Me.lblEmployeeSMS.Name = "lblEmployeeSMS"
        Me.lblEmployeeSMS.Size = New System.Drawing.Size(104, 16)
        Me.lblEmployeeSMS.TabIndex = 21
        Me.lblEmployeeSMS.Text = "Employee SMS"
        Me.lblEmployeeSMS.Visible = False
        '
        'txtEmpSenderName
        '
        Me.txtEmpSenderName.BackColor = System.Drawing.Color.White
        Me.txtEmpSenderName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpSenderName.Location = New System.Drawing.Point(151, 205)
        Me.txtEmpSenderName.Name = "txtEmpSenderName"
        Me.txtEmpSenderName.Size = New System.Drawing.Size(252, 23)
        Me.txtEmpSenderName.TabIndex = 31
        '
        'txtEmpPwd
        '
        Me.txtEmpPwd.BackColor = System.Drawing.Color.White
        Me.txtEmpPwd.ForeColor = System.Drawing.Color.Black
        Me.txtEmpPwd.Location = New System.Drawing.Point(151, 166)
        Me.txtEmpPwd.Name = "txtEmpPwd"
        Me.txtEmpPwd.Size = New System.Drawing.Size(252, 23)
        Me.txtEmpPwd.TabIndex = 30
        Me.txtEmpPwd.UseSystemPasswordChar = True
        '
        'txtEmpUserName
        '
        Me.txtEmpUserName.BackColor = System.Drawing.Color.White
        Me.txtEmpUserName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpUserName.Location = New System.Drawing.Point(151, 127)
        Me.txtEmpUserName.Name = "txtEmpUserName"
        Me.txtEmpUserName.Size = New System.Drawing.Size(252, 23)
        Me.txtEmpUserName.TabIndex = 29
        '
        'txtEmpURL
        '
        Me.txtEmpURL.BackColor = System.Drawing.Color.White
        Me.txtEmpURL.ForeColor = System.Drawing.Color.Black
        Me.txtEmpURL.Location = New System.Drawing.Point(151, 88)
        Me.txtEmpURL.Name = "txtEmpURL"
        Me.txtEmpURL.Size = New System.Drawing.Size(203, 23)
        Me.txtEmpURL.TabIndex = 26
        '
        'btnEmpSave
        '
        Me.btnEmpSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnEmpSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnEmpSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmpSave.Location = New System.Drawing.Point(307, 345)
        Me.btnEmpSave.Name = "btnEmpSave"
        Me.btnEmpSave.Size = New System.Drawing.Size(91, 30)
        Me.btnEmpSave.TabIndex = 33
        Me.btnEmpSave.Text = "Save"
        Me.btnEmpSave.UseVisualStyleBackColor = True
        '
        'lblEmpSenderName
        '
        Me.lblEmpSenderName.AutoSize = True
        Me.lblEmpSenderName.Location = New System.Drawing.Point(50, 207)
        Me.lblEmpSenderName.Name = "lblEmpSenderName"
        Me.lblEmpSenderName.Size = New System.Drawing.Size(95, 16)
        Me.lblEmpSenderName.TabIndex = 13
        Me.lblEmpSenderName.Text = "Sender Name"
        '
        'lblEmpPwd
        '
        Me.lblEmpPwd.AutoSize = True
        Me.lblEmpPwd.Location = New System.Drawing.Point(50, 168)
        Me.lblEmpPwd.Name = "lblEmpPwd"
        Me.lblEmpPwd.Size = New System.Drawing.Size(70, 16)
        Me.lblEmpPwd.TabIndex = 12
        Me.lblEmpPwd.Text = "Password"
        '
        'lblEmpUserName
        '
        Me.lblEmpUserName.AutoSize = True
        Me.lblEmpUserName.Location = New System.Drawing.Point(50, 129)
        Me.lblEmpUserName.Name = "lblEmpUserName"
        Me.lblEmpUserName.Size = New System.Drawing.Size(78, 16)
        Me.lblEmpUserName.TabIndex = 11
        Me.lblEmpUserName.Text = "User Name"
        '
        'lblEmpURL
        '
        Me.lblEmpURL.AutoSize = True
        Me.lblEmpURL.Location = New System.Drawing.Point(50, 90)
        Me.lblEmpURL.Name = "lblEmpURL"
        Me.lblEmpURL.Size = New System.Drawing.Size(32, 16)
        Me.lblEmpURL.TabIndex = 10
        Me.lblEmpURL.Text = "URL"
        '
        'UltraTabPageControl7
        '
        Me.UltraTabPageControl7.AutoScroll = True
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpMailSignature)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpMailSignature)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusMailSignature)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusMailSignature)
        Me.UltraTabPageControl7.Controls.Add(Me.chkEmpMail)
        Me.UltraTabPageControl7.Controls.Add(Me.chkCusMail)
        Me.UltraTabPageControl7.Controls.Add(Me.chkCusSSL)
        Me.UltraTabPageControl7.Controls.Add(Me.chkEmpSSl)
        Me.UltraTabPageControl7.Controls.Add(Me.btnMailCusSave)
        Me.UltraTabPageControl7.Controls.Add(Me.btnEmailEmpSave)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusPwd)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusSMTP)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusHostname)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusEmail)
        Me.UltraTabPageControl7.Controls.Add(Me.txtCusName)
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpPasswd)
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpSMTP)
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpHostName)
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpEmail)
        Me.UltraTabPageControl7.Controls.Add(Me.txtEmpName)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusPwd)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusSMTP)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusHostName)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusEmail)
        Me.UltraTabPageControl7.Controls.Add(Me.lblCusName)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpPasswd)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpSMTP)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpHostName)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpEmail)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpName)
        Me.UltraTabPageControl7.Controls.Add(Me.Label2)
        Me.UltraTabPageControl7.Controls.Add(Me.lblEmpMail)
        Me.UltraTabPageControl7.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl7.Name = "UltraTabPageControl7"
        Me.UltraTabPageControl7.Size = New System.Drawing.Size(810, 447)
        '
        'txtEmpMailSignature
        '
        Me.txtEmpMailSignature.BackColor = System.Drawing.Color.White
        Me.txtEmpMailSignature.ForeColor = System.Drawing.Color.Black
        Me.txtEmpMailSignature.Location = New System.Drawing.Point(58, 312)
        Me.txtEmpMailSignature.MaxLength = 250
        Me.txtEmpMailSignature.Multiline = True
        Me.txtEmpMailSignature.Name = "txtEmpMailSignature"
        Me.txtEmpMailSignature.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtEmpMailSignature.Size = New System.Drawing.Size(325, 77)
        Me.txtEmpMailSignature.TabIndex = 86
        Me.ToolTipControlPanel.SetToolTip(Me.txtEmpMailSignature, "Sms Signature")
        '
        'lblEmpMailSignature
        '
        Me.lblEmpMailSignature.AutoSize = True
        Me.lblEmpMailSignature.Location = New System.Drawing.Point(55, 292)
        Me.lblEmpMailSignature.Name = "lblEmpMailSignature"
        Me.lblEmpMailSignature.Size = New System.Drawing.Size(101, 16)
        Me.lblEmpMailSignature.TabIndex = 87
        Me.lblEmpMailSignature.Text = "Mail Signature"
        '
        'txtCusMailSignature
        '
        Me.txtCusMailSignature.BackColor = System.Drawing.Color.White
        Me.txtCusMailSignature.ForeColor = System.Drawing.Color.Black
        Me.txtCusMailSignature.Location = New System.Drawing.Point(417, 312)
        Me.txtCusMailSignature.MaxLength = 250
        Me.txtCusMailSignature.Multiline = True
        Me.txtCusMailSignature.Name = "txtCusMailSignature"
        Me.txtCusMailSignature.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCusMailSignature.Size = New System.Drawing.Size(324, 77)
        Me.txtCusMailSignature.TabIndex = 84
        Me.ToolTipControlPanel.SetToolTip(Me.txtCusMailSignature, "Sms Signature")
        '
        'lblCusMailSignature
        '
        Me.lblCusMailSignature.AutoSize = True
        Me.lblCusMailSignature.Location = New System.Drawing.Point(413, 292)
        Me.lblCusMailSignature.Name = "lblCusMailSignature"
        Me.lblCusMailSignature.Size = New System.Drawing.Size(101, 16)
        Me.lblCusMailSignature.TabIndex = 85
        Me.lblCusMailSignature.Text = "Mail Signature"
        '
        'chkEmpMail
        '
        Me.chkEmpMail.AutoSize = True
        Me.chkEmpMail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpMail.Location = New System.Drawing.Point(54, 37)
        Me.chkEmpMail.Name = "chkEmpMail"
        Me.chkEmpMail.Size = New System.Drawing.Size(132, 20)
        Me.chkEmpMail.TabIndex = 43
        Me.chkEmpMail.Text = "Employee Mail"
        Me.chkEmpMail.UseVisualStyleBackColor = True
        '
        'chkCusMail
        '
        Me.chkCusMail.AutoSize = True
        Me.chkCusMail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCusMail.Location = New System.Drawing.Point(413, 37)
        Me.chkCusMail.Name = "chkCusMail"
        Me.chkCusMail.Size = New System.Drawing.Size(131, 20)
        Me.chkCusMail.TabIndex = 34
        Me.chkCusMail.Text = "Customer Mail"
        Me.chkCusMail.UseVisualStyleBackColor = True
        '
        'chkCusSSL
        '
        Me.chkCusSSL.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCusSSL.Checked = True
        Me.chkCusSSL.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCusSSL.Location = New System.Drawing.Point(413, 263)
        Me.chkCusSSL.Name = "chkCusSSL"
        Me.chkCusSSL.Size = New System.Drawing.Size(106, 17)
        Me.chkCusSSL.TabIndex = 40
        Me.chkCusSSL.Text = "SSL"
        Me.chkCusSSL.UseVisualStyleBackColor = True
        '
        'chkEmpSSl
        '
        Me.chkEmpSSl.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmpSSl.Checked = True
        Me.chkEmpSSl.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkEmpSSl.Location = New System.Drawing.Point(55, 263)
        Me.chkEmpSSl.Name = "chkEmpSSl"
        Me.chkEmpSSl.Size = New System.Drawing.Size(106, 20)
        Me.chkEmpSSl.TabIndex = 49
        Me.chkEmpSSl.Text = "SSL"
        Me.chkEmpSSl.UseVisualStyleBackColor = True
        '
        'btnMailCusSave
        '
        Me.btnMailCusSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnMailCusSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMailCusSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailCusSave.Location = New System.Drawing.Point(648, 401)
        Me.btnMailCusSave.Name = "btnMailCusSave"
        Me.btnMailCusSave.Size = New System.Drawing.Size(91, 30)
        Me.btnMailCusSave.TabIndex = 42
        Me.btnMailCusSave.Text = "Save"
        Me.btnMailCusSave.UseVisualStyleBackColor = True
        '
        'btnEmailEmpSave
        '
        Me.btnEmailEmpSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnEmailEmpSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnEmailEmpSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmailEmpSave.Location = New System.Drawing.Point(288, 401)
        Me.btnEmailEmpSave.Name = "btnEmailEmpSave"
        Me.btnEmailEmpSave.Size = New System.Drawing.Size(91, 30)
        Me.btnEmailEmpSave.TabIndex = 51
        Me.btnEmailEmpSave.Text = "Save"
        Me.btnEmailEmpSave.UseVisualStyleBackColor = True
        '
        'txtCusPwd
        '
        Me.txtCusPwd.BackColor = System.Drawing.Color.White
        Me.txtCusPwd.ForeColor = System.Drawing.Color.Black
        Me.txtCusPwd.Location = New System.Drawing.Point(504, 229)
        Me.txtCusPwd.Name = "txtCusPwd"
        Me.txtCusPwd.Size = New System.Drawing.Size(236, 23)
        Me.txtCusPwd.TabIndex = 39
        Me.txtCusPwd.UseSystemPasswordChar = True
        '
        'txtCusSMTP
        '
        Me.txtCusSMTP.BackColor = System.Drawing.Color.White
        Me.txtCusSMTP.ForeColor = System.Drawing.Color.Black
        Me.txtCusSMTP.Location = New System.Drawing.Point(504, 194)
        Me.txtCusSMTP.MaxLength = 10
        Me.txtCusSMTP.Name = "txtCusSMTP"
        Me.txtCusSMTP.Size = New System.Drawing.Size(236, 23)
        Me.txtCusSMTP.TabIndex = 38
        '
        'txtCusHostname
        '
        Me.txtCusHostname.BackColor = System.Drawing.Color.White
        Me.txtCusHostname.ForeColor = System.Drawing.Color.Black
        Me.txtCusHostname.Location = New System.Drawing.Point(504, 159)
        Me.txtCusHostname.Name = "txtCusHostname"
        Me.txtCusHostname.Size = New System.Drawing.Size(236, 23)
        Me.txtCusHostname.TabIndex = 37
        '
        'txtCusEmail
        '
        Me.txtCusEmail.BackColor = System.Drawing.Color.White
        Me.txtCusEmail.ForeColor = System.Drawing.Color.Black
        Me.txtCusEmail.Location = New System.Drawing.Point(504, 124)
        Me.txtCusEmail.Name = "txtCusEmail"
        Me.txtCusEmail.Size = New System.Drawing.Size(236, 23)
        Me.txtCusEmail.TabIndex = 36
        '
        'txtCusName
        '
        Me.txtCusName.BackColor = System.Drawing.Color.White
        Me.txtCusName.ForeColor = System.Drawing.Color.Black
        Me.txtCusName.Location = New System.Drawing.Point(504, 89)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(236, 23)
        Me.txtCusName.TabIndex = 35
        '
        'txtEmpPasswd
        '
        Me.txtEmpPasswd.BackColor = System.Drawing.Color.White
        Me.txtEmpPasswd.ForeColor = System.Drawing.Color.Black
        Me.txtEmpPasswd.Location = New System.Drawing.Point(147, 229)
        Me.txtEmpPasswd.Name = "txtEmpPasswd"
        Me.txtEmpPasswd.Size = New System.Drawing.Size(236, 23)
        Me.txtEmpPasswd.TabIndex = 48
        Me.txtEmpPasswd.UseSystemPasswordChar = True
        '
        'txtEmpSMTP
        '
        Me.txtEmpSMTP.BackColor = System.Drawing.Color.White
        Me.txtEmpSMTP.ForeColor = System.Drawing.Color.Black
        Me.txtEmpSMTP.Location = New System.Drawing.Point(147, 194)
        Me.txtEmpSMTP.MaxLength = 10
        Me.txtEmpSMTP.Name = "txtEmpSMTP"
        Me.txtEmpSMTP.Size = New System.Drawing.Size(236, 23)
        Me.txtEmpSMTP.TabIndex = 47
        '
        'txtEmpHostName
        '
        Me.txtEmpHostName.BackColor = System.Drawing.Color.White
        Me.txtEmpHostName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpHostName.Location = New System.Drawing.Point(147, 159)
        Me.txtEmpHostName.Name = "txtEmpHostName"
        Me.txtEmpHostName.Size = New System.Drawing.Size(236, 23)
        Me.txtEmpHostName.TabIndex = 46
        '
        'txtEmpEmail
        '
        Me.txtEmpEmail.BackColor = System.Drawing.Color.White
        Me.txtEmpEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmpEmail.Location = New System.Drawing.Point(147, 124)
        Me.txtEmpEmail.Name = "txtEmpEmail"
        Me.txtEmpEmail.Size = New System.Drawing.Size(236, 23)
        Me.txtEmpEmail.TabIndex = 45
        '
        'txtEmpName
        '
        Me.txtEmpName.BackColor = System.Drawing.Color.White
        Me.txtEmpName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpName.Location = New System.Drawing.Point(147, 89)
        Me.txtEmpName.Name = "txtEmpName"
        Me.txtEmpName.Size = New System.Drawing.Size(236, 23)
        Me.txtEmpName.TabIndex = 44
        '
        'lblCusPwd
        '
        Me.lblCusPwd.AutoSize = True
        Me.lblCusPwd.Location = New System.Drawing.Point(413, 230)
        Me.lblCusPwd.Name = "lblCusPwd"
        Me.lblCusPwd.Size = New System.Drawing.Size(70, 16)
        Me.lblCusPwd.TabIndex = 12
        Me.lblCusPwd.Text = "Password"
        '
        'lblCusSMTP
        '
        Me.lblCusSMTP.AutoSize = True
        Me.lblCusSMTP.Location = New System.Drawing.Point(413, 195)
        Me.lblCusSMTP.Name = "lblCusSMTP"
        Me.lblCusSMTP.Size = New System.Drawing.Size(86, 16)
        Me.lblCusSMTP.TabIndex = 11
        Me.lblCusSMTP.Text = "SMTP Port*"
        '
        'lblCusHostName
        '
        Me.lblCusHostName.AutoSize = True
        Me.lblCusHostName.Location = New System.Drawing.Point(413, 160)
        Me.lblCusHostName.Name = "lblCusHostName"
        Me.lblCusHostName.Size = New System.Drawing.Size(88, 16)
        Me.lblCusHostName.TabIndex = 10
        Me.lblCusHostName.Text = "Host Name*"
        '
        'lblCusEmail
        '
        Me.lblCusEmail.AutoSize = True
        Me.lblCusEmail.Location = New System.Drawing.Point(413, 125)
        Me.lblCusEmail.Name = "lblCusEmail"
        Me.lblCusEmail.Size = New System.Drawing.Size(50, 16)
        Me.lblCusEmail.TabIndex = 9
        Me.lblCusEmail.Text = "Email*"
        '
        'lblCusName
        '
        Me.lblCusName.AutoSize = True
        Me.lblCusName.Location = New System.Drawing.Point(413, 90)
        Me.lblCusName.Name = "lblCusName"
        Me.lblCusName.Size = New System.Drawing.Size(44, 16)
        Me.lblCusName.TabIndex = 8
        Me.lblCusName.Text = "Name"
        '
        'lblEmpPasswd
        '
        Me.lblEmpPasswd.AutoSize = True
        Me.lblEmpPasswd.Location = New System.Drawing.Point(55, 230)
        Me.lblEmpPasswd.Name = "lblEmpPasswd"
        Me.lblEmpPasswd.Size = New System.Drawing.Size(70, 16)
        Me.lblEmpPasswd.TabIndex = 6
        Me.lblEmpPasswd.Text = "Password"
        '
        'lblEmpSMTP
        '
        Me.lblEmpSMTP.AutoSize = True
        Me.lblEmpSMTP.Location = New System.Drawing.Point(55, 195)
        Me.lblEmpSMTP.Name = "lblEmpSMTP"
        Me.lblEmpSMTP.Size = New System.Drawing.Size(86, 16)
        Me.lblEmpSMTP.TabIndex = 5
        Me.lblEmpSMTP.Text = "SMTP Port*"
        '
        'lblEmpHostName
        '
        Me.lblEmpHostName.AutoSize = True
        Me.lblEmpHostName.Location = New System.Drawing.Point(55, 160)
        Me.lblEmpHostName.Name = "lblEmpHostName"
        Me.lblEmpHostName.Size = New System.Drawing.Size(88, 16)
        Me.lblEmpHostName.TabIndex = 4
        Me.lblEmpHostName.Text = "Host Name*"
        '
        'lblEmpEmail
        '
        Me.lblEmpEmail.AutoSize = True
        Me.lblEmpEmail.Location = New System.Drawing.Point(55, 125)
        Me.lblEmpEmail.Name = "lblEmpEmail"
        Me.lblEmpEmail.Size = New System.Drawing.Size(50, 16)
        Me.lblEmpEmail.TabIndex = 3
        Me.lblEmpEmail.Text = "Email*"
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.Location = New System.Drawing.Point(55, 90)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(44, 16)
        Me.lblEmpName.TabIndex = 2
        Me.lblEmpName.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(57, 353)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 16)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Customer Mail"
        Me.Label2.Visible = False
        '
        'lblEmpMail
        '
        Me.lblEmpMail.AutoSize = True
        Me.lblEmpMail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpMail.ForeColor = System.Drawing.Color.Red
        Me.lblEmpMail.Location = New System.Drawing.Point(163, 353)
        Me.lblEmpMail.Name = "lblEmpMail"
        Me.lblEmpMail.Size = New System.Drawing.Size(100, 16)
        Me.lblEmpMail.TabIndex = 0
        Me.lblEmpMail.Text = "Employee Mail"
        Me.lblEmpMail.Visible = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.AutoScroll = True
        Me.UltraTabPageControl8.Controls.Add(Me.chkFinYear)
        Me.UltraTabPageControl8.Controls.Add(Me.lblFinancialcurrentDate)
        Me.UltraTabPageControl8.Controls.Add(Me.btnVerifyYear)
        Me.UltraTabPageControl8.Controls.Add(Me.btnYearSave)
        Me.UltraTabPageControl8.Controls.Add(Me.lblMonth)
        Me.UltraTabPageControl8.Controls.Add(Me.lblDate)
        Me.UltraTabPageControl8.Controls.Add(Me.cboMonth)
        Me.UltraTabPageControl8.Controls.Add(Me.cboDate)
        Me.UltraTabPageControl8.Controls.Add(Me.lblFinancial)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(810, 447)
        '
        'chkFinYear
        '
        Me.chkFinYear.AutoSize = True
        Me.chkFinYear.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFinYear.Location = New System.Drawing.Point(47, 54)
        Me.chkFinYear.Name = "chkFinYear"
        Me.chkFinYear.Size = New System.Drawing.Size(130, 20)
        Me.chkFinYear.TabIndex = 52
        Me.chkFinYear.Text = "Financial Year"
        Me.chkFinYear.UseVisualStyleBackColor = True
        '
        'lblFinancialcurrentDate
        '
        Me.lblFinancialcurrentDate.AutoSize = True
        Me.lblFinancialcurrentDate.Location = New System.Drawing.Point(47, 151)
        Me.lblFinancialcurrentDate.Name = "lblFinancialcurrentDate"
        Me.lblFinancialcurrentDate.Size = New System.Drawing.Size(153, 16)
        Me.lblFinancialcurrentDate.TabIndex = 6
        Me.lblFinancialcurrentDate.Text = "Current Financial Year"
        '
        'btnVerifyYear
        '
        Me.btnVerifyYear.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnVerifyYear.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnVerifyYear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerifyYear.Location = New System.Drawing.Point(352, 200)
        Me.btnVerifyYear.Name = "btnVerifyYear"
        Me.btnVerifyYear.Size = New System.Drawing.Size(91, 30)
        Me.btnVerifyYear.TabIndex = 55
        Me.btnVerifyYear.Text = "Verify"
        Me.btnVerifyYear.UseVisualStyleBackColor = True
        '
        'btnYearSave
        '
        Me.btnYearSave.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnYearSave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnYearSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnYearSave.Location = New System.Drawing.Point(480, 200)
        Me.btnYearSave.Name = "btnYearSave"
        Me.btnYearSave.Size = New System.Drawing.Size(91, 30)
        Me.btnYearSave.TabIndex = 56
        Me.btnYearSave.Text = "Save"
        Me.btnYearSave.UseVisualStyleBackColor = True
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Location = New System.Drawing.Point(522, 54)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(49, 16)
        Me.lblMonth.TabIndex = 3
        Me.lblMonth.Text = "Month"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(320, 54)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(39, 16)
        Me.lblDate.TabIndex = 3
        Me.lblDate.Text = "Date"
        '
        'cboMonth
        '
        Me.cboMonth.BackColor = System.Drawing.Color.White
        Me.cboMonth.ForeColor = System.Drawing.Color.Black
        Me.cboMonth.FormattingEnabled = True
        Me.cboMonth.Location = New System.Drawing.Point(386, 77)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.Size = New System.Drawing.Size(185, 24)
        Me.cboMonth.TabIndex = 54
        Me.ToolTipControlPanel.SetToolTip(Me.cboMonth, "Select Month")
        '
        'cboDate
        '
        Me.cboDate.BackColor = System.Drawing.Color.White
        Me.cboDate.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.cboDate.ForeColor = System.Drawing.Color.Black
        Me.cboDate.FormattingEnabled = True
        Me.cboDate.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24", "25", "26", "27", "28", "29", "30", "31"})
        Me.cboDate.Location = New System.Drawing.Point(212, 77)
        Me.cboDate.Name = "cboDate"
        Me.cboDate.Size = New System.Drawing.Size(148, 24)
        Me.cboDate.TabIndex = 53
        Me.ToolTipControlPanel.SetToolTip(Me.cboDate, "Select Day")
        '
        'lblFinancial
        '
        Me.lblFinancial.AutoSize = True
        Me.lblFinancial.Location = New System.Drawing.Point(47, 83)
        Me.lblFinancial.Name = "lblFinancial"
        Me.lblFinancial.Size = New System.Drawing.Size(138, 16)
        Me.lblFinancial.TabIndex = 0
        Me.lblFinancial.Text = "Financial Year Start"
        '
        'UltraTabPageControl9
        '
        Me.UltraTabPageControl9.AutoScroll = True
        Me.UltraTabPageControl9.Controls.Add(Me.btnSaveTitle)
        Me.UltraTabPageControl9.Controls.Add(Me.lblTaxNo)
        Me.UltraTabPageControl9.Controls.Add(Me.lblContact)
        Me.UltraTabPageControl9.Controls.Add(Me.lblAddress)
        Me.UltraTabPageControl9.Controls.Add(Me.lblName)
        Me.UltraTabPageControl9.Controls.Add(Me.txtTaxNo)
        Me.UltraTabPageControl9.Controls.Add(Me.txtContact)
        Me.UltraTabPageControl9.Controls.Add(Me.txtAddress)
        Me.UltraTabPageControl9.Controls.Add(Me.txtName)
        Me.UltraTabPageControl9.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl9.Name = "UltraTabPageControl9"
        Me.UltraTabPageControl9.Size = New System.Drawing.Size(810, 447)
        '
        'btnSaveTitle
        '
        Me.btnSaveTitle.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSaveTitle.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSaveTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSaveTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSaveTitle.ForeColor = System.Drawing.Color.Black
        Me.btnSaveTitle.Location = New System.Drawing.Point(671, 187)
        Me.btnSaveTitle.Name = "btnSaveTitle"
        Me.btnSaveTitle.Size = New System.Drawing.Size(77, 30)
        Me.btnSaveTitle.TabIndex = 17
        Me.btnSaveTitle.Text = "Save"
        Me.ToolTipControlPanel.SetToolTip(Me.btnSaveTitle, "Save Report Title")
        Me.btnSaveTitle.UseVisualStyleBackColor = True
        '
        'lblTaxNo
        '
        Me.lblTaxNo.AutoSize = True
        Me.lblTaxNo.Location = New System.Drawing.Point(60, 147)
        Me.lblTaxNo.Name = "lblTaxNo"
        Me.lblTaxNo.Size = New System.Drawing.Size(52, 16)
        Me.lblTaxNo.TabIndex = 16
        Me.lblTaxNo.Text = "Tax No"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Location = New System.Drawing.Point(60, 117)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(61, 16)
        Me.lblContact.TabIndex = 15
        Me.lblContact.Text = "Contact"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Location = New System.Drawing.Point(60, 87)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(60, 16)
        Me.lblAddress.TabIndex = 14
        Me.lblAddress.Text = "Address"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(60, 57)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(44, 16)
        Me.lblName.TabIndex = 13
        Me.lblName.Text = "Name"
        '
        'txtTaxNo
        '
        Me.txtTaxNo.BackColor = System.Drawing.Color.White
        Me.txtTaxNo.ForeColor = System.Drawing.Color.Black
        Me.txtTaxNo.Location = New System.Drawing.Point(138, 144)
        Me.txtTaxNo.MaxLength = 255
        Me.txtTaxNo.Name = "txtTaxNo"
        Me.txtTaxNo.Size = New System.Drawing.Size(610, 23)
        Me.txtTaxNo.TabIndex = 12
        Me.ToolTipControlPanel.SetToolTip(Me.txtTaxNo, "Please enter Tax number")
        '
        'txtContact
        '
        Me.txtContact.BackColor = System.Drawing.Color.White
        Me.txtContact.ForeColor = System.Drawing.Color.Black
        Me.txtContact.Location = New System.Drawing.Point(138, 114)
        Me.txtContact.MaxLength = 255
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(610, 23)
        Me.txtContact.TabIndex = 11
        Me.ToolTipControlPanel.SetToolTip(Me.txtContact, "Please enter Contact")
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(138, 84)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(610, 23)
        Me.txtAddress.TabIndex = 10
        Me.ToolTipControlPanel.SetToolTip(Me.txtAddress, "Please enter Address")
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(138, 54)
        Me.txtName.MaxLength = 255
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(610, 23)
        Me.txtName.TabIndex = 9
        Me.ToolTipControlPanel.SetToolTip(Me.txtName, "Please enter Name")
        '
        'UltraTabPageControl11
        '
        Me.UltraTabPageControl11.Controls.Add(Me.lblNotesCountThankYou)
        Me.UltraTabPageControl11.Controls.Add(Me.lblNotesCountHeader)
        Me.UltraTabPageControl11.Controls.Add(Me.btnQuotationThankyouNote)
        Me.UltraTabPageControl11.Controls.Add(Me.lblThankYouNote)
        Me.UltraTabPageControl11.Controls.Add(Me.lblHeaderNote)
        Me.UltraTabPageControl11.Controls.Add(Me.txtThankYouNote)
        Me.UltraTabPageControl11.Controls.Add(Me.txtHeaderNote)
        Me.UltraTabPageControl11.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl11.Name = "UltraTabPageControl11"
        Me.UltraTabPageControl11.Size = New System.Drawing.Size(810, 447)
        '
        'lblNotesCountThankYou
        '
        Me.lblNotesCountThankYou.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotesCountThankYou.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotesCountThankYou.Location = New System.Drawing.Point(400, 345)
        Me.lblNotesCountThankYou.Name = "lblNotesCountThankYou"
        Me.lblNotesCountThankYou.Size = New System.Drawing.Size(368, 17)
        Me.lblNotesCountThankYou.TabIndex = 1088
        Me.lblNotesCountThankYou.Text = "0/250"
        Me.lblNotesCountThankYou.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNotesCountHeader
        '
        Me.lblNotesCountHeader.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotesCountHeader.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotesCountHeader.Location = New System.Drawing.Point(402, 162)
        Me.lblNotesCountHeader.Name = "lblNotesCountHeader"
        Me.lblNotesCountHeader.Size = New System.Drawing.Size(368, 17)
        Me.lblNotesCountHeader.TabIndex = 1087
        Me.lblNotesCountHeader.Text = "0/250"
        Me.lblNotesCountHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnQuotationThankyouNote
        '
        Me.btnQuotationThankyouNote.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnQuotationThankyouNote.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnQuotationThankyouNote.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnQuotationThankyouNote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnQuotationThankyouNote.Location = New System.Drawing.Point(693, 381)
        Me.btnQuotationThankyouNote.Name = "btnQuotationThankyouNote"
        Me.btnQuotationThankyouNote.Size = New System.Drawing.Size(77, 30)
        Me.btnQuotationThankyouNote.TabIndex = 69
        Me.btnQuotationThankyouNote.Text = "Save"
        Me.btnQuotationThankyouNote.UseVisualStyleBackColor = True
        '
        'lblThankYouNote
        '
        Me.lblThankYouNote.AutoSize = True
        Me.lblThankYouNote.Location = New System.Drawing.Point(45, 209)
        Me.lblThankYouNote.Name = "lblThankYouNote"
        Me.lblThankYouNote.Size = New System.Drawing.Size(113, 16)
        Me.lblThankYouNote.TabIndex = 68
        Me.lblThankYouNote.Text = "Thank You Note"
        '
        'lblHeaderNote
        '
        Me.lblHeaderNote.AutoSize = True
        Me.lblHeaderNote.Location = New System.Drawing.Point(43, 27)
        Me.lblHeaderNote.Name = "lblHeaderNote"
        Me.lblHeaderNote.Size = New System.Drawing.Size(90, 16)
        Me.lblHeaderNote.TabIndex = 67
        Me.lblHeaderNote.Text = "Header Note"
        '
        'txtThankYouNote
        '
        Me.txtThankYouNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtThankYouNote.BackColor = System.Drawing.Color.White
        Me.txtThankYouNote.ForeColor = System.Drawing.Color.Black
        Me.txtThankYouNote.Location = New System.Drawing.Point(45, 231)
        Me.txtThankYouNote.MaxLength = 250
        Me.txtThankYouNote.Multiline = True
        Me.txtThankYouNote.Name = "txtThankYouNote"
        Me.txtThankYouNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtThankYouNote.Size = New System.Drawing.Size(725, 106)
        Me.txtThankYouNote.TabIndex = 66
        Me.ToolTipControlPanel.SetToolTip(Me.txtThankYouNote, "Sms Signature")
        '
        'txtHeaderNote
        '
        Me.txtHeaderNote.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHeaderNote.BackColor = System.Drawing.Color.White
        Me.txtHeaderNote.ForeColor = System.Drawing.Color.Black
        Me.txtHeaderNote.Location = New System.Drawing.Point(45, 50)
        Me.txtHeaderNote.MaxLength = 250
        Me.txtHeaderNote.Multiline = True
        Me.txtHeaderNote.Name = "txtHeaderNote"
        Me.txtHeaderNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtHeaderNote.Size = New System.Drawing.Size(725, 106)
        Me.txtHeaderNote.TabIndex = 65
        Me.ToolTipControlPanel.SetToolTip(Me.txtHeaderNote, "Sms Signature")
        '
        'UltraTabPageControl10
        '
        Me.UltraTabPageControl10.Controls.Add(Me.lblSystemInformation)
        Me.UltraTabPageControl10.Controls.Add(Me.btnSystemCheck)
        Me.UltraTabPageControl10.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl10.Name = "UltraTabPageControl10"
        Me.UltraTabPageControl10.Size = New System.Drawing.Size(810, 447)
        '
        'lblSystemInformation
        '
        Me.lblSystemInformation.AutoSize = True
        Me.lblSystemInformation.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSystemInformation.Location = New System.Drawing.Point(131, 80)
        Me.lblSystemInformation.Name = "lblSystemInformation"
        Me.lblSystemInformation.Size = New System.Drawing.Size(153, 16)
        Me.lblSystemInformation.TabIndex = 63
        Me.lblSystemInformation.Text = "System Information"
        '
        'btnSystemCheck
        '
        Me.btnSystemCheck.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.btnSystemCheck.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSystemCheck.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSystemCheck.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSystemCheck.ForeColor = System.Drawing.Color.Black
        Me.btnSystemCheck.Location = New System.Drawing.Point(160, 118)
        Me.btnSystemCheck.Name = "btnSystemCheck"
        Me.btnSystemCheck.Size = New System.Drawing.Size(77, 30)
        Me.btnSystemCheck.TabIndex = 62
        Me.btnSystemCheck.Text = "Check"
        Me.ToolTipControlPanel.SetToolTip(Me.btnSystemCheck, "Click Check")
        Me.btnSystemCheck.UseVisualStyleBackColor = True
        '
        'ugCPHeader
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.ugCPHeader.Appearance = Appearance1
        Me.ugCPHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugCPHeader.Controls.Add(Me.picCP)
        Me.ugCPHeader.Controls.Add(Me.lblCPCaption)
        Me.ugCPHeader.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugCPHeader.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugCPHeader.Location = New System.Drawing.Point(56, 78)
        Me.ugCPHeader.Name = "ugCPHeader"
        Me.ugCPHeader.Size = New System.Drawing.Size(932, 58)
        Me.ugCPHeader.TabIndex = 0
        '
        'picCP
        '
        Me.picCP.BackColor = System.Drawing.Color.Transparent
        Me.picCP.Location = New System.Drawing.Point(15, 13)
        Me.picCP.Name = "picCP"
        Me.picCP.Size = New System.Drawing.Size(30, 30)
        Me.picCP.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCP.TabIndex = 10
        Me.picCP.TabStop = False
        '
        'lblCPCaption
        '
        Me.lblCPCaption.AutoSize = True
        Me.lblCPCaption.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCPCaption.ForeColor = System.Drawing.Color.White
        Me.lblCPCaption.Location = New System.Drawing.Point(62, 11)
        Me.lblCPCaption.Name = "lblCPCaption"
        Me.lblCPCaption.Size = New System.Drawing.Size(188, 32)
        Me.lblCPCaption.TabIndex = 1
        Me.lblCPCaption.Text = "Backup Data"
        '
        'utControlPanel
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.utControlPanel.ActiveTabAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Appearance8.BackColor2 = System.Drawing.Color.Transparent
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BorderColor = System.Drawing.Color.White
        Appearance8.BorderColor2 = System.Drawing.Color.White
        Appearance8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance8.TextHAlignAsString = "Left"
        Me.utControlPanel.Appearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.White
        Me.utControlPanel.ClientAreaAppearance = Appearance9
        Me.utControlPanel.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utControlPanel.Controls.Add(Me.utpCurrency)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl2)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl1)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl5)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl6)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl7)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl8)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl9)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl10)
        Me.utControlPanel.Controls.Add(Me.UltraTabPageControl11)
        Me.utControlPanel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance10.BackColor = System.Drawing.Color.Gainsboro
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.utControlPanel.HotTrackAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.Transparent
        Appearance11.BackColor2 = System.Drawing.Color.Transparent
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.utControlPanel.HotTrackCloseButtonAppearance = Appearance11
        Me.utControlPanel.Location = New System.Drawing.Point(56, 134)
        Me.utControlPanel.Name = "utControlPanel"
        Appearance13.BackColor = System.Drawing.Color.Transparent
        Appearance13.BackColor2 = System.Drawing.Color.Transparent
        Me.utControlPanel.SelectedTabAppearance = Appearance13
        Me.utControlPanel.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utControlPanel.Size = New System.Drawing.Size(932, 449)
        Me.utControlPanel.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(0)
        Me.utControlPanel.SpaceBeforeTabs = New Infragistics.Win.DefaultableInteger(0)
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer), CType(CType(51, Byte), Integer))
        Me.utControlPanel.TabHeaderAreaAppearance = Appearance14
        Me.utControlPanel.TabIndex = 1
        Me.utControlPanel.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.utControlPanel.TabPadding = New System.Drawing.Size(0, 0)
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        UltraTab4.ActiveAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        UltraTab4.Appearance = Appearance16
        Appearance17.BorderColor = System.Drawing.Color.Silver
        UltraTab4.ClientAreaAppearance = Appearance17
        UltraTab4.Key = "Backup"
        UltraTab4.TabPage = Me.utpCurrency
        UltraTab4.Text = "Backup"
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BackColor2 = System.Drawing.Color.White
        UltraTab5.ActiveAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.White
        Appearance19.BackColor2 = System.Drawing.Color.White
        UltraTab5.Appearance = Appearance19
        Appearance20.BorderColor = System.Drawing.Color.Silver
        UltraTab5.ClientAreaAppearance = Appearance20
        UltraTab5.Key = "Report"
        UltraTab5.TabPage = Me.UltraTabPageControl2
        UltraTab5.Text = "Report"
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BackColor2 = System.Drawing.Color.White
        UltraTab3.ActiveAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.White
        Appearance35.BackColor2 = System.Drawing.Color.White
        UltraTab3.Appearance = Appearance35
        Appearance36.BorderColor = System.Drawing.Color.Silver
        UltraTab3.ClientAreaAppearance = Appearance36
        UltraTab3.Key = "DMS"
        UltraTab3.TabPage = Me.UltraTabPageControl5
        UltraTab3.Text = "Attachment"
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BackColor2 = System.Drawing.Color.White
        UltraTab6.ActiveAppearance = Appearance38
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        UltraTab6.Appearance = Appearance2
        Appearance37.BorderColor = System.Drawing.Color.Silver
        UltraTab6.ClientAreaAppearance = Appearance37
        UltraTab6.Key = "FTP"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Attachment(s)"
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        UltraTab1.ActiveAppearance = Appearance12
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.White
        UltraTab1.Appearance = Appearance23
        Appearance33.BorderColor = System.Drawing.Color.Silver
        UltraTab1.ClientAreaAppearance = Appearance33
        UltraTab1.Key = "SMS"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "SMS"
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        UltraTab7.ActiveAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        UltraTab7.Appearance = Appearance4
        Appearance5.BorderColor = System.Drawing.Color.Silver
        UltraTab7.ClientAreaAppearance = Appearance5
        UltraTab7.Key = "Mail"
        UltraTab7.TabPage = Me.UltraTabPageControl7
        UltraTab7.Text = "Mail"
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.White
        UltraTab8.ActiveAppearance = Appearance6
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        UltraTab8.Appearance = Appearance21
        Appearance22.BorderColor = System.Drawing.Color.Silver
        UltraTab8.ClientAreaAppearance = Appearance22
        UltraTab8.Key = "Year"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Financial Year"
        Appearance24.BackColor = System.Drawing.Color.White
        Appearance24.BackColor2 = System.Drawing.Color.White
        UltraTab9.ActiveAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.White
        Appearance25.BackColor2 = System.Drawing.Color.White
        UltraTab9.Appearance = Appearance25
        Appearance26.BorderColor = System.Drawing.Color.Silver
        UltraTab9.ClientAreaAppearance = Appearance26
        UltraTab9.Key = "ReportTitle"
        UltraTab9.TabPage = Me.UltraTabPageControl9
        UltraTab9.Text = "Report Title"
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.White
        UltraTab2.ActiveAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.White
        UltraTab2.Appearance = Appearance31
        Appearance32.BorderColor = System.Drawing.Color.Silver
        UltraTab2.ClientAreaAppearance = Appearance32
        UltraTab2.Key = "Quotation"
        UltraTab2.TabPage = Me.UltraTabPageControl11
        UltraTab2.Text = "Quotation"
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.White
        UltraTab10.ActiveAppearance = Appearance27
        Appearance28.BackColor = System.Drawing.Color.White
        Appearance28.BackColor2 = System.Drawing.Color.White
        UltraTab10.Appearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.Silver
        UltraTab10.ClientAreaAppearance = Appearance29
        UltraTab10.Key = "Others"
        UltraTab10.TabPage = Me.UltraTabPageControl10
        UltraTab10.Text = "Others"
        Me.utControlPanel.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab4, UltraTab5, UltraTab3, UltraTab6, UltraTab1, UltraTab7, UltraTab8, UltraTab9, UltraTab2, UltraTab10})
        Me.utControlPanel.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.utControlPanel.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(810, 447)
        '
        'UltraTabSharedControlsPage2
        '
        Me.UltraTabSharedControlsPage2.Location = New System.Drawing.Point(66, 1)
        Me.UltraTabSharedControlsPage2.Name = "UltraTabSharedControlsPage2"
        Me.UltraTabSharedControlsPage2.Size = New System.Drawing.Size(865, 381)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(66, 1)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(865, 381)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(66, 1)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(865, 381)
        '
        'tlStripControlPanel
        '
        Me.tlStripControlPanel.BackColor = System.Drawing.Color.White
        Me.tlStripControlPanel.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tlStripControlPanel.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tlStripControlPanel.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tlStripControlPanel.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tlStripControlPanel.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClose, Me.tsptitle})
        Me.tlStripControlPanel.Location = New System.Drawing.Point(0, 0)
        Me.tlStripControlPanel.Name = "tlStripControlPanel"
        Me.tlStripControlPanel.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tlStripControlPanel.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tlStripControlPanel.Size = New System.Drawing.Size(1028, 41)
        Me.tlStripControlPanel.TabIndex = 2
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.BackColor = System.Drawing.Color.White
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 31)
        Me.tsbClose.Text = "r"
        Me.tsbClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClose.ToolTipText = "Close (Esc)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(180, 29)
        Me.tsptitle.Text = "Control Panel"
        '
        'CmsESMSTemplate
        '
        Me.CmsESMSTemplate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmsESMSTemplate.Name = "CmsESMSTemplate"
        Me.CmsESMSTemplate.Size = New System.Drawing.Size(61, 4)
        '
        'CmsCSMSTemplate
        '
        Me.CmsCSMSTemplate.Name = "CmsTemplate"
        Me.CmsCSMSTemplate.Size = New System.Drawing.Size(61, 4)
        '
        'epControlPanel
        '
        Me.epControlPanel.ContainerControl = Me
        '
        'frmCpNew
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer), CType(CType(38, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 612)
        Me.Controls.Add(Me.tlStripControlPanel)
        Me.Controls.Add(Me.utControlPanel)
        Me.Controls.Add(Me.ugCPHeader)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmCpNew"
        Me.Text = "Contol Panel"
        Me.utpCurrency.ResumeLayout(False)
        Me.utpCurrency.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.cmsCSMSPopup.ResumeLayout(False)
        Me.cmsESMSPopup.ResumeLayout(False)
        Me.UltraTabPageControl7.ResumeLayout(False)
        Me.UltraTabPageControl7.PerformLayout()
        Me.UltraTabPageControl8.ResumeLayout(False)
        Me.UltraTabPageControl8.PerformLayout()
        Me.UltraTabPageControl9.ResumeLayout(False)
        Me.UltraTabPageControl9.PerformLayout()
        Me.UltraTabPageControl11.ResumeLayout(False)
        Me.UltraTabPageControl11.PerformLayout()
        Me.UltraTabPageControl10.ResumeLayout(False)
        Me.UltraTabPageControl10.PerformLayout()
        CType(Me.ugCPHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugCPHeader.ResumeLayout(False)
        Me.ugCPHeader.PerformLayout()
        CType(Me.picCP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utControlPanel.ResumeLayout(False)
        Me.tlStripControlPanel.ResumeLayout(False)
        Me.tlStripControlPanel.PerformLayout()
        CType(Me.epControlPanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
