Partial Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.utpcTeam = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblClosureStatus = New System.Windows.Forms.Label
        Me.pbClosure = New System.Windows.Forms.PictureBox
        Me.txtAssignedTo = New System.Windows.Forms.TextBox
        Me.lblAssignedTo = New System.Windows.Forms.Label
        Me.txtTeam = New System.Windows.Forms.TextBox
        Me.lblTeam = New System.Windows.Forms.Label
        Me.txtEnqType = New System.Windows.Forms.TextBox
        Me.lblEnqType = New System.Windows.Forms.Label
        Me.txtTentClosureDate = New System.Windows.Forms.TextBox
        Me.lblTentClosureDate = New System.Windows.Forms.Label
        Me.txtEnqRegion = New System.Windows.Forms.TextBox
        Me.lblEnqRegion = New System.Windows.Forms.Label
        Me.picCustomer = New System.Windows.Forms.PictureBox
        Me.txtEnqStage = New System.Windows.Forms.TextBox
        Me.lblEnqStage = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblEnquiryNo = New System.Windows.Forms.Label
        Me.txtAttendedBy = New System.Windows.Forms.TextBox
        Me.txtCustomerType = New System.Windows.Forms.TextBox
        Me.lblAttendedBy = New System.Windows.Forms.Label
        Me.txtEnqTime = New System.Windows.Forms.TextBox
        Me.lblEnqDate = New System.Windows.Forms.Label
        Me.txtEnqDate = New System.Windows.Forms.TextBox
        Me.lblEnqTime = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.txtPriority = New System.Windows.Forms.TextBox
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblCustType = New System.Windows.Forms.Label
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtMore_ContactPerson = New System.Windows.Forms.TextBox
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtReferredBy = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.lblSource = New System.Windows.Forms.Label
        Me.lblReferredby = New System.Windows.Forms.Label
        Me.lblPriority = New System.Windows.Forms.Label
        Me.dtpClosureDate1 = New System.Windows.Forms.DateTimePicker
        Me.lblClosureDate = New System.Windows.Forms.Label
        Me.UltraTabPageControl8 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLeadContacts = New System.Windows.Forms.DataGridView
        Me.lblLeadContacts = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.grdProductDetails = New System.Windows.Forms.DataGridView
        Me.Label30 = New System.Windows.Forms.Label
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblFollowupDetails = New System.Windows.Forms.Label
        Me.grdFollowUp = New System.Windows.Forms.DataGridView
        Me.txtNextFollowupRemarks = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblNextFollowupDetails = New System.Windows.Forms.Label
        Me.txtNextFollowupTime = New System.Windows.Forms.TextBox
        Me.txtNextFollowupDate = New System.Windows.Forms.TextBox
        Me.chkShowNextDetail = New System.Windows.Forms.CheckBox
        Me.lblNextDate = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.lstProdEnquiry = New System.Windows.Forms.ListBox
        Me.lblProEnquiryFor = New System.Windows.Forms.Label
        Me.txtRegion = New System.Windows.Forms.TextBox
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.lblRegion = New System.Windows.Forms.Label
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtEnqName = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtEnqTeleNo = New System.Windows.Forms.TextBox
        Me.txtEnqEmailid = New System.Windows.Forms.TextBox
        Me.txtEnqContact = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.btnmnuAttachViewfile = New System.Windows.Forms.Button
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmViewFile = New System.Windows.Forms.ToolStripMenuItem
        Me.btnViewFile = New System.Windows.Forms.Button
        Me.Label39 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.bntViewLinkfile = New System.Windows.Forms.Button
        Me.grdFollowupLink = New System.Windows.Forms.DataGridView
        Me.Label40 = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuCmsFtp = New System.Windows.Forms.Button
        Me.cmsAttachmentSFtp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmViewFileAttachS = New System.Windows.Forms.ToolStripMenuItem
        Me.grdFTP = New System.Windows.Forms.DataGridView
        Me.btnViewFTP = New System.Windows.Forms.Button
        Me.lblFTP = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuQuoView = New System.Windows.Forms.Button
        Me.cmsQuotation = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmQuoView = New System.Windows.Forms.ToolStripMenuItem
        Me.lblQuotation = New System.Windows.Forms.Label
        Me.grdQuotation = New System.Windows.Forms.DataGridView
        Me.btnViewQuotation = New System.Windows.Forms.Button
        Me.UltraTabPageControl7 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblReAssignDetails = New System.Windows.Forms.Label
        Me.grdReAssign = New System.Windows.Forms.DataGridView
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grpPayment = New System.Windows.Forms.GroupBox
        Me.txtPaymentdate = New System.Windows.Forms.TextBox
        Me.txtPaymentType = New System.Windows.Forms.TextBox
        Me.txtChequeNo = New System.Windows.Forms.TextBox
        Me.txtPaymentRemarks = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtAmountPaid = New System.Windows.Forms.TextBox
        Me.txtBankName = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.lblstatusRemarks = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.grdOrderProduct = New System.Windows.Forms.DataGridView
        Me.txtIncentive = New System.Windows.Forms.TextBox
        Me.txtTotalAmt = New System.Windows.Forms.TextBox
        Me.lblDateStatus = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtStatusDate = New System.Windows.Forms.TextBox
        Me.lblReason = New System.Windows.Forms.Label
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.txtStatusRemarks = New System.Windows.Forms.TextBox
        Me.txtOstatus = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.ultraSearchGrpBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.txtSearchValue = New System.Windows.Forms.TextBox
        Me.cboSearchValue = New System.Windows.Forms.ComboBox
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox
        Me.cboSearchText = New System.Windows.Forms.ComboBox
        Me.lblSearchCombo = New System.Windows.Forms.Label
        Me.lblSearchText = New System.Windows.Forms.Label
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtSName = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.grdEnquiry = New System.Windows.Forms.DataGridView
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.tsbFilter = New System.Windows.Forms.ToolStripDropDownButton
        Me.Cmsquickdates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinancialYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCustom = New System.Windows.Forms.ToolStripMenuItem
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.tsddbPrint = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiWon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWonPlainPaper = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWonLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHistory = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHistoryPlainPaper = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiHistoryLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.ErrEnquiry = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.utcEnquiryHistory = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.tooltipEnquiryHistory = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtNextFollowupTime_Old = New System.Windows.Forms.TextBox
        Me.txtNextFollowupRemarks_OLD = New System.Windows.Forms.TextBox
        Me.txtNextFollowupDate_Old = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.lblLeadHistoryGridLabel = New System.Windows.Forms.Label
        Me.lblLeadTotal = New System.Windows.Forms.Label
        Me.uegbDateFilter = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel3 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnCloseFilter = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.cboDateFilter = New System.Windows.Forms.ComboBox
        Me.txtDateFilterName = New System.Windows.Forms.TextBox
        Me.lblDateFilterName = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.btnFilter = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.btnDateFilterSearch = New System.Windows.Forms.Button
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.cmsQuickDateQ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiQPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQAll = New System.Windows.Forms.ToolStripMenuItem
        Me.utpcTeam.SuspendLayout()
        CType(Me.pbClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl8.SuspendLayout()
        CType(Me.grdLeadContacts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcGeneral.SuspendLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAttachment.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.cmsAttachmentSFtp.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.cmsQuotation.SuspendLayout()
        CType(Me.grdQuotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl7.SuspendLayout()
        CType(Me.grdReAssign, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.grpPayment.SuspendLayout()
        CType(Me.grdOrderProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraSearchGrpBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraSearchGrpBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        Me.Cmsquickdates.SuspendLayout()
        CType(Me.ErrEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcEnquiryHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEnquiryHistory.SuspendLayout()
        CType(Me.uegbDateFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbDateFilter.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        Me.cmsQuickDateQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcTeam
        '
        Me.utpcTeam.AutoScroll = True
        Me.utpcTeam.Controls.Add(Me.lblClosureStatus)
        Me.utpcTeam.Controls.Add(Me.pbClosure)
        Me.utpcTeam.Controls.Add(Me.txtAssignedTo)
        Me.utpcTeam.Controls.Add(Me.lblAssignedTo)
        Me.utpcTeam.Controls.Add(Me.txtTeam)
        Me.utpcTeam.Controls.Add(Me.lblTeam)
        Me.utpcTeam.Controls.Add(Me.txtEnqType)
        Me.utpcTeam.Controls.Add(Me.lblEnqType)
        Me.utpcTeam.Controls.Add(Me.txtTentClosureDate)
        Me.utpcTeam.Controls.Add(Me.lblTentClosureDate)
        Me.utpcTeam.Controls.Add(Me.txtEnqRegion)
        Me.utpcTeam.Controls.Add(Me.lblEnqRegion)
        Me.utpcTeam.Controls.Add(Me.picCustomer)
        Me.utpcTeam.Controls.Add(Me.txtEnqStage)
        Me.utpcTeam.Controls.Add(Me.lblEnqStage)
        Me.utpcTeam.Controls.Add(Me.txtRemarks)
        Me.utpcTeam.Controls.Add(Me.lblEnquiryNo)
        Me.utpcTeam.Controls.Add(Me.txtAttendedBy)
        Me.utpcTeam.Controls.Add(Me.txtCustomerType)
        Me.utpcTeam.Controls.Add(Me.lblAttendedBy)
        Me.utpcTeam.Controls.Add(Me.txtEnqTime)
        Me.utpcTeam.Controls.Add(Me.lblEnqDate)
        Me.utpcTeam.Controls.Add(Me.txtEnqDate)
        Me.utpcTeam.Controls.Add(Me.lblEnqTime)
        Me.utpcTeam.Controls.Add(Me.txtWebsite)
        Me.utpcTeam.Controls.Add(Me.Label6)
        Me.utpcTeam.Controls.Add(Me.txtEmailId)
        Me.utpcTeam.Controls.Add(Me.Label5)
        Me.utpcTeam.Controls.Add(Me.txtMobileNo)
        Me.utpcTeam.Controls.Add(Me.txtPriority)
        Me.utpcTeam.Controls.Add(Me.txtTelNo)
        Me.utpcTeam.Controls.Add(Me.Label4)
        Me.utpcTeam.Controls.Add(Me.lblCustType)
        Me.utpcTeam.Controls.Add(Me.txtSource)
        Me.utpcTeam.Controls.Add(Me.lblWebsite)
        Me.utpcTeam.Controls.Add(Me.txtEnquiryNo)
        Me.utpcTeam.Controls.Add(Me.Label2)
        Me.utpcTeam.Controls.Add(Me.txtMore_ContactPerson)
        Me.utpcTeam.Controls.Add(Me.lblMobile)
        Me.utpcTeam.Controls.Add(Me.txtAddress)
        Me.utpcTeam.Controls.Add(Me.Label3)
        Me.utpcTeam.Controls.Add(Me.txtReferredBy)
        Me.utpcTeam.Controls.Add(Me.txtName)
        Me.utpcTeam.Controls.Add(Me.lblRemarks)
        Me.utpcTeam.Controls.Add(Me.lblSource)
        Me.utpcTeam.Controls.Add(Me.lblReferredby)
        Me.utpcTeam.Controls.Add(Me.lblPriority)
        Me.utpcTeam.Controls.Add(Me.dtpClosureDate1)
        Me.utpcTeam.Controls.Add(Me.lblClosureDate)
        Me.utpcTeam.Location = New System.Drawing.Point(1, 24)
        Me.utpcTeam.Name = "utpcTeam"
        Me.utpcTeam.Size = New System.Drawing.Size(990, 463)
        '
        'lblClosureStatus
        '
        Me.lblClosureStatus.AutoSize = True
        Me.lblClosureStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblClosureStatus.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosureStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblClosureStatus.Location = New System.Drawing.Point(268, 28)
        Me.lblClosureStatus.Name = "lblClosureStatus"
        Me.lblClosureStatus.Size = New System.Drawing.Size(39, 19)
        Me.lblClosureStatus.TabIndex = 140
        Me.lblClosureStatus.Text = "won"
        Me.lblClosureStatus.Visible = False
        '
        'pbClosure
        '
        Me.pbClosure.Image = My.Resources.Resources.wWon2018
        Me.pbClosure.Location = New System.Drawing.Point(238, 23)
        Me.pbClosure.Name = "pbClosure"
        Me.pbClosure.Size = New System.Drawing.Size(28, 28)
        Me.pbClosure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbClosure.TabIndex = 139
        Me.pbClosure.TabStop = False
        Me.pbClosure.Visible = False
        '
        'txtAssignedTo
        '
        Me.txtAssignedTo.BackColor = System.Drawing.Color.White
        Me.txtAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssignedTo.ForeColor = System.Drawing.Color.Black
        Me.txtAssignedTo.Location = New System.Drawing.Point(596, 347)
        Me.txtAssignedTo.Name = "txtAssignedTo"
        Me.txtAssignedTo.ReadOnly = True
        Me.txtAssignedTo.Size = New System.Drawing.Size(301, 23)
        Me.txtAssignedTo.TabIndex = 137
        '
        'lblAssignedTo
        '
        Me.lblAssignedTo.AutoSize = True
        Me.lblAssignedTo.BackColor = System.Drawing.Color.Transparent
        Me.lblAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignedTo.Location = New System.Drawing.Point(473, 350)
        Me.lblAssignedTo.Name = "lblAssignedTo"
        Me.lblAssignedTo.Size = New System.Drawing.Size(78, 16)
        Me.lblAssignedTo.TabIndex = 138
        Me.lblAssignedTo.Text = "Assigned To"
        '
        'txtTeam
        '
        Me.txtTeam.BackColor = System.Drawing.Color.White
        Me.txtTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeam.ForeColor = System.Drawing.Color.Black
        Me.txtTeam.Location = New System.Drawing.Point(596, 316)
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.ReadOnly = True
        Me.txtTeam.Size = New System.Drawing.Size(301, 23)
        Me.txtTeam.TabIndex = 135
        '
        'lblTeam
        '
        Me.lblTeam.AutoSize = True
        Me.lblTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(473, 319)
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.Size = New System.Drawing.Size(41, 16)
        Me.lblTeam.TabIndex = 136
        Me.lblTeam.Text = "Team"
        '
        'txtEnqType
        '
        Me.txtEnqType.BackColor = System.Drawing.Color.White
        Me.txtEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqType.ForeColor = System.Drawing.Color.Black
        Me.txtEnqType.Location = New System.Drawing.Point(120, 374)
        Me.txtEnqType.Name = "txtEnqType"
        Me.txtEnqType.ReadOnly = True
        Me.txtEnqType.Size = New System.Drawing.Size(301, 23)
        Me.txtEnqType.TabIndex = 13
        Me.tooltipEnquiryHistory.SetToolTip(Me.txtEnqType, "Lead Type")
        '
        'lblEnqType
        '
        Me.lblEnqType.AutoSize = True
        Me.lblEnqType.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqType.Location = New System.Drawing.Point(22, 377)
        Me.lblEnqType.Name = "lblEnqType"
        Me.lblEnqType.Size = New System.Drawing.Size(67, 16)
        Me.lblEnqType.TabIndex = 134
        Me.lblEnqType.Text = "Lead Type"
        '
        'txtTentClosureDate
        '
        Me.txtTentClosureDate.BackColor = System.Drawing.Color.White
        Me.txtTentClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTentClosureDate.ForeColor = System.Drawing.Color.Black
        Me.txtTentClosureDate.Location = New System.Drawing.Point(596, 150)
        Me.txtTentClosureDate.Name = "txtTentClosureDate"
        Me.txtTentClosureDate.ReadOnly = True
        Me.txtTentClosureDate.Size = New System.Drawing.Size(301, 23)
        Me.txtTentClosureDate.TabIndex = 17
        Me.tooltipEnquiryHistory.SetToolTip(Me.txtTentClosureDate, "Tentative closure Date")
        '
        'lblTentClosureDate
        '
        Me.lblTentClosureDate.AutoSize = True
        Me.lblTentClosureDate.BackColor = System.Drawing.Color.Transparent
        Me.lblTentClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTentClosureDate.Location = New System.Drawing.Point(472, 153)
        Me.lblTentClosureDate.Name = "lblTentClosureDate"
        Me.lblTentClosureDate.Size = New System.Drawing.Size(108, 16)
        Me.lblTentClosureDate.TabIndex = 132
        Me.lblTentClosureDate.Text = "Tentative Closure"
        '
        'txtEnqRegion
        '
        Me.txtEnqRegion.BackColor = System.Drawing.Color.White
        Me.txtEnqRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqRegion.ForeColor = System.Drawing.Color.Black
        Me.txtEnqRegion.Location = New System.Drawing.Point(120, 343)
        Me.txtEnqRegion.Name = "txtEnqRegion"
        Me.txtEnqRegion.ReadOnly = True
        Me.txtEnqRegion.Size = New System.Drawing.Size(301, 23)
        Me.txtEnqRegion.TabIndex = 11
        '
        'lblEnqRegion
        '
        Me.lblEnqRegion.AutoSize = True
        Me.lblEnqRegion.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqRegion.Location = New System.Drawing.Point(22, 345)
        Me.lblEnqRegion.Name = "lblEnqRegion"
        Me.lblEnqRegion.Size = New System.Drawing.Size(47, 16)
        Me.lblEnqRegion.TabIndex = 130
        Me.lblEnqRegion.Text = "Region"
        '
        'picCustomer
        '
        Me.picCustomer.Image = My.Resources.Resources.Customer2018
        Me.picCustomer.Location = New System.Drawing.Point(96, 58)
        Me.picCustomer.Name = "picCustomer"
        Me.picCustomer.Size = New System.Drawing.Size(22, 22)
        Me.picCustomer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustomer.TabIndex = 128
        Me.picCustomer.TabStop = False
        Me.picCustomer.Visible = False
        '
        'txtEnqStage
        '
        Me.txtEnqStage.BackColor = System.Drawing.Color.White
        Me.txtEnqStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqStage.ForeColor = System.Drawing.Color.Black
        Me.txtEnqStage.Location = New System.Drawing.Point(596, 120)
        Me.txtEnqStage.Name = "txtEnqStage"
        Me.txtEnqStage.ReadOnly = True
        Me.txtEnqStage.Size = New System.Drawing.Size(301, 23)
        Me.txtEnqStage.TabIndex = 16
        '
        'lblEnqStage
        '
        Me.lblEnqStage.AutoSize = True
        Me.lblEnqStage.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqStage.Location = New System.Drawing.Point(472, 123)
        Me.lblEnqStage.Name = "lblEnqStage"
        Me.lblEnqStage.Size = New System.Drawing.Size(41, 16)
        Me.lblEnqStage.TabIndex = 66
        Me.lblEnqStage.Text = "Stage"
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(596, 210)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarks.Size = New System.Drawing.Size(301, 67)
        Me.txtRemarks.TabIndex = 19
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.Location = New System.Drawing.Point(22, 29)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(54, 16)
        Me.lblEnquiryNo.TabIndex = 24
        Me.lblEnquiryNo.Text = "Lead No"
        '
        'txtAttendedBy
        '
        Me.txtAttendedBy.BackColor = System.Drawing.Color.White
        Me.txtAttendedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttendedBy.ForeColor = System.Drawing.Color.Black
        Me.txtAttendedBy.Location = New System.Drawing.Point(596, 285)
        Me.txtAttendedBy.Name = "txtAttendedBy"
        Me.txtAttendedBy.ReadOnly = True
        Me.txtAttendedBy.Size = New System.Drawing.Size(301, 23)
        Me.txtAttendedBy.TabIndex = 20
        '
        'txtCustomerType
        '
        Me.txtCustomerType.BackColor = System.Drawing.Color.White
        Me.txtCustomerType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerType.ForeColor = System.Drawing.Color.Black
        Me.txtCustomerType.Location = New System.Drawing.Point(120, 313)
        Me.txtCustomerType.Name = "txtCustomerType"
        Me.txtCustomerType.ReadOnly = True
        Me.txtCustomerType.Size = New System.Drawing.Size(301, 23)
        Me.txtCustomerType.TabIndex = 10
        '
        'lblAttendedBy
        '
        Me.lblAttendedBy.AutoSize = True
        Me.lblAttendedBy.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendedBy.Location = New System.Drawing.Point(473, 288)
        Me.lblAttendedBy.Name = "lblAttendedBy"
        Me.lblAttendedBy.Size = New System.Drawing.Size(76, 16)
        Me.lblAttendedBy.TabIndex = 48
        Me.lblAttendedBy.Text = "Attended By"
        '
        'txtEnqTime
        '
        Me.txtEnqTime.BackColor = System.Drawing.Color.White
        Me.txtEnqTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqTime.ForeColor = System.Drawing.Color.Black
        Me.txtEnqTime.Location = New System.Drawing.Point(792, 26)
        Me.txtEnqTime.Name = "txtEnqTime"
        Me.txtEnqTime.ReadOnly = True
        Me.txtEnqTime.Size = New System.Drawing.Size(104, 23)
        Me.txtEnqTime.TabIndex = 12
        '
        'lblEnqDate
        '
        Me.lblEnqDate.AutoSize = True
        Me.lblEnqDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqDate.Location = New System.Drawing.Point(472, 29)
        Me.lblEnqDate.Name = "lblEnqDate"
        Me.lblEnqDate.Size = New System.Drawing.Size(34, 16)
        Me.lblEnqDate.TabIndex = 25
        Me.lblEnqDate.Text = "Date"
        '
        'txtEnqDate
        '
        Me.txtEnqDate.BackColor = System.Drawing.Color.White
        Me.txtEnqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqDate.ForeColor = System.Drawing.Color.Black
        Me.txtEnqDate.Location = New System.Drawing.Point(596, 26)
        Me.txtEnqDate.Name = "txtEnqDate"
        Me.txtEnqDate.ReadOnly = True
        Me.txtEnqDate.Size = New System.Drawing.Size(134, 23)
        Me.txtEnqDate.TabIndex = 2
        '
        'lblEnqTime
        '
        Me.lblEnqTime.AutoSize = True
        Me.lblEnqTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqTime.Location = New System.Drawing.Point(746, 29)
        Me.lblEnqTime.Name = "lblEnqTime"
        Me.lblEnqTime.Size = New System.Drawing.Size(37, 16)
        Me.lblEnqTime.TabIndex = 26
        Me.lblEnqTime.Text = "Time"
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.ForeColor = System.Drawing.Color.Black
        Me.txtWebsite.Location = New System.Drawing.Point(120, 283)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.ReadOnly = True
        Me.txtWebsite.Size = New System.Drawing.Size(301, 23)
        Me.txtWebsite.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(22, 61)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 16)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Name"
        '
        'txtEmailId
        '
        Me.txtEmailId.BackColor = System.Drawing.Color.White
        Me.txtEmailId.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtEmailId.Location = New System.Drawing.Point(120, 253)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.ReadOnly = True
        Me.txtEmailId.Size = New System.Drawing.Size(301, 23)
        Me.txtEmailId.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 91)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(94, 16)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Contact Person"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtMobileNo.Location = New System.Drawing.Point(120, 222)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(301, 23)
        Me.txtMobileNo.TabIndex = 7
        '
        'txtPriority
        '
        Me.txtPriority.BackColor = System.Drawing.Color.White
        Me.txtPriority.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriority.ForeColor = System.Drawing.Color.Black
        Me.txtPriority.Location = New System.Drawing.Point(596, 90)
        Me.txtPriority.Name = "txtPriority"
        Me.txtPriority.ReadOnly = True
        Me.txtPriority.Size = New System.Drawing.Size(301, 23)
        Me.txtPriority.TabIndex = 15
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.White
        Me.txtTelNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.Location = New System.Drawing.Point(120, 192)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.ReadOnly = True
        Me.txtTelNo.Size = New System.Drawing.Size(301, 23)
        Me.txtTelNo.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 16)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Address"
        '
        'lblCustType
        '
        Me.lblCustType.AutoSize = True
        Me.lblCustType.BackColor = System.Drawing.Color.Transparent
        Me.lblCustType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustType.Location = New System.Drawing.Point(22, 315)
        Me.lblCustType.Name = "lblCustType"
        Me.lblCustType.Size = New System.Drawing.Size(91, 16)
        Me.lblCustType.TabIndex = 34
        Me.lblCustType.Text = "CustomerType"
        '
        'txtSource
        '
        Me.txtSource.BackColor = System.Drawing.Color.White
        Me.txtSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.ForeColor = System.Drawing.Color.Black
        Me.txtSource.Location = New System.Drawing.Point(596, 60)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.ReadOnly = True
        Me.txtSource.Size = New System.Drawing.Size(301, 23)
        Me.txtSource.TabIndex = 14
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.Location = New System.Drawing.Point(22, 284)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(54, 16)
        Me.lblWebsite.TabIndex = 33
        Me.lblWebsite.Text = "Website"
        '
        'txtEnquiryNo
        '
        Me.txtEnquiryNo.BackColor = System.Drawing.Color.White
        Me.txtEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnquiryNo.ForeColor = System.Drawing.Color.Black
        Me.txtEnquiryNo.Location = New System.Drawing.Point(120, 26)
        Me.txtEnquiryNo.Name = "txtEnquiryNo"
        Me.txtEnquiryNo.ReadOnly = True
        Me.txtEnquiryNo.Size = New System.Drawing.Size(77, 23)
        Me.txtEnquiryNo.TabIndex = 1
        Me.txtEnquiryNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 255)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 16)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Email"
        '
        'txtMore_ContactPerson
        '
        Me.txtMore_ContactPerson.BackColor = System.Drawing.Color.White
        Me.txtMore_ContactPerson.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMore_ContactPerson.ForeColor = System.Drawing.Color.Black
        Me.txtMore_ContactPerson.Location = New System.Drawing.Point(120, 88)
        Me.txtMore_ContactPerson.Name = "txtMore_ContactPerson"
        Me.txtMore_ContactPerson.ReadOnly = True
        Me.txtMore_ContactPerson.Size = New System.Drawing.Size(301, 23)
        Me.txtMore_ContactPerson.TabIndex = 4
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.BackColor = System.Drawing.Color.Transparent
        Me.lblMobile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.Location = New System.Drawing.Point(22, 224)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(68, 16)
        Me.lblMobile.TabIndex = 31
        Me.lblMobile.Text = "Mobile No."
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(120, 118)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(301, 67)
        Me.txtAddress.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(91, 16)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Telephone No."
        '
        'txtReferredBy
        '
        Me.txtReferredBy.BackColor = System.Drawing.Color.White
        Me.txtReferredBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferredBy.ForeColor = System.Drawing.Color.Black
        Me.txtReferredBy.Location = New System.Drawing.Point(596, 180)
        Me.txtReferredBy.Name = "txtReferredBy"
        Me.txtReferredBy.ReadOnly = True
        Me.txtReferredBy.Size = New System.Drawing.Size(301, 23)
        Me.txtReferredBy.TabIndex = 18
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(120, 58)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(301, 23)
        Me.txtName.TabIndex = 3
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(472, 232)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblRemarks.TabIndex = 53
        Me.lblRemarks.Text = "Notes"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.Location = New System.Drawing.Point(472, 63)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(48, 16)
        Me.lblSource.TabIndex = 47
        Me.lblSource.Text = "Source"
        '
        'lblReferredby
        '
        Me.lblReferredby.AutoSize = True
        Me.lblReferredby.BackColor = System.Drawing.Color.Transparent
        Me.lblReferredby.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferredby.Location = New System.Drawing.Point(472, 183)
        Me.lblReferredby.Name = "lblReferredby"
        Me.lblReferredby.Size = New System.Drawing.Size(75, 16)
        Me.lblReferredby.TabIndex = 51
        Me.lblReferredby.Text = "Referred By"
        '
        'lblPriority
        '
        Me.lblPriority.AutoSize = True
        Me.lblPriority.BackColor = System.Drawing.Color.Transparent
        Me.lblPriority.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.Location = New System.Drawing.Point(472, 93)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(48, 16)
        Me.lblPriority.TabIndex = 49
        Me.lblPriority.Text = "Priority"
        '
        'dtpClosureDate1
        '
        Me.dtpClosureDate1.Checked = False
        Me.dtpClosureDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpClosureDate1.Location = New System.Drawing.Point(899, 430)
        Me.dtpClosureDate1.Name = "dtpClosureDate1"
        Me.dtpClosureDate1.ShowCheckBox = True
        Me.dtpClosureDate1.Size = New System.Drawing.Size(88, 21)
        Me.dtpClosureDate1.TabIndex = 64
        Me.dtpClosureDate1.Visible = False
        '
        'lblClosureDate
        '
        Me.lblClosureDate.AutoSize = True
        Me.lblClosureDate.BackColor = System.Drawing.Color.Transparent
        Me.lblClosureDate.ForeColor = System.Drawing.Color.Black
        Me.lblClosureDate.Location = New System.Drawing.Point(811, 434)
        Me.lblClosureDate.Name = "lblClosureDate"
        Me.lblClosureDate.Size = New System.Drawing.Size(82, 13)
        Me.lblClosureDate.TabIndex = 63
        Me.lblClosureDate.Text = "T. Closure Date"
        Me.lblClosureDate.Visible = False
        '
        'UltraTabPageControl8
        '
        Me.UltraTabPageControl8.AutoScroll = True
        Me.UltraTabPageControl8.Controls.Add(Me.grdLeadContacts)
        Me.UltraTabPageControl8.Controls.Add(Me.lblLeadContacts)
        Me.UltraTabPageControl8.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl8.Name = "UltraTabPageControl8"
        Me.UltraTabPageControl8.Size = New System.Drawing.Size(990, 463)
        '
        'grdLeadContacts
        '
        Me.grdLeadContacts.AllowUserToAddRows = False
        Me.grdLeadContacts.AllowUserToDeleteRows = False
        Me.grdLeadContacts.AllowUserToOrderColumns = True
        Me.grdLeadContacts.AllowUserToResizeRows = False
        Me.grdLeadContacts.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLeadContacts.BackgroundColor = System.Drawing.Color.White
        Me.grdLeadContacts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLeadContacts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLeadContacts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeadContacts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLeadContacts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLeadContacts.EnableHeadersVisualStyles = False
        Me.grdLeadContacts.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLeadContacts.Location = New System.Drawing.Point(29, 60)
        Me.grdLeadContacts.MultiSelect = False
        Me.grdLeadContacts.Name = "grdLeadContacts"
        Me.grdLeadContacts.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLeadContacts.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdLeadContacts.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeadContacts.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdLeadContacts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLeadContacts.Size = New System.Drawing.Size(934, 346)
        Me.grdLeadContacts.TabIndex = 71
        Me.grdLeadContacts.TabStop = False
        '
        'lblLeadContacts
        '
        Me.lblLeadContacts.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadContacts.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeadContacts.Location = New System.Drawing.Point(28, 31)
        Me.lblLeadContacts.Name = "lblLeadContacts"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
