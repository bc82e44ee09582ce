Partial Class frmNewEnquiry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNewEnquiry))
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblClosureStatus = New System.Windows.Forms.Label
        Me.pbClosure = New System.Windows.Forms.PictureBox
        Me.btnRefreshTeam = New System.Windows.Forms.Button
        Me.btnAddTeam = New System.Windows.Forms.Button
        Me.cboTeam = New System.Windows.Forms.ComboBox
        Me.lblTeam = New System.Windows.Forms.Label
        Me.lblClosureDate = New System.Windows.Forms.Label
        Me.dtpClosureDate = New System.Windows.Forms.DateTimePicker
        Me.btnRefreshEnqType = New System.Windows.Forms.Button
        Me.btnAddEnqType = New System.Windows.Forms.Button
        Me.cboEnqType = New System.Windows.Forms.ComboBox
        Me.lblEnqType = New System.Windows.Forms.Label
        Me.picCustomer = New System.Windows.Forms.PictureBox
        Me.btnRefreshEnqStage = New System.Windows.Forms.Button
        Me.btnAddEnqStage = New System.Windows.Forms.Button
        Me.cboEnqStage = New System.Windows.Forms.ComboBox
        Me.lblLeadStage = New System.Windows.Forms.Label
        Me.btnRefreshEmployee = New System.Windows.Forms.Button
        Me.btnAddEmployee = New System.Windows.Forms.Button
        Me.cboEmpAssignedTo = New System.Windows.Forms.ComboBox
        Me.lblAssignedTo = New System.Windows.Forms.Label
        Me.btnWww = New System.Windows.Forms.Button
        Me.lblEnquiryNo = New System.Windows.Forms.Label
        Me.btnEmail = New System.Windows.Forms.Button
        Me.lblEnqDate = New System.Windows.Forms.Label
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.lblEnqTime = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.btnRefreshRegion = New System.Windows.Forms.Button
        Me.bntRefreshPriority = New System.Windows.Forms.Button
        Me.btnAddRegion = New System.Windows.Forms.Button
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.btnCustomerRefresh = New System.Windows.Forms.Button
        Me.btnAddPriority = New System.Windows.Forms.Button
        Me.btnAddCustomerType = New System.Windows.Forms.Button
        Me.dtpEnqDate = New System.Windows.Forms.DateTimePicker
        Me.btnRefreshSource = New System.Windows.Forms.Button
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox
        Me.btnAddSource = New System.Windows.Forms.Button
        Me.txtContactPerson = New System.Windows.Forms.TextBox
        Me.cboRegion = New System.Windows.Forms.ComboBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblRegion = New System.Windows.Forms.Label
        Me.btnCustOpen = New System.Windows.Forms.Button
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.cboCustType = New System.Windows.Forms.ComboBox
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.cboSource = New System.Windows.Forms.ComboBox
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.dtpEnqTime = New System.Windows.Forms.DateTimePicker
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.cboPriority = New System.Windows.Forms.ComboBox
        Me.lblCustType = New System.Windows.Forms.Label
        Me.lblReferredby = New System.Windows.Forms.Label
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.lblPriority = New System.Windows.Forms.Label
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.txtAttendedBy = New System.Windows.Forms.TextBox
        Me.lblMobile = New System.Windows.Forms.Label
        Me.lblSource = New System.Windows.Forms.Label
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.txtReferredBy = New System.Windows.Forms.TextBox
        Me.lblAttendedBy = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuContact = New System.Windows.Forms.Button
        Me.cmsContact = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddCon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEditCon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeleteCon = New System.Windows.Forms.ToolStripMenuItem
        Me.lblLeadContact = New System.Windows.Forms.Label
        Me.grdLeadContact = New System.Windows.Forms.DataGridView
        Me.utpcTeam = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboSysBrandUpload = New System.Windows.Forms.ComboBox
        Me.cboSysProductUpload = New System.Windows.Forms.ComboBox
        Me.txtTotalAmount = New System.Windows.Forms.TextBox
        Me.lblTotalAmount = New System.Windows.Forms.Label
        Me.btnmnuPro = New System.Windows.Forms.Button
        Me.ContextMenuProduct = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProductMore = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProdcutBulkAddExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProdcutBulkAddExcelPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProdcutBulkAddExcelCopyHeader = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmProdcutDeleteAll = New System.Windows.Forms.ToolStripMenuItem
        Me.lblProductDetails = New System.Windows.Forms.Label
        Me.grdProductDetail = New System.Windows.Forms.DataGridView
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuEnqAttachment = New System.Windows.Forms.Button
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.lblAttDetails = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuCmsAttachS = New System.Windows.Forms.Button
        Me.cmsFTP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiViewFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeleteFile = New System.Windows.Forms.ToolStripMenuItem
        Me.grdFTP = New System.Windows.Forms.DataGridView
        Me.btnDeleteFTP = New System.Windows.Forms.Button
        Me.lblFTPDetails = New System.Windows.Forms.Label
        Me.btnAddFTP = New System.Windows.Forms.Button
        Me.btnViewFTP = New System.Windows.Forms.Button
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblNotesCount = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblNotifyEmployee = New System.Windows.Forms.Label
        Me.chkEmpMail = New System.Windows.Forms.CheckBox
        Me.chkEmpSMS = New System.Windows.Forms.CheckBox
        Me.lblNotifyCustomer = New System.Windows.Forms.Label
        Me.chkCusMail = New System.Windows.Forms.CheckBox
        Me.chkCusSMS = New System.Windows.Forms.CheckBox
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnDeleteLink = New System.Windows.Forms.Button
        Me.lblLinkDetails = New System.Windows.Forms.Label
        Me.btnAddLink = New System.Windows.Forms.Button
        Me.grdLink = New System.Windows.Forms.DataGridView
        Me.btnViewLink = New System.Windows.Forms.Button
        Me.btnDeleteFile = New System.Windows.Forms.Button
        Me.btnAddFile = New System.Windows.Forms.Button
        Me.btnViewFile = New System.Windows.Forms.Button
        Me.btnProdAdd = New System.Windows.Forms.Button
        Me.btnProdDelete = New System.Windows.Forms.Button
        Me.btnProdEdit = New System.Windows.Forms.Button
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.btnRefreshLead = New System.Windows.Forms.ToolStripButton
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
        Me.tsddOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiSMS = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSmsExec = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSmsMe = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSMSCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMail = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMailExec = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMailMe = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMailCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWhatsUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWhatsUpExecutive = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWhatsUpCustomer = New System.Windows.Forms.ToolStripMenuItem
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.grdNewEnquiry = New System.Windows.Forms.DataGridView
        Me.ErrNewEnquiry = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.SearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.uegbpSLead = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.txtSearchValue = New System.Windows.Forms.TextBox
        Me.cboSearchValue = New System.Windows.Forms.ComboBox
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox
        Me.cboSearchText = New System.Windows.Forms.ComboBox
        Me.lblSearchCombo = New System.Windows.Forms.Label
        Me.lblSearchText = New System.Windows.Forms.Label
        Me.txtSName = New System.Windows.Forms.TextBox
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSerach = New System.Windows.Forms.Button
        Me.lblSearchName = New System.Windows.Forms.Label
        Me.contxtMenuCPCase = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolstripCPuppercase = New System.Windows.Forms.ToolStripMenuItem
        Me.toolstripCpLowercase = New System.Windows.Forms.ToolStripMenuItem
        Me.toolstripCpPropercase = New System.Windows.Forms.ToolStripMenuItem
        Me.lblEnqTotal = New System.Windows.Forms.Label
        Me.tooltipNewEnq = New System.Windows.Forms.ToolTip(Me.components)
        Me.contextmenuNameCase = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.toolstripUpperCase = New System.Windows.Forms.ToolStripMenuItem
        Me.toolstripLowerCase = New System.Windows.Forms.ToolStripMenuItem
        Me.toolstripProperCase = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.utcNewEnquiry = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAttachmentAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAttachmentDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.lblLeadGridLabel = New System.Windows.Forms.Label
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
        Me.utpcGeneral.SuspendLayout()
        CType(Me.pbClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.cmsContact.SuspendLayout()
        CType(Me.grdLeadContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcTeam.SuspendLayout()
        Me.ContextMenuProduct.SuspendLayout()
        CType(Me.grdProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.cmsFTP.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.grdLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        Me.Cmsquickdates.SuspendLayout()
        CType(Me.grdNewEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ErrNewEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchBox.SuspendLayout()
        Me.uegbpSLead.SuspendLayout()
        Me.contxtMenuCPCase.SuspendLayout()
        Me.contextmenuNameCase.SuspendLayout()
        CType(Me.utcNewEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcNewEnquiry.SuspendLayout()
        Me.cmsAttachment.SuspendLayout()
        Me.cmsQuickDateQ.SuspendLayout()
        CType(Me.uegbDateFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbDateFilter.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.lblClosureStatus)
        Me.utpcGeneral.Controls.Add(Me.pbClosure)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshTeam)
        Me.utpcGeneral.Controls.Add(Me.btnAddTeam)
        Me.utpcGeneral.Controls.Add(Me.cboTeam)
        Me.utpcGeneral.Controls.Add(Me.lblTeam)
        Me.utpcGeneral.Controls.Add(Me.lblClosureDate)
        Me.utpcGeneral.Controls.Add(Me.dtpClosureDate)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshEnqType)
        Me.utpcGeneral.Controls.Add(Me.btnAddEnqType)
        Me.utpcGeneral.Controls.Add(Me.cboEnqType)
        Me.utpcGeneral.Controls.Add(Me.lblEnqType)
        Me.utpcGeneral.Controls.Add(Me.picCustomer)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshEnqStage)
        Me.utpcGeneral.Controls.Add(Me.btnAddEnqStage)
        Me.utpcGeneral.Controls.Add(Me.cboEnqStage)
        Me.utpcGeneral.Controls.Add(Me.lblLeadStage)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshEmployee)
        Me.utpcGeneral.Controls.Add(Me.btnAddEmployee)
        Me.utpcGeneral.Controls.Add(Me.cboEmpAssignedTo)
        Me.utpcGeneral.Controls.Add(Me.lblAssignedTo)
        Me.utpcGeneral.Controls.Add(Me.btnWww)
        Me.utpcGeneral.Controls.Add(Me.lblEnquiryNo)
        Me.utpcGeneral.Controls.Add(Me.btnEmail)
        Me.utpcGeneral.Controls.Add(Me.lblEnqDate)
        Me.utpcGeneral.Controls.Add(Me.txtStatus)
        Me.utpcGeneral.Controls.Add(Me.lblEnqTime)
        Me.utpcGeneral.Controls.Add(Me.lblStatus)
        Me.utpcGeneral.Controls.Add(Me.lblName)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshRegion)
        Me.utpcGeneral.Controls.Add(Me.bntRefreshPriority)
        Me.utpcGeneral.Controls.Add(Me.btnAddRegion)
        Me.utpcGeneral.Controls.Add(Me.lblContactPerson)
        Me.utpcGeneral.Controls.Add(Me.btnCustomerRefresh)
        Me.utpcGeneral.Controls.Add(Me.btnAddPriority)
        Me.utpcGeneral.Controls.Add(Me.btnAddCustomerType)
        Me.utpcGeneral.Controls.Add(Me.dtpEnqDate)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshSource)
        Me.utpcGeneral.Controls.Add(Me.txtEnquiryNo)
        Me.utpcGeneral.Controls.Add(Me.btnAddSource)
        Me.utpcGeneral.Controls.Add(Me.txtContactPerson)
        Me.utpcGeneral.Controls.Add(Me.cboRegion)
        Me.utpcGeneral.Controls.Add(Me.txtAddress)
        Me.utpcGeneral.Controls.Add(Me.lblRegion)
        Me.utpcGeneral.Controls.Add(Me.btnCustOpen)
        Me.utpcGeneral.Controls.Add(Me.txtAmount)
        Me.utpcGeneral.Controls.Add(Me.txtName)
        Me.utpcGeneral.Controls.Add(Me.lblAmount)
        Me.utpcGeneral.Controls.Add(Me.lblAddress)
        Me.utpcGeneral.Controls.Add(Me.cboCustType)
        Me.utpcGeneral.Controls.Add(Me.txtWebsite)
        Me.utpcGeneral.Controls.Add(Me.txtEmailId)
        Me.utpcGeneral.Controls.Add(Me.cboSource)
        Me.utpcGeneral.Controls.Add(Me.txtMobileNo)
        Me.utpcGeneral.Controls.Add(Me.dtpEnqTime)
        Me.utpcGeneral.Controls.Add(Me.txtTelNo)
        Me.utpcGeneral.Controls.Add(Me.cboPriority)
        Me.utpcGeneral.Controls.Add(Me.lblCustType)
        Me.utpcGeneral.Controls.Add(Me.lblReferredby)
        Me.utpcGeneral.Controls.Add(Me.lblWebsite)
        Me.utpcGeneral.Controls.Add(Me.lblPriority)
        Me.utpcGeneral.Controls.Add(Me.lblEmailId)
        Me.utpcGeneral.Controls.Add(Me.txtAttendedBy)
        Me.utpcGeneral.Controls.Add(Me.lblMobile)
        Me.utpcGeneral.Controls.Add(Me.lblSource)
        Me.utpcGeneral.Controls.Add(Me.lblTelephone)
        Me.utpcGeneral.Controls.Add(Me.txtReferredBy)
        Me.utpcGeneral.Controls.Add(Me.lblAttendedBy)
        Me.utpcGeneral.Location = New System.Drawing.Point(1, 24)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(956, 433)
        '
        'lblClosureStatus
        '
        Me.lblClosureStatus.AutoSize = True
        Me.lblClosureStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblClosureStatus.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosureStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblClosureStatus.Location = New System.Drawing.Point(300, 34)
        Me.lblClosureStatus.Name = "lblClosureStatus"
        Me.lblClosureStatus.Size = New System.Drawing.Size(39, 19)
        Me.lblClosureStatus.TabIndex = 138
        Me.lblClosureStatus.Text = "won"
        Me.lblClosureStatus.Visible = False
        '
        'pbClosure
        '
        Me.pbClosure.Image = My.Resources.Resources.wWon2018
        Me.pbClosure.Location = New System.Drawing.Point(270, 29)
        Me.pbClosure.Name = "pbClosure"
        Me.pbClosure.Size = New System.Drawing.Size(28, 28)
        Me.pbClosure.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbClosure.TabIndex = 137
        Me.pbClosure.TabStop = False
        Me.pbClosure.Visible = False
        '
        'btnRefreshTeam
        '
        Me.btnRefreshTeam.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshTeam.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshTeam.FlatAppearance.BorderSize = 0
        Me.btnRefreshTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshTeam.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshTeam.Location = New System.Drawing.Point(898, 256)
        Me.btnRefreshTeam.Name = "btnRefreshTeam"
        Me.btnRefreshTeam.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshTeam.TabIndex = 38
        Me.tooltipNewEnq.SetToolTip(Me.btnRefreshTeam, "Refresh Team")
        Me.btnRefreshTeam.UseVisualStyleBackColor = True
        '
        'btnAddTeam
        '
        Me.btnAddTeam.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddTeam.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddTeam.FlatAppearance.BorderSize = 0
        Me.btnAddTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTeam.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddTeam.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddTeam.Location = New System.Drawing.Point(872, 256)
        Me.btnAddTeam.Name = "btnAddTeam"
        Me.btnAddTeam.Size = New System.Drawing.Size(16, 16)
        Me.btnAddTeam.TabIndex = 37
        Me.tooltipNewEnq.SetToolTip(Me.btnAddTeam, "Add Team")
        Me.btnAddTeam.UseVisualStyleBackColor = True
        '
        'cboTeam
        '
        Me.cboTeam.BackColor = System.Drawing.Color.White
        Me.cboTeam.DropDownWidth = 180
        Me.cboTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeam.ForeColor = System.Drawing.Color.Black
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Location = New System.Drawing.Point(622, 251)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.Size = New System.Drawing.Size(242, 24)
        Me.cboTeam.TabIndex = 36
        Me.tooltipNewEnq.SetToolTip(Me.cboTeam, "Selected Employee")
        '
        'lblTeam
        '
        Me.lblTeam.AutoSize = True
        Me.lblTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(481, 255)
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.Size = New System.Drawing.Size(53, 16)
        Me.lblTeam.TabIndex = 136
        Me.lblTeam.Text = "Team *"
        '
        'lblClosureDate
        '
        Me.lblClosureDate.AutoSize = True
        Me.lblClosureDate.BackColor = System.Drawing.Color.Transparent
        Me.lblClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosureDate.ForeColor = System.Drawing.Color.Red
        Me.lblClosureDate.Location = New System.Drawing.Point(546, 398)
        Me.lblClosureDate.Name = "lblClosureDate"
        Me.lblClosureDate.Size = New System.Drawing.Size(138, 16)
        Me.lblClosureDate.TabIndex = 132
        Me.lblClosureDate.Text = "Tentative Closure Date"
        Me.lblClosureDate.Visible = False
        '
        'dtpClosureDate
        '
        Me.dtpClosureDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpClosureDate.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpClosureDate.Checked = False
        Me.dtpClosureDate.CustomFormat = ""
        Me.dtpClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpClosureDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpClosureDate.Location = New System.Drawing.Point(702, 393)
        Me.dtpClosureDate.Name = "dtpClosureDate"
        Me.dtpClosureDate.ShowCheckBox = True
        Me.dtpClosureDate.Size = New System.Drawing.Size(144, 23)
        Me.dtpClosureDate.TabIndex = 32
        Me.tooltipNewEnq.SetToolTip(Me.dtpClosureDate, "Select Tentative Closure Date")
        Me.dtpClosureDate.Visible = False
        '
        'btnRefreshEnqType
        '
        Me.btnRefreshEnqType.BackgroundImage = CType(resources.GetObject("btnRefreshEnqType.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshEnqType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshEnqType.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshEnqType.FlatAppearance.BorderSize = 0
        Me.btnRefreshEnqType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshEnqType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshEnqType.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshEnqType.Location = New System.Drawing.Point(898, 71)
        Me.btnRefreshEnqType.Name = "btnRefreshEnqType"
        Me.btnRefreshEnqType.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshEnqType.TabIndex = 22
        Me.tooltipNewEnq.SetToolTip(Me.btnRefreshEnqType, "Refresh Lead Type")
        Me.btnRefreshEnqType.UseVisualStyleBackColor = True
        '
        'btnAddEnqType
        '
        Me.btnAddEnqType.BackgroundImage = CType(resources.GetObject("btnAddEnqType.BackgroundImage"), System.Drawing.Image)
        Me.btnAddEnqType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddEnqType.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddEnqType.FlatAppearance.BorderSize = 0
        Me.btnAddEnqType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddEnqType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddEnqType.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddEnqType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddEnqType.Location = New System.Drawing.Point(872, 71)
        Me.btnAddEnqType.Name = "btnAddEnqType"
        Me.btnAddEnqType.Size = New System.Drawing.Size(16, 16)
        Me.btnAddEnqType.TabIndex = 21
        Me.tooltipNewEnq.SetToolTip(Me.btnAddEnqType, "Add Lead Type")
        Me.btnAddEnqType.UseVisualStyleBackColor = True
        '
        'cboEnqType
        '
        Me.cboEnqType.BackColor = System.Drawing.Color.White
        Me.cboEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEnqType.ForeColor = System.Drawing.Color.Black
        Me.cboEnqType.FormattingEnabled = True
        Me.cboEnqType.Location = New System.Drawing.Point(622, 67)
        Me.cboEnqType.Name = "cboEnqType"
        Me.cboEnqType.Size = New System.Drawing.Size(242, 24)
        Me.cboEnqType.TabIndex = 20
        Me.tooltipNewEnq.SetToolTip(Me.cboEnqType, "Select Lead Type")
        '
        'lblEnqType
        '
        Me.lblEnqType.AutoSize = True
        Me.lblEnqType.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqType.Location = New System.Drawing.Point(481, 71)
        Me.lblEnqType.Name = "lblEnqType"
        Me.lblEnqType.Size = New System.Drawing.Size(67, 16)
        Me.lblEnqType.TabIndex = 130
        Me.lblEnqType.Text = "Lead Type"
        '
        'picCustomer
        '
        Me.picCustomer.Image = My.Resources.Resources.Customer2018
        Me.picCustomer.Location = New System.Drawing.Point(104, 67)
        Me.picCustomer.Name = "picCustomer"
        Me.picCustomer.Size = New System.Drawing.Size(22, 22)
        Me.picCustomer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustomer.TabIndex = 126
        Me.picCustomer.TabStop = False
        Me.picCustomer.Visible = False
        '
        'btnRefreshEnqStage
        '
        Me.btnRefreshEnqStage.BackgroundImage = CType(resources.GetObject("btnRefreshEnqStage.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshEnqStage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshEnqStage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshEnqStage.FlatAppearance.BorderSize = 0
        Me.btnRefreshEnqStage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshEnqStage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshEnqStage.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshEnqStage.Location = New System.Drawing.Point(898, 164)
        Me.btnRefreshEnqStage.Name = "btnRefreshEnqStage"
        Me.btnRefreshEnqStage.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshEnqStage.TabIndex = 31
        Me.tooltipNewEnq.SetToolTip(Me.btnRefreshEnqStage, "Refresh Lead Stage List")
        Me.btnRefreshEnqStage.UseVisualStyleBackColor = True
        '
        'btnAddEnqStage
        '
        Me.btnAddEnqStage.BackgroundImage = CType(resources.GetObject("btnAddEnqStage.BackgroundImage"), System.Drawing.Image)
        Me.btnAddEnqStage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddEnqStage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddEnqStage.FlatAppearance.BorderSize = 0
        Me.btnAddEnqStage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddEnqStage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddEnqStage.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddEnqStage.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddEnqStage.Location = New System.Drawing.Point(872, 163)
        Me.btnAddEnqStage.Name = "btnAddEnqStage"
        Me.btnAddEnqStage.Size = New System.Drawing.Size(16, 16)
        Me.btnAddEnqStage.TabIndex = 30
        Me.tooltipNewEnq.SetToolTip(Me.btnAddEnqStage, "Add Lead Stage ")
        Me.btnAddEnqStage.UseVisualStyleBackColor = True
        '
        'cboEnqStage
        '
        Me.cboEnqStage.BackColor = System.Drawing.Color.White
        Me.cboEnqStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEnqStage.ForeColor = System.Drawing.Color.Black
        Me.cboEnqStage.FormattingEnabled = True
        Me.cboEnqStage.Location = New System.Drawing.Point(622, 159)
        Me.cboEnqStage.Name = "cboEnqStage"
        Me.cboEnqStage.Size = New System.Drawing.Size(242, 24)
        Me.cboEnqStage.TabIndex = 29
        Me.tooltipNewEnq.SetToolTip(Me.cboEnqStage, "Select Lead Stage")
        '
        'lblLeadStage
        '
        Me.lblLeadStage.AutoSize = True
        Me.lblLeadStage.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeadStage.Location = New System.Drawing.Point(481, 163)
        Me.lblLeadStage.Name = "lblLeadStage"
        Me.lblLeadStage.Size = New System.Drawing.Size(41, 16)
        Me.lblLeadStage.TabIndex = 125
        Me.lblLeadStage.Text = "Stage"
        '
        'btnRefreshEmployee
        '
        Me.btnRefreshEmployee.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshEmployee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshEmployee.FlatAppearance.BorderSize = 0
        Me.btnRefreshEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshEmployee.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshEmployee.Location = New System.Drawing.Point(898, 287)
        Me.btnRefreshEmployee.Name = "btnRefreshEmployee"
        Me.btnRefreshEmployee.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshEmployee.TabIndex = 41
        Me.tooltipNewEnq.SetToolTip(Me.btnRefreshEmployee, "Refresh Employee")
        Me.btnRefreshEmployee.UseVisualStyleBackColor = True
        '
        'btnAddEmployee
        '
        Me.btnAddEmployee.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddEmployee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddEmployee.FlatAppearance.BorderSize = 0
        Me.btnAddEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddEmployee.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddEmployee.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddEmployee.Location = New System.Drawing.Point(872, 287)
        Me.btnAddEmployee.Name = "btnAddEmployee"
        Me.btnAddEmployee.Size = New System.Drawing.Size(16, 16)
        Me.btnAddEmployee.TabIndex = 40
        Me.tooltipNewEnq.SetToolTip(Me.btnAddEmployee, "Add Employee")
        Me.btnAddEmployee.UseVisualStyleBackColor = True
        '
        'cboEmpAssignedTo
        '
        Me.cboEmpAssignedTo.BackColor = System.Drawing.Color.White
        Me.cboEmpAssignedTo.DropDownWidth = 180
        Me.cboEmpAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmpAssignedTo.ForeColor = System.Drawing.Color.Black
        Me.cboEmpAssignedTo.FormattingEnabled = True
        Me.cboEmpAssignedTo.Location = New System.Drawing.Point(622, 282)
        Me.cboEmpAssignedTo.Name = "cboEmpAssignedTo"
        Me.cboEmpAssignedTo.Size = New System.Drawing.Size(242, 24)
        Me.cboEmpAssignedTo.TabIndex = 39
        Me.tooltipNewEnq.SetToolTip(Me.cboEmpAssignedTo, "Selected Employee")
        '
        'lblAssignedTo
        '
        Me.lblAssignedTo.AutoSize = True
        Me.lblAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignedTo.Location = New System.Drawing.Point(481, 286)
        Me.lblAssignedTo.Name = "lblAssignedTo"
        Me.lblAssignedTo.Size = New System.Drawing.Size(90, 16)
        Me.lblAssignedTo.TabIndex = 118
        Me.lblAssignedTo.Text = "Assigned To *"
        '
        'btnWww
        '
        Me.btnWww.BackgroundImage = My.Resources.Resources.b2018Website
        Me.btnWww.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWww.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnWww.FlatAppearance.BorderSize = 0
        Me.btnWww.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnWww.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWww.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWww.Location = New System.Drawing.Point(405, 297)
        Me.btnWww.Name = "btnWww"
        Me.btnWww.Size = New System.Drawing.Size(16, 16)
        Me.btnWww.TabIndex = 12
        Me.tooltipNewEnq.SetToolTip(Me.btnWww, "Goto website.")
        Me.btnWww.UseVisualStyleBackColor = True
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.Location = New System.Drawing.Point(31, 35)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(54, 16)
        Me.lblEnquiryNo.TabIndex = 63
        Me.lblEnquiryNo.Text = "Lead No"
        '
        'btnEmail
        '
        Me.btnEmail.BackgroundImage = My.Resources.Resources.b2018Email
        Me.btnEmail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmail.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnEmail.FlatAppearance.BorderSize = 0
        Me.btnEmail.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnEmail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmail.Location = New System.Drawing.Point(405, 265)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(16, 16)
        Me.btnEmail.TabIndex = 10
        Me.tooltipNewEnq.SetToolTip(Me.btnEmail, "Click to send mail.")
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'lblEnqDate
        '
        Me.lblEnqDate.AutoSize = True
        Me.lblEnqDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqDate.Location = New System.Drawing.Point(480, 34)
        Me.lblEnqDate.Name = "lblEnqDate"
        Me.lblEnqDate.Size = New System.Drawing.Size(34, 16)
        Me.lblEnqDate.TabIndex = 64
        Me.lblEnqDate.Text = "Date"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.Gainsboro
        Me.txtStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.Location = New System.Drawing.Point(622, 342)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(301, 23)
        Me.txtStatus.TabIndex = 42
        Me.tooltipNewEnq.SetToolTip(Me.txtStatus, "Enquiry Status")
        '
        'lblEnqTime
        '
        Me.lblEnqTime.AutoSize = True
        Me.lblEnqTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqTime.Location = New System.Drawing.Point(739, 34)
        Me.lblEnqTime.Name = "lblEnqTime"
        Me.lblEnqTime.Size = New System.Drawing.Size(37, 16)
        Me.lblEnqTime.TabIndex = 65
        Me.lblEnqTime.Text = "Time"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(481, 345)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 16)
        Me.lblStatus.TabIndex = 117
        Me.lblStatus.Text = "Closure"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(31, 68)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 16)
        Me.lblName.TabIndex = 66
        Me.lblName.Text = "Name *"
        '
        'btnRefreshRegion
        '
        Me.btnRefreshRegion.BackgroundImage = CType(resources.GetObject("btnRefreshRegion.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshRegion.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshRegion.FlatAppearance.BorderSize = 0
        Me.btnRefreshRegion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshRegion.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshRegion.Location = New System.Drawing.Point(405, 358)
        Me.btnRefreshRegion.Name = "btnRefreshRegion"
        Me.btnRefreshRegion.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshRegion.TabIndex = 18
        Me.tooltipNewEnq.SetToolTip(Me.btnRefreshRegion, "Refresh Region List")
        Me.btnRefreshRegion.UseVisualStyleBackColor = True
        '
        'bntRefreshPriority
        '
        Me.bntRefreshPriority.BackgroundImage = CType(resources.GetObject("bntRefreshPriority.BackgroundImage"), System.Drawing.Image)
        Me.bntRefreshPriority.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.bntRefreshPriority.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.bntRefreshPriority.FlatAppearance.BorderSize = 0
        Me.bntRefreshPriority.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.bntRefreshPriority.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bntRefreshPriority.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.bntRefreshPriority.Location = New System.Drawing.Point(898, 132)
        Me.bntRefreshPriority.Name = "bntRefreshPriority"
        Me.bntRefreshPriority.Size = New System.Drawing.Size(16, 16)
        Me.bntRefreshPriority.TabIndex = 28
        Me.tooltipNewEnq.SetToolTip(Me.bntRefreshPriority, "Refresh Priority List")
        Me.bntRefreshPriority.UseVisualStyleBackColor = True
        '
        'btnAddRegion
        '
        Me.btnAddRegion.BackgroundImage = CType(resources.GetObject("btnAddRegion.BackgroundImage"), System.Drawing.Image)
        Me.btnAddRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddRegion.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddRegion.FlatAppearance.BorderSize = 0
        Me.btnAddRegion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddRegion.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddRegion.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddRegion.Location = New System.Drawing.Point(378, 358)
        Me.btnAddRegion.Name = "btnAddRegion"
        Me.btnAddRegion.Size = New System.Drawing.Size(16, 16)
        Me.btnAddRegion.TabIndex = 17
        Me.tooltipNewEnq.SetToolTip(Me.btnAddRegion, "Add Region")
        Me.btnAddRegion.UseVisualStyleBackColor = True
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.BackColor = System.Drawing.Color.Transparent
        Me.lblContactPerson.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPerson.Location = New System.Drawing.Point(31, 98)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(94, 16)
        Me.lblContactPerson.TabIndex = 67
        Me.lblContactPerson.Text = "Contact Person"
        '
        'btnCustomerRefresh
        '
        Me.btnCustomerRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnCustomerRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnCustomerRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnCustomerRefresh.FlatAppearance.BorderSize = 0
        Me.btnCustomerRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnCustomerRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnCustomerRefresh.Location = New System.Drawing.Point(405, 326)
        Me.btnCustomerRefresh.Name = "btnCustomerRefresh"
        Me.btnCustomerRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnCustomerRefresh.TabIndex = 15
        Me.tooltipNewEnq.SetToolTip(Me.btnCustomerRefresh, "Refresh Customer Type List")
        Me.btnCustomerRefresh.UseVisualStyleBackColor = True
        '
        'btnAddPriority
        '
        Me.btnAddPriority.BackgroundImage = CType(resources.GetObject("btnAddPriority.BackgroundImage"), System.Drawing.Image)
        Me.btnAddPriority.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddPriority.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddPriority.FlatAppearance.BorderSize = 0
        Me.btnAddPriority.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddPriority.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddPriority.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddPriority.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAddPriority.Location = New System.Drawing.Point(872, 132)
        Me.btnAddPriority.Name = "btnAddPriority"
        Me.btnAddPriority.Size = New System.Drawing.Size(16, 16)
        Me.btnAddPriority.TabIndex = 27
        Me.tooltipNewEnq.SetToolTip(Me.btnAddPriority, "Add Priority ")
        Me.btnAddPriority.UseVisualStyleBackColor = True
        '
        'btnAddCustomerType
        '
        Me.btnAddCustomerType.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddCustomerType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddCustomerType.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddCustomerType.FlatAppearance.BorderSize = 0
        Me.btnAddCustomerType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddCustomerType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCustomerType.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddCustomerType.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddCustomerType.Location = New System.Drawing.Point(378, 326)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
