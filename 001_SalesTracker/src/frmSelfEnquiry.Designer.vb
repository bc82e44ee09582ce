<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelfEnquiry
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.grdSelfEnquiry = New System.Windows.Forms.DataGridView()
        Me.TabSelfEnquiry = New System.Windows.Forms.TabControl()
        Me.TabContactDetails = New System.Windows.Forms.TabPage()
        Me.lblCusname = New System.Windows.Forms.Label()
        Me.lblAddress = New System.Windows.Forms.Label()
        Me.cboRegion = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.btnCustOpen = New System.Windows.Forms.Button()
        Me.cboCustType = New System.Windows.Forms.ComboBox()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.txtEmailId = New System.Windows.Forms.TextBox()
        Me.txtMobileNo = New System.Windows.Forms.TextBox()
        Me.txtTelNo = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtContactPerson = New System.Windows.Forms.TextBox()
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox()
        Me.dtpEnqDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpEnqTime = New System.Windows.Forms.DateTimePicker()
        Me.lblCustType = New System.Windows.Forms.Label()
        Me.lblWebsite = New System.Windows.Forms.Label()
        Me.lblEmailId = New System.Windows.Forms.Label()
        Me.lblMobile = New System.Windows.Forms.Label()
        Me.lblTelephone = New System.Windows.Forms.Label()
        Me.lblContactPerson = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblEnqTime = New System.Windows.Forms.Label()
        Me.lblEnqDate = New System.Windows.Forms.Label()
        Me.lblEnquiryNo = New System.Windows.Forms.Label()
        Me.TabEnquiryDetails = New System.Windows.Forms.TabPage()
        Me.cboPromoNo = New System.Windows.Forms.ComboBox()
        Me.cboSource = New System.Windows.Forms.ComboBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.cboPriority = New System.Windows.Forms.ComboBox()
        Me.lblPromoNo = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.lblReferredby = New System.Windows.Forms.Label()
        Me.txtAttendedBy = New System.Windows.Forms.TextBox()
        Me.txtReferredBy = New System.Windows.Forms.TextBox()
        Me.lblPriority = New System.Windows.Forms.Label()
        Me.lblAttendedBy = New System.Windows.Forms.Label()
        Me.lblSource = New System.Windows.Forms.Label()
        Me.TabProductDetials = New System.Windows.Forms.TabPage()
        Me.lblProductDetails = New System.Windows.Forms.Label()
        Me.btnProdDelete = New System.Windows.Forms.Button()
        Me.btnProdEdit = New System.Windows.Forms.Button()
        Me.btnProdAdd = New System.Windows.Forms.Button()
        Me.grdProductDetail = New System.Windows.Forms.DataGridView()
        Me.TabFollowUpDetails = New System.Windows.Forms.TabPage()
        Me.grpNextFollowupDetails = New System.Windows.Forms.GroupBox()
        Me.lblNextFupRemarks = New System.Windows.Forms.Label()
        Me.lblNextFupTime = New System.Windows.Forms.Label()
        Me.lblNextfupDate = New System.Windows.Forms.Label()
        Me.txtNextFupRemarks = New System.Windows.Forms.TextBox()
        Me.dtpNextFupTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpNextFupDate = New System.Windows.Forms.DateTimePicker()
        Me.grpFollowupDetails = New System.Windows.Forms.GroupBox()
        Me.lblfupRemarks = New System.Windows.Forms.Label()
        Me.lblFuptype = New System.Windows.Forms.Label()
        Me.lblFupTime = New System.Windows.Forms.Label()
        Me.lblFupDate = New System.Windows.Forms.Label()
        Me.txtFupRemarks = New System.Windows.Forms.TextBox()
        Me.cboFupType = New System.Windows.Forms.ComboBox()
        Me.dtpFupTime = New System.Windows.Forms.DateTimePicker()
        Me.dtpFupDate = New System.Windows.Forms.DateTimePicker()
        Me.ErrSelfEnquiry = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cboName = New System.Windows.Forms.ComboBox()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.lblSelfEnquiry = New System.Windows.Forms.Label()
        Me.ToolStrip.SuspendLayout()
        CType(Me.grdSelfEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabSelfEnquiry.SuspendLayout()
        Me.TabContactDetails.SuspendLayout()
        Me.TabEnquiryDetails.SuspendLayout()
        Me.TabProductDetials.SuspendLayout()
        CType(Me.grdProductDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabFollowUpDetails.SuspendLayout()
        Me.grpNextFollowupDetails.SuspendLayout()
        Me.grpFollowupDetails.SuspendLayout()
        CType(Me.ErrSelfEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator7, Me.btnClose})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1023, 25)
        Me.ToolStrip.TabIndex = 22
        Me.ToolStrip.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(23, 22)
        Me.btnNew.Text = "New"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.Text = "Save"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "Delete"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'btnClose
        '
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(23, 22)
        Me.btnClose.Text = "Close"
        '
        'grdSelfEnquiry
        '
        Me.grdSelfEnquiry.AllowUserToAddRows = False
        Me.grdSelfEnquiry.AllowUserToDeleteRows = False
        Me.grdSelfEnquiry.AllowUserToOrderColumns = True
        Me.grdSelfEnquiry.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.grdSelfEnquiry.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSelfEnquiry.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSelfEnquiry.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSelfEnquiry.ColumnHeadersHeight = 20
        Me.grdSelfEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdSelfEnquiry.EnableHeadersVisualStyles = False
        Me.grdSelfEnquiry.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdSelfEnquiry.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdSelfEnquiry.Location = New System.Drawing.Point(33, 57)
        Me.grdSelfEnquiry.Name = "grdSelfEnquiry"
        Me.grdSelfEnquiry.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.InactiveCaptionText
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSelfEnquiry.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSelfEnquiry.RowHeadersVisible = False
        Me.grdSelfEnquiry.RowHeadersWidth = 15
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
        Me.grdSelfEnquiry.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdSelfEnquiry.RowTemplate.Height = 18
        Me.grdSelfEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSelfEnquiry.Size = New System.Drawing.Size(801, 223)
        Me.grdSelfEnquiry.TabIndex = 26
        Me.grdSelfEnquiry.TabStop = False
        '
        'TabSelfEnquiry
        '
        Me.TabSelfEnquiry.Controls.Add(Me.TabContactDetails)
        Me.TabSelfEnquiry.Controls.Add(Me.TabEnquiryDetails)
        Me.TabSelfEnquiry.Controls.Add(Me.TabProductDetials)
        Me.TabSelfEnquiry.Controls.Add(Me.TabFollowUpDetails)
        Me.TabSelfEnquiry.Location = New System.Drawing.Point(32, 292)
        Me.TabSelfEnquiry.Name = "TabSelfEnquiry"
        Me.TabSelfEnquiry.SelectedIndex = 0
        Me.TabSelfEnquiry.Size = New System.Drawing.Size(991, 437)
        Me.TabSelfEnquiry.TabIndex = 27
        '
        'TabContactDetails
        '
        Me.TabContactDetails.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabContactDetails.Controls.Add(Me.lblCusname)
        Me.TabContactDetails.Controls.Add(Me.lblAddress)
        Me.TabContactDetails.Controls.Add(Me.cboRegion)
        Me.TabContactDetails.Controls.Add(Me.Label19)
        Me.TabContactDetails.Controls.Add(Me.txtAmount)
        Me.TabContactDetails.Controls.Add(Me.Label20)
        Me.TabContactDetails.Controls.Add(Me.txtName)
        Me.TabContactDetails.Controls.Add(Me.btnCustOpen)
        Me.TabContactDetails.Controls.Add(Me.cboCustType)
        Me.TabContactDetails.Controls.Add(Me.txtWebsite)
        Me.TabContactDetails.Controls.Add(Me.txtEmailId)
        Me.TabContactDetails.Controls.Add(Me.txtMobileNo)
        Me.TabContactDetails.Controls.Add(Me.txtTelNo)
        Me.TabContactDetails.Controls.Add(Me.txtAddress)
        Me.TabContactDetails.Controls.Add(Me.txtContactPerson)
        Me.TabContactDetails.Controls.Add(Me.txtEnquiryNo)
        Me.TabContactDetails.Controls.Add(Me.dtpEnqDate)
        Me.TabContactDetails.Controls.Add(Me.dtpEnqTime)
        Me.TabContactDetails.Controls.Add(Me.lblCustType)
        Me.TabContactDetails.Controls.Add(Me.lblWebsite)
        Me.TabContactDetails.Controls.Add(Me.lblEmailId)
        Me.TabContactDetails.Controls.Add(Me.lblMobile)
        Me.TabContactDetails.Controls.Add(Me.lblTelephone)
        Me.TabContactDetails.Controls.Add(Me.lblContactPerson)
        Me.TabContactDetails.Controls.Add(Me.lblName)
        Me.TabContactDetails.Controls.Add(Me.lblEnqTime)
        Me.TabContactDetails.Controls.Add(Me.lblEnqDate)
        Me.TabContactDetails.Controls.Add(Me.lblEnquiryNo)
        Me.TabContactDetails.Location = New System.Drawing.Point(4, 22)
        Me.TabContactDetails.Name = "TabContactDetails"
        Me.TabContactDetails.Size = New System.Drawing.Size(983, 411)
        Me.TabContactDetails.TabIndex = 2
        Me.TabContactDetails.Text = "Contact Details"
        '
        'lblCusname
        '
        Me.lblCusname.BackColor = System.Drawing.Color.Transparent
        Me.lblCusname.Location = New System.Drawing.Point(107, 47)
        Me.lblCusname.Name = "lblCusname"
        Me.lblCusname.Size = New System.Drawing.Size(219, 19)
        Me.lblCusname.TabIndex = 122
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(23, 131)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(46, 13)
        Me.lblAddress.TabIndex = 100
        Me.lblAddress.Text = "Address"
        '
        'cboRegion
        '
        Me.cboRegion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRegion.FormattingEnabled = True
        Me.cboRegion.Location = New System.Drawing.Point(107, 378)
        Me.cboRegion.Name = "cboRegion"
        Me.cboRegion.Size = New System.Drawing.Size(219, 21)
        Me.cboRegion.TabIndex = 121
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(23, 381)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 120
        Me.Label19.Text = "Region"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(107, 349)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(219, 21)
        Me.txtAmount.TabIndex = 119
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(23, 354)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 118
        Me.Label20.Text = "Amount"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(107, 70)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(219, 21)
        Me.txtName.TabIndex = 117
        '
        'btnCustOpen
        '
        Me.btnCustOpen.Location = New System.Drawing.Point(332, 74)
        Me.btnCustOpen.Name = "btnCustOpen"
        Me.btnCustOpen.Size = New System.Drawing.Size(55, 23)
        Me.btnCustOpen.TabIndex = 116
        Me.btnCustOpen.Text = "...."
        Me.btnCustOpen.UseVisualStyleBackColor = True
        '
        'cboCustType
        '
        Me.cboCustType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCustType.FormattingEnabled = True
        Me.cboCustType.Location = New System.Drawing.Point(107, 318)
        Me.cboCustType.Name = "cboCustType"
        Me.cboCustType.Size = New System.Drawing.Size(219, 21)
        Me.cboCustType.TabIndex = 115
        '
        'txtWebsite
        '
        Me.txtWebsite.Location = New System.Drawing.Point(107, 287)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(219, 21)
        Me.txtWebsite.TabIndex = 114
        '
        'txtEmailId
        '
        Me.txtEmailId.Location = New System.Drawing.Point(107, 258)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.Size = New System.Drawing.Size(219, 21)
        Me.txtEmailId.TabIndex = 113
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Location = New System.Drawing.Point(107, 230)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(219, 21)
        Me.txtMobileNo.TabIndex = 112
        '
        'txtTelNo
        '
        Me.txtTelNo.Location = New System.Drawing.Point(107, 202)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(219, 21)
        Me.txtTelNo.TabIndex = 111
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(107, 127)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(219, 67)
        Me.txtAddress.TabIndex = 110
        '
        'txtContactPerson
        '
        Me.txtContactPerson.Location = New System.Drawing.Point(107, 98)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.Size = New System.Drawing.Size(219, 21)
        Me.txtContactPerson.TabIndex = 109
        '
        'txtEnquiryNo
        '
        Me.txtEnquiryNo.Location = New System.Drawing.Point(107, 19)
        Me.txtEnquiryNo.Name = "txtEnquiryNo"
        Me.txtEnquiryNo.Size = New System.Drawing.Size(77, 21)
        Me.txtEnquiryNo.TabIndex = 108
        '
        'dtpEnqDate
        '
        Me.dtpEnqDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnqDate.Location = New System.Drawing.Point(233, 19)
        Me.dtpEnqDate.Name = "dtpEnqDate"
        Me.dtpEnqDate.Size = New System.Drawing.Size(93, 21)
        Me.dtpEnqDate.TabIndex = 107
        '
        'dtpEnqTime
        '
        Me.dtpEnqTime.CustomFormat = "HH:mm"
        Me.dtpEnqTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEnqTime.Location = New System.Drawing.Point(383, 19)
        Me.dtpEnqTime.Name = "dtpEnqTime"
        Me.dtpEnqTime.ShowUpDown = True
        Me.dtpEnqTime.Size = New System.Drawing.Size(67, 21)
        Me.dtpEnqTime.TabIndex = 106
        '
        'lblCustType
        '
        Me.lblCustType.AutoSize = True
        Me.lblCustType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustType.Location = New System.Drawing.Point(20, 323)
        Me.lblCustType.Name = "lblCustType"
        Me.lblCustType.Size = New System.Drawing.Size(77, 13)
        Me.lblCustType.TabIndex = 105
        Me.lblCustType.Text = "CustomerType"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.Location = New System.Drawing.Point(20, 294)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(46, 13)
        Me.lblWebsite.TabIndex = 104
        Me.lblWebsite.Text = "Website"
        '
        'lblEmailId
        '
        Me.lblEmailId.AutoSize = True
        Me.lblEmailId.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailId.Location = New System.Drawing.Point(21, 263)
        Me.lblEmailId.Name = "lblEmailId"
        Me.lblEmailId.Size = New System.Drawing.Size(44, 13)
        Me.lblEmailId.TabIndex = 103
        Me.lblEmailId.Text = "Email Id"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.Location = New System.Drawing.Point(20, 234)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(57, 13)
        Me.lblMobile.TabIndex = 102
        Me.lblMobile.Text = "Mobile No."
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephone.Location = New System.Drawing.Point(20, 207)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(77, 13)
        Me.lblTelephone.TabIndex = 101
        Me.lblTelephone.Text = "Telephone No."
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPerson.Location = New System.Drawing.Point(20, 104)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(81, 13)
        Me.lblContactPerson.TabIndex = 99
        Me.lblContactPerson.Text = "Contact Person"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(20, 76)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(34, 13)
        Me.lblName.TabIndex = 98
        Me.lblName.Text = "Name"
        '
        'lblEnqTime
        '
        Me.lblEnqTime.AutoSize = True
        Me.lblEnqTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqTime.Location = New System.Drawing.Point(348, 23)
        Me.lblEnqTime.Name = "lblEnqTime"
        Me.lblEnqTime.Size = New System.Drawing.Size(29, 13)
        Me.lblEnqTime.TabIndex = 97
        Me.lblEnqTime.Text = "Time"
        '
        'lblEnqDate
        '
        Me.lblEnqDate.AutoSize = True
        Me.lblEnqDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqDate.Location = New System.Drawing.Point(197, 22)
        Me.lblEnqDate.Name = "lblEnqDate"
        Me.lblEnqDate.Size = New System.Drawing.Size(30, 13)
        Me.lblEnqDate.TabIndex = 96
        Me.lblEnqDate.Text = "Date"
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.Location = New System.Drawing.Point(20, 22)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(59, 13)
        Me.lblEnquiryNo.TabIndex = 95
        Me.lblEnquiryNo.Text = "Enquiry No"
        '
        'TabEnquiryDetails
        '
        Me.TabEnquiryDetails.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabEnquiryDetails.Controls.Add(Me.cboPromoNo)
        Me.TabEnquiryDetails.Controls.Add(Me.cboSource)
        Me.TabEnquiryDetails.Controls.Add(Me.lblRemarks)
        Me.TabEnquiryDetails.Controls.Add(Me.cboPriority)
        Me.TabEnquiryDetails.Controls.Add(Me.lblPromoNo)
        Me.TabEnquiryDetails.Controls.Add(Me.txtRemarks)
        Me.TabEnquiryDetails.Controls.Add(Me.lblReferredby)
        Me.TabEnquiryDetails.Controls.Add(Me.txtAttendedBy)
        Me.TabEnquiryDetails.Controls.Add(Me.txtReferredBy)
        Me.TabEnquiryDetails.Controls.Add(Me.lblPriority)
        Me.TabEnquiryDetails.Controls.Add(Me.lblAttendedBy)
        Me.TabEnquiryDetails.Controls.Add(Me.lblSource)
        Me.TabEnquiryDetails.Location = New System.Drawing.Point(4, 22)
        Me.TabEnquiryDetails.Name = "TabEnquiryDetails"
        Me.TabEnquiryDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEnquiryDetails.Size = New System.Drawing.Size(983, 411)
        Me.TabEnquiryDetails.TabIndex = 0
        Me.TabEnquiryDetails.Text = "Enquiry Details"
        '
        'cboPromoNo
        '
        Me.cboPromoNo.FormattingEnabled = True
        Me.cboPromoNo.Location = New System.Drawing.Point(318, 65)
        Me.cboPromoNo.Name = "cboPromoNo"
        Me.cboPromoNo.Size = New System.Drawing.Size(180, 21)
        Me.cboPromoNo.TabIndex = 38
        '
        'cboSource
        '
        Me.cboSource.FormattingEnabled = True
        Me.cboSource.Location = New System.Drawing.Point(67, 27)
        Me.cboSource.Name = "cboSource"
        Me.cboSource.Size = New System.Drawing.Size(164, 21)
        Me.cboSource.TabIndex = 37
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(18, 106)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 32
        Me.lblRemarks.Text = "Remarks"
        '
        'cboPriority
        '
        Me.cboPriority.FormattingEnabled = True
        Me.cboPriority.Location = New System.Drawing.Point(68, 64)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(164, 21)
        Me.cboPriority.TabIndex = 36
        '
        'lblPromoNo
        '
        Me.lblPromoNo.AutoSize = True
        Me.lblPromoNo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPromoNo.Location = New System.Drawing.Point(255, 68)
        Me.lblPromoNo.Name = "lblPromoNo"
        Me.lblPromoNo.Size = New System.Drawing.Size(57, 13)
        Me.lblPromoNo.TabIndex = 31
        Me.lblPromoNo.Text = "Promo No."
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(67, 103)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(165, 120)
        Me.txtRemarks.TabIndex = 35
        '
        'lblReferredby
        '
        Me.lblReferredby.AutoSize = True
        Me.lblReferredby.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferredby.Location = New System.Drawing.Point(247, 30)
        Me.lblReferredby.Name = "lblReferredby"
        Me.lblReferredby.Size = New System.Drawing.Size(65, 13)
        Me.lblReferredby.TabIndex = 30
        Me.lblReferredby.Text = "Referred By"
        '
        'txtAttendedBy
        '
        Me.txtAttendedBy.Location = New System.Drawing.Point(318, 106)
        Me.txtAttendedBy.Name = "txtAttendedBy"
        Me.txtAttendedBy.Size = New System.Drawing.Size(180, 21)
        Me.txtAttendedBy.TabIndex = 34
        '
        'txtReferredBy
        '
        Me.txtReferredBy.Location = New System.Drawing.Point(318, 26)
        Me.txtReferredBy.Name = "txtReferredBy"
        Me.txtReferredBy.Size = New System.Drawing.Size(180, 21)
        Me.txtReferredBy.TabIndex = 33
        '
        'lblPriority
        '
        Me.lblPriority.AutoSize = True
        Me.lblPriority.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.Location = New System.Drawing.Point(21, 67)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(41, 13)
        Me.lblPriority.TabIndex = 28
        Me.lblPriority.Text = "Priority"
        '
        'lblAttendedBy
        '
        Me.lblAttendedBy.AutoSize = True
        Me.lblAttendedBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendedBy.Location = New System.Drawing.Point(248, 109)
        Me.lblAttendedBy.Name = "lblAttendedBy"
        Me.lblAttendedBy.Size = New System.Drawing.Size(64, 13)
        Me.lblAttendedBy.TabIndex = 26
        Me.lblAttendedBy.Text = "AttendedBy"
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.Location = New System.Drawing.Point(21, 30)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(40, 13)
        Me.lblSource.TabIndex = 27
        Me.lblSource.Text = "Source"
        '
        'TabProductDetials
        '
        Me.TabProductDetials.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabProductDetials.Controls.Add(Me.lblProductDetails)
        Me.TabProductDetials.Controls.Add(Me.btnProdDelete)
        Me.TabProductDetials.Controls.Add(Me.btnProdEdit)
        Me.TabProductDetials.Controls.Add(Me.btnProdAdd)
        Me.TabProductDetials.Controls.Add(Me.grdProductDetail)
        Me.TabProductDetials.Location = New System.Drawing.Point(4, 22)
        Me.TabProductDetials.Name = "TabProductDetials"
        Me.TabProductDetials.Size = New System.Drawing.Size(983, 411)
        Me.TabProductDetials.TabIndex = 3
        Me.TabProductDetials.Text = "Product Detials"
        '
        'lblProductDetails
        '
        Me.lblProductDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblProductDetails.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductDetails.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblProductDetails.Location = New System.Drawing.Point(20, 30)
        Me.lblProductDetails.Name = "lblProductDetails"
        Me.lblProductDetails.Size = New System.Drawing.Size(462, 18)
        Me.lblProductDetails.TabIndex = 38
        Me.lblProductDetails.Text = "Product List"
        '
        'btnProdDelete
        '
        Me.btnProdDelete.Location = New System.Drawing.Point(499, 107)
        Me.btnProdDelete.Name = "btnProdDelete"
        Me.btnProdDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnProdDelete.TabIndex = 7
        Me.btnProdDelete.Text = "Delete"
        Me.btnProdDelete.UseVisualStyleBackColor = True
        '
        'btnProdEdit
        '
        Me.btnProdEdit.Location = New System.Drawing.Point(499, 78)
        Me.btnProdEdit.Name = "btnProdEdit"
        Me.btnProdEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnProdEdit.TabIndex = 6
        Me.btnProdEdit.Text = "Edit"
        Me.btnProdEdit.UseVisualStyleBackColor = True
        '
        'btnProdAdd
        '
        Me.btnProdAdd.Location = New System.Drawing.Point(499, 49)
        Me.btnProdAdd.Name = "btnProdAdd"
        Me.btnProdAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnProdAdd.TabIndex = 5
        Me.btnProdAdd.Text = "Add"
        Me.btnProdAdd.UseVisualStyleBackColor = True
        '
        'grdProductDetail
        '
        Me.grdProductDetail.AllowUserToAddRows = False
        Me.grdProductDetail.AllowUserToDeleteRows = False
        Me.grdProductDetail.AllowUserToOrderColumns = True
        Me.grdProductDetail.AllowUserToResizeColumns = False
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.RoyalBlue
        Me.grdProductDetail.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdProductDetail.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdProductDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.grdProductDetail.EnableHeadersVisualStyles = False
        Me.grdProductDetail.GridColor = System.Drawing.Color.LightSteelBlue
        Me.grdProductDetail.Location = New System.Drawing.Point(20, 50)
        Me.grdProductDetail.MultiSelect = False
        Me.grdProductDetail.Name = "grdProductDetail"
        Me.grdProductDetail.ReadOnly = True
        Me.grdProductDetail.RowHeadersVisible = False
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.grdProductDetail.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdProductDetail.RowTemplate.Height = 18
        Me.grdProductDetail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductDetail.Size = New System.Drawing.Size(462, 231)
        Me.grdProductDetail.TabIndex = 4
        Me.grdProductDetail.TabStop = False
        '
        'TabFollowUpDetails
        '
        Me.TabFollowUpDetails.BackColor = System.Drawing.Color.LightSteelBlue
        Me.TabFollowUpDetails.Controls.Add(Me.grpNextFollowupDetails)
        Me.TabFollowUpDetails.Controls.Add(Me.grpFollowupDetails)
        Me.TabFollowUpDetails.Location = New System.Drawing.Point(4, 22)
        Me.TabFollowUpDetails.Name = "TabFollowUpDetails"
        Me.TabFollowUpDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.TabFollowUpDetails.Size = New System.Drawing.Size(983, 411)
        Me.TabFollowUpDetails.TabIndex = 1
        Me.TabFollowUpDetails.Text = "Follow-Up Details"
        '
        'grpNextFollowupDetails
        '
        Me.grpNextFollowupDetails.Controls.Add(Me.lblNextFupRemarks)
        Me.grpNextFollowupDetails.Controls.Add(Me.lblNextFupTime)
        Me.grpNextFollowupDetails.Controls.Add(Me.lblNextfupDate)
        Me.grpNextFollowupDetails.Controls.Add(Me.txtNextFupRemarks)
        Me.grpNextFollowupDetails.Controls.Add(Me.dtpNextFupTime)
        Me.grpNextFollowupDetails.Controls.Add(Me.dtpNextFupDate)
        Me.grpNextFollowupDetails.Location = New System.Drawing.Point(524, 30)
        Me.grpNextFollowupDetails.Name = "grpNextFollowupDetails"
        Me.grpNextFollowupDetails.Size = New System.Drawing.Size(436, 341)
        Me.grpNextFollowupDetails.TabIndex = 3
        Me.grpNextFollowupDetails.TabStop = False
        Me.grpNextFollowupDetails.Text = "Next Follow Up Details"
        '
        'lblNextFupRemarks
        '
        Me.lblNextFupRemarks.AutoSize = True
        Me.lblNextFupRemarks.Location = New System.Drawing.Point(19, 118)
        Me.lblNextFupRemarks.Name = "lblNextFupRemarks"
        Me.lblNextFupRemarks.Size = New System.Drawing.Size(123, 13)
        Me.lblNextFupRemarks.TabIndex = 7
        Me.lblNextFupRemarks.Text = "Next Follow Up Remarks"
        '
        'lblNextFupTime
        '
        Me.lblNextFupTime.AutoSize = True
        Me.lblNextFupTime.Location = New System.Drawing.Point(19, 69)
        Me.lblNextFupTime.Name = "lblNextFupTime"
        Me.lblNextFupTime.Size = New System.Drawing.Size(104, 13)
        Me.lblNextFupTime.TabIndex = 6
        Me.lblNextFupTime.Text = "Next Follow Up Time"
        '
        'lblNextfupDate
        '
        Me.lblNextfupDate.AutoSize = True
        Me.lblNextfupDate.Location = New System.Drawing.Point(19, 38)
        Me.lblNextfupDate.Name = "lblNextfupDate"
        Me.lblNextfupDate.Size = New System.Drawing.Size(105, 13)
        Me.lblNextfupDate.TabIndex = 5
        Me.lblNextfupDate.Text = "Next Follow Up Date"
        '
        'txtNextFupRemarks
        '
        Me.txtNextFupRemarks.Location = New System.Drawing.Point(148, 115)
        Me.txtNextFupRemarks.Multiline = True
        Me.txtNextFupRemarks.Name = "txtNextFupRemarks"
        Me.txtNextFupRemarks.Size = New System.Drawing.Size(253, 170)
        Me.txtNextFupRemarks.TabIndex = 4
        '
        'dtpNextFupTime
        '
        Me.dtpNextFupTime.CustomFormat = "HH:mm"
        Me.dtpNextFupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextFupTime.Location = New System.Drawing.Point(148, 61)
        Me.dtpNextFupTime.Name = "dtpNextFupTime"
        Me.dtpNextFupTime.ShowUpDown = True
        Me.dtpNextFupTime.Size = New System.Drawing.Size(94, 21)
        Me.dtpNextFupTime.TabIndex = 1
        '
        'dtpNextFupDate
        '
        Me.dtpNextFupDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextFupDate.Location = New System.Drawing.Point(148, 34)
        Me.dtpNextFupDate.Name = "dtpNextFupDate"
        Me.dtpNextFupDate.Size = New System.Drawing.Size(94, 21)
        Me.dtpNextFupDate.TabIndex = 0
        '
        'grpFollowupDetails
        '
        Me.grpFollowupDetails.Controls.Add(Me.lblfupRemarks)
        Me.grpFollowupDetails.Controls.Add(Me.lblFuptype)
        Me.grpFollowupDetails.Controls.Add(Me.lblFupTime)
        Me.grpFollowupDetails.Controls.Add(Me.lblFupDate)
        Me.grpFollowupDetails.Controls.Add(Me.txtFupRemarks)
        Me.grpFollowupDetails.Controls.Add(Me.cboFupType)
        Me.grpFollowupDetails.Controls.Add(Me.dtpFupTime)
        Me.grpFollowupDetails.Controls.Add(Me.dtpFupDate)
        Me.grpFollowupDetails.Location = New System.Drawing.Point(23, 30)
        Me.grpFollowupDetails.Name = "grpFollowupDetails"
        Me.grpFollowupDetails.Size = New System.Drawing.Size(436, 341)
        Me.grpFollowupDetails.TabIndex = 2
        Me.grpFollowupDetails.TabStop = False
        Me.grpFollowupDetails.Text = "Follow Up Details"
        '
        'lblfupRemarks
        '
        Me.lblfupRemarks.AutoSize = True
        Me.lblfupRemarks.Location = New System.Drawing.Point(23, 118)
        Me.lblfupRemarks.Name = "lblfupRemarks"
        Me.lblfupRemarks.Size = New System.Drawing.Size(97, 13)
        Me.lblfupRemarks.TabIndex = 7
        Me.lblfupRemarks.Text = "Follow Up Remarks"
        '
        'lblFuptype
        '
        Me.lblFuptype.AutoSize = True
        Me.lblFuptype.Location = New System.Drawing.Point(23, 91)
        Me.lblFuptype.Name = "lblFuptype"
        Me.lblFuptype.Size = New System.Drawing.Size(80, 13)
        Me.lblFuptype.TabIndex = 6
        Me.lblFuptype.Text = "Follow Up Type"
        '
        'lblFupTime
        '
        Me.lblFupTime.AutoSize = True
        Me.lblFupTime.Location = New System.Drawing.Point(23, 65)
        Me.lblFupTime.Name = "lblFupTime"
        Me.lblFupTime.Size = New System.Drawing.Size(78, 13)
        Me.lblFupTime.TabIndex = 5
        Me.lblFupTime.Text = "Follow Up Time"
        '
        'lblFupDate
        '
        Me.lblFupDate.AutoSize = True
        Me.lblFupDate.Location = New System.Drawing.Point(23, 38)
        Me.lblFupDate.Name = "lblFupDate"
        Me.lblFupDate.Size = New System.Drawing.Size(79, 13)
        Me.lblFupDate.TabIndex = 4
        Me.lblFupDate.Text = "Follow Up Date"
        '
        'txtFupRemarks
        '
        Me.txtFupRemarks.Location = New System.Drawing.Point(125, 115)
        Me.txtFupRemarks.Multiline = True
        Me.txtFupRemarks.Name = "txtFupRemarks"
        Me.txtFupRemarks.Size = New System.Drawing.Size(253, 170)
        Me.txtFupRemarks.TabIndex = 3
        '
        'cboFupType
        '
        Me.cboFupType.FormattingEnabled = True
        Me.cboFupType.Location = New System.Drawing.Point(125, 88)
        Me.cboFupType.Name = "cboFupType"
        Me.cboFupType.Size = New System.Drawing.Size(211, 21)
        Me.cboFupType.TabIndex = 2
        '
        'dtpFupTime
        '
        Me.dtpFupTime.CustomFormat = "HH:mm"
        Me.dtpFupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFupTime.Location = New System.Drawing.Point(125, 61)
        Me.dtpFupTime.Name = "dtpFupTime"
        Me.dtpFupTime.ShowUpDown = True
        Me.dtpFupTime.Size = New System.Drawing.Size(93, 21)
        Me.dtpFupTime.TabIndex = 1
        '
        'dtpFupDate
        '
        Me.dtpFupDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFupDate.Location = New System.Drawing.Point(125, 34)
        Me.dtpFupDate.Name = "dtpFupDate"
        Me.dtpFupDate.Size = New System.Drawing.Size(93, 21)
        Me.dtpFupDate.TabIndex = 0
        '
        'ErrSelfEnquiry
        '
        Me.ErrSelfEnquiry.ContainerControl = Me
        '
        'cboName
        '
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(25, 24)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(219, 21)
        Me.cboName.TabIndex = 23
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(155, 63)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 25
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(56, 63)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'lblSelfEnquiry
        '
        Me.lblSelfEnquiry.BackColor = System.Drawing.Color.Transparent
        Me.lblSelfEnquiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelfEnquiry.ForeColor = System.Drawing.SystemColors.Desktop
        Me.lblSelfEnquiry.Location = New System.Drawing.Point(33, 36)
        Me.lblSelfEnquiry.Name = "lblSelfEnquiry"
        Me.lblSelfEnquiry.Size = New System.Drawing.Size(801, 18)
        Me.lblSelfEnquiry.TabIndex = 38
        Me.lblSelfEnquiry.Text = "SelfEnquiry List"
        '
        'frmSelfEnquiry
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.lblSelfEnquiry)
        Me.Controls.Add(Me.TabSelfEnquiry)
        Me.Controls.Add(Me.grdSelfEnquiry)
        Me.Controls.Add(Me.ToolStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmSelfEnquiry"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Self Enquiry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.grdSelfEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabSelfEnquiry.ResumeLayout(False)
        Me.TabContactDetails.ResumeLayout(False)
        Me.TabContactDetails.PerformLayout()
        Me.TabEnquiryDetails.ResumeLayout(False)
        Me.TabEnquiryDetails.PerformLayout()
        Me.TabProductDetials.ResumeLayout(False)
        CType(Me.grdProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabFollowUpDetails.ResumeLayout(False)
        Me.grpNextFollowupDetails.ResumeLayout(False)
        Me.grpNextFollowupDetails.PerformLayout()
        Me.grpFollowupDetails.ResumeLayout(False)
        Me.grpFollowupDetails.PerformLayout()
        CType(Me.ErrSelfEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdSelfEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents TabSelfEnquiry As System.Windows.Forms.TabControl
    Friend WithEvents TabEnquiryDetails As System.Windows.Forms.TabPage
    Friend WithEvents TabFollowUpDetails As System.Windows.Forms.TabPage
    Friend WithEvents ErrSelfEnquiry As System.Windows.Forms.ErrorProvider
    Friend WithEvents TabContactDetails As System.Windows.Forms.TabPage
    Friend WithEvents TabProductDetials As System.Windows.Forms.TabPage
    Friend WithEvents btnProdDelete As System.Windows.Forms.Button
    Friend WithEvents btnProdEdit As System.Windows.Forms.Button
    Friend WithEvents btnProdAdd As System.Windows.Forms.Button
    Friend WithEvents grdProductDetail As System.Windows.Forms.DataGridView
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents cboPromoNo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSource As System.Windows.Forms.ComboBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents cboPriority As System.Windows.Forms.ComboBox
    Friend WithEvents lblPromoNo As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents lblReferredby As System.Windows.Forms.Label
    Friend WithEvents txtAttendedBy As System.Windows.Forms.TextBox
    Friend WithEvents txtReferredBy As System.Windows.Forms.TextBox
    Friend WithEvents lblPriority As System.Windows.Forms.Label
    Friend WithEvents lblAttendedBy As System.Windows.Forms.Label
    Friend WithEvents lblSource As System.Windows.Forms.Label
    Friend WithEvents lblCusname As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents cboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents btnCustOpen As System.Windows.Forms.Button
    Friend WithEvents cboCustType As System.Windows.Forms.ComboBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtEmailId As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtTelNo As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtContactPerson As System.Windows.Forms.TextBox
    Friend WithEvents txtEnquiryNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpEnqDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpEnqTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblCustType As System.Windows.Forms.Label
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents lblEmailId As System.Windows.Forms.Label
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents lblTelephone As System.Windows.Forms.Label
    Friend WithEvents lblContactPerson As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblEnqTime As System.Windows.Forms.Label
    Friend WithEvents lblEnqDate As System.Windows.Forms.Label
    Friend WithEvents lblEnquiryNo As System.Windows.Forms.Label
    Friend WithEvents grpNextFollowupDetails As System.Windows.Forms.GroupBox
    Friend WithEvents lblNextFupRemarks As System.Windows.Forms.Label
    Friend WithEvents lblNextFupTime As System.Windows.Forms.Label
    Friend WithEvents lblNextfupDate As System.Windows.Forms.Label
    Friend WithEvents txtNextFupRemarks As System.Windows.Forms.TextBox
    Friend WithEvents dtpNextFupTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpNextFupDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents grpFollowupDetails As System.Windows.Forms.GroupBox
    Friend WithEvents lblfupRemarks As System.Windows.Forms.Label
    Friend WithEvents lblFuptype As System.Windows.Forms.Label
    Friend WithEvents lblFupTime As System.Windows.Forms.Label
    Friend WithEvents lblFupDate As System.Windows.Forms.Label
    Friend WithEvents txtFupRemarks As System.Windows.Forms.TextBox
    Friend WithEvents cboFupType As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFupTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFupDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSelfEnquiry As System.Windows.Forms.Label
    Friend WithEvents lblProductDetails As System.Windows.Forms.Label
End Class
