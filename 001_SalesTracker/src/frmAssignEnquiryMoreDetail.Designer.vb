Partial Class frmAssignEnquiryMoreDetail
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim enqAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim enqappearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim enqappearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TabEnquiry = New System.Windows.Forms.TabControl
        Me.TabMoreDetails = New System.Windows.Forms.TabPage
        Me.dtpClosureDate1 = New System.Windows.Forms.DateTimePicker
        Me.lblClosureDate = New System.Windows.Forms.Label
        Me.txtEnqTime = New System.Windows.Forms.TextBox
        Me.txtEnqDate = New System.Windows.Forms.TextBox
        Me.txtCustomerType = New System.Windows.Forms.TextBox
        Me.txtPromoNo = New System.Windows.Forms.TextBox
        Me.txtPriority = New System.Windows.Forms.TextBox
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.txtAttendedBy = New System.Windows.Forms.TextBox
        Me.txtReferredBy = New System.Windows.Forms.TextBox
        Me.lblAttendedBy = New System.Windows.Forms.Label
        Me.lblSource = New System.Windows.Forms.Label
        Me.lblPriority = New System.Windows.Forms.Label
        Me.lblReferredby = New System.Windows.Forms.Label
        Me.lblPromoNo = New System.Windows.Forms.Label
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtMore_ContactPerson = New System.Windows.Forms.TextBox
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox
        Me.lblCustType = New System.Windows.Forms.Label
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblEnqTime = New System.Windows.Forms.Label
        Me.lblEnqDate = New System.Windows.Forms.Label
        Me.lblEnquiryNo = New System.Windows.Forms.Label
        Me.TabProducts = New System.Windows.Forms.TabPage
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.grdProductDetails = New System.Windows.Forms.DataGridView
        Me.Label30 = New System.Windows.Forms.Label
        Me.TabFupDetails = New System.Windows.Forms.TabPage
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.ultraSearchGrpBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.cboSRegion = New System.Windows.Forms.ComboBox
        Me.cboSCustomerType = New System.Windows.Forms.ComboBox
        Me.txtSWebsite = New System.Windows.Forms.TextBox
        Me.txtSEmail = New System.Windows.Forms.TextBox
        Me.txtSMobileNo = New System.Windows.Forms.TextBox
        Me.txtSTelephone = New System.Windows.Forms.TextBox
        Me.txtSAddress = New System.Windows.Forms.TextBox
        Me.txtSContactPerson = New System.Windows.Forms.TextBox
        Me.txtSName = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.grpboxNextFollowupDetails = New System.Windows.Forms.GroupBox
        Me.txtNextFollowupTime = New System.Windows.Forms.TextBox
        Me.txtNextFollowupRemarks = New System.Windows.Forms.TextBox
        Me.txtNextFollowupDate = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtRegion = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lstProdEnquiry = New System.Windows.Forms.ListBox
        Me.grdFollowUp = New System.Windows.Forms.DataGridView
        Me.lblProEnquiryFor = New System.Windows.Forms.Label
        Me.txtEnqContact = New System.Windows.Forms.TextBox
        Me.txtEnqEmailid = New System.Windows.Forms.TextBox
        Me.txtEnqTeleNo = New System.Windows.Forms.TextBox
        Me.txtEnqName = New System.Windows.Forms.TextBox
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.TabAttachment = New System.Windows.Forms.TabPage
        Me.btnViewFile = New System.Windows.Forms.Button
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.Label39 = New System.Windows.Forms.Label
        Me.TabLink = New System.Windows.Forms.TabPage
        Me.bntViewLinkfile = New System.Windows.Forms.Button
        Me.grdFollowupLink = New System.Windows.Forms.DataGridView
        Me.Label40 = New System.Windows.Forms.Label
        Me.TabStatus = New System.Windows.Forms.TabPage
        Me.lblstatusRemarks = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtStatusDate = New System.Windows.Forms.TextBox
        Me.txtReason = New System.Windows.Forms.TextBox
        Me.txtOstatus = New System.Windows.Forms.TextBox
        Me.grdOrderProduct = New System.Windows.Forms.DataGridView
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtIncentive = New System.Windows.Forms.TextBox
        Me.txtTotalAmt = New System.Windows.Forms.TextBox
        Me.txtBankName = New System.Windows.Forms.TextBox
        Me.txtAmountPaid = New System.Windows.Forms.TextBox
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
        Me.txtStatusRemarks = New System.Windows.Forms.TextBox
        Me.lblReason = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblDateStatus = New System.Windows.Forms.Label
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.TabEnquiry.SuspendLayout()
        Me.TabMoreDetails.SuspendLayout()
        Me.TabProducts.SuspendLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFupDetails.SuspendLayout()
        CType(Me.ultraSearchGrpBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraSearchGrpBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.grpboxNextFollowupDetails.SuspendLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabAttachment.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabLink.SuspendLayout()
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabStatus.SuspendLayout()
        CType(Me.grdOrderProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpPayment.SuspendLayout()
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabEnquiry
        '
        Me.TabEnquiry.Controls.Add(Me.TabMoreDetails)
        Me.TabEnquiry.Controls.Add(Me.TabProducts)
        Me.TabEnquiry.Controls.Add(Me.TabFupDetails)
        Me.TabEnquiry.Controls.Add(Me.TabAttachment)
        Me.TabEnquiry.Controls.Add(Me.TabLink)
        Me.TabEnquiry.Controls.Add(Me.TabStatus)
        Me.TabEnquiry.Location = New System.Drawing.Point(32, 48)
        Me.TabEnquiry.Name = "TabEnquiry"
        Me.TabEnquiry.SelectedIndex = 0
        Me.TabEnquiry.Size = New System.Drawing.Size(854, 479)
        Me.TabEnquiry.TabIndex = 58
        Me.TabEnquiry.TabStop = False
        '
        'TabMoreDetails
        '
        Me.TabMoreDetails.BackColor = System.Drawing.Color.White
        Me.TabMoreDetails.Controls.Add(Me.dtpClosureDate1)
        Me.TabMoreDetails.Controls.Add(Me.lblClosureDate)
        Me.TabMoreDetails.Controls.Add(Me.txtEnqTime)
        Me.TabMoreDetails.Controls.Add(Me.txtEnqDate)
        Me.TabMoreDetails.Controls.Add(Me.txtCustomerType)
        Me.TabMoreDetails.Controls.Add(Me.txtPromoNo)
        Me.TabMoreDetails.Controls.Add(Me.txtPriority)
        Me.TabMoreDetails.Controls.Add(Me.txtSource)
        Me.TabMoreDetails.Controls.Add(Me.txtRemarks)
        Me.TabMoreDetails.Controls.Add(Me.txtAttendedBy)
        Me.TabMoreDetails.Controls.Add(Me.txtReferredBy)
        Me.TabMoreDetails.Controls.Add(Me.lblAttendedBy)
        Me.TabMoreDetails.Controls.Add(Me.lblSource)
        Me.TabMoreDetails.Controls.Add(Me.lblPriority)
        Me.TabMoreDetails.Controls.Add(Me.lblReferredby)
        Me.TabMoreDetails.Controls.Add(Me.lblPromoNo)
        Me.TabMoreDetails.Controls.Add(Me.lblRemarks)
        Me.TabMoreDetails.Controls.Add(Me.txtName)
        Me.TabMoreDetails.Controls.Add(Me.txtWebsite)
        Me.TabMoreDetails.Controls.Add(Me.txtEmailId)
        Me.TabMoreDetails.Controls.Add(Me.txtMobileNo)
        Me.TabMoreDetails.Controls.Add(Me.txtTelNo)
        Me.TabMoreDetails.Controls.Add(Me.txtAddress)
        Me.TabMoreDetails.Controls.Add(Me.txtMore_ContactPerson)
        Me.TabMoreDetails.Controls.Add(Me.txtEnquiryNo)
        Me.TabMoreDetails.Controls.Add(Me.lblCustType)
        Me.TabMoreDetails.Controls.Add(Me.lblWebsite)
        Me.TabMoreDetails.Controls.Add(Me.Label1)
        Me.TabMoreDetails.Controls.Add(Me.lblMobile)
        Me.TabMoreDetails.Controls.Add(Me.Label2)
        Me.TabMoreDetails.Controls.Add(Me.Label3)
        Me.TabMoreDetails.Controls.Add(Me.Label4)
        Me.TabMoreDetails.Controls.Add(Me.Label5)
        Me.TabMoreDetails.Controls.Add(Me.lblEnqTime)
        Me.TabMoreDetails.Controls.Add(Me.lblEnqDate)
        Me.TabMoreDetails.Controls.Add(Me.lblEnquiryNo)
        Me.TabMoreDetails.Location = New System.Drawing.Point(4, 22)
        Me.TabMoreDetails.Name = "TabMoreDetails"
        Me.TabMoreDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabMoreDetails.Size = New System.Drawing.Size(846, 453)
        Me.TabMoreDetails.TabIndex = 1
        Me.TabMoreDetails.Text = "More Details"
        '
        'dtpClosureDate1
        '
        Me.dtpClosureDate1.Checked = False
        Me.dtpClosureDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpClosureDate1.Location = New System.Drawing.Point(873, 293)
        Me.dtpClosureDate1.Name = "dtpClosureDate1"
        Me.dtpClosureDate1.ShowCheckBox = True
        Me.dtpClosureDate1.Size = New System.Drawing.Size(88, 21)
        Me.dtpClosureDate1.TabIndex = 64
        Me.dtpClosureDate1.Visible = False
        '
        'lblClosureDate
        '
        Me.lblClosureDate.AutoSize = True
        Me.lblClosureDate.ForeColor = System.Drawing.Color.Black
        Me.lblClosureDate.Location = New System.Drawing.Point(414, 305)
        Me.lblClosureDate.Name = "lblClosureDate"
        Me.lblClosureDate.Size = New System.Drawing.Size(82, 13)
        Me.lblClosureDate.TabIndex = 63
        Me.lblClosureDate.Text = "T. Closure Date"
        Me.lblClosureDate.Visible = False
        '
        'txtEnqTime
        '
        Me.txtEnqTime.BackColor = System.Drawing.Color.White
        Me.txtEnqTime.ForeColor = System.Drawing.Color.Black
        Me.txtEnqTime.Location = New System.Drawing.Point(423, 20)
        Me.txtEnqTime.Name = "txtEnqTime"
        Me.txtEnqTime.ReadOnly = True
        Me.txtEnqTime.Size = New System.Drawing.Size(77, 21)
        Me.txtEnqTime.TabIndex = 11
        '
        'txtEnqDate
        '
        Me.txtEnqDate.BackColor = System.Drawing.Color.White
        Me.txtEnqDate.ForeColor = System.Drawing.Color.Black
        Me.txtEnqDate.Location = New System.Drawing.Point(253, 18)
        Me.txtEnqDate.Name = "txtEnqDate"
        Me.txtEnqDate.ReadOnly = True
        Me.txtEnqDate.Size = New System.Drawing.Size(77, 21)
        Me.txtEnqDate.TabIndex = 2
        '
        'txtCustomerType
        '
        Me.txtCustomerType.BackColor = System.Drawing.Color.White
        Me.txtCustomerType.ForeColor = System.Drawing.Color.Black
        Me.txtCustomerType.Location = New System.Drawing.Point(111, 299)
        Me.txtCustomerType.Name = "txtCustomerType"
        Me.txtCustomerType.ReadOnly = True
        Me.txtCustomerType.Size = New System.Drawing.Size(219, 21)
        Me.txtCustomerType.TabIndex = 10
        '
        'txtPromoNo
        '
        Me.txtPromoNo.ForeColor = System.Drawing.Color.Black
        Me.txtPromoNo.Location = New System.Drawing.Point(423, 326)
        Me.txtPromoNo.Name = "txtPromoNo"
        Me.txtPromoNo.ReadOnly = True
        Me.txtPromoNo.Size = New System.Drawing.Size(88, 21)
        Me.txtPromoNo.TabIndex = 59
        Me.txtPromoNo.Visible = False
        '
        'txtPriority
        '
        Me.txtPriority.BackColor = System.Drawing.Color.White
        Me.txtPriority.ForeColor = System.Drawing.Color.Black
        Me.txtPriority.Location = New System.Drawing.Point(423, 86)
        Me.txtPriority.Name = "txtPriority"
        Me.txtPriority.ReadOnly = True
        Me.txtPriority.Size = New System.Drawing.Size(183, 21)
        Me.txtPriority.TabIndex = 13
        '
        'txtSource
        '
        Me.txtSource.BackColor = System.Drawing.Color.White
        Me.txtSource.ForeColor = System.Drawing.Color.Black
        Me.txtSource.Location = New System.Drawing.Point(422, 60)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.ReadOnly = True
        Me.txtSource.Size = New System.Drawing.Size(183, 21)
        Me.txtSource.TabIndex = 12
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(422, 144)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarks.Size = New System.Drawing.Size(183, 120)
        Me.txtRemarks.TabIndex = 15
        '
        'txtAttendedBy
        '
        Me.txtAttendedBy.BackColor = System.Drawing.Color.White
        Me.txtAttendedBy.ForeColor = System.Drawing.Color.Black
        Me.txtAttendedBy.Location = New System.Drawing.Point(422, 270)
        Me.txtAttendedBy.Name = "txtAttendedBy"
        Me.txtAttendedBy.ReadOnly = True
        Me.txtAttendedBy.Size = New System.Drawing.Size(183, 21)
        Me.txtAttendedBy.TabIndex = 16
        '
        'txtReferredBy
        '
        Me.txtReferredBy.BackColor = System.Drawing.Color.White
        Me.txtReferredBy.ForeColor = System.Drawing.Color.Black
        Me.txtReferredBy.Location = New System.Drawing.Point(422, 115)
        Me.txtReferredBy.Name = "txtReferredBy"
        Me.txtReferredBy.ReadOnly = True
        Me.txtReferredBy.Size = New System.Drawing.Size(183, 21)
        Me.txtReferredBy.TabIndex = 14
        '
        'lblAttendedBy
        '
        Me.lblAttendedBy.AutoSize = True
        Me.lblAttendedBy.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendedBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendedBy.ForeColor = System.Drawing.Color.Black
        Me.lblAttendedBy.Location = New System.Drawing.Point(352, 275)
        Me.lblAttendedBy.Name = "lblAttendedBy"
        Me.lblAttendedBy.Size = New System.Drawing.Size(67, 13)
        Me.lblAttendedBy.TabIndex = 48
        Me.lblAttendedBy.Text = "Attended By"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.ForeColor = System.Drawing.Color.Black
        Me.lblSource.Location = New System.Drawing.Point(352, 63)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(40, 13)
        Me.lblSource.TabIndex = 47
        Me.lblSource.Text = "Source"
        '
        'lblPriority
        '
        Me.lblPriority.AutoSize = True
        Me.lblPriority.BackColor = System.Drawing.Color.Transparent
        Me.lblPriority.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.ForeColor = System.Drawing.Color.Black
        Me.lblPriority.Location = New System.Drawing.Point(352, 89)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 49
        Me.lblPriority.Text = "Priority"
        '
        'lblReferredby
        '
        Me.lblReferredby.AutoSize = True
        Me.lblReferredby.BackColor = System.Drawing.Color.Transparent
        Me.lblReferredby.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferredby.ForeColor = System.Drawing.Color.Black
        Me.lblReferredby.Location = New System.Drawing.Point(352, 118)
        Me.lblReferredby.Name = "lblReferredby"
        Me.lblReferredby.Size = New System.Drawing.Size(65, 13)
        Me.lblReferredby.TabIndex = 51
        Me.lblReferredby.Text = "Referred By"
        '
        'lblPromoNo
        '
        Me.lblPromoNo.AutoSize = True
        Me.lblPromoNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPromoNo.ForeColor = System.Drawing.Color.Black
        Me.lblPromoNo.Location = New System.Drawing.Point(352, 329)
        Me.lblPromoNo.Name = "lblPromoNo"
        Me.lblPromoNo.Size = New System.Drawing.Size(57, 13)
        Me.lblPromoNo.TabIndex = 52
        Me.lblPromoNo.Text = "Promo No."
        Me.lblPromoNo.Visible = False
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Location = New System.Drawing.Point(352, 155)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 53
        Me.lblRemarks.Text = "Remarks"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(111, 60)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(219, 21)
        Me.txtName.TabIndex = 3
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.ForeColor = System.Drawing.Color.Black
        Me.txtWebsite.Location = New System.Drawing.Point(111, 270)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.ReadOnly = True
        Me.txtWebsite.Size = New System.Drawing.Size(219, 21)
        Me.txtWebsite.TabIndex = 9
        '
        'txtEmailId
        '
        Me.txtEmailId.BackColor = System.Drawing.Color.White
        Me.txtEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtEmailId.Location = New System.Drawing.Point(111, 243)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.ReadOnly = True
        Me.txtEmailId.Size = New System.Drawing.Size(219, 21)
        Me.txtEmailId.TabIndex = 8
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtMobileNo.Location = New System.Drawing.Point(111, 217)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(219, 21)
        Me.txtMobileNo.TabIndex = 7
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.White
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.Location = New System.Drawing.Point(111, 190)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.ReadOnly = True
        Me.txtTelNo.Size = New System.Drawing.Size(219, 21)
        Me.txtTelNo.TabIndex = 6
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(111, 115)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(219, 67)
        Me.txtAddress.TabIndex = 5
        '
        'txtMore_ContactPerson
        '
        Me.txtMore_ContactPerson.BackColor = System.Drawing.Color.White
        Me.txtMore_ContactPerson.ForeColor = System.Drawing.Color.Black
        Me.txtMore_ContactPerson.Location = New System.Drawing.Point(111, 88)
        Me.txtMore_ContactPerson.Name = "txtMore_ContactPerson"
        Me.txtMore_ContactPerson.ReadOnly = True
        Me.txtMore_ContactPerson.Size = New System.Drawing.Size(219, 21)
        Me.txtMore_ContactPerson.TabIndex = 4
        '
        'txtEnquiryNo
        '
        Me.txtEnquiryNo.BackColor = System.Drawing.Color.White
        Me.txtEnquiryNo.ForeColor = System.Drawing.Color.Black
        Me.txtEnquiryNo.Location = New System.Drawing.Point(111, 17)
        Me.txtEnquiryNo.Name = "txtEnquiryNo"
        Me.txtEnquiryNo.ReadOnly = True
        Me.txtEnquiryNo.Size = New System.Drawing.Size(77, 21)
        Me.txtEnquiryNo.TabIndex = 1
        '
        'lblCustType
        '
        Me.lblCustType.AutoSize = True
        Me.lblCustType.BackColor = System.Drawing.Color.Transparent
        Me.lblCustType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustType.ForeColor = System.Drawing.Color.Black
        Me.lblCustType.Location = New System.Drawing.Point(24, 299)
        Me.lblCustType.Name = "lblCustType"
        Me.lblCustType.Size = New System.Drawing.Size(77, 13)
        Me.lblCustType.TabIndex = 34
        Me.lblCustType.Text = "CustomerType"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.BackColor = System.Drawing.Color.Transparent
        Me.lblWebsite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.ForeColor = System.Drawing.Color.Black
        Me.lblWebsite.Location = New System.Drawing.Point(24, 273)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(46, 13)
        Me.lblWebsite.TabIndex = 33
        Me.lblWebsite.Text = "Website"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(25, 247)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Email ID"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.BackColor = System.Drawing.Color.Transparent
        Me.lblMobile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.ForeColor = System.Drawing.Color.Black
        Me.lblMobile.Location = New System.Drawing.Point(24, 220)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(57, 13)
        Me.lblMobile.TabIndex = 31
        Me.lblMobile.Text = "Mobile No."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(24, 193)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 13)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Telephone No."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(24, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(46, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(24, 91)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(81, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Contact Person"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(24, 63)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Name"
        '
        'lblEnqTime
        '
        Me.lblEnqTime.AutoSize = True
        Me.lblEnqTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqTime.ForeColor = System.Drawing.Color.Black
        Me.lblEnqTime.Location = New System.Drawing.Point(352, 21)
        Me.lblEnqTime.Name = "lblEnqTime"
        Me.lblEnqTime.Size = New System.Drawing.Size(29, 13)
        Me.lblEnqTime.TabIndex = 26
        Me.lblEnqTime.Text = "Time"
        '
        'lblEnqDate
        '
        Me.lblEnqDate.AutoSize = True
        Me.lblEnqDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqDate.ForeColor = System.Drawing.Color.Black
        Me.lblEnqDate.Location = New System.Drawing.Point(201, 20)
        Me.lblEnqDate.Name = "lblEnqDate"
        Me.lblEnqDate.Size = New System.Drawing.Size(30, 13)
        Me.lblEnqDate.TabIndex = 25
        Me.lblEnqDate.Text = "Date"
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.ForeColor = System.Drawing.Color.Black
        Me.lblEnquiryNo.Location = New System.Drawing.Point(24, 20)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(59, 13)
        Me.lblEnquiryNo.TabIndex = 24
        Me.lblEnquiryNo.Text = "Enquiry No"
        '
        'TabProducts
        '
        Me.TabProducts.BackColor = System.Drawing.Color.White
        Me.TabProducts.Controls.Add(Me.txtAmount)
        Me.TabProducts.Controls.Add(Me.Label29)
        Me.TabProducts.Controls.Add(Me.grdProductDetails)
        Me.TabProducts.Controls.Add(Me.Label30)
        Me.TabProducts.Location = New System.Drawing.Point(4, 22)
        Me.TabProducts.Name = "TabProducts"
        Me.TabProducts.Size = New System.Drawing.Size(846, 453)
        Me.TabProducts.TabIndex = 3
        Me.TabProducts.Text = "Products"
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.White
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.Location = New System.Drawing.Point(314, 267)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(104, 21)
        Me.txtAmount.TabIndex = 70
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(277, 270)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(31, 13)
        Me.Label29.TabIndex = 71
        Me.Label29.Text = "Total"
        '
        'grdProductDetails
        '
        Me.grdProductDetails.AllowUserToAddRows = False
        Me.grdProductDetails.AllowUserToDeleteRows = False
        Me.grdProductDetails.AllowUserToOrderColumns = True
        Me.grdProductDetails.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.grdProductDetails.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductDetails.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdProductDetails.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProductDetails.ColumnHeadersHeight = 20
        Me.grdProductDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdProductDetails.EnableHeadersVisualStyles = False
        Me.grdProductDetails.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdProductDetails.Location = New System.Drawing.Point(28, 38)
        Me.grdProductDetails.MultiSelect = False
        Me.grdProductDetails.Name = "grdProductDetails"
        Me.grdProductDetails.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdProductDetails.RowHeadersVisible = False
        Me.grdProductDetails.RowHeadersWidth = 15
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.grdProductDetails.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdProductDetails.RowTemplate.Height = 18
        Me.grdProductDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductDetails.Size = New System.Drawing.Size(390, 223)
        Me.grdProductDetails.TabIndex = 69
        Me.grdProductDetails.TabStop = False
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(27, 23)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(343, 18)
        Me.Label30.TabIndex = 68
        Me.Label30.Text = "Product Details"
        '
        'TabFupDetails
        '
        Me.TabFupDetails.BackColor = System.Drawing.Color.White
        Me.TabFupDetails.Controls.Add(Me.txtStatus)
        Me.TabFupDetails.Controls.Add(Me.ultraSearchGrpBox)
        Me.TabFupDetails.Controls.Add(Me.Label31)
        Me.TabFupDetails.Controls.Add(Me.grpboxNextFollowupDetails)
        Me.TabFupDetails.Controls.Add(Me.txtRegion)
        Me.TabFupDetails.Controls.Add(Me.Label24)
        Me.TabFupDetails.Controls.Add(Me.txtMobile)
        Me.TabFupDetails.Controls.Add(Me.Label25)
        Me.TabFupDetails.Controls.Add(Me.Label7)
        Me.TabFupDetails.Controls.Add(Me.lstProdEnquiry)
        Me.TabFupDetails.Controls.Add(Me.grdFollowUp)
        Me.TabFupDetails.Controls.Add(Me.lblProEnquiryFor)
        Me.TabFupDetails.Controls.Add(Me.txtEnqContact)
        Me.TabFupDetails.Controls.Add(Me.txtEnqEmailid)
        Me.TabFupDetails.Controls.Add(Me.txtEnqTeleNo)
        Me.TabFupDetails.Controls.Add(Me.txtEnqName)
        Me.TabFupDetails.Controls.Add(Me.lblEmailId)
        Me.TabFupDetails.Controls.Add(Me.lblTelephone)
        Me.TabFupDetails.Controls.Add(Me.lblContactPerson)
        Me.TabFupDetails.Controls.Add(Me.lblName)
        Me.TabFupDetails.Location = New System.Drawing.Point(4, 22)
        Me.TabFupDetails.Name = "TabFupDetails"
        Me.TabFupDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFupDetails.Size = New System.Drawing.Size(846, 453)
        Me.TabFupDetails.TabIndex = 0
        Me.TabFupDetails.Text = "Follow Up Details"
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.White
        Me.txtStatus.ForeColor = System.Drawing.Color.Black
        Me.txtStatus.Location = New System.Drawing.Point(120, 319)
        Me.txtStatus.MaxLength = 50
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(200, 21)
        Me.txtStatus.TabIndex = 68
        '
        'ultraSearchGrpBox
        '
        enqAppearance.BackColor = System.Drawing.Color.LightSteelBlue
        enqAppearance.BackColor2 = System.Drawing.Color.White
        enqAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.ultraSearchGrpBox.ContentAreaAppearance = enqAppearance
        Me.ultraSearchGrpBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.ultraSearchGrpBox.Expanded = False
        Me.ultraSearchGrpBox.ExpandedSize = New System.Drawing.Size(270, 352)
        enqappearance1.BackColor = System.Drawing.Color.LightSteelBlue
        enqappearance1.BackColor2 = System.Drawing.Color.White
        enqappearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.ultraSearchGrpBox.HeaderCollapsedAppearance = enqappearance1
        enqappearance2.BackColor = System.Drawing.Color.LightSteelBlue
        enqappearance2.BackColor2 = System.Drawing.Color.White
        enqappearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Circular
        Me.ultraSearchGrpBox.HeaderExpandedAppearance = enqappearance2
        Me.ultraSearchGrpBox.Location = New System.Drawing.Point(347, 292)
        Me.ultraSearchGrpBox.Name = "ultraSearchGrpBox"
        Me.ultraSearchGrpBox.Size = New System.Drawing.Size(270, 21)
        Me.ultraSearchGrpBox.TabIndex = 30
        Me.ultraSearchGrpBox.Text = "Search"
        Me.ultraSearchGrpBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label23)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label22)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label21)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label20)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label19)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label18)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label17)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSRegion)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSCustomerType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSWebsite)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSEmail)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSMobileNo)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSTelephone)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSAddress)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSContactPerson)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSName)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label16)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label8)
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(264, 330)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel1.Visible = False
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(186, 267)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 19
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(100, 267)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 18
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(18, 243)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 17
        Me.Label23.Text = "Region"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(18, 212)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 16
        Me.Label22.Text = "Customer Type"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Location = New System.Drawing.Point(18, 184)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(47, 13)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = "WebSite"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Location = New System.Drawing.Point(18, 154)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Email ID"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(18, 127)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(57, 13)
        Me.Label19.TabIndex = 13
        Me.Label19.Text = "Mobile No."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(18, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Telephone"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(18, 73)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 13)
        Me.Label17.TabIndex = 11
        Me.Label17.Text = "Address"
        '
        'cboSRegion
        '
        Me.cboSRegion.FormattingEnabled = True
        Me.cboSRegion.Location = New System.Drawing.Point(100, 235)
        Me.cboSRegion.Name = "cboSRegion"
        Me.cboSRegion.Size = New System.Drawing.Size(161, 21)
        Me.cboSRegion.TabIndex = 10
        '
        'cboSCustomerType
        '
        Me.cboSCustomerType.FormattingEnabled = True
        Me.cboSCustomerType.Location = New System.Drawing.Point(100, 204)
        Me.cboSCustomerType.Name = "cboSCustomerType"
        Me.cboSCustomerType.Size = New System.Drawing.Size(161, 21)
        Me.cboSCustomerType.TabIndex = 9
        '
        'txtSWebsite
        '
        Me.txtSWebsite.Location = New System.Drawing.Point(100, 177)
        Me.txtSWebsite.MaxLength = 50
        Me.txtSWebsite.Name = "txtSWebsite"
        Me.txtSWebsite.Size = New System.Drawing.Size(161, 21)
        Me.txtSWebsite.TabIndex = 8
        '
        'txtSEmail
        '
        Me.txtSEmail.Location = New System.Drawing.Point(100, 147)
        Me.txtSEmail.MaxLength = 50
        Me.txtSEmail.Name = "txtSEmail"
        Me.txtSEmail.Size = New System.Drawing.Size(161, 21)
        Me.txtSEmail.TabIndex = 7
        '
        'txtSMobileNo
        '
        Me.txtSMobileNo.Location = New System.Drawing.Point(100, 120)
        Me.txtSMobileNo.MaxLength = 50
        Me.txtSMobileNo.Name = "txtSMobileNo"
        Me.txtSMobileNo.Size = New System.Drawing.Size(161, 21)
        Me.txtSMobileNo.TabIndex = 6
        '
        'txtSTelephone
        '
        Me.txtSTelephone.Location = New System.Drawing.Point(100, 93)
        Me.txtSTelephone.MaxLength = 50
        Me.txtSTelephone.Name = "txtSTelephone"
        Me.txtSTelephone.Size = New System.Drawing.Size(161, 21)
        Me.txtSTelephone.TabIndex = 5
        '
        'txtSAddress
        '
        Me.txtSAddress.Location = New System.Drawing.Point(100, 66)
        Me.txtSAddress.MaxLength = 255
        Me.txtSAddress.Name = "txtSAddress"
        Me.txtSAddress.Size = New System.Drawing.Size(161, 21)
        Me.txtSAddress.TabIndex = 4
        '
        'txtSContactPerson
        '
        Me.txtSContactPerson.Location = New System.Drawing.Point(100, 39)
        Me.txtSContactPerson.MaxLength = 50
        Me.txtSContactPerson.Name = "txtSContactPerson"
        Me.txtSContactPerson.Size = New System.Drawing.Size(161, 21)
        Me.txtSContactPerson.TabIndex = 3
        '
        'txtSName
        '
        Me.txtSName.Location = New System.Drawing.Point(100, 12)
        Me.txtSName.MaxLength = 100
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(161, 21)
        Me.txtSName.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(18, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(81, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Contact Person"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(18, 19)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Name"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(16, 322)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 69
        Me.Label31.Text = "Status"
        '
        'grpboxNextFollowupDetails
        '
        Me.grpboxNextFollowupDetails.Controls.Add(Me.txtNextFollowupTime)
        Me.grpboxNextFollowupDetails.Controls.Add(Me.txtNextFollowupRemarks)
        Me.grpboxNextFollowupDetails.Controls.Add(Me.txtNextFollowupDate)
        Me.grpboxNextFollowupDetails.Controls.Add(Me.Label26)
        Me.grpboxNextFollowupDetails.Controls.Add(Me.Label27)
        Me.grpboxNextFollowupDetails.Controls.Add(Me.Label28)
        Me.grpboxNextFollowupDetails.Location = New System.Drawing.Point(327, 176)
        Me.grpboxNextFollowupDetails.Name = "grpboxNextFollowupDetails"
        Me.grpboxNextFollowupDetails.Size = New System.Drawing.Size(496, 102)
        Me.grpboxNextFollowupDetails.TabIndex = 67
        Me.grpboxNextFollowupDetails.TabStop = False
        Me.grpboxNextFollowupDetails.Text = "Next Followup Details"
        '
        'txtNextFollowupTime
        '
        Me.txtNextFollowupTime.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupTime.ForeColor = System.Drawing.Color.Black
        Me.txtNextFollowupTime.Location = New System.Drawing.Point(68, 53)
        Me.txtNextFollowupTime.MaxLength = 50
        Me.txtNextFollowupTime.Name = "txtNextFollowupTime"
        Me.txtNextFollowupTime.ReadOnly = True
        Me.txtNextFollowupTime.Size = New System.Drawing.Size(113, 21)
        Me.txtNextFollowupTime.TabIndex = 63
        '
        'txtNextFollowupRemarks
        '
        Me.txtNextFollowupRemarks.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(244, 24)
        Me.txtNextFollowupRemarks.MaxLength = 50
        Me.txtNextFollowupRemarks.Multiline = True
        Me.txtNextFollowupRemarks.Name = "txtNextFollowupRemarks"
        Me.txtNextFollowupRemarks.ReadOnly = True
        Me.txtNextFollowupRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNextFollowupRemarks.Size = New System.Drawing.Size(202, 72)
        Me.txtNextFollowupRemarks.TabIndex = 62
        '
        'txtNextFollowupDate
        '
        Me.txtNextFollowupDate.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupDate.ForeColor = System.Drawing.Color.Black
        Me.txtNextFollowupDate.Location = New System.Drawing.Point(68, 24)
        Me.txtNextFollowupDate.MaxLength = 50
        Me.txtNextFollowupDate.Name = "txtNextFollowupDate"
        Me.txtNextFollowupDate.ReadOnly = True
        Me.txtNextFollowupDate.Size = New System.Drawing.Size(113, 21)
        Me.txtNextFollowupDate.TabIndex = 59
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(17, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 13)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Time"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(191, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 13)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "Remarks"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(17, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(33, 13)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = " Date"
        '
        'txtRegion
        '
        Me.txtRegion.BackColor = System.Drawing.Color.White
        Me.txtRegion.ForeColor = System.Drawing.Color.Black
        Me.txtRegion.Location = New System.Drawing.Point(118, 138)
        Me.txtRegion.MaxLength = 50
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.ReadOnly = True
        Me.txtRegion.Size = New System.Drawing.Size(200, 21)
        Me.txtRegion.TabIndex = 65
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(16, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(40, 13)
        Me.Label24.TabIndex = 66
        Me.Label24.Text = "Region"
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.White
        Me.txtMobile.ForeColor = System.Drawing.Color.Black
        Me.txtMobile.Location = New System.Drawing.Point(118, 110)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(200, 21)
        Me.txtMobile.TabIndex = 63
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(17, 114)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(57, 13)
        Me.Label25.TabIndex = 64
        Me.Label25.Text = "Mobile No."
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(324, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(479, 16)
        Me.Label7.TabIndex = 40
        Me.Label7.Text = "Followup Details"
        '
        'lstProdEnquiry
        '
        Me.lstProdEnquiry.BackColor = System.Drawing.Color.White
        Me.lstProdEnquiry.ForeColor = System.Drawing.Color.Black
        Me.lstProdEnquiry.FormattingEnabled = True
        Me.lstProdEnquiry.Location = New System.Drawing.Point(120, 192)
        Me.lstProdEnquiry.Name = "lstProdEnquiry"
        Me.lstProdEnquiry.ScrollAlwaysVisible = True
        Me.lstProdEnquiry.Size = New System.Drawing.Size(200, 121)
        Me.lstProdEnquiry.TabIndex = 6
        '
        'grdFollowUp
        '
        Me.grdFollowUp.AllowUserToAddRows = False
        Me.grdFollowUp.AllowUserToDeleteRows = False
        Me.grdFollowUp.AllowUserToOrderColumns = True
        Me.grdFollowUp.AllowUserToResizeColumns = False
        Me.grdFollowUp.AllowUserToResizeRows = False
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        Me.grdFollowUp.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdFollowUp.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowUp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdFollowUp.ColumnHeadersHeight = 20
        Me.grdFollowUp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdFollowUp.EnableHeadersVisualStyles = False
        Me.grdFollowUp.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdFollowUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdFollowUp.Location = New System.Drawing.Point(326, 30)
        Me.grdFollowUp.MultiSelect = False
        Me.grdFollowUp.Name = "grdFollowUp"
        Me.grdFollowUp.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowUp.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdFollowUp.RowHeadersVisible = False
        Me.grdFollowUp.RowHeadersWidth = 15
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.grdFollowUp.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdFollowUp.RowTemplate.Height = 18
        Me.grdFollowUp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowUp.Size = New System.Drawing.Size(495, 135)
        Me.grdFollowUp.TabIndex = 32
        '
        'lblProEnquiryFor
        '
        Me.lblProEnquiryFor.AutoSize = True
        Me.lblProEnquiryFor.BackColor = System.Drawing.Color.Transparent
        Me.lblProEnquiryFor.ForeColor = System.Drawing.Color.Black
        Me.lblProEnquiryFor.Location = New System.Drawing.Point(16, 192)
        Me.lblProEnquiryFor.Name = "lblProEnquiryFor"
        Me.lblProEnquiryFor.Size = New System.Drawing.Size(102, 13)
        Me.lblProEnquiryFor.TabIndex = 31
        Me.lblProEnquiryFor.Text = "Product Enquiry For"
        '
        'txtEnqContact
        '
        Me.txtEnqContact.BackColor = System.Drawing.Color.White
        Me.txtEnqContact.ForeColor = System.Drawing.Color.Black
        Me.txtEnqContact.Location = New System.Drawing.Point(118, 56)
        Me.txtEnqContact.MaxLength = 50
        Me.txtEnqContact.Name = "txtEnqContact"
        Me.txtEnqContact.ReadOnly = True
        Me.txtEnqContact.Size = New System.Drawing.Size(200, 21)
        Me.txtEnqContact.TabIndex = 2
        '
        'txtEnqEmailid
        '
        Me.txtEnqEmailid.BackColor = System.Drawing.Color.White
        Me.txtEnqEmailid.ForeColor = System.Drawing.Color.Black
        Me.txtEnqEmailid.Location = New System.Drawing.Point(119, 165)
        Me.txtEnqEmailid.MaxLength = 50
        Me.txtEnqEmailid.Name = "txtEnqEmailid"
        Me.txtEnqEmailid.ReadOnly = True
        Me.txtEnqEmailid.Size = New System.Drawing.Size(200, 21)
        Me.txtEnqEmailid.TabIndex = 5
        '
        'txtEnqTeleNo
        '
        Me.txtEnqTeleNo.BackColor = System.Drawing.Color.White
        Me.txtEnqTeleNo.ForeColor = System.Drawing.Color.Black
        Me.txtEnqTeleNo.Location = New System.Drawing.Point(118, 83)
        Me.txtEnqTeleNo.MaxLength = 25
        Me.txtEnqTeleNo.Name = "txtEnqTeleNo"
        Me.txtEnqTeleNo.ReadOnly = True
        Me.txtEnqTeleNo.Size = New System.Drawing.Size(200, 21)
        Me.txtEnqTeleNo.TabIndex = 4
        '
        'txtEnqName
        '
        Me.txtEnqName.BackColor = System.Drawing.Color.White
        Me.txtEnqName.ForeColor = System.Drawing.Color.Black
        Me.txtEnqName.Location = New System.Drawing.Point(118, 30)
        Me.txtEnqName.MaxLength = 50
        Me.txtEnqName.Name = "txtEnqName"
        Me.txtEnqName.ReadOnly = True
        Me.txtEnqName.Size = New System.Drawing.Size(200, 21)
        Me.txtEnqName.TabIndex = 1
        '
        'lblEmailId
        '
        Me.lblEmailId.AutoSize = True
        Me.lblEmailId.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailId.ForeColor = System.Drawing.Color.Black
        Me.lblEmailId.Location = New System.Drawing.Point(16, 169)
        Me.lblEmailId.Name = "lblEmailId"
        Me.lblEmailId.Size = New System.Drawing.Size(45, 13)
        Me.lblEmailId.TabIndex = 22
        Me.lblEmailId.Text = "Email ID"
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephone.ForeColor = System.Drawing.Color.Black
        Me.lblTelephone.Location = New System.Drawing.Point(16, 86)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(57, 13)
        Me.lblTelephone.TabIndex = 21
        Me.lblTelephone.Text = "Telephone"
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.BackColor = System.Drawing.Color.Transparent
        Me.lblContactPerson.ForeColor = System.Drawing.Color.Black
        Me.lblContactPerson.Location = New System.Drawing.Point(16, 61)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPerson.TabIndex = 19
        Me.lblContactPerson.Text = "Contact Person"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(16, 34)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(34, 13)
        Me.lblName.TabIndex = 18
        Me.lblName.Text = "Name"
        '
        'TabAttachment
        '
        Me.TabAttachment.BackColor = System.Drawing.Color.White
        Me.TabAttachment.Controls.Add(Me.btnViewFile)
        Me.TabAttachment.Controls.Add(Me.grdAttachment)
        Me.TabAttachment.Controls.Add(Me.Label39)
        Me.TabAttachment.Location = New System.Drawing.Point(4, 22)
        Me.TabAttachment.Name = "TabAttachment"
        Me.TabAttachment.Size = New System.Drawing.Size(846, 453)
        Me.TabAttachment.TabIndex = 2
        Me.TabAttachment.Text = "Attachment"
        '
        'btnViewFile
        '
        Me.btnViewFile.Location = New System.Drawing.Point(527, 29)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(75, 23)
        Me.btnViewFile.TabIndex = 3
        Me.btnViewFile.Text = "View File"
        Me.btnViewFile.UseVisualStyleBackColor = True
        '
        'grdAttachment
        '
        Me.grdAttachment.AllowUserToAddRows = False
        Me.grdAttachment.AllowUserToDeleteRows = False
        Me.grdAttachment.AllowUserToResizeRows = False
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        Me.grdAttachment.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdAttachment.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.EnableHeadersVisualStyles = False
        Me.grdAttachment.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdAttachment.Location = New System.Drawing.Point(20, 29)
        Me.grdAttachment.MultiSelect = False
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.ReadOnly = True
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdAttachment.RowHeadersVisible = False
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.White
        Me.grdAttachment.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.grdAttachment.RowTemplate.Height = 18
        Me.grdAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttachment.Size = New System.Drawing.Size(501, 234)
        Me.grdAttachment.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(18, 12)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(343, 18)
        Me.Label39.TabIndex = 69
        Me.Label39.Text = "Attachment Details"
        '
        'TabLink
        '
        Me.TabLink.BackColor = System.Drawing.Color.White
        Me.TabLink.Controls.Add(Me.bntViewLinkfile)
        Me.TabLink.Controls.Add(Me.grdFollowupLink)
        Me.TabLink.Controls.Add(Me.Label40)
        Me.TabLink.Location = New System.Drawing.Point(4, 22)
        Me.TabLink.Name = "TabLink"
        Me.TabLink.Size = New System.Drawing.Size(846, 453)
        Me.TabLink.TabIndex = 4
        Me.TabLink.Text = "Link"
        '
        'bntViewLinkfile
        '
        Me.bntViewLinkfile.Location = New System.Drawing.Point(526, 29)
        Me.bntViewLinkfile.Name = "bntViewLinkfile"
        Me.bntViewLinkfile.Size = New System.Drawing.Size(75, 23)
        Me.bntViewLinkfile.TabIndex = 6
        Me.bntViewLinkfile.Text = "View File"
        Me.bntViewLinkfile.UseVisualStyleBackColor = True
        '
        'grdFollowupLink
        '
        Me.grdFollowupLink.AllowUserToAddRows = False
        Me.grdFollowupLink.AllowUserToDeleteRows = False
        Me.grdFollowupLink.AllowUserToResizeRows = False
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.White
        Me.grdFollowupLink.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdFollowupLink.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdFollowupLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFollowupLink.EnableHeadersVisualStyles = False
        Me.grdFollowupLink.GridColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grdFollowupLink.Location = New System.Drawing.Point(19, 29)
        Me.grdFollowupLink.MultiSelect = False
        Me.grdFollowupLink.Name = "grdFollowupLink"
        Me.grdFollowupLink.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupLink.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdFollowupLink.RowHeadersVisible = False
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.grdFollowupLink.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.grdFollowupLink.RowTemplate.Height = 18
        Me.grdFollowupLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowupLink.Size = New System.Drawing.Size(501, 234)
        Me.grdFollowupLink.TabIndex = 5
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(16, 12)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(343, 18)
        Me.Label40.TabIndex = 70
        Me.Label40.Text = "Link Details"
        '
        'TabStatus
        '
        Me.TabStatus.BackColor = System.Drawing.Color.White
        Me.TabStatus.Controls.Add(Me.lblstatusRemarks)
        Me.TabStatus.Controls.Add(Me.Label42)
        Me.TabStatus.Controls.Add(Me.Label41)
        Me.TabStatus.Controls.Add(Me.txtStatusDate)
        Me.TabStatus.Controls.Add(Me.txtReason)
        Me.TabStatus.Controls.Add(Me.txtOstatus)
        Me.TabStatus.Controls.Add(Me.grdOrderProduct)
        Me.TabStatus.Controls.Add(Me.Label38)
        Me.TabStatus.Controls.Add(Me.txtIncentive)
        Me.TabStatus.Controls.Add(Me.txtTotalAmt)
        Me.TabStatus.Controls.Add(Me.txtBankName)
        Me.TabStatus.Controls.Add(Me.txtAmountPaid)
        Me.TabStatus.Controls.Add(Me.grpPayment)
        Me.TabStatus.Controls.Add(Me.txtStatusRemarks)
        Me.TabStatus.Controls.Add(Me.lblReason)
        Me.TabStatus.Controls.Add(Me.lblStatus)
        Me.TabStatus.Controls.Add(Me.lblDateStatus)
        Me.TabStatus.Location = New System.Drawing.Point(4, 22)
        Me.TabStatus.Name = "TabStatus"
        Me.TabStatus.Size = New System.Drawing.Size(846, 453)
        Me.TabStatus.TabIndex = 5
        Me.TabStatus.Text = "Status"
        '
        'lblstatusRemarks
        '
        Me.lblstatusRemarks.AutoSize = True
        Me.lblstatusRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblstatusRemarks.Location = New System.Drawing.Point(37, 97)
        Me.lblstatusRemarks.Name = "lblstatusRemarks"
        Me.lblstatusRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblstatusRemarks.TabIndex = 141
        Me.lblstatusRemarks.Text = "Remarks"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(529, 300)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 13)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "Incentive"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(529, 274)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 13)
        Me.Label41.TabIndex = 139
        Me.Label41.Text = "Total Amount"
        '
        'txtStatusDate
        '
        Me.txtStatusDate.BackColor = System.Drawing.Color.White
        Me.txtStatusDate.ForeColor = System.Drawing.Color.Black
        Me.txtStatusDate.Location = New System.Drawing.Point(112, 17)
        Me.txtStatusDate.MaxLength = 50
        Me.txtStatusDate.Name = "txtStatusDate"
        Me.txtStatusDate.ReadOnly = True
        Me.txtStatusDate.Size = New System.Drawing.Size(180, 21)
        Me.txtStatusDate.TabIndex = 138
        '
        'txtReason
        '
        Me.txtReason.BackColor = System.Drawing.Color.White
        Me.txtReason.ForeColor = System.Drawing.Color.Black
        Me.txtReason.Location = New System.Drawing.Point(112, 69)
        Me.txtReason.MaxLength = 50
        Me.txtReason.Name = "txtReason"
        Me.txtReason.ReadOnly = True
        Me.txtReason.Size = New System.Drawing.Size(180, 21)
        Me.txtReason.TabIndex = 137
        '
        'txtOstatus
        '
        Me.txtOstatus.BackColor = System.Drawing.Color.White
        Me.txtOstatus.ForeColor = System.Drawing.Color.Black
        Me.txtOstatus.Location = New System.Drawing.Point(112, 43)
        Me.txtOstatus.MaxLength = 50
        Me.txtOstatus.Name = "txtOstatus"
        Me.txtOstatus.ReadOnly = True
        Me.txtOstatus.Size = New System.Drawing.Size(180, 21)
        Me.txtOstatus.TabIndex = 127
        '
        'grdOrderProduct
        '
        Me.grdOrderProduct.AllowUserToAddRows = False
        Me.grdOrderProduct.AllowUserToDeleteRows = False
        Me.grdOrderProduct.AllowUserToOrderColumns = True
        Me.grdOrderProduct.AllowUserToResizeRows = False
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.White
        Me.grdOrderProduct.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.grdOrderProduct.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.grdOrderProduct.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrderProduct.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdOrderProduct.ColumnHeadersHeight = 20
        Me.grdOrderProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdOrderProduct.EnableHeadersVisualStyles = False
        Me.grdOrderProduct.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdOrderProduct.Location = New System.Drawing.Point(316, 40)
        Me.grdOrderProduct.MultiSelect = False
        Me.grdOrderProduct.Name = "grdOrderProduct"
        Me.grdOrderProduct.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrderProduct.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.grdOrderProduct.RowHeadersVisible = False
        Me.grdOrderProduct.RowHeadersWidth = 15
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.White
        Me.grdOrderProduct.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.grdOrderProduct.RowTemplate.Height = 18
        Me.grdOrderProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderProduct.Size = New System.Drawing.Size(390, 223)
        Me.grdOrderProduct.TabIndex = 135
        Me.grdOrderProduct.TabStop = False
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(315, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(343, 18)
        Me.Label38.TabIndex = 134
        Me.Label38.Text = "Product Details"
        '
        'txtIncentive
        '
        Me.txtIncentive.BackColor = System.Drawing.Color.White
        Me.txtIncentive.ForeColor = System.Drawing.Color.Black
        Me.txtIncentive.Location = New System.Drawing.Point(602, 292)
        Me.txtIncentive.MaxLength = 10
        Me.txtIncentive.Name = "txtIncentive"
        Me.txtIncentive.ReadOnly = True
        Me.txtIncentive.Size = New System.Drawing.Size(104, 21)
        Me.txtIncentive.TabIndex = 133
        Me.txtIncentive.Text = "0"
        Me.txtIncentive.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalAmt
        '
        Me.txtTotalAmt.BackColor = System.Drawing.Color.White
        Me.txtTotalAmt.ForeColor = System.Drawing.Color.Black
        Me.txtTotalAmt.Location = New System.Drawing.Point(602, 268)
        Me.txtTotalAmt.Name = "txtTotalAmt"
        Me.txtTotalAmt.ReadOnly = True
        Me.txtTotalAmt.Size = New System.Drawing.Size(104, 21)
        Me.txtTotalAmt.TabIndex = 136
        Me.txtTotalAmt.Text = "0"
        Me.txtTotalAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBankName
        '
        Me.txtBankName.BackColor = System.Drawing.Color.White
        Me.txtBankName.ForeColor = System.Drawing.Color.Black
        Me.txtBankName.Location = New System.Drawing.Point(112, 217)
        Me.txtBankName.MaxLength = 50
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.ReadOnly = True
        Me.txtBankName.Size = New System.Drawing.Size(180, 21)
        Me.txtBankName.TabIndex = 125
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.BackColor = System.Drawing.Color.White
        Me.txtAmountPaid.ForeColor = System.Drawing.Color.Black
        Me.txtAmountPaid.Location = New System.Drawing.Point(112, 269)
        Me.txtAmountPaid.MaxLength = 10
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.ReadOnly = True
        Me.txtAmountPaid.Size = New System.Drawing.Size(180, 21)
        Me.txtAmountPaid.TabIndex = 126
        '
        'grpPayment
        '
        Me.grpPayment.Controls.Add(Me.txtPaymentdate)
        Me.grpPayment.Controls.Add(Me.txtPaymentType)
        Me.grpPayment.Controls.Add(Me.txtChequeNo)
        Me.grpPayment.Controls.Add(Me.txtPaymentRemarks)
        Me.grpPayment.Controls.Add(Me.Label37)
        Me.grpPayment.Controls.Add(Me.Label34)
        Me.grpPayment.Controls.Add(Me.Label33)
        Me.grpPayment.Controls.Add(Me.Label32)
        Me.grpPayment.Controls.Add(Me.Label36)
        Me.grpPayment.Controls.Add(Me.Label35)
        Me.grpPayment.Location = New System.Drawing.Point(28, 170)
        Me.grpPayment.Name = "grpPayment"
        Me.grpPayment.Size = New System.Drawing.Size(282, 234)
        Me.grpPayment.TabIndex = 132
        Me.grpPayment.TabStop = False
        Me.grpPayment.Text = "Payment"
        '
        'txtPaymentdate
        '
        Me.txtPaymentdate.BackColor = System.Drawing.Color.White
        Me.txtPaymentdate.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentdate.Location = New System.Drawing.Point(84, 126)
        Me.txtPaymentdate.MaxLength = 50
        Me.txtPaymentdate.Name = "txtPaymentdate"
        Me.txtPaymentdate.ReadOnly = True
        Me.txtPaymentdate.Size = New System.Drawing.Size(180, 21)
        Me.txtPaymentdate.TabIndex = 139
        '
        'txtPaymentType
        '
        Me.txtPaymentType.BackColor = System.Drawing.Color.White
        Me.txtPaymentType.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentType.Location = New System.Drawing.Point(84, 20)
        Me.txtPaymentType.MaxLength = 50
        Me.txtPaymentType.Name = "txtPaymentType"
        Me.txtPaymentType.ReadOnly = True
        Me.txtPaymentType.Size = New System.Drawing.Size(180, 21)
        Me.txtPaymentType.TabIndex = 138
        '
        'txtChequeNo
        '
        Me.txtChequeNo.BackColor = System.Drawing.Color.White
        Me.txtChequeNo.ForeColor = System.Drawing.Color.Black
        Me.txtChequeNo.Location = New System.Drawing.Point(84, 73)
        Me.txtChequeNo.MaxLength = 50
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.ReadOnly = True
        Me.txtChequeNo.Size = New System.Drawing.Size(180, 21)
        Me.txtChequeNo.TabIndex = 0
        '
        'txtPaymentRemarks
        '
        Me.txtPaymentRemarks.BackColor = System.Drawing.Color.White
        Me.txtPaymentRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentRemarks.Location = New System.Drawing.Point(84, 153)
        Me.txtPaymentRemarks.MaxLength = 50
        Me.txtPaymentRemarks.Multiline = True
        Me.txtPaymentRemarks.Name = "txtPaymentRemarks"
        Me.txtPaymentRemarks.ReadOnly = True
        Me.txtPaymentRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPaymentRemarks.Size = New System.Drawing.Size(180, 71)
        Me.txtPaymentRemarks.TabIndex = 0
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(7, 156)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 13)
        Me.Label37.TabIndex = 125
        Me.Label37.Text = "Remarks"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(7, 131)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(75, 13)
        Me.Label34.TabIndex = 126
        Me.Label34.Text = "Payment Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(7, 78)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(64, 13)
        Me.Label33.TabIndex = 130
        Me.Label33.Text = "Cheque No."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(7, 104)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 131
        Me.Label32.Text = "Amount"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(7, 22)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 13)
        Me.Label36.TabIndex = 128
        Me.Label36.Text = "Payment Type"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(6, 51)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 129
        Me.Label35.Text = "Bank Name"
        '
        'txtStatusRemarks
        '
        Me.txtStatusRemarks.BackColor = System.Drawing.Color.White
        Me.txtStatusRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtStatusRemarks.Location = New System.Drawing.Point(112, 94)
        Me.txtStatusRemarks.MaxLength = 100
        Me.txtStatusRemarks.Multiline = True
        Me.txtStatusRemarks.Name = "txtStatusRemarks"
        Me.txtStatusRemarks.ReadOnly = True
        Me.txtStatusRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatusRemarks.Size = New System.Drawing.Size(180, 78)
        Me.txtStatusRemarks.TabIndex = 22
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.BackColor = System.Drawing.Color.Transparent
        Me.lblReason.Location = New System.Drawing.Point(37, 74)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(43, 13)
        Me.lblReason.TabIndex = 25
        Me.lblReason.Text = "Reason"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Location = New System.Drawing.Point(37, 48)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(41, 13)
        Me.lblStatus.TabIndex = 24
        Me.lblStatus.Text = "Status "
        '
        'lblDateStatus
        '
        Me.lblDateStatus.AutoSize = True
        Me.lblDateStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblDateStatus.Location = New System.Drawing.Point(37, 23)
        Me.lblDateStatus.Name = "lblDateStatus"
        Me.lblDateStatus.Size = New System.Drawing.Size(30, 13)
        Me.lblDateStatus.TabIndex = 23
        Me.lblDateStatus.Text = "Date"
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Size = New System.Drawing.Size(886, 36)
        Me.TlStrip.TabIndex = 73
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = Global.SalesTracker.My.Resources.Resources.close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 33)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'frmAssignEnquiryMoreDetail
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(804, 540)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.TabEnquiry)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAssignEnquiryMoreDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enquiry Detail"
        Me.TabEnquiry.ResumeLayout(False)
        Me.TabMoreDetails.ResumeLayout(False)
        Me.TabMoreDetails.PerformLayout()
        Me.TabProducts.ResumeLayout(False)
        Me.TabProducts.PerformLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFupDetails.ResumeLayout(False)
        Me.TabFupDetails.PerformLayout()
        CType(Me.ultraSearchGrpBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraSearchGrpBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.grpboxNextFollowupDetails.ResumeLayout(False)
        Me.grpboxNextFollowupDetails.PerformLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabAttachment.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabLink.ResumeLayout(False)
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabStatus.ResumeLayout(False)
        Me.TabStatus.PerformLayout()
        CType(Me.grdOrderProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpPayment.ResumeLayout(False)
        Me.grpPayment.PerformLayout()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
