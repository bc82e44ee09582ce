Partial Class frmSendSMS
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabcontrolSms = New System.Windows.Forms.TabControl
        Me.tabpageIntro = New System.Windows.Forms.TabPage
        Me.btnSMSNext = New System.Windows.Forms.Button
        Me.picContinue = New System.Windows.Forms.PictureBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.tabpageEnqiryDetails = New System.Windows.Forms.TabPage
        Me.panelEnqType = New System.Windows.Forms.Panel
        Me.btnRemove_Fromtypeto = New System.Windows.Forms.Button
        Me.btnRemove_ALL_Fromtypeto = New System.Windows.Forms.Button
        Me.btnAddTotypeto = New System.Windows.Forms.Button
        Me.btnAddALLTotypeto = New System.Windows.Forms.Button
        Me.lstboxTypeFrom = New System.Windows.Forms.ListBox
        Me.lstboxTypeTo = New System.Windows.Forms.ListBox
        Me.chkboxAllType = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDate = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.btnEnquiryPrevious = New System.Windows.Forms.Button
        Me.dtpFromDt = New System.Windows.Forms.DateTimePicker
        Me.btnEnquiryClose = New System.Windows.Forms.Button
        Me.btnEnquiryNext = New System.Windows.Forms.Button
        Me.panelEnqSource = New System.Windows.Forms.Panel
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.lstboxSourceFrom = New System.Windows.Forms.ListBox
        Me.btnRemove_ALL_FromSourceto = New System.Windows.Forms.Button
        Me.btnAdd_ALLToSourceto = New System.Windows.Forms.Button
        Me.btnAddToSourceto = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.btnRemoveFromSourceto = New System.Windows.Forms.Button
        Me.lstboxSourceTo = New System.Windows.Forms.ListBox
        Me.chkboxAllSource = New System.Windows.Forms.CheckBox
        Me.tabpageCustomerDetails = New System.Windows.Forms.TabPage
        Me.lblTypeAndRegion = New System.Windows.Forms.Label
        Me.chkboxAllRegion = New System.Windows.Forms.CheckBox
        Me.chkboxAllCustType = New System.Windows.Forms.CheckBox
        Me.btnCustclose = New System.Windows.Forms.Button
        Me.btnCustNext = New System.Windows.Forms.Button
        Me.btnCustPrevious = New System.Windows.Forms.Button
        Me.panelCustType = New System.Windows.Forms.Panel
        Me.lstboxCustTypeFrom = New System.Windows.Forms.ListBox
        Me.btnRemoveCusttypeto = New System.Windows.Forms.Button
        Me.btnAddCusttypeTo = New System.Windows.Forms.Button
        Me.btnAdd_All_CusttypeTo = New System.Windows.Forms.Button
        Me.btnRemove_ALL_Custtypeto = New System.Windows.Forms.Button
        Me.lstboxCustTypeTo = New System.Windows.Forms.ListBox
        Me.panelCustRegion = New System.Windows.Forms.Panel
        Me.lstboxRegionFrom = New System.Windows.Forms.ListBox
        Me.btnAdd_ALL_RegionTo = New System.Windows.Forms.Button
        Me.btnRemove_ALL_RegionTo = New System.Windows.Forms.Button
        Me.lstboxRegionTo = New System.Windows.Forms.ListBox
        Me.btnAddRegionTo = New System.Windows.Forms.Button
        Me.btnRemoveRegionTo = New System.Windows.Forms.Button
        Me.tabpageProductDetails = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkboxAllProduct = New System.Windows.Forms.CheckBox
        Me.btnProdClose = New System.Windows.Forms.Button
        Me.btnProdNext = New System.Windows.Forms.Button
        Me.btnProdPrevious = New System.Windows.Forms.Button
        Me.panelProduct = New System.Windows.Forms.Panel
        Me.lstProductFrom = New System.Windows.Forms.ListBox
        Me.btnRemove_ALL_ProductTo = New System.Windows.Forms.Button
        Me.btnAddProductTo = New System.Windows.Forms.Button
        Me.btnAdd_ALL_ProductTo = New System.Windows.Forms.Button
        Me.btnRemoveProductTo = New System.Windows.Forms.Button
        Me.lstProductTo = New System.Windows.Forms.ListBox
        Me.tabpageTypeText = New System.Windows.Forms.TabPage
        Me.lblSmstextTitle = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.btnTypetxtClose = New System.Windows.Forms.Button
        Me.btnTypetxtNext = New System.Windows.Forms.Button
        Me.btnTypetxtPrevious = New System.Windows.Forms.Button
        Me.txtSMSContain = New System.Windows.Forms.TextBox
        Me.tabpageSMSCustList = New System.Windows.Forms.TabPage
        Me.uegbExcel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pbExport = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnSMSPrevious = New System.Windows.Forms.Button
        Me.btnSMSClose = New System.Windows.Forms.Button
        Me.btnSMSFinish = New System.Windows.Forms.Button
        Me.btnRemove = New System.Windows.Forms.Button
        Me.grdCustomerList = New System.Windows.Forms.DataGridView
        Me.tabpageSMS = New System.Windows.Forms.TabPage
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblGtotalCount = New System.Windows.Forms.Label
        Me.lblSuccessCount = New System.Windows.Forms.Label
        Me.lblFailCount = New System.Windows.Forms.Label
        Me.lblGTotal = New System.Windows.Forms.Label
        Me.lblSuccess = New System.Windows.Forms.Label
        Me.lblFail = New System.Windows.Forms.Label
        Me.lblSendMsg = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.grdSendSMSCustomer = New System.Windows.Forms.DataGridView
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ttSMS = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExcelExportReport = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.tabcontrolSms.SuspendLayout()
        Me.tabpageIntro.SuspendLayout()
        CType(Me.picContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageEnqiryDetails.SuspendLayout()
        Me.panelEnqType.SuspendLayout()
        Me.panelEnqSource.SuspendLayout()
        Me.tabpageCustomerDetails.SuspendLayout()
        Me.panelCustType.SuspendLayout()
        Me.panelCustRegion.SuspendLayout()
        Me.tabpageProductDetails.SuspendLayout()
        Me.panelProduct.SuspendLayout()
        Me.tabpageTypeText.SuspendLayout()
        Me.tabpageSMSCustList.SuspendLayout()
        CType(Me.uegbExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCustomerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageSMS.SuspendLayout()
        CType(Me.grdSendSMSCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabcontrolSms
        '
        Me.tabcontrolSms.Controls.Add(Me.tabpageIntro)
        Me.tabcontrolSms.Controls.Add(Me.tabpageEnqiryDetails)
        Me.tabcontrolSms.Controls.Add(Me.tabpageCustomerDetails)
        Me.tabcontrolSms.Controls.Add(Me.tabpageProductDetails)
        Me.tabcontrolSms.Controls.Add(Me.tabpageTypeText)
        Me.tabcontrolSms.Controls.Add(Me.tabpageSMSCustList)
        Me.tabcontrolSms.Controls.Add(Me.tabpageSMS)
        Me.tabcontrolSms.Location = New System.Drawing.Point(12, 12)
        Me.tabcontrolSms.Name = "tabcontrolSms"
        Me.tabcontrolSms.Padding = New System.Drawing.Point(0, 0)
        Me.tabcontrolSms.SelectedIndex = 0
        Me.tabcontrolSms.Size = New System.Drawing.Size(706, 641)
        Me.tabcontrolSms.TabIndex = 0
        '
        'tabpageIntro
        '
        Me.tabpageIntro.BackColor = System.Drawing.Color.White
        Me.tabpageIntro.BackgroundImage = My.Resources.Resources.SMS_2018_b
        Me.tabpageIntro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageIntro.Controls.Add(Me.btnSMSNext)
        Me.tabpageIntro.Controls.Add(Me.picContinue)
        Me.tabpageIntro.Controls.Add(Me.lblTitle)
        Me.tabpageIntro.Location = New System.Drawing.Point(4, 22)
        Me.tabpageIntro.Name = "tabpageIntro"
        Me.tabpageIntro.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageIntro.Size = New System.Drawing.Size(698, 615)
        Me.tabpageIntro.TabIndex = 0
        Me.tabpageIntro.Text = " "
        '
        'btnSMSNext
        '
        Me.btnSMSNext.AutoSize = True
        Me.btnSMSNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSMSNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSMSNext.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMSNext.ForeColor = System.Drawing.Color.White
        Me.btnSMSNext.Location = New System.Drawing.Point(509, 507)
        Me.btnSMSNext.Name = "btnSMSNext"
        Me.btnSMSNext.Size = New System.Drawing.Size(76, 28)
        Me.btnSMSNext.TabIndex = 35
        Me.btnSMSNext.Text = "Next"
        Me.btnSMSNext.UseVisualStyleBackColor = False
        '
        'picContinue
        '
        Me.picContinue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picContinue.Location = New System.Drawing.Point(492, 497)
        Me.picContinue.Name = "picContinue"
        Me.picContinue.Size = New System.Drawing.Size(181, 50)
        Me.picContinue.TabIndex = 34
        Me.picContinue.TabStop = False
        Me.ttSMS.SetToolTip(Me.picContinue, "Click to continue")
        Me.picContinue.Visible = False
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(61, 40)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(498, 28)
        Me.lblTitle.TabIndex = 33
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.Visible = False
        '
        'tabpageEnqiryDetails
        '
        Me.tabpageEnqiryDetails.BackColor = System.Drawing.Color.White
        Me.tabpageEnqiryDetails.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageEnqiryDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageEnqiryDetails.Controls.Add(Me.panelEnqType)
        Me.tabpageEnqiryDetails.Controls.Add(Me.chkboxAllType)
        Me.tabpageEnqiryDetails.Controls.Add(Me.Label1)
        Me.tabpageEnqiryDetails.Controls.Add(Me.lblDate)
        Me.tabpageEnqiryDetails.Controls.Add(Me.lblTo)
        Me.tabpageEnqiryDetails.Controls.Add(Me.dtpToDate)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryPrevious)
        Me.tabpageEnqiryDetails.Controls.Add(Me.dtpFromDt)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryClose)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryNext)
        Me.tabpageEnqiryDetails.Controls.Add(Me.panelEnqSource)
        Me.tabpageEnqiryDetails.Controls.Add(Me.chkboxAllSource)
        Me.tabpageEnqiryDetails.ForeColor = System.Drawing.Color.Black
        Me.tabpageEnqiryDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageEnqiryDetails.Name = "tabpageEnqiryDetails"
        Me.tabpageEnqiryDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageEnqiryDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageEnqiryDetails.TabIndex = 1
        Me.tabpageEnqiryDetails.Text = "Enquiry Details"
        '
        'panelEnqType
        '
        Me.panelEnqType.Controls.Add(Me.btnRemove_Fromtypeto)
        Me.panelEnqType.Controls.Add(Me.btnRemove_ALL_Fromtypeto)
        Me.panelEnqType.Controls.Add(Me.btnAddTotypeto)
        Me.panelEnqType.Controls.Add(Me.btnAddALLTotypeto)
        Me.panelEnqType.Controls.Add(Me.lstboxTypeFrom)
        Me.panelEnqType.Controls.Add(Me.lstboxTypeTo)
        Me.panelEnqType.Location = New System.Drawing.Point(81, 331)
        Me.panelEnqType.Name = "panelEnqType"
        Me.panelEnqType.Size = New System.Drawing.Size(568, 179)
        Me.panelEnqType.TabIndex = 37
        '
        'btnRemove_Fromtypeto
        '
        Me.btnRemove_Fromtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_Fromtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_Fromtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_Fromtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_Fromtypeto.Location = New System.Drawing.Point(241, 120)
        Me.btnRemove_Fromtypeto.Name = "btnRemove_Fromtypeto"
        Me.btnRemove_Fromtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_Fromtypeto.TabIndex = 6
        Me.btnRemove_Fromtypeto.Text = "<"
        Me.ttSMS.SetToolTip(Me.btnRemove_Fromtypeto, "Click to add one item from right")
        Me.btnRemove_Fromtypeto.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_Fromtypeto
        '
        Me.btnRemove_ALL_Fromtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_Fromtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_Fromtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_Fromtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_Fromtypeto.Location = New System.Drawing.Point(241, 93)
        Me.btnRemove_ALL_Fromtypeto.Name = "btnRemove_ALL_Fromtypeto"
        Me.btnRemove_ALL_Fromtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_Fromtypeto.TabIndex = 5
        Me.btnRemove_ALL_Fromtypeto.Text = "<<"
        Me.ttSMS.SetToolTip(Me.btnRemove_ALL_Fromtypeto, "Click to add all item from right ")
        Me.btnRemove_ALL_Fromtypeto.UseVisualStyleBackColor = True
        '
        'btnAddTotypeto
        '
        Me.btnAddTotypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddTotypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddTotypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTotypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTotypeto.Location = New System.Drawing.Point(241, 24)
        Me.btnAddTotypeto.Name = "btnAddTotypeto"
        Me.btnAddTotypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnAddTotypeto.TabIndex = 3
        Me.btnAddTotypeto.Text = ">"
        Me.ttSMS.SetToolTip(Me.btnAddTotypeto, "Click to add one item from left")
        Me.btnAddTotypeto.UseVisualStyleBackColor = True
        '
        'btnAddALLTotypeto
        '
        Me.btnAddALLTotypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddALLTotypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddALLTotypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddALLTotypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddALLTotypeto.Location = New System.Drawing.Point(241, 49)
        Me.btnAddALLTotypeto.Name = "btnAddALLTotypeto"
        Me.btnAddALLTotypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnAddALLTotypeto.TabIndex = 4
        Me.btnAddALLTotypeto.Text = ">>"
        Me.ttSMS.SetToolTip(Me.btnAddALLTotypeto, "Clcik to add all items from left")
        Me.btnAddALLTotypeto.UseVisualStyleBackColor = True
        '
        'lstboxTypeFrom
        '
        Me.lstboxTypeFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxTypeFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxTypeFrom.FormattingEnabled = True
        Me.lstboxTypeFrom.ItemHeight = 16
        Me.lstboxTypeFrom.Location = New System.Drawing.Point(17, 3)
        Me.lstboxTypeFrom.Name = "lstboxTypeFrom"
        Me.lstboxTypeFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxTypeFrom.TabIndex = 25
        '
        'lstboxTypeTo
        '
        Me.lstboxTypeTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxTypeTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxTypeTo.FormattingEnabled = True
        Me.lstboxTypeTo.ItemHeight = 16
        Me.lstboxTypeTo.Location = New System.Drawing.Point(312, 3)
        Me.lstboxTypeTo.Name = "lstboxTypeTo"
        Me.lstboxTypeTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxTypeTo.TabIndex = 26
        '
        'chkboxAllType
        '
        Me.chkboxAllType.AutoSize = True
        Me.chkboxAllType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllType.Location = New System.Drawing.Point(100, 314)
        Me.chkboxAllType.Name = "chkboxAllType"
        Me.chkboxAllType.Size = New System.Drawing.Size(76, 20)
        Me.chkboxAllType.TabIndex = 36
        Me.chkboxAllType.Text = "All Type"
        Me.chkboxAllType.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(702, 28)
        Me.Label1.TabIndex = 38
        Me.Label1.Text = "Please select lead date, type && source"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(97, 74)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(39, 16)
        Me.lblDate.TabIndex = 37
        Me.lblDate.Text = "Date"
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.Black
        Me.lblTo.Location = New System.Drawing.Point(329, 74)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(24, 16)
        Me.lblTo.TabIndex = 29
        Me.lblTo.Text = "To"
        '
        'dtpToDate
        '
        Me.dtpToDate.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(393, 72)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(119, 23)
        Me.dtpToDate.TabIndex = 28
        Me.ttSMS.SetToolTip(Me.dtpToDate, "Enter to date")
        '
        'btnEnquiryPrevious
        '
        Me.btnEnquiryPrevious.AutoSize = True
        Me.btnEnquiryPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryPrevious.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryPrevious.Location = New System.Drawing.Point(418, 513)
        Me.btnEnquiryPrevious.Name = "btnEnquiryPrevious"
        Me.btnEnquiryPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnEnquiryPrevious.TabIndex = 1
        Me.btnEnquiryPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnEnquiryPrevious, "Back")
        Me.btnEnquiryPrevious.UseVisualStyleBackColor = False
        '
        'dtpFromDt
        '
        Me.dtpFromDt.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDt.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDt.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.dtpFromDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDt.Location = New System.Drawing.Point(170, 72)
        Me.dtpFromDt.Name = "dtpFromDt"
        Me.dtpFromDt.ShowCheckBox = True
        Me.dtpFromDt.Size = New System.Drawing.Size(120, 23)
        Me.dtpFromDt.TabIndex = 27
        Me.ttSMS.SetToolTip(Me.dtpFromDt, "Enter from date")
        '
        'btnEnquiryClose
        '
        Me.btnEnquiryClose.AutoSize = True
        Me.btnEnquiryClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryClose.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryClose.Location = New System.Drawing.Point(98, 513)
        Me.btnEnquiryClose.Name = "btnEnquiryClose"
        Me.btnEnquiryClose.Size = New System.Drawing.Size(76, 28)
        Me.btnEnquiryClose.TabIndex = 2
        Me.btnEnquiryClose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnEnquiryClose, "To exit from SMS wizard")
        Me.btnEnquiryClose.UseVisualStyleBackColor = False
        '
        'btnEnquiryNext
        '
        Me.btnEnquiryNext.AutoSize = True
        Me.btnEnquiryNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryNext.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryNext.Location = New System.Drawing.Point(509, 513)
        Me.btnEnquiryNext.Name = "btnEnquiryNext"
        Me.btnEnquiryNext.Size = New System.Drawing.Size(76, 28)
        Me.btnEnquiryNext.TabIndex = 0
        Me.btnEnquiryNext.Text = "&Next >"
        Me.ttSMS.SetToolTip(Me.btnEnquiryNext, "Next")
        Me.btnEnquiryNext.UseVisualStyleBackColor = False
        '
        'panelEnqSource
        '
        Me.panelEnqSource.BackColor = System.Drawing.Color.Transparent
        Me.panelEnqSource.Controls.Add(Me.ListBox3)
        Me.panelEnqSource.Controls.Add(Me.lstboxSourceFrom)
        Me.panelEnqSource.Controls.Add(Me.btnRemove_ALL_FromSourceto)
        Me.panelEnqSource.Controls.Add(Me.btnAdd_ALLToSourceto)
        Me.panelEnqSource.Controls.Add(Me.btnAddToSourceto)
        Me.panelEnqSource.Controls.Add(Me.ListBox1)
        Me.panelEnqSource.Controls.Add(Me.ListBox2)
        Me.panelEnqSource.Controls.Add(Me.btnRemoveFromSourceto)
        Me.panelEnqSource.Controls.Add(Me.lstboxSourceTo)
        Me.panelEnqSource.Location = New System.Drawing.Point(81, 121)
        Me.panelEnqSource.Name = "panelEnqSource"
        Me.panelEnqSource.Size = New System.Drawing.Size(568, 190)
        Me.panelEnqSource.TabIndex = 8
        '
        'ListBox3
        '
        Me.ListBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(75, -196)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(120, 171)
        Me.ListBox3.TabIndex = 17
        '
        'lstboxSourceFrom
        '
        Me.lstboxSourceFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxSourceFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxSourceFrom.FormattingEnabled = True
        Me.lstboxSourceFrom.ItemHeight = 16
        Me.lstboxSourceFrom.Location = New System.Drawing.Point(17, 3)
        Me.lstboxSourceFrom.Name = "lstboxSourceFrom"
        Me.lstboxSourceFrom.Size = New System.Drawing.Size(195, 162)
        Me.lstboxSourceFrom.TabIndex = 17
        '
        'btnRemove_ALL_FromSourceto
        '
        Me.btnRemove_ALL_FromSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_FromSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_FromSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_FromSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_FromSourceto.Location = New System.Drawing.Point(241, 95)
        Me.btnRemove_ALL_FromSourceto.Name = "btnRemove_ALL_FromSourceto"
        Me.btnRemove_ALL_FromSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_FromSourceto.TabIndex = 9
        Me.btnRemove_ALL_FromSourceto.Text = "<<"
        Me.ttSMS.SetToolTip(Me.btnRemove_ALL_FromSourceto, "Click to add all item from right ")
        Me.btnRemove_ALL_FromSourceto.UseVisualStyleBackColor = True
        '
        'btnAdd_ALLToSourceto
        '
        Me.btnAdd_ALLToSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALLToSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALLToSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALLToSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALLToSourceto.Location = New System.Drawing.Point(242, 51)
        Me.btnAdd_ALLToSourceto.Name = "btnAdd_ALLToSourceto"
        Me.btnAdd_ALLToSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALLToSourceto.TabIndex = 8
        Me.btnAdd_ALLToSourceto.Text = ">>"
        Me.ttSMS.SetToolTip(Me.btnAdd_ALLToSourceto, "Clcik to add all items from left")
        Me.btnAdd_ALLToSourceto.UseVisualStyleBackColor = True
        '
        'btnAddToSourceto
        '
        Me.btnAddToSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddToSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddToSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddToSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddToSourceto.Location = New System.Drawing.Point(242, 24)
        Me.btnAddToSourceto.Name = "btnAddToSourceto"
        Me.btnAddToSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnAddToSourceto.TabIndex = 7
        Me.btnAddToSourceto.Text = ">"
        Me.ttSMS.SetToolTip(Me.btnAddToSourceto, "Click to add one item from left")
        Me.btnAddToSourceto.UseVisualStyleBackColor = True
        '
        'ListBox1
        '
        Me.ListBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(57, -317)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 171)
        Me.ListBox1.TabIndex = 25
        '
        'ListBox2
        '
        Me.ListBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ListBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(348, -195)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 171)
        Me.ListBox2.TabIndex = 9
        '
        'btnRemoveFromSourceto
        '
        Me.btnRemoveFromSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveFromSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveFromSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveFromSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFromSourceto.Location = New System.Drawing.Point(241, 122)
        Me.btnRemoveFromSourceto.Name = "btnRemoveFromSourceto"
        Me.btnRemoveFromSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveFromSourceto.TabIndex = 10
        Me.btnRemoveFromSourceto.Text = "<"
        Me.ttSMS.SetToolTip(Me.btnRemoveFromSourceto, "Click to add one item from right")
        Me.btnRemoveFromSourceto.UseVisualStyleBackColor = True
        '
        'lstboxSourceTo
        '
        Me.lstboxSourceTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxSourceTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxSourceTo.FormattingEnabled = True
        Me.lstboxSourceTo.ItemHeight = 16
        Me.lstboxSourceTo.Location = New System.Drawing.Point(312, 3)
        Me.lstboxSourceTo.Name = "lstboxSourceTo"
        Me.lstboxSourceTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxSourceTo.TabIndex = 9
        '
        'chkboxAllSource
        '
        Me.chkboxAllSource.AutoSize = True
        Me.chkboxAllSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllSource.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllSource.Location = New System.Drawing.Point(99, 104)
        Me.chkboxAllSource.Name = "chkboxAllSource"
        Me.chkboxAllSource.Size = New System.Drawing.Size(90, 20)
        Me.chkboxAllSource.TabIndex = 23
        Me.chkboxAllSource.Text = "All Source"
        Me.chkboxAllSource.UseVisualStyleBackColor = True
        '
        'tabpageCustomerDetails
        '
        Me.tabpageCustomerDetails.BackColor = System.Drawing.Color.White
        Me.tabpageCustomerDetails.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageCustomerDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageCustomerDetails.Controls.Add(Me.lblTypeAndRegion)
        Me.tabpageCustomerDetails.Controls.Add(Me.chkboxAllRegion)
        Me.tabpageCustomerDetails.Controls.Add(Me.chkboxAllCustType)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustclose)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustNext)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustPrevious)
        Me.tabpageCustomerDetails.Controls.Add(Me.panelCustType)
        Me.tabpageCustomerDetails.Controls.Add(Me.panelCustRegion)
        Me.tabpageCustomerDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageCustomerDetails.Name = "tabpageCustomerDetails"
        Me.tabpageCustomerDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageCustomerDetails.TabIndex = 2
        Me.tabpageCustomerDetails.Text = "Customer Details"
        '
        'lblTypeAndRegion
        '
        Me.lblTypeAndRegion.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblTypeAndRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTypeAndRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeAndRegion.ForeColor = System.Drawing.Color.White
        Me.lblTypeAndRegion.Location = New System.Drawing.Point(-4, 27)
        Me.lblTypeAndRegion.Name = "lblTypeAndRegion"
        Me.lblTypeAndRegion.Size = New System.Drawing.Size(702, 28)
        Me.lblTypeAndRegion.TabIndex = 40
        Me.lblTypeAndRegion.Text = "Please select customer type && region"
        Me.lblTypeAndRegion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkboxAllRegion
        '
        Me.chkboxAllRegion.AutoSize = True
        Me.chkboxAllRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllRegion.Location = New System.Drawing.Point(97, 301)
        Me.chkboxAllRegion.Name = "chkboxAllRegion"
        Me.chkboxAllRegion.Size = New System.Drawing.Size(87, 20)
        Me.chkboxAllRegion.TabIndex = 37
        Me.chkboxAllRegion.Text = "All Region"
        Me.chkboxAllRegion.UseVisualStyleBackColor = True
        '
        'chkboxAllCustType
        '
        Me.chkboxAllCustType.AutoSize = True
        Me.chkboxAllCustType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllCustType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllCustType.Location = New System.Drawing.Point(98, 79)
        Me.chkboxAllCustType.Name = "chkboxAllCustType"
        Me.chkboxAllCustType.Size = New System.Drawing.Size(143, 20)
        Me.chkboxAllCustType.TabIndex = 36
        Me.chkboxAllCustType.Text = "All Customer Type"
        Me.chkboxAllCustType.UseVisualStyleBackColor = True
        '
        'btnCustclose
        '
        Me.btnCustclose.AutoSize = True
        Me.btnCustclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustclose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustclose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustclose.ForeColor = System.Drawing.Color.White
        Me.btnCustclose.Location = New System.Drawing.Point(98, 513)
        Me.btnCustclose.Name = "btnCustclose"
        Me.btnCustclose.Size = New System.Drawing.Size(76, 28)
        Me.btnCustclose.TabIndex = 5
        Me.btnCustclose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnCustclose, "To exit from SMS wizard")
        Me.btnCustclose.UseVisualStyleBackColor = False
        '
        'btnCustNext
        '
        Me.btnCustNext.AutoSize = True
        Me.btnCustNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustNext.ForeColor = System.Drawing.Color.White
        Me.btnCustNext.Location = New System.Drawing.Point(509, 513)
        Me.btnCustNext.Name = "btnCustNext"
        Me.btnCustNext.Size = New System.Drawing.Size(75, 28)
        Me.btnCustNext.TabIndex = 0
        Me.btnCustNext.Text = "&Next >"
        Me.ttSMS.SetToolTip(Me.btnCustNext, "Next")
        Me.btnCustNext.UseVisualStyleBackColor = False
        '
        'btnCustPrevious
        '
        Me.btnCustPrevious.AutoSize = True
        Me.btnCustPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustPrevious.ForeColor = System.Drawing.Color.White
        Me.btnCustPrevious.Location = New System.Drawing.Point(418, 513)
        Me.btnCustPrevious.Name = "btnCustPrevious"
        Me.btnCustPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnCustPrevious.TabIndex = 3
        Me.btnCustPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnCustPrevious, "Back")
        Me.btnCustPrevious.UseVisualStyleBackColor = False
        '
        'panelCustType
        '
        Me.panelCustType.Controls.Add(Me.lstboxCustTypeFrom)
        Me.panelCustType.Controls.Add(Me.btnRemoveCusttypeto)
        Me.panelCustType.Controls.Add(Me.btnAddCusttypeTo)
        Me.panelCustType.Controls.Add(Me.btnAdd_All_CusttypeTo)
        Me.panelCustType.Controls.Add(Me.btnRemove_ALL_Custtypeto)
        Me.panelCustType.Controls.Add(Me.lstboxCustTypeTo)
        Me.panelCustType.Location = New System.Drawing.Point(81, 90)
        Me.panelCustType.Name = "panelCustType"
        Me.panelCustType.Size = New System.Drawing.Size(525, 187)
        Me.panelCustType.TabIndex = 38
        '
        'lstboxCustTypeFrom
        '
        Me.lstboxCustTypeFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxCustTypeFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxCustTypeFrom.FormattingEnabled = True
        Me.lstboxCustTypeFrom.ItemHeight = 16
        Me.lstboxCustTypeFrom.Location = New System.Drawing.Point(15, 9)
        Me.lstboxCustTypeFrom.Name = "lstboxCustTypeFrom"
        Me.lstboxCustTypeFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxCustTypeFrom.TabIndex = 20
        '
        'btnRemoveCusttypeto
        '
        Me.btnRemoveCusttypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveCusttypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveCusttypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveCusttypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveCusttypeto.Location = New System.Drawing.Point(238, 138)
        Me.btnRemoveCusttypeto.Name = "btnRemoveCusttypeto"
        Me.btnRemoveCusttypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveCusttypeto.TabIndex = 26
        Me.btnRemoveCusttypeto.Text = "<"
        Me.ttSMS.SetToolTip(Me.btnRemoveCusttypeto, "Click to add one item from right")
        Me.btnRemoveCusttypeto.UseVisualStyleBackColor = True
        '
        'btnAddCusttypeTo
        '
        Me.btnAddCusttypeTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddCusttypeTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddCusttypeTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCusttypeTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCusttypeTo.Location = New System.Drawing.Point(238, 30)
        Me.btnAddCusttypeTo.Name = "btnAddCusttypeTo"
        Me.btnAddCusttypeTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddCusttypeTo.TabIndex = 31
        Me.btnAddCusttypeTo.Text = ">"
        Me.ttSMS.SetToolTip(Me.btnAddCusttypeTo, "Click to add one item from left")
        Me.btnAddCusttypeTo.UseVisualStyleBackColor = True
        '
        'btnAdd_All_CusttypeTo
        '
        Me.btnAdd_All_CusttypeTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_All_CusttypeTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_All_CusttypeTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_All_CusttypeTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_All_CusttypeTo.Location = New System.Drawing.Point(238, 55)
        Me.btnAdd_All_CusttypeTo.Name = "btnAdd_All_CusttypeTo"
        Me.btnAdd_All_CusttypeTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_All_CusttypeTo.TabIndex = 33
        Me.btnAdd_All_CusttypeTo.Text = ">>"
        Me.ttSMS.SetToolTip(Me.btnAdd_All_CusttypeTo, "Click to add all items from left")
        Me.btnAdd_All_CusttypeTo.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_Custtypeto
        '
        Me.btnRemove_ALL_Custtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_Custtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_Custtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_Custtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_Custtypeto.Location = New System.Drawing.Point(238, 113)
        Me.btnRemove_ALL_Custtypeto.Name = "btnRemove_ALL_Custtypeto"
        Me.btnRemove_ALL_Custtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_Custtypeto.TabIndex = 32
        Me.btnRemove_ALL_Custtypeto.Text = "<<"
        Me.ttSMS.SetToolTip(Me.btnRemove_ALL_Custtypeto, "Click to add all items from right")
        Me.btnRemove_ALL_Custtypeto.UseVisualStyleBackColor = True
        '
        'lstboxCustTypeTo
        '
        Me.lstboxCustTypeTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxCustTypeTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxCustTypeTo.FormattingEnabled = True
        Me.lstboxCustTypeTo.ItemHeight = 16
        Me.lstboxCustTypeTo.Location = New System.Drawing.Point(311, 9)
        Me.lstboxCustTypeTo.Name = "lstboxCustTypeTo"
        Me.lstboxCustTypeTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxCustTypeTo.TabIndex = 21
        '
        'panelCustRegion
        '
        Me.panelCustRegion.BackColor = System.Drawing.Color.Transparent
        Me.panelCustRegion.Controls.Add(Me.lstboxRegionFrom)
        Me.panelCustRegion.Controls.Add(Me.btnAdd_ALL_RegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnRemove_ALL_RegionTo)
        Me.panelCustRegion.Controls.Add(Me.lstboxRegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnAddRegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnRemoveRegionTo)
        Me.panelCustRegion.Location = New System.Drawing.Point(80, 310)
        Me.panelCustRegion.Name = "panelCustRegion"
        Me.panelCustRegion.Size = New System.Drawing.Size(525, 191)
        Me.panelCustRegion.TabIndex = 39
        '
        'lstboxRegionFrom
        '
        Me.lstboxRegionFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxRegionFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxRegionFrom.FormattingEnabled = True
        Me.lstboxRegionFrom.ItemHeight = 16
        Me.lstboxRegionFrom.Location = New System.Drawing.Point(16, 12)
        Me.lstboxRegionFrom.Name = "lstboxRegionFrom"
        Me.lstboxRegionFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxRegionFrom.TabIndex = 29
        '
        'btnAdd_ALL_RegionTo
        '
        Me.btnAdd_ALL_RegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_RegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_RegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_RegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_RegionTo.Location = New System.Drawing.Point(240, 53)
        Me.btnAdd_ALL_RegionTo.Name = "btnAdd_ALL_RegionTo"
        Me.btnAdd_ALL_RegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_RegionTo.TabIndex = 35
        Me.btnAdd_ALL_RegionTo.Text = ">>"
        Me.ttSMS.SetToolTip(Me.btnAdd_ALL_RegionTo, "Click to add all items from left")
        Me.btnAdd_ALL_RegionTo.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_RegionTo
        '
        Me.btnRemove_ALL_RegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_RegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_RegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_RegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_RegionTo.Location = New System.Drawing.Point(240, 112)
        Me.btnRemove_ALL_RegionTo.Name = "btnRemove_ALL_RegionTo"
        Me.btnRemove_ALL_RegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_RegionTo.TabIndex = 34
        Me.btnRemove_ALL_RegionTo.Text = "<<"
        Me.ttSMS.SetToolTip(Me.btnRemove_ALL_RegionTo, "Click to add all items from right")
        Me.btnRemove_ALL_RegionTo.UseVisualStyleBackColor = True
        '
        'lstboxRegionTo
        '
        Me.lstboxRegionTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxRegionTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxRegionTo.FormattingEnabled = True
        Me.lstboxRegionTo.ItemHeight = 16
        Me.lstboxRegionTo.Location = New System.Drawing.Point(312, 12)
        Me.lstboxRegionTo.Name = "lstboxRegionTo"
        Me.lstboxRegionTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxRegionTo.TabIndex = 22
        '
        'btnAddRegionTo
        '
        Me.btnAddRegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddRegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddRegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddRegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddRegionTo.Location = New System.Drawing.Point(240, 28)
        Me.btnAddRegionTo.Name = "btnAddRegionTo"
        Me.btnAddRegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddRegionTo.TabIndex = 27
        Me.btnAddRegionTo.Text = ">"
        Me.ttSMS.SetToolTip(Me.btnAddRegionTo, "Click to add one item from left")
        Me.btnAddRegionTo.UseVisualStyleBackColor = True
        '
        'btnRemoveRegionTo
        '
        Me.btnRemoveRegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveRegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveRegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveRegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveRegionTo.Location = New System.Drawing.Point(240, 137)
        Me.btnRemoveRegionTo.Name = "btnRemoveRegionTo"
        Me.btnRemoveRegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveRegionTo.TabIndex = 28
        Me.btnRemoveRegionTo.Text = "<"
        Me.ttSMS.SetToolTip(Me.btnRemoveRegionTo, "Click to add one item from right")
        Me.btnRemoveRegionTo.UseVisualStyleBackColor = True
        '
        'tabpageProductDetails
        '
        Me.tabpageProductDetails.BackColor = System.Drawing.Color.White
        Me.tabpageProductDetails.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageProductDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageProductDetails.Controls.Add(Me.Label2)
        Me.tabpageProductDetails.Controls.Add(Me.chkboxAllProduct)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdClose)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdNext)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdPrevious)
        Me.tabpageProductDetails.Controls.Add(Me.panelProduct)
        Me.tabpageProductDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageProductDetails.Name = "tabpageProductDetails"
        Me.tabpageProductDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageProductDetails.TabIndex = 3
        Me.tabpageProductDetails.Text = "Product Details"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(-3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(702, 28)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Please select the product"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkboxAllProduct
        '
        Me.chkboxAllProduct.AutoSize = True
        Me.chkboxAllProduct.BackColor = System.Drawing.Color.Transparent
        Me.chkboxAllProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllProduct.Location = New System.Drawing.Point(99, 89)
        Me.chkboxAllProduct.Name = "chkboxAllProduct"
        Me.chkboxAllProduct.Size = New System.Drawing.Size(95, 20)
        Me.chkboxAllProduct.TabIndex = 35
        Me.chkboxAllProduct.Text = "All Product"
        Me.chkboxAllProduct.UseVisualStyleBackColor = False
        '
        'btnProdClose
        '
        Me.btnProdClose.AutoSize = True
        Me.btnProdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdClose.ForeColor = System.Drawing.Color.White
        Me.btnProdClose.Location = New System.Drawing.Point(98, 513)
        Me.btnProdClose.Name = "btnProdClose"
        Me.btnProdClose.Size = New System.Drawing.Size(75, 28)
        Me.btnProdClose.TabIndex = 32
        Me.btnProdClose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnProdClose, "To exit from SMS wizard")
        Me.btnProdClose.UseVisualStyleBackColor = False
        '
        'btnProdNext
        '
        Me.btnProdNext.AutoSize = True
        Me.btnProdNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdNext.ForeColor = System.Drawing.Color.White
        Me.btnProdNext.Location = New System.Drawing.Point(509, 513)
        Me.btnProdNext.Name = "btnProdNext"
        Me.btnProdNext.Size = New System.Drawing.Size(75, 28)
        Me.btnProdNext.TabIndex = 0
        Me.btnProdNext.Text = "&Next >"
        Me.ttSMS.SetToolTip(Me.btnProdNext, "Next")
        Me.btnProdNext.UseVisualStyleBackColor = False
        '
        'btnProdPrevious
        '
        Me.btnProdPrevious.AutoSize = True
        Me.btnProdPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdPrevious.ForeColor = System.Drawing.Color.White
        Me.btnProdPrevious.Location = New System.Drawing.Point(418, 513)
        Me.btnProdPrevious.Name = "btnProdPrevious"
        Me.btnProdPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnProdPrevious.TabIndex = 30
        Me.btnProdPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnProdPrevious, "Back")
        Me.btnProdPrevious.UseVisualStyleBackColor = False
        '
        'panelProduct
        '
        Me.panelProduct.BackColor = System.Drawing.Color.Transparent
        Me.panelProduct.Controls.Add(Me.lstProductFrom)
        Me.panelProduct.Controls.Add(Me.btnRemove_ALL_ProductTo)
        Me.panelProduct.Controls.Add(Me.btnAddProductTo)
        Me.panelProduct.Controls.Add(Me.btnAdd_ALL_ProductTo)
        Me.panelProduct.Controls.Add(Me.btnRemoveProductTo)
        Me.panelProduct.Controls.Add(Me.lstProductTo)
        Me.panelProduct.Location = New System.Drawing.Point(57, 97)
        Me.panelProduct.Name = "panelProduct"
        Me.panelProduct.Size = New System.Drawing.Size(565, 385)
        Me.panelProduct.TabIndex = 36
        '
        'lstProductFrom
        '
        Me.lstProductFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstProductFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProductFrom.FormattingEnabled = True
        Me.lstProductFrom.ItemHeight = 16
        Me.lstProductFrom.Location = New System.Drawing.Point(41, 12)
        Me.lstProductFrom.Name = "lstProductFrom"
        Me.lstProductFrom.Size = New System.Drawing.Size(205, 354)
        Me.lstProductFrom.TabIndex = 22
        '
        'btnRemove_ALL_ProductTo
        '
        Me.btnRemove_ALL_ProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_ProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_ProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_ProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_ProductTo.Location = New System.Drawing.Point(265, 204)
        Me.btnRemove_ALL_ProductTo.Name = "btnRemove_ALL_ProductTo"
        Me.btnRemove_ALL_ProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_ProductTo.TabIndex = 34
        Me.btnRemove_ALL_ProductTo.Text = "<<"
        Me.ttSMS.SetToolTip(Me.btnRemove_ALL_ProductTo, "Click to add all items from right")
        Me.btnRemove_ALL_ProductTo.UseVisualStyleBackColor = True
        '
        'btnAddProductTo
        '
        Me.btnAddProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddProductTo.Location = New System.Drawing.Point(265, 124)
        Me.btnAddProductTo.Name = "btnAddProductTo"
        Me.btnAddProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddProductTo.TabIndex = 27
        Me.btnAddProductTo.Text = ">"
        Me.ttSMS.SetToolTip(Me.btnAddProductTo, "Click to add one item from left")
        Me.btnAddProductTo.UseVisualStyleBackColor = True
        '
        'btnAdd_ALL_ProductTo
        '
        Me.btnAdd_ALL_ProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_ProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_ProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_ProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_ProductTo.Location = New System.Drawing.Point(265, 149)
        Me.btnAdd_ALL_ProductTo.Name = "btnAdd_ALL_ProductTo"
        Me.btnAdd_ALL_ProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_ProductTo.TabIndex = 33
        Me.btnAdd_ALL_ProductTo.Text = ">>"
        Me.ttSMS.SetToolTip(Me.btnAdd_ALL_ProductTo, "Click to add all items from left")
        Me.btnAdd_ALL_ProductTo.UseVisualStyleBackColor = True
        '
        'btnRemoveProductTo
        '
        Me.btnRemoveProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveProductTo.Location = New System.Drawing.Point(265, 229)
        Me.btnRemoveProductTo.Name = "btnRemoveProductTo"
        Me.btnRemoveProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveProductTo.TabIndex = 28
        Me.btnRemoveProductTo.Text = "<"
        Me.ttSMS.SetToolTip(Me.btnRemoveProductTo, "Click to add one item from right")
        Me.btnRemoveProductTo.UseVisualStyleBackColor = True
        '
        'lstProductTo
        '
        Me.lstProductTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstProductTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProductTo.FormattingEnabled = True
        Me.lstProductTo.ItemHeight = 16
        Me.lstProductTo.Location = New System.Drawing.Point(322, 12)
        Me.lstProductTo.Name = "lstProductTo"
        Me.lstProductTo.Size = New System.Drawing.Size(205, 354)
        Me.lstProductTo.TabIndex = 29
        '
        'tabpageTypeText
        '
        Me.tabpageTypeText.BackColor = System.Drawing.Color.White
        Me.tabpageTypeText.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageTypeText.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageTypeText.Controls.Add(Me.lblSmstextTitle)
        Me.tabpageTypeText.Controls.Add(Me.lblCount)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtClose)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtNext)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtPrevious)
        Me.tabpageTypeText.Controls.Add(Me.txtSMSContain)
        Me.tabpageTypeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabpageTypeText.Location = New System.Drawing.Point(4, 22)
        Me.tabpageTypeText.Name = "tabpageTypeText"
        Me.tabpageTypeText.Size = New System.Drawing.Size(698, 615)
        Me.tabpageTypeText.TabIndex = 4
        Me.tabpageTypeText.Text = "Type Message"
        '
        'lblSmstextTitle
        '
        Me.lblSmstextTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblSmstextTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblSmstextTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSmstextTitle.ForeColor = System.Drawing.Color.White
        Me.lblSmstextTitle.Location = New System.Drawing.Point(0, 27)
        Me.lblSmstextTitle.Name = "lblSmstextTitle"
        Me.lblSmstextTitle.Size = New System.Drawing.Size(702, 28)
        Me.lblSmstextTitle.TabIndex = 39
        Me.lblSmstextTitle.Text = "Please enter SMS text"
        Me.lblSmstextTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCount
        '
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Gray
        Me.lblCount.Location = New System.Drawing.Point(528, 326)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(46, 16)
        Me.lblCount.TabIndex = 4
        Me.lblCount.Text = "0/160"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnTypetxtClose
        '
        Me.btnTypetxtClose.AutoSize = True
        Me.btnTypetxtClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtClose.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtClose.Location = New System.Drawing.Point(98, 513)
        Me.btnTypetxtClose.Name = "btnTypetxtClose"
        Me.btnTypetxtClose.Size = New System.Drawing.Size(75, 28)
        Me.btnTypetxtClose.TabIndex = 3
        Me.btnTypetxtClose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnTypetxtClose, "To exit from SMS wizard")
        Me.btnTypetxtClose.UseVisualStyleBackColor = False
        '
        'btnTypetxtNext
        '
        Me.btnTypetxtNext.AutoSize = True
        Me.btnTypetxtNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtNext.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtNext.Location = New System.Drawing.Point(509, 513)
        Me.btnTypetxtNext.Name = "btnTypetxtNext"
        Me.btnTypetxtNext.Size = New System.Drawing.Size(75, 28)
        Me.btnTypetxtNext.TabIndex = 0
        Me.btnTypetxtNext.Text = "&Next >"
        Me.ttSMS.SetToolTip(Me.btnTypetxtNext, "Next")
        Me.btnTypetxtNext.UseVisualStyleBackColor = False
        '
        'btnTypetxtPrevious
        '
        Me.btnTypetxtPrevious.AutoSize = True
        Me.btnTypetxtPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtPrevious.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtPrevious.Location = New System.Drawing.Point(418, 513)
        Me.btnTypetxtPrevious.Name = "btnTypetxtPrevious"
        Me.btnTypetxtPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnTypetxtPrevious.TabIndex = 1
        Me.btnTypetxtPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnTypetxtPrevious, "Back")
        Me.btnTypetxtPrevious.UseVisualStyleBackColor = False
        '
        'txtSMSContain
        '
        Me.txtSMSContain.BackColor = System.Drawing.Color.White
        Me.txtSMSContain.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSMSContain.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMSContain.Location = New System.Drawing.Point(98, 74)
        Me.txtSMSContain.Multiline = True
        Me.txtSMSContain.Name = "txtSMSContain"
        Me.txtSMSContain.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtSMSContain.Size = New System.Drawing.Size(486, 249)
        Me.txtSMSContain.TabIndex = 0
        Me.ttSMS.SetToolTip(Me.txtSMSContain, "Enter text to SMS")
        '
        'tabpageSMSCustList
        '
        Me.tabpageSMSCustList.BackColor = System.Drawing.Color.White
        Me.tabpageSMSCustList.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageSMSCustList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageSMSCustList.Controls.Add(Me.uegbExcel)
        Me.tabpageSMSCustList.Controls.Add(Me.pbExport)
        Me.tabpageSMSCustList.Controls.Add(Me.Label3)
        Me.tabpageSMSCustList.Controls.Add(Me.lblTotal)
        Me.tabpageSMSCustList.Controls.Add(Me.btnSMSPrevious)
        Me.tabpageSMSCustList.Controls.Add(Me.btnSMSClose)
        Me.tabpageSMSCustList.Controls.Add(Me.btnSMSFinish)
        Me.tabpageSMSCustList.Controls.Add(Me.btnRemove)
        Me.tabpageSMSCustList.Controls.Add(Me.grdCustomerList)
        Me.tabpageSMSCustList.Location = New System.Drawing.Point(4, 22)
        Me.tabpageSMSCustList.Name = "tabpageSMSCustList"
        Me.tabpageSMSCustList.Size = New System.Drawing.Size(698, 615)
        Me.tabpageSMSCustList.TabIndex = 5
        Me.tabpageSMSCustList.Text = "SMS Customer List"
        Me.ttSMS.SetToolTip(Me.tabpageSMSCustList, "Customer list for SMS")
        '
        'uegbExcel
        '
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uegbExcel.DisplayLayout.Appearance = Appearance11
        Me.uegbExcel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uegbExcel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance7.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uegbExcel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.uegbExcel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uegbExcel.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.uegbExcel.DisplayLayout.MaxColScrollRegions = 1
        Me.uegbExcel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance5.BackColor = System.Drawing.SystemColors.Window
        Appearance5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uegbExcel.DisplayLayout.Override.ActiveCellAppearance = Appearance5
        Appearance9.BackColor = System.Drawing.SystemColors.Highlight
        Appearance9.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uegbExcel.DisplayLayout.Override.ActiveRowAppearance = Appearance9
        Me.uegbExcel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uegbExcel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance10.BackColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.Override.CardAreaAppearance = Appearance10
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uegbExcel.DisplayLayout.Override.CellAppearance = Appearance12
        Me.uegbExcel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uegbExcel.DisplayLayout.Override.CellPadding = 0
        Appearance3.BackColor = System.Drawing.SystemColors.Control
        Appearance3.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance3.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.Override.GroupByRowAppearance = Appearance3
        Appearance4.TextHAlignAsString = "Left"
        Me.uegbExcel.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.uegbExcel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uegbExcel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.BorderColor = System.Drawing.Color.Silver
        Me.uegbExcel.DisplayLayout.Override.RowAppearance = Appearance1
        Me.uegbExcel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uegbExcel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance2
        Me.uegbExcel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uegbExcel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uegbExcel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uegbExcel.Location = New System.Drawing.Point(597, 243)
        Me.uegbExcel.Name = "uegbExcel"
        Me.uegbExcel.Size = New System.Drawing.Size(74, 124)
        Me.uegbExcel.TabIndex = 45
        Me.uegbExcel.Visible = False
        '
        'pbExport
        '
        Me.pbExport.Image = My.Resources.Resources.Excel_2018_new
        Me.pbExport.Location = New System.Drawing.Point(612, 143)
        Me.pbExport.Name = "pbExport"
        Me.pbExport.Size = New System.Drawing.Size(40, 40)
        Me.pbExport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbExport.TabIndex = 44
        Me.pbExport.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-3, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(702, 28)
        Me.Label3.TabIndex = 42
        Me.Label3.Text = "Customer list for SMS"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotal
        '
        Me.lblTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Gray
        Me.lblTotal.Location = New System.Drawing.Point(495, 450)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(89, 23)
        Me.lblTotal.TabIndex = 5
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSMSPrevious
        '
        Me.btnSMSPrevious.AutoSize = True
        Me.btnSMSPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSMSPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSMSPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMSPrevious.ForeColor = System.Drawing.Color.White
        Me.btnSMSPrevious.Location = New System.Drawing.Point(418, 513)
        Me.btnSMSPrevious.Name = "btnSMSPrevious"
        Me.btnSMSPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnSMSPrevious.TabIndex = 4
        Me.btnSMSPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnSMSPrevious, "Back")
        Me.btnSMSPrevious.UseVisualStyleBackColor = False
        '
        'btnSMSClose
        '
        Me.btnSMSClose.AutoSize = True
        Me.btnSMSClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSMSClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSMSClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMSClose.ForeColor = System.Drawing.Color.White
        Me.btnSMSClose.Location = New System.Drawing.Point(98, 513)
        Me.btnSMSClose.Name = "btnSMSClose"
        Me.btnSMSClose.Size = New System.Drawing.Size(75, 28)
        Me.btnSMSClose.TabIndex = 3
        Me.btnSMSClose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnSMSClose, "To exit from SMS wizard")
        Me.btnSMSClose.UseVisualStyleBackColor = False
        '
        'btnSMSFinish
        '
        Me.btnSMSFinish.AutoSize = True
        Me.btnSMSFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSMSFinish.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSFinish.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnSMSFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSMSFinish.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSMSFinish.ForeColor = System.Drawing.Color.White
        Me.btnSMSFinish.Location = New System.Drawing.Point(509, 513)
        Me.btnSMSFinish.Name = "btnSMSFinish"
        Me.btnSMSFinish.Size = New System.Drawing.Size(87, 28)
        Me.btnSMSFinish.TabIndex = 0
        Me.btnSMSFinish.Text = "Send SMS"
        Me.ttSMS.SetToolTip(Me.btnSMSFinish, "Finish")
        Me.btnSMSFinish.UseVisualStyleBackColor = False
        '
        'btnRemove
        '
        Me.btnRemove.AutoSize = True
        Me.btnRemove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Location = New System.Drawing.Point(596, 105)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 28)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "&Remove"
        Me.ttSMS.SetToolTip(Me.btnRemove, "Remove selected customer from list")
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'grdCustomerList
        '
        Me.grdCustomerList.AllowUserToAddRows = False
        Me.grdCustomerList.AllowUserToDeleteRows = False
        Me.grdCustomerList.AllowUserToOrderColumns = True
        Me.grdCustomerList.AllowUserToResizeRows = False
        Me.grdCustomerList.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomerList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomerList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomerList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomerList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCustomerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomerList.EnableHeadersVisualStyles = False
        Me.grdCustomerList.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomerList.Location = New System.Drawing.Point(98, 105)
        Me.grdCustomerList.MultiSelect = False
        Me.grdCustomerList.Name = "grdCustomerList"
        Me.grdCustomerList.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdCustomerList.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomerList.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdCustomerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomerList.Size = New System.Drawing.Size(486, 342)
        Me.grdCustomerList.TabIndex = 0
        '
        'tabpageSMS
        '
        Me.tabpageSMS.BackColor = System.Drawing.Color.White
        Me.tabpageSMS.BackgroundImage = My.Resources.Resources.watermark_sms
        Me.tabpageSMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageSMS.Controls.Add(Me.Label4)
        Me.tabpageSMS.Controls.Add(Me.lblGtotalCount)
        Me.tabpageSMS.Controls.Add(Me.lblSuccessCount)
        Me.tabpageSMS.Controls.Add(Me.lblFailCount)
        Me.tabpageSMS.Controls.Add(Me.lblGTotal)
        Me.tabpageSMS.Controls.Add(Me.lblSuccess)
        Me.tabpageSMS.Controls.Add(Me.lblFail)
        Me.tabpageSMS.Controls.Add(Me.lblSendMsg)
        Me.tabpageSMS.Controls.Add(Me.btnClose)
        Me.tabpageSMS.Controls.Add(Me.btnPrevious)
        Me.tabpageSMS.Controls.Add(Me.grdSendSMSCustomer)
        Me.tabpageSMS.Location = New System.Drawing.Point(4, 22)
        Me.tabpageSMS.Name = "tabpageSMS"
        Me.tabpageSMS.Size = New System.Drawing.Size(698, 615)
        Me.tabpageSMS.TabIndex = 6
        Me.tabpageSMS.Text = "SMS"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(-3, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(702, 28)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "SMS status"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGtotalCount
        '
        Me.lblGtotalCount.AutoSize = True
        Me.lblGtotalCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGtotalCount.Location = New System.Drawing.Point(160, 517)
        Me.lblGtotalCount.Name = "lblGtotalCount"
        Me.lblGtotalCount.Size = New System.Drawing.Size(16, 16)
        Me.lblGtotalCount.TabIndex = 11
        Me.lblGtotalCount.Text = "0"
        Me.lblGtotalCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSuccessCount
        '
        Me.lblSuccessCount.AutoSize = True
        Me.lblSuccessCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessCount.Location = New System.Drawing.Point(160, 497)
        Me.lblSuccessCount.Name = "lblSuccessCount"
        Me.lblSuccessCount.Size = New System.Drawing.Size(16, 16)
        Me.lblSuccessCount.TabIndex = 10
        Me.lblSuccessCount.Text = "0"
        Me.lblSuccessCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFailCount
        '
        Me.lblFailCount.AutoSize = True
        Me.lblFailCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFailCount.Location = New System.Drawing.Point(160, 477)
        Me.lblFailCount.Name = "lblFailCount"
        Me.lblFailCount.Size = New System.Drawing.Size(16, 16)
        Me.lblFailCount.TabIndex = 9
        Me.lblFailCount.Text = "0"
        Me.lblFailCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGTotal
        '
        Me.lblGTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTotal.Location = New System.Drawing.Point(97, 515)
        Me.lblGTotal.Name = "lblGTotal"
        Me.lblGTotal.Size = New System.Drawing.Size(57, 21)
        Me.lblGTotal.TabIndex = 8
        Me.lblGTotal.Text = "Total      "
        '
        'lblSuccess
        '
        Me.lblSuccess.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccess.Location = New System.Drawing.Point(97, 496)
        Me.lblSuccess.Name = "lblSuccess"
        Me.lblSuccess.Size = New System.Drawing.Size(67, 17)
        Me.lblSuccess.TabIndex = 7
        Me.lblSuccess.Text = "Success  "
        '
        'lblFail
        '
        Me.lblFail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFail.Location = New System.Drawing.Point(97, 477)
        Me.lblFail.Name = "lblFail"
        Me.lblFail.Size = New System.Drawing.Size(67, 16)
        Me.lblFail.TabIndex = 6
        Me.lblFail.Text = "Failed       "
        '
        'lblSendMsg
        '
        Me.lblSendMsg.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendMsg.Location = New System.Drawing.Point(97, 456)
        Me.lblSendMsg.Name = "lblSendMsg"
        Me.lblSendMsg.Size = New System.Drawing.Size(242, 23)
        Me.lblSendMsg.TabIndex = 4
        Me.lblSendMsg.Text = "SMS status"
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(509, 513)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 28)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.ttSMS.SetToolTip(Me.btnClose, "To exit from SMS wizard")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnPrevious
        '
        Me.btnPrevious.AutoSize = True
        Me.btnPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(419, 513)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "< &Previous"
        Me.ttSMS.SetToolTip(Me.btnPrevious, "Back")
        Me.btnPrevious.UseVisualStyleBackColor = False
        Me.btnPrevious.Visible = False
        '
        'grdSendSMSCustomer
        '
        Me.grdSendSMSCustomer.AllowUserToAddRows = False
        Me.grdSendSMSCustomer.AllowUserToDeleteRows = False
        Me.grdSendSMSCustomer.AllowUserToOrderColumns = True
        Me.grdSendSMSCustomer.AllowUserToResizeRows = False
        Me.grdSendSMSCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdSendSMSCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdSendSMSCustomer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdSendSMSCustomer.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSendSMSCustomer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdSendSMSCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSendSMSCustomer.EnableHeadersVisualStyles = False
        Me.grdSendSMSCustomer.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdSendSMSCustomer.Location = New System.Drawing.Point(98, 110)
        Me.grdSendSMSCustomer.MultiSelect = False
        Me.grdSendSMSCustomer.Name = "grdSendSMSCustomer"
        Me.grdSendSMSCustomer.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdSendSMSCustomer.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSendSMSCustomer.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdSendSMSCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSendSMSCustomer.Size = New System.Drawing.Size(486, 342)
        Me.grdSendSMSCustomer.TabIndex = 0
        Me.ttSMS.SetToolTip(Me.grdSendSMSCustomer, "SMS status")
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmSendSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(695, 571)
        Me.Controls.Add(Me.tabcontrolSms)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSendSMS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send SMS"
        Me.tabcontrolSms.ResumeLayout(False)
        Me.tabpageIntro.ResumeLayout(False)
        Me.tabpageIntro.PerformLayout()
        CType(Me.picContinue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageEnqiryDetails.ResumeLayout(False)
        Me.tabpageEnqiryDetails.PerformLayout()
        Me.panelEnqType.ResumeLayout(False)
        Me.panelEnqSource.ResumeLayout(False)
        Me.tabpageCustomerDetails.ResumeLayout(False)
        Me.tabpageCustomerDetails.PerformLayout()
        Me.panelCustType.ResumeLayout(False)
        Me.panelCustRegion.ResumeLayout(False)
        Me.tabpageProductDetails.ResumeLayout(False)
        Me.tabpageProductDetails.PerformLayout()
        Me.panelProduct.ResumeLayout(False)
        Me.tabpageTypeText.ResumeLayout(False)
        Me.tabpageTypeText.PerformLayout()
        Me.tabpageSMSCustList.ResumeLayout(False)
        Me.tabpageSMSCustList.PerformLayout()
        CType(Me.uegbExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCustomerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageSMS.ResumeLayout(False)
        Me.tabpageSMS.PerformLayout()
        CType(Me.grdSendSMSCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
