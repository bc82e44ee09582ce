Partial Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdFollowUp = New System.Windows.Forms.DataGridView
        Me.btnmnuFupDetails = New System.Windows.Forms.Button
        Me.ContextMenuFollowupDetail = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmAddFollowupDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmEditFollowupDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDeleteFollowupDetail = New System.Windows.Forms.ToolStripMenuItem
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkShowNextDetail = New System.Windows.Forms.CheckBox
        Me.txtNextFollowupTime = New System.Windows.Forms.TextBox
        Me.lblNextFollowupDetails = New System.Windows.Forms.Label
        Me.txtNextFollowupRemarks = New System.Windows.Forms.TextBox
        Me.txtNextFollowupDate = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblProEnquiryFor = New System.Windows.Forms.Label
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.lblTelephone = New System.Windows.Forms.Label
        Me.lstProdEnquiry = New System.Windows.Forms.ListBox
        Me.txtEnqContact = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.txtEnqEmailid = New System.Windows.Forms.TextBox
        Me.lblRegion = New System.Windows.Forms.Label
        Me.lblContactPerson = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtRegion = New System.Windows.Forms.TextBox
        Me.txtEnqTeleNo = New System.Windows.Forms.TextBox
        Me.txtEnqName = New System.Windows.Forms.TextBox
        Me.utpcTeam = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnTentClosureDate = New System.Windows.Forms.Button
        Me.btnEnquiryType = New System.Windows.Forms.Button
        Me.txtAssignedTo = New System.Windows.Forms.TextBox
        Me.lblAssignedTo = New System.Windows.Forms.Label
        Me.TxtTentClosureDate = New System.Windows.Forms.TextBox
        Me.lblTentClosureDate = New System.Windows.Forms.Label
        Me.txtEnqType = New System.Windows.Forms.TextBox
        Me.lblEnqType = New System.Windows.Forms.Label
        Me.txtEnqRegion = New System.Windows.Forms.TextBox
        Me.lblEnqRegion = New System.Windows.Forms.Label
        Me.picCustomer = New System.Windows.Forms.PictureBox
        Me.btnPriority = New System.Windows.Forms.Button
        Me.btnEnqStage = New System.Windows.Forms.Button
        Me.txtEnqStage = New System.Windows.Forms.TextBox
        Me.lblLeadStage = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblEnquiryNo = New System.Windows.Forms.Label
        Me.lblEnqDate = New System.Windows.Forms.Label
        Me.lblEnqTime = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEnqTime = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtEnqDate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtCustomerType = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.txtPriority = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblCustType = New System.Windows.Forms.Label
        Me.txtAttendedBy = New System.Windows.Forms.TextBox
        Me.txtEnquiryNo = New System.Windows.Forms.TextBox
        Me.txtReferredBy = New System.Windows.Forms.TextBox
        Me.txtContactPerson = New System.Windows.Forms.TextBox
        Me.lblAttendedBy = New System.Windows.Forms.Label
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.lblSource = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.lblPriority = New System.Windows.Forms.Label
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.lblReferredby = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.UltraTabPageControl6 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuContacts = New System.Windows.Forms.Button
        Me.cmsContacts = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmiContactAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiContactEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiContactDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.grdContact = New System.Windows.Forms.DataGridView
        Me.lblContactDetails = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuPro = New System.Windows.Forms.Button
        Me.cmsProduct = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmiProductAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiProductEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiProductDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.grdProductDetails = New System.Windows.Forms.DataGridView
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuFupAttachment = New System.Windows.Forms.Button
        Me.ContextMenuAttachment = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmViewAttachFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAddAttachFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDeleteAttachFile = New System.Windows.Forms.ToolStripMenuItem
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.lblAttDetails = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdFollowupLink = New System.Windows.Forms.DataGridView
        Me.Label40 = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuCmsAttachemntS = New System.Windows.Forms.Button
        Me.cmsFTP = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmiViewFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAddFile = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeleteFile = New System.Windows.Forms.ToolStripMenuItem
        Me.grdFTP = New System.Windows.Forms.DataGridView
        Me.lblFTP = New System.Windows.Forms.Label
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuQuotation = New System.Windows.Forms.Button
        Me.cmsQuotation = New System.Windows.Forms.ContextMenuStrip(components)
        Me.tsmQuoView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmQuoAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmQuoRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.lblQuotation = New System.Windows.Forms.Label
        Me.grdQuotation = New System.Windows.Forms.DataGridView
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.utcFollowup = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ErrFollowUp = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblTitleName = New System.Windows.Forms.Label
        Me.ttLeadDetails = New System.Windows.Forms.ToolTip(Me.components)
        Me.utpcGeneral.SuspendLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuFollowupDetail.SuspendLayout()
        Me.utpcTeam.SuspendLayout()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl6.SuspendLayout()
        Me.cmsContacts.SuspendLayout()
        CType(Me.grdContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        Me.cmsProduct.SuspendLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.ContextMenuAttachment.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl2.SuspendLayout()
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.cmsFTP.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.cmsQuotation.SuspendLayout()
        CType(Me.grdQuotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcFollowup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcFollowup.SuspendLayout()
        CType(Me.ErrFollowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.grdFollowUp)
        Me.utpcGeneral.Controls.Add(Me.btnmnuFupDetails)
        Me.utpcGeneral.Controls.Add(Me.Label6)
        Me.utpcGeneral.Controls.Add(Me.chkShowNextDetail)
        Me.utpcGeneral.Controls.Add(Me.txtNextFollowupTime)
        Me.utpcGeneral.Controls.Add(Me.lblNextFollowupDetails)
        Me.utpcGeneral.Controls.Add(Me.txtNextFollowupRemarks)
        Me.utpcGeneral.Controls.Add(Me.txtNextFollowupDate)
        Me.utpcGeneral.Controls.Add(Me.Label17)
        Me.utpcGeneral.Controls.Add(Me.Label9)
        Me.utpcGeneral.Controls.Add(Me.lblProEnquiryFor)
        Me.utpcGeneral.Controls.Add(Me.lblEmailId)
        Me.utpcGeneral.Controls.Add(Me.Label21)
        Me.utpcGeneral.Controls.Add(Me.lblTelephone)
        Me.utpcGeneral.Controls.Add(Me.lstProdEnquiry)
        Me.utpcGeneral.Controls.Add(Me.txtEnqContact)
        Me.utpcGeneral.Controls.Add(Me.lblName)
        Me.utpcGeneral.Controls.Add(Me.txtEnqEmailid)
        Me.utpcGeneral.Controls.Add(Me.lblRegion)
        Me.utpcGeneral.Controls.Add(Me.lblContactPerson)
        Me.utpcGeneral.Controls.Add(Me.txtMobile)
        Me.utpcGeneral.Controls.Add(Me.txtRegion)
        Me.utpcGeneral.Controls.Add(Me.txtEnqTeleNo)
        Me.utpcGeneral.Controls.Add(Me.txtEnqName)
        Me.utpcGeneral.Location = New System.Drawing.Point(1, 30)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(989, 421)
        '
        'grdFollowUp
        '
        Me.grdFollowUp.AllowUserToAddRows = False
        Me.grdFollowUp.AllowUserToDeleteRows = False
        Me.grdFollowUp.AllowUserToOrderColumns = True
        Me.grdFollowUp.AllowUserToResizeRows = False
        Me.grdFollowUp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFollowUp.BackgroundColor = System.Drawing.Color.White
        Me.grdFollowUp.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdFollowUp.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdFollowUp.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowUp.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdFollowUp.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFollowUp.EnableHeadersVisualStyles = False
        Me.grdFollowUp.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFollowUp.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdFollowUp.Location = New System.Drawing.Point(13, 52)
        Me.grdFollowUp.MultiSelect = False
        Me.grdFollowUp.Name = "grdFollowUp"
        Me.grdFollowUp.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdFollowUp.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdFollowUp.RowHeadersVisible = False
        Me.grdFollowUp.RowHeadersWidth = 15
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFollowUp.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdFollowUp.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowUp.Size = New System.Drawing.Size(955, 344)
        Me.grdFollowUp.TabIndex = 32
        Me.grdFollowUp.TabStop = False
        '
        'btnmnuFupDetails
        '
        Me.btnmnuFupDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuFupDetails.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuFupDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuFupDetails.ContextMenuStrip = Me.ContextMenuFollowupDetail
        Me.btnmnuFupDetails.FlatAppearance.BorderSize = 0
        Me.btnmnuFupDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuFupDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuFupDetails.Location = New System.Drawing.Point(946, 20)
        Me.btnmnuFupDetails.Name = "btnmnuFupDetails"
        Me.btnmnuFupDetails.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuFupDetails.TabIndex = 63
        Me.btnmnuFupDetails.UseVisualStyleBackColor = True
        '
        'ContextMenuFollowupDetail
        '
        Me.ContextMenuFollowupDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAddFollowupDetail, Me.tsmEditFollowupDetail, Me.tsmDeleteFollowupDetail})
        Me.ContextMenuFollowupDetail.Name = "ContextMenuFollowupDetail"
        Me.ContextMenuFollowupDetail.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuFollowupDetail.Size = New System.Drawing.Size(108, 70)
        '
        'tsmAddFollowupDetail
        '
        Me.tsmAddFollowupDetail.Name = "tsmAddFollowupDetail"
        Me.tsmAddFollowupDetail.Size = New System.Drawing.Size(107, 22)
        Me.tsmAddFollowupDetail.Text = "Add"
        '
        'tsmEditFollowupDetail
        '
        Me.tsmEditFollowupDetail.Name = "tsmEditFollowupDetail"
        Me.tsmEditFollowupDetail.Size = New System.Drawing.Size(107, 22)
        Me.tsmEditFollowupDetail.Text = "Edit"
        '
        'tsmDeleteFollowupDetail
        '
        Me.tsmDeleteFollowupDetail.Name = "tsmDeleteFollowupDetail"
        Me.tsmDeleteFollowupDetail.Size = New System.Drawing.Size(107, 22)
        Me.tsmDeleteFollowupDetail.Text = "Delete"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(13, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(257, 18)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Follow Up Details"
        '
        'chkShowNextDetail
        '
        Me.chkShowNextDetail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowNextDetail.AutoSize = True
        Me.chkShowNextDetail.BackColor = System.Drawing.Color.Transparent
        Me.chkShowNextDetail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowNextDetail.Location = New System.Drawing.Point(763, 24)
        Me.chkShowNextDetail.Name = "chkShowNextDetail"
        Me.chkShowNextDetail.Size = New System.Drawing.Size(134, 20)
        Me.chkShowNextDetail.TabIndex = 57
        Me.chkShowNextDetail.Text = "Show More Details"
        Me.chkShowNextDetail.UseVisualStyleBackColor = False
        '
        'txtNextFollowupTime
        '
        Me.txtNextFollowupTime.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextFollowupTime.ForeColor = System.Drawing.Color.Red
        Me.txtNextFollowupTime.Location = New System.Drawing.Point(622, 313)
        Me.txtNextFollowupTime.MaxLength = 50
        Me.txtNextFollowupTime.Name = "txtNextFollowupTime"
        Me.txtNextFollowupTime.ReadOnly = True
        Me.txtNextFollowupTime.Size = New System.Drawing.Size(80, 23)
        Me.txtNextFollowupTime.TabIndex = 9
        Me.txtNextFollowupTime.Visible = False
        '
        'lblNextFollowupDetails
        '
        Me.lblNextFollowupDetails.AutoSize = True
        Me.lblNextFollowupDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNextFollowupDetails.ForeColor = System.Drawing.Color.Red
        Me.lblNextFollowupDetails.Location = New System.Drawing.Point(400, 218)
        Me.lblNextFollowupDetails.Name = "lblNextFollowupDetails"
        Me.lblNextFollowupDetails.Size = New System.Drawing.Size(111, 16)
        Me.lblNextFollowupDetails.TabIndex = 64
        Me.lblNextFollowupDetails.Text = "Followup Details"
        Me.lblNextFollowupDetails.Visible = False
        '
        'txtNextFollowupRemarks
        '
        Me.txtNextFollowupRemarks.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextFollowupRemarks.ForeColor = System.Drawing.Color.Red
        Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(501, 242)
        Me.txtNextFollowupRemarks.MaxLength = 255
        Me.txtNextFollowupRemarks.Multiline = True
        Me.txtNextFollowupRemarks.Name = "txtNextFollowupRemarks"
        Me.txtNextFollowupRemarks.ReadOnly = True
        Me.txtNextFollowupRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNextFollowupRemarks.Size = New System.Drawing.Size(201, 65)
        Me.txtNextFollowupRemarks.TabIndex = 10
        Me.txtNextFollowupRemarks.Visible = False
        '
        'txtNextFollowupDate
        '
        Me.txtNextFollowupDate.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextFollowupDate.ForeColor = System.Drawing.Color.Red
        Me.txtNextFollowupDate.Location = New System.Drawing.Point(501, 313)
        Me.txtNextFollowupDate.MaxLength = 50
        Me.txtNextFollowupDate.Name = "txtNextFollowupDate"
        Me.txtNextFollowupDate.ReadOnly = True
        Me.txtNextFollowupDate.Size = New System.Drawing.Size(111, 23)
        Me.txtNextFollowupDate.TabIndex = 8
        Me.txtNextFollowupDate.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(402, 257)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 16)
        Me.Label17.TabIndex = 60
        Me.Label17.Text = "Notes"
        Me.Label17.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(402, 316)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 16)
        Me.Label9.TabIndex = 59
        Me.Label9.Text = "Next Followup"
        Me.Label9.Visible = False
        '
        'lblProEnquiryFor
        '
        Me.lblProEnquiryFor.AutoSize = True
        Me.lblProEnquiryFor.BackColor = System.Drawing.Color.Transparent
        Me.lblProEnquiryFor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProEnquiryFor.ForeColor = System.Drawing.Color.Red
        Me.lblProEnquiryFor.Location = New System.Drawing.Point(402, 342)
        Me.lblProEnquiryFor.Name = "lblProEnquiryFor"
        Me.lblProEnquiryFor.Size = New System.Drawing.Size(57, 16)
        Me.lblProEnquiryFor.TabIndex = 31
        Me.lblProEnquiryFor.Text = "Products"
        Me.lblProEnquiryFor.Visible = False
        '
        'lblEmailId
        '
        Me.lblEmailId.AutoSize = True
        Me.lblEmailId.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailId.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailId.ForeColor = System.Drawing.Color.Red
        Me.lblEmailId.Location = New System.Drawing.Point(399, 172)
        Me.lblEmailId.Name = "lblEmailId"
        Me.lblEmailId.Size = New System.Drawing.Size(39, 16)
        Me.lblEmailId.TabIndex = 22
        Me.lblEmailId.Text = "Email"
        Me.lblEmailId.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(399, 116)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 16)
        Me.Label21.TabIndex = 60
        Me.Label21.Text = "Mobile No."
        Me.Label21.Visible = False
        '
        'lblTelephone
        '
        Me.lblTelephone.AutoSize = True
        Me.lblTelephone.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephone.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephone.ForeColor = System.Drawing.Color.Red
        Me.lblTelephone.Location = New System.Drawing.Point(399, 87)
        Me.lblTelephone.Name = "lblTelephone"
        Me.lblTelephone.Size = New System.Drawing.Size(68, 16)
        Me.lblTelephone.TabIndex = 21
        Me.lblTelephone.Text = "Telephone"
        Me.lblTelephone.Visible = False
        '
        'lstProdEnquiry
        '
        Me.lstProdEnquiry.BackColor = System.Drawing.Color.White
        Me.lstProdEnquiry.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProdEnquiry.ForeColor = System.Drawing.Color.Red
        Me.lstProdEnquiry.FormattingEnabled = True
        Me.lstProdEnquiry.ItemHeight = 16
        Me.lstProdEnquiry.Location = New System.Drawing.Point(501, 342)
        Me.lstProdEnquiry.Name = "lstProdEnquiry"
        Me.lstProdEnquiry.ScrollAlwaysVisible = True
        Me.lstProdEnquiry.Size = New System.Drawing.Size(202, 52)
        Me.lstProdEnquiry.TabIndex = 7
        Me.lstProdEnquiry.Visible = False
        '
        'txtEnqContact
        '
        Me.txtEnqContact.BackColor = System.Drawing.Color.White
        Me.txtEnqContact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqContact.ForeColor = System.Drawing.Color.Red
        Me.txtEnqContact.Location = New System.Drawing.Point(501, 59)
        Me.txtEnqContact.MaxLength = 50
        Me.txtEnqContact.Name = "txtEnqContact"
        Me.txtEnqContact.ReadOnly = True
        Me.txtEnqContact.Size = New System.Drawing.Size(202, 23)
        Me.txtEnqContact.TabIndex = 2
        Me.txtEnqContact.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Red
        Me.lblName.Location = New System.Drawing.Point(399, 31)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(41, 16)
        Me.lblName.TabIndex = 18
        Me.lblName.Text = "Name"
        Me.lblName.Visible = False
        '
        'txtEnqEmailid
        '
        Me.txtEnqEmailid.BackColor = System.Drawing.Color.White
        Me.txtEnqEmailid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqEmailid.ForeColor = System.Drawing.Color.Red
        Me.txtEnqEmailid.Location = New System.Drawing.Point(501, 170)
        Me.txtEnqEmailid.MaxLength = 50
        Me.txtEnqEmailid.Name = "txtEnqEmailid"
        Me.txtEnqEmailid.ReadOnly = True
        Me.txtEnqEmailid.Size = New System.Drawing.Size(202, 23)
        Me.txtEnqEmailid.TabIndex = 6
        Me.txtEnqEmailid.Visible = False
        '
        'lblRegion
        '
        Me.lblRegion.AutoSize = True
        Me.lblRegion.BackColor = System.Drawing.Color.Transparent
        Me.lblRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegion.ForeColor = System.Drawing.Color.Red
        Me.lblRegion.Location = New System.Drawing.Point(399, 145)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(47, 16)
        Me.lblRegion.TabIndex = 62
        Me.lblRegion.Text = "Region"
        Me.lblRegion.Visible = False
        '
        'lblContactPerson
        '
        Me.lblContactPerson.AutoSize = True
        Me.lblContactPerson.BackColor = System.Drawing.Color.Transparent
        Me.lblContactPerson.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactPerson.ForeColor = System.Drawing.Color.Red
        Me.lblContactPerson.Location = New System.Drawing.Point(399, 59)
        Me.lblContactPerson.Name = "lblContactPerson"
        Me.lblContactPerson.Size = New System.Drawing.Size(94, 16)
        Me.lblContactPerson.TabIndex = 19
        Me.lblContactPerson.Text = "Contact Person"
        Me.lblContactPerson.Visible = False
        '
        'txtMobile
        '
        Me.txtMobile.BackColor = System.Drawing.Color.White
        Me.txtMobile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.ForeColor = System.Drawing.Color.Red
        Me.txtMobile.Location = New System.Drawing.Point(501, 114)
        Me.txtMobile.MaxLength = 50
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.ReadOnly = True
        Me.txtMobile.Size = New System.Drawing.Size(202, 23)
        Me.txtMobile.TabIndex = 4
        Me.txtMobile.Visible = False
        '
        'txtRegion
        '
        Me.txtRegion.BackColor = System.Drawing.Color.White
        Me.txtRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegion.ForeColor = System.Drawing.Color.Red
        Me.txtRegion.Location = New System.Drawing.Point(501, 142)
        Me.txtRegion.MaxLength = 50
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.ReadOnly = True
        Me.txtRegion.Size = New System.Drawing.Size(202, 23)
        Me.txtRegion.TabIndex = 5
        Me.txtRegion.Visible = False
        '
        'txtEnqTeleNo
        '
        Me.txtEnqTeleNo.BackColor = System.Drawing.Color.White
        Me.txtEnqTeleNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqTeleNo.ForeColor = System.Drawing.Color.Red
        Me.txtEnqTeleNo.Location = New System.Drawing.Point(501, 87)
        Me.txtEnqTeleNo.MaxLength = 50
        Me.txtEnqTeleNo.Name = "txtEnqTeleNo"
        Me.txtEnqTeleNo.ReadOnly = True
        Me.txtEnqTeleNo.Size = New System.Drawing.Size(202, 23)
        Me.txtEnqTeleNo.TabIndex = 3
        Me.txtEnqTeleNo.Visible = False
        '
        'txtEnqName
        '
        Me.txtEnqName.BackColor = System.Drawing.Color.White
        Me.txtEnqName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqName.ForeColor = System.Drawing.Color.Red
        Me.txtEnqName.Location = New System.Drawing.Point(501, 31)
        Me.txtEnqName.MaxLength = 50
        Me.txtEnqName.Name = "txtEnqName"
        Me.txtEnqName.ReadOnly = True
        Me.txtEnqName.Size = New System.Drawing.Size(202, 23)
        Me.txtEnqName.TabIndex = 1
        Me.txtEnqName.Visible = False
        '
        'utpcTeam
        '
        Me.utpcTeam.AutoScroll = True
        Me.utpcTeam.Controls.Add(Me.btnTentClosureDate)
        Me.utpcTeam.Controls.Add(Me.btnEnquiryType)
        Me.utpcTeam.Controls.Add(Me.txtAssignedTo)
        Me.utpcTeam.Controls.Add(Me.lblAssignedTo)
        Me.utpcTeam.Controls.Add(Me.TxtTentClosureDate)
        Me.utpcTeam.Controls.Add(Me.lblTentClosureDate)
        Me.utpcTeam.Controls.Add(Me.txtEnqType)
        Me.utpcTeam.Controls.Add(Me.lblEnqType)
        Me.utpcTeam.Controls.Add(Me.txtEnqRegion)
        Me.utpcTeam.Controls.Add(Me.lblEnqRegion)
        Me.utpcTeam.Controls.Add(Me.picCustomer)
        Me.utpcTeam.Controls.Add(Me.btnPriority)
        Me.utpcTeam.Controls.Add(Me.btnEnqStage)
        Me.utpcTeam.Controls.Add(Me.txtEnqStage)
        Me.utpcTeam.Controls.Add(Me.lblLeadStage)
        Me.utpcTeam.Controls.Add(Me.txtAddress)
        Me.utpcTeam.Controls.Add(Me.lblEnquiryNo)
        Me.utpcTeam.Controls.Add(Me.lblEnqDate)
        Me.utpcTeam.Controls.Add(Me.lblEnqTime)
        Me.utpcTeam.Controls.Add(Me.Label5)
        Me.utpcTeam.Controls.Add(Me.txtEnqTime)
        Me.utpcTeam.Controls.Add(Me.Label4)
        Me.utpcTeam.Controls.Add(Me.txtEnqDate)
        Me.utpcTeam.Controls.Add(Me.Label3)
        Me.utpcTeam.Controls.Add(Me.txtCustomerType)
        Me.utpcTeam.Controls.Add(Me.Label2)
        Me.utpcTeam.Controls.Add(Me.lblMobile)
        Me.utpcTeam.Controls.Add(Me.txtPriority)
        Me.utpcTeam.Controls.Add(Me.Label1)
        Me.utpcTeam.Controls.Add(Me.txtSource)
        Me.utpcTeam.Controls.Add(Me.lblWebsite)
        Me.utpcTeam.Controls.Add(Me.txtRemarks)
        Me.utpcTeam.Controls.Add(Me.lblCustType)
        Me.utpcTeam.Controls.Add(Me.txtAttendedBy)
        Me.utpcTeam.Controls.Add(Me.txtEnquiryNo)
        Me.utpcTeam.Controls.Add(Me.txtReferredBy)
        Me.utpcTeam.Controls.Add(Me.txtContactPerson)
        Me.utpcTeam.Controls.Add(Me.lblAttendedBy)
        Me.utpcTeam.Controls.Add(Me.txtTelNo)
        Me.utpcTeam.Controls.Add(Me.lblSource)
        Me.utpcTeam.Controls.Add(Me.txtMobileNo)
        Me.utpcTeam.Controls.Add(Me.lblPriority)
        Me.utpcTeam.Controls.Add(Me.txtEmailId)
        Me.utpcTeam.Controls.Add(Me.lblReferredby)
        Me.utpcTeam.Controls.Add(Me.txtWebsite)
        Me.utpcTeam.Controls.Add(Me.txtName)
        Me.utpcTeam.Controls.Add(Me.lblRemarks)
        Me.utpcTeam.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcTeam.Name = "utpcTeam"
        Me.utpcTeam.Size = New System.Drawing.Size(989, 421)
        '
        'btnTentClosureDate
        '
        Me.btnTentClosureDate.BackgroundImage = My.Resources.Resources.bEdit2018
        Me.btnTentClosureDate.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTentClosureDate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnTentClosureDate.FlatAppearance.BorderSize = 0
        Me.btnTentClosureDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnTentClosureDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTentClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTentClosureDate.Location = New System.Drawing.Point(890, 188)
        Me.btnTentClosureDate.Name = "btnTentClosureDate"
        Me.btnTentClosureDate.Size = New System.Drawing.Size(16, 16)
        Me.btnTentClosureDate.TabIndex = 20
        Me.btnTentClosureDate.UseVisualStyleBackColor = True
        '
        'btnEnquiryType
        '
        Me.btnEnquiryType.BackgroundImage = My.Resources.Resources.bEdit2018
        Me.btnEnquiryType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEnquiryType.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnEnquiryType.FlatAppearance.BorderSize = 0
        Me.btnEnquiryType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnEnquiryType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryType.Location = New System.Drawing.Point(889, 71)
        Me.btnEnquiryType.Name = "btnEnquiryType"
        Me.btnEnquiryType.Size = New System.Drawing.Size(16, 16)
        Me.btnEnquiryType.TabIndex = 13
        Me.btnEnquiryType.UseVisualStyleBackColor = True
        '
        'txtAssignedTo
        '
        Me.txtAssignedTo.BackColor = System.Drawing.Color.White
        Me.txtAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAssignedTo.ForeColor = System.Drawing.Color.Black
        Me.txtAssignedTo.Location = New System.Drawing.Point(624, 342)
        Me.txtAssignedTo.Name = "txtAssignedTo"
        Me.txtAssignedTo.ReadOnly = True
        Me.txtAssignedTo.Size = New System.Drawing.Size(301, 23)
        Me.txtAssignedTo.TabIndex = 24
        '
        'lblAssignedTo
        '
        Me.lblAssignedTo.AutoSize = True
        Me.lblAssignedTo.BackColor = System.Drawing.Color.Transparent
        Me.lblAssignedTo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignedTo.Location = New System.Drawing.Point(487, 346)
        Me.lblAssignedTo.Name = "lblAssignedTo"
        Me.lblAssignedTo.Size = New System.Drawing.Size(78, 16)
        Me.lblAssignedTo.TabIndex = 135
        Me.lblAssignedTo.Text = "Assigned To"
        '
        'TxtTentClosureDate
        '
        Me.TxtTentClosureDate.BackColor = System.Drawing.Color.White
        Me.TxtTentClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTentClosureDate.ForeColor = System.Drawing.Color.Black
        Me.TxtTentClosureDate.Location = New System.Drawing.Point(624, 184)
        Me.TxtTentClosureDate.Name = "TxtTentClosureDate"
        Me.TxtTentClosureDate.ReadOnly = True
        Me.TxtTentClosureDate.Size = New System.Drawing.Size(254, 23)
        Me.TxtTentClosureDate.TabIndex = 19
        '
        'lblTentClosureDate
        '
        Me.lblTentClosureDate.AutoSize = True
        Me.lblTentClosureDate.BackColor = System.Drawing.Color.Transparent
        Me.lblTentClosureDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTentClosureDate.Location = New System.Drawing.Point(487, 188)
        Me.lblTentClosureDate.Name = "lblTentClosureDate"
        Me.lblTentClosureDate.Size = New System.Drawing.Size(108, 16)
        Me.lblTentClosureDate.TabIndex = 133
        Me.lblTentClosureDate.Text = "Tentative Closure"
        '
        'txtEnqType
        '
        Me.txtEnqType.BackColor = System.Drawing.Color.White
        Me.txtEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqType.ForeColor = System.Drawing.Color.Black
        Me.txtEnqType.Location = New System.Drawing.Point(624, 68)
        Me.txtEnqType.Name = "txtEnqType"
        Me.txtEnqType.ReadOnly = True
        Me.txtEnqType.Size = New System.Drawing.Size(254, 23)
        Me.txtEnqType.TabIndex = 12
        '
        'lblEnqType
        '
        Me.lblEnqType.AutoSize = True
        Me.lblEnqType.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqType.Location = New System.Drawing.Point(487, 72)
        Me.lblEnqType.Name = "lblEnqType"
        Me.lblEnqType.Size = New System.Drawing.Size(67, 16)
        Me.lblEnqType.TabIndex = 131
        Me.lblEnqType.Text = "Lead Type"
        '
        'txtEnqRegion
        '
        Me.txtEnqRegion.BackColor = System.Drawing.Color.White
        Me.txtEnqRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqRegion.ForeColor = System.Drawing.Color.Black
        Me.txtEnqRegion.Location = New System.Drawing.Point(118, 342)
        Me.txtEnqRegion.Name = "txtEnqRegion"
        Me.txtEnqRegion.ReadOnly = True
        Me.txtEnqRegion.Size = New System.Drawing.Size(301, 23)
        Me.txtEnqRegion.TabIndex = 10
        '
        'lblEnqRegion
        '
        Me.lblEnqRegion.AutoSize = True
        Me.lblEnqRegion.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqRegion.Location = New System.Drawing.Point(22, 345)
        Me.lblEnqRegion.Name = "lblEnqRegion"
        Me.lblEnqRegion.Size = New System.Drawing.Size(47, 16)
        Me.lblEnqRegion.TabIndex = 129
        Me.lblEnqRegion.Text = "Region"
        '
        'picCustomer
        '
        Me.picCustomer.Image = My.Resources.Resources.Customer2018
        Me.picCustomer.Location = New System.Drawing.Point(94, 68)
        Me.picCustomer.Name = "picCustomer"
        Me.picCustomer.Size = New System.Drawing.Size(22, 22)
        Me.picCustomer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCustomer.TabIndex = 127
        Me.picCustomer.TabStop = False
        Me.picCustomer.Visible = False
        '
        'btnPriority
        '
        Me.btnPriority.BackgroundImage = My.Resources.Resources.bEdit2018
        Me.btnPriority.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnPriority.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPriority.FlatAppearance.BorderSize = 0
        Me.btnPriority.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnPriority.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPriority.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPriority.Location = New System.Drawing.Point(889, 131)
        Me.btnPriority.Name = "btnPriority"
        Me.btnPriority.Size = New System.Drawing.Size(16, 16)
        Me.btnPriority.TabIndex = 16
        Me.btnPriority.UseVisualStyleBackColor = True
        '
        'btnEnqStage
        '
        Me.btnEnqStage.BackgroundImage = My.Resources.Resources.bEdit2018
        Me.btnEnqStage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEnqStage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnEnqStage.FlatAppearance.BorderSize = 0
        Me.btnEnqStage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnEnqStage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnqStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnqStage.Location = New System.Drawing.Point(890, 157)
        Me.btnEnqStage.Name = "btnEnqStage"
        Me.btnEnqStage.Size = New System.Drawing.Size(16, 16)
        Me.btnEnqStage.TabIndex = 18
        Me.btnEnqStage.UseVisualStyleBackColor = True
        '
        'txtEnqStage
        '
        Me.txtEnqStage.BackColor = System.Drawing.Color.White
        Me.txtEnqStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqStage.ForeColor = System.Drawing.Color.Black
        Me.txtEnqStage.Location = New System.Drawing.Point(624, 155)
        Me.txtEnqStage.Name = "txtEnqStage"
        Me.txtEnqStage.ReadOnly = True
        Me.txtEnqStage.Size = New System.Drawing.Size(254, 23)
        Me.txtEnqStage.TabIndex = 17
        '
        'lblLeadStage
        '
        Me.lblLeadStage.AutoSize = True
        Me.lblLeadStage.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeadStage.Location = New System.Drawing.Point(487, 158)
        Me.lblLeadStage.Name = "lblLeadStage"
        Me.lblLeadStage.Size = New System.Drawing.Size(41, 16)
        Me.lblLeadStage.TabIndex = 66
        Me.lblLeadStage.Text = "Stage"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(118, 125)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(301, 67)
        Me.txtAddress.TabIndex = 4
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.Location = New System.Drawing.Point(22, 38)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(54, 16)
        Me.lblEnquiryNo.TabIndex = 24
        Me.lblEnquiryNo.Text = "Lead No"
        '
        'lblEnqDate
        '
        Me.lblEnqDate.AutoSize = True
        Me.lblEnqDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqDate.Location = New System.Drawing.Point(270, 38)
        Me.lblEnqDate.Name = "lblEnqDate"
        Me.lblEnqDate.Size = New System.Drawing.Size(34, 16)
        Me.lblEnqDate.TabIndex = 25
        Me.lblEnqDate.Text = "Date"
        '
        'lblEnqTime
        '
        Me.lblEnqTime.AutoSize = True
        Me.lblEnqTime.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnqTime.Location = New System.Drawing.Point(487, 39)
        Me.lblEnqTime.Name = "lblEnqTime"
        Me.lblEnqTime.Size = New System.Drawing.Size(37, 16)
        Me.lblEnqTime.TabIndex = 26
        Me.lblEnqTime.Text = "Time"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 16)
        Me.Label5.TabIndex = 27
        Me.Label5.Text = "Name"
        '
        'txtEnqTime
        '
        Me.txtEnqTime.BackColor = System.Drawing.Color.White
        Me.txtEnqTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqTime.ForeColor = System.Drawing.Color.Black
        Me.txtEnqTime.Location = New System.Drawing.Point(624, 37)
        Me.txtEnqTime.Name = "txtEnqTime"
        Me.txtEnqTime.ReadOnly = True
        Me.txtEnqTime.Size = New System.Drawing.Size(109, 23)
        Me.txtEnqTime.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(22, 100)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Contact Person"
        '
        'txtEnqDate
        '
        Me.txtEnqDate.BackColor = System.Drawing.Color.White
        Me.txtEnqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnqDate.ForeColor = System.Drawing.Color.Black
        Me.txtEnqDate.Location = New System.Drawing.Point(310, 35)
        Me.txtEnqDate.Name = "txtEnqDate"
        Me.txtEnqDate.ReadOnly = True
        Me.txtEnqDate.Size = New System.Drawing.Size(109, 23)
        Me.txtEnqDate.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(22, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "Address"
        '
        'txtCustomerType
        '
        Me.txtCustomerType.BackColor = System.Drawing.Color.White
        Me.txtCustomerType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCustomerType.ForeColor = System.Drawing.Color.Black
        Me.txtCustomerType.Location = New System.Drawing.Point(118, 313)
        Me.txtCustomerType.Name = "txtCustomerType"
        Me.txtCustomerType.ReadOnly = True
        Me.txtCustomerType.Size = New System.Drawing.Size(301, 23)
        Me.txtCustomerType.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(22, 200)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(91, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Telephone No."
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.BackColor = System.Drawing.Color.Transparent
        Me.lblMobile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.Location = New System.Drawing.Point(22, 228)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(68, 16)
        Me.lblMobile.TabIndex = 31
        Me.lblMobile.Text = "Mobile No."
        '
        'txtPriority
        '
        Me.txtPriority.BackColor = System.Drawing.Color.White
        Me.txtPriority.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPriority.ForeColor = System.Drawing.Color.Black
        Me.txtPriority.Location = New System.Drawing.Point(624, 126)
        Me.txtPriority.Name = "txtPriority"
        Me.txtPriority.ReadOnly = True
        Me.txtPriority.Size = New System.Drawing.Size(254, 23)
        Me.txtPriority.TabIndex = 15
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(22, 258)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 16)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Email"
        '
        'txtSource
        '
        Me.txtSource.BackColor = System.Drawing.Color.White
        Me.txtSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.ForeColor = System.Drawing.Color.Black
        Me.txtSource.Location = New System.Drawing.Point(624, 97)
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
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(624, 242)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarks.Size = New System.Drawing.Size(301, 65)
        Me.txtRemarks.TabIndex = 22
        '
        'lblCustType
        '
        Me.lblCustType.AutoSize = True
        Me.lblCustType.BackColor = System.Drawing.Color.Transparent
        Me.lblCustType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustType.Location = New System.Drawing.Point(22, 316)
        Me.lblCustType.Name = "lblCustType"
        Me.lblCustType.Size = New System.Drawing.Size(95, 16)
        Me.lblCustType.TabIndex = 34
        Me.lblCustType.Text = "Customer Type"
        '
        'txtAttendedBy
        '
        Me.txtAttendedBy.BackColor = System.Drawing.Color.White
        Me.txtAttendedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttendedBy.ForeColor = System.Drawing.Color.Black
        Me.txtAttendedBy.Location = New System.Drawing.Point(624, 313)
        Me.txtAttendedBy.Name = "txtAttendedBy"
        Me.txtAttendedBy.ReadOnly = True
        Me.txtAttendedBy.Size = New System.Drawing.Size(301, 23)
        Me.txtAttendedBy.TabIndex = 23
        '
        'txtEnquiryNo
        '
        Me.txtEnquiryNo.BackColor = System.Drawing.Color.White
        Me.txtEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnquiryNo.ForeColor = System.Drawing.Color.Black
        Me.txtEnquiryNo.Location = New System.Drawing.Point(118, 35)
        Me.txtEnquiryNo.Name = "txtEnquiryNo"
        Me.txtEnquiryNo.ReadOnly = True
        Me.txtEnquiryNo.Size = New System.Drawing.Size(103, 23)
        Me.txtEnquiryNo.TabIndex = 0
        '
        'txtReferredBy
        '
        Me.txtReferredBy.BackColor = System.Drawing.Color.White
        Me.txtReferredBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferredBy.ForeColor = System.Drawing.Color.Black
        Me.txtReferredBy.Location = New System.Drawing.Point(624, 213)
        Me.txtReferredBy.Name = "txtReferredBy"
        Me.txtReferredBy.ReadOnly = True
        Me.txtReferredBy.Size = New System.Drawing.Size(301, 23)
        Me.txtReferredBy.TabIndex = 21
        '
        'txtContactPerson
        '
        Me.txtContactPerson.BackColor = System.Drawing.Color.White
        Me.txtContactPerson.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactPerson.ForeColor = System.Drawing.Color.Black
        Me.txtContactPerson.Location = New System.Drawing.Point(118, 97)
        Me.txtContactPerson.Name = "txtContactPerson"
        Me.txtContactPerson.ReadOnly = True
        Me.txtContactPerson.Size = New System.Drawing.Size(301, 23)
        Me.txtContactPerson.TabIndex = 3
        '
        'lblAttendedBy
        '
        Me.lblAttendedBy.AutoSize = True
        Me.lblAttendedBy.BackColor = System.Drawing.Color.Transparent
        Me.lblAttendedBy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttendedBy.Location = New System.Drawing.Point(487, 317)
        Me.lblAttendedBy.Name = "lblAttendedBy"
        Me.lblAttendedBy.Size = New System.Drawing.Size(76, 16)
        Me.lblAttendedBy.TabIndex = 48
        Me.lblAttendedBy.Text = "Attended By"
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.White
        Me.txtTelNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.Location = New System.Drawing.Point(118, 197)
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.ReadOnly = True
        Me.txtTelNo.Size = New System.Drawing.Size(301, 23)
        Me.txtTelNo.TabIndex = 5
        '
        'lblSource
        '
        Me.lblSource.AutoSize = True
        Me.lblSource.BackColor = System.Drawing.Color.Transparent
        Me.lblSource.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSource.Location = New System.Drawing.Point(487, 101)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(48, 16)
        Me.lblSource.TabIndex = 47
        Me.lblSource.Text = "Source"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtMobileNo.Location = New System.Drawing.Point(118, 225)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(301, 23)
        Me.txtMobileNo.TabIndex = 6
        '
        'lblPriority
        '
        Me.lblPriority.AutoSize = True
        Me.lblPriority.BackColor = System.Drawing.Color.Transparent
        Me.lblPriority.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriority.Location = New System.Drawing.Point(487, 129)
        Me.lblPriority.Name = "lblPriority"
        Me.lblPriority.Size = New System.Drawing.Size(48, 16)
        Me.lblPriority.TabIndex = 49
        Me.lblPriority.Text = "Priority"
        '
        'txtEmailId
        '
        Me.txtEmailId.BackColor = System.Drawing.Color.White
        Me.txtEmailId.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailId.ForeColor = System.Drawing.Color.Black
        Me.txtEmailId.Location = New System.Drawing.Point(118, 254)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.ReadOnly = True
        Me.txtEmailId.Size = New System.Drawing.Size(301, 23)
        Me.txtEmailId.TabIndex = 7
        '
        'lblReferredby
        '
        Me.lblReferredby.AutoSize = True
        Me.lblReferredby.BackColor = System.Drawing.Color.Transparent
        Me.lblReferredby.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReferredby.Location = New System.Drawing.Point(487, 217)
        Me.lblReferredby.Name = "lblReferredby"
        Me.lblReferredby.Size = New System.Drawing.Size(75, 16)
        Me.lblReferredby.TabIndex = 51
        Me.lblReferredby.Text = "Referred By"
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.ForeColor = System.Drawing.Color.Black
        Me.txtWebsite.Location = New System.Drawing.Point(118, 283)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.ReadOnly = True
        Me.txtWebsite.Size = New System.Drawing.Size(301, 23)
        Me.txtWebsite.TabIndex = 8
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(118, 68)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(301, 23)
        Me.txtName.TabIndex = 2
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(487, 250)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblRemarks.TabIndex = 53
        Me.lblRemarks.Text = "Notes"
        '
        'UltraTabPageControl6
        '
        Me.UltraTabPageControl6.AutoScroll = True
        Me.UltraTabPageControl6.Controls.Add(Me.btnMnuContacts)
        Me.UltraTabPageControl6.Controls.Add(Me.grdContact)
        Me.UltraTabPageControl6.Controls.Add(Me.lblContactDetails)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(989, 421)
        '
        'btnMnuContacts
        '
        Me.btnMnuContacts.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuContacts.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnMnuContacts.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuContacts.ContextMenuStrip = Me.cmsContacts
        Me.btnMnuContacts.FlatAppearance.BorderSize = 0
        Me.btnMnuContacts.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuContacts.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuContacts.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuContacts.Location = New System.Drawing.Point(940, 22)
        Me.btnMnuContacts.Name = "btnMnuContacts"
        Me.btnMnuContacts.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuContacts.TabIndex = 605
        Me.ttLeadDetails.SetToolTip(Me.btnMnuContacts, "Products (Ctrl +)")
        Me.btnMnuContacts.UseVisualStyleBackColor = True
        '
        'cmsContacts
        '
        Me.cmsContacts.BackColor = System.Drawing.Color.White
        Me.cmsContacts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiContactAdd, Me.tsmiContactEdit, Me.tsmiContactDelete})
        Me.cmsContacts.Name = "ContextMenuProduct"
        Me.cmsContacts.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsContacts.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiContactAdd
        '
        Me.tsmiContactAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiContactAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiContactAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiContactAdd.Name = "tsmiContactAdd"
        Me.tsmiContactAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiContactAdd.Text = "Add"
        Me.tsmiContactAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiContactEdit
        '
        Me.tsmiContactEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiContactEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiContactEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiContactEdit.Name = "tsmiContactEdit"
        Me.tsmiContactEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmiContactEdit.Text = "Edit"
        Me.tsmiContactEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiContactDelete
        '
        Me.tsmiContactDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiContactDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiContactDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiContactDelete.Name = "tsmiContactDelete"
        Me.tsmiContactDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiContactDelete.Text = "Delete"
        Me.tsmiContactDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdContact
        '
        Me.grdContact.AllowUserToAddRows = False
        Me.grdContact.AllowUserToDeleteRows = False
        Me.grdContact.AllowUserToOrderColumns = True
        Me.grdContact.AllowUserToResizeRows = False
        Me.grdContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdContact.BackgroundColor = System.Drawing.Color.White
        Me.grdContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdContact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdContact.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdContact.EnableHeadersVisualStyles = False
        Me.grdContact.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdContact.Location = New System.Drawing.Point(13, 52)
        Me.grdContact.MultiSelect = False
        Me.grdContact.Name = "grdContact"
        Me.grdContact.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdContact.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdContact.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdContact.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdContact.Size = New System.Drawing.Size(955, 344)
        Me.grdContact.TabIndex = 67
        Me.grdContact.TabStop = False
        '
        'lblContactDetails
        '
        Me.lblContactDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblContactDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContactDetails.Location = New System.Drawing.Point(13, 26)
        Me.lblContactDetails.Name = "lblContactDetails"
        Me.lblContactDetails.Size = New System.Drawing.Size(343, 18)
        Me.lblContactDetails.TabIndex = 66
        Me.lblContactDetails.Text = "Contact Details"
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.Controls.Add(Me.btnmnuPro)
        Me.UltraTabPageControl5.Controls.Add(Me.txtAmount)
        Me.UltraTabPageControl5.Controls.Add(Me.grdProductDetails)
        Me.UltraTabPageControl5.Controls.Add(Me.Label19)
        Me.UltraTabPageControl5.Controls.Add(Me.Label20)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(989, 421)
        '
        'btnmnuPro
        '
        Me.btnmnuPro.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuPro.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuPro.ContextMenuStrip = Me.cmsProduct
        Me.btnmnuPro.FlatAppearance.BorderSize = 0
        Me.btnmnuPro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuPro.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuPro.Location = New System.Drawing.Point(941, 23)
        Me.btnmnuPro.Name = "btnmnuPro"
        Me.btnmnuPro.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuPro.TabIndex = 604
        Me.ttLeadDetails.SetToolTip(Me.btnmnuPro, "Products (Ctrl +)")
        Me.btnmnuPro.UseVisualStyleBackColor = True
        '
        'cmsProduct
        '
        Me.cmsProduct.BackColor = System.Drawing.Color.White
        Me.cmsProduct.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiProductAdd, Me.tsmiProductEdit, Me.tsmiProductDelete})
        Me.cmsProduct.Name = "ContextMenuProduct"
        Me.cmsProduct.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsProduct.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiProductAdd
        '
        Me.tsmiProductAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiProductAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiProductAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiProductAdd.Name = "tsmiProductAdd"
        Me.tsmiProductAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiProductAdd.Text = "Add"
        Me.tsmiProductAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiProductEdit
        '
        Me.tsmiProductEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiProductEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiProductEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiProductEdit.Name = "tsmiProductEdit"
        Me.tsmiProductEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmiProductEdit.Text = "Edit"
        Me.tsmiProductEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiProductDelete
        '
        Me.tsmiProductDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiProductDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiProductDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiProductDelete.Name = "tsmiProductDelete"
        Me.tsmiProductDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiProductDelete.Text = "Delete"
        Me.tsmiProductDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAmount
        '
        Me.txtAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAmount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.Location = New System.Drawing.Point(842, 378)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(126, 23)
        Me.txtAmount.TabIndex = 66
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'grdProductDetails
        '
        Me.grdProductDetails.AllowUserToAddRows = False
        Me.grdProductDetails.AllowUserToDeleteRows = False
        Me.grdProductDetails.AllowUserToOrderColumns = True
        Me.grdProductDetails.AllowUserToResizeRows = False
        Me.grdProductDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProductDetails.BackgroundColor = System.Drawing.Color.White
        Me.grdProductDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProductDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProductDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdProductDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductDetails.EnableHeadersVisualStyles = False
        Me.grdProductDetails.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProductDetails.Location = New System.Drawing.Point(13, 52)
        Me.grdProductDetails.MultiSelect = False
        Me.grdProductDetails.Name = "grdProductDetails"
        Me.grdProductDetails.ReadOnly = True
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdProductDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdProductDetails.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProductDetails.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdProductDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductDetails.Size = New System.Drawing.Size(955, 309)
        Me.grdProductDetails.TabIndex = 65
        Me.grdProductDetails.TabStop = False
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(10, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(343, 18)
        Me.Label19.TabIndex = 57
        Me.Label19.Text = "Product Details"
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(799, 381)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(37, 16)
        Me.Label20.TabIndex = 67
        Me.Label20.Text = "Total"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.btnmnuFupAttachment)
        Me.UltraTabPageControl1.Controls.Add(Me.grdAttachment)
        Me.UltraTabPageControl1.Controls.Add(Me.lblAttDetails)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(989, 421)
        '
        'btnmnuFupAttachment
        '
        Me.btnmnuFupAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuFupAttachment.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuFupAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuFupAttachment.ContextMenuStrip = Me.ContextMenuAttachment
        Me.btnmnuFupAttachment.FlatAppearance.BorderSize = 0
        Me.btnmnuFupAttachment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuFupAttachment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuFupAttachment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuFupAttachment.Location = New System.Drawing.Point(941, 23)
        Me.btnmnuFupAttachment.Name = "btnmnuFupAttachment"
        Me.btnmnuFupAttachment.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuFupAttachment.TabIndex = 71
        Me.ttLeadDetails.SetToolTip(Me.btnmnuFupAttachment, "Attachment (Ctrl +)")
        Me.btnmnuFupAttachment.UseVisualStyleBackColor = True
        '
        'ContextMenuAttachment
        '
        Me.ContextMenuAttachment.BackColor = System.Drawing.Color.White
        Me.ContextMenuAttachment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmViewAttachFile, Me.tsmAddAttachFile, Me.tsmDeleteAttachFile})
        Me.ContextMenuAttachment.Name = "ContextMenuAttachment"
        Me.ContextMenuAttachment.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuAttachment.Size = New System.Drawing.Size(111, 70)
        '
        'tsmViewAttachFile
        '
        Me.tsmViewAttachFile.BackColor = System.Drawing.Color.White
        Me.tsmViewAttachFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmViewAttachFile.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmViewAttachFile.ForeColor = System.Drawing.Color.Black
        Me.tsmViewAttachFile.Name = "tsmViewAttachFile"
        Me.tsmViewAttachFile.Size = New System.Drawing.Size(110, 22)
        Me.tsmViewAttachFile.Text = "View"
        Me.tsmViewAttachFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmAddAttachFile
        '
        Me.tsmAddAttachFile.BackColor = System.Drawing.Color.White
        Me.tsmAddAttachFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmAddAttachFile.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmAddAttachFile.ForeColor = System.Drawing.Color.Black
        Me.tsmAddAttachFile.Name = "tsmAddAttachFile"
        Me.tsmAddAttachFile.Size = New System.Drawing.Size(110, 22)
        Me.tsmAddAttachFile.Text = "Add"
        Me.tsmAddAttachFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmDeleteAttachFile
        '
        Me.tsmDeleteAttachFile.BackColor = System.Drawing.Color.White
        Me.tsmDeleteAttachFile.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmDeleteAttachFile.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmDeleteAttachFile.ForeColor = System.Drawing.Color.Black
        Me.tsmDeleteAttachFile.Name = "tsmDeleteAttachFile"
        Me.tsmDeleteAttachFile.Size = New System.Drawing.Size(110, 22)
        Me.tsmDeleteAttachFile.Text = "Delete"
        Me.tsmDeleteAttachFile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdAttachment
        '
        Me.grdAttachment.AllowUserToAddRows = False
        Me.grdAttachment.AllowUserToDeleteRows = False
        Me.grdAttachment.AllowUserToResizeRows = False
        Me.grdAttachment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAttachment.BackgroundColor = System.Drawing.Color.White
        Me.grdAttachment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAttachment.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAttachment.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.EnableHeadersVisualStyles = False
        Me.grdAttachment.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAttachment.Location = New System.Drawing.Point(13, 52)
        Me.grdAttachment.MultiSelect = False
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.ReadOnly = True
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdAttachment.RowHeadersVisible = False
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.grdAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttachment.Size = New System.Drawing.Size(955, 344)
        Me.grdAttachment.TabIndex = 0
        Me.grdAttachment.TabStop = False
        '
        'lblAttDetails
        '
        Me.lblAttDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblAttDetails.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAttDetails.Location = New System.Drawing.Point(13, 27)
        Me.lblAttDetails.Name = "lblAttDetails"
        Me.lblAttDetails.Size = New System.Drawing.Size(343, 18)
        Me.lblAttDetails.TabIndex = 70
        Me.lblAttDetails.Text = "Attachment Details"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.grdFollowupLink)
        Me.UltraTabPageControl2.Controls.Add(Me.Label40)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(989, 421)
        '
        'grdFollowupLink
        '
        Me.grdFollowupLink.AllowUserToAddRows = False
        Me.grdFollowupLink.AllowUserToDeleteRows = False
        Me.grdFollowupLink.AllowUserToResizeRows = False
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFollowupLink.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdFollowupLink.BackgroundColor = System.Drawing.Color.White
        Me.grdFollowupLink.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdFollowupLink.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdFollowupLink.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdFollowupLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFollowupLink.EnableHeadersVisualStyles = False
        Me.grdFollowupLink.GridColor = System.Drawing.Color.Gray
        Me.grdFollowupLink.Location = New System.Drawing.Point(23, 52)
        Me.grdFollowupLink.MultiSelect = False
        Me.grdFollowupLink.Name = "grdFollowupLink"
        Me.grdFollowupLink.ReadOnly = True
        Me.grdFollowupLink.RowHeadersVisible = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFollowupLink.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.grdFollowupLink.RowTemplate.Height = 18
        Me.grdFollowupLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowupLink.Size = New System.Drawing.Size(933, 337)
        Me.grdFollowupLink.TabIndex = 1
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(13, 27)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(343, 18)
        Me.Label40.TabIndex = 71
        Me.Label40.Text = "Link Details"
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.btnmnuCmsAttachemntS)
        Me.UltraTabPageControl3.Controls.Add(Me.grdFTP)
        Me.UltraTabPageControl3.Controls.Add(Me.lblFTP)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(989, 421)
        '
        'btnmnuCmsAttachemntS
        '
        Me.btnmnuCmsAttachemntS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuCmsAttachemntS.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuCmsAttachemntS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuCmsAttachemntS.ContextMenuStrip = Me.cmsFTP
        Me.btnmnuCmsAttachemntS.FlatAppearance.BorderSize = 0
        Me.btnmnuCmsAttachemntS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuCmsAttachemntS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuCmsAttachemntS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuCmsAttachemntS.Location = New System.Drawing.Point(946, 24)
        Me.btnmnuCmsAttachemntS.Name = "btnmnuCmsAttachemntS"
        Me.btnmnuCmsAttachemntS.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuCmsAttachemntS.TabIndex = 82
        Me.ttLeadDetails.SetToolTip(Me.btnmnuCmsAttachemntS, "AttachmentS (Ctrl +)")
        Me.btnmnuCmsAttachemntS.UseVisualStyleBackColor = True
        '
        'cmsFTP
        '
        Me.cmsFTP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiViewFile, Me.tsmiAddFile, Me.tsmiDeleteFile})
        Me.cmsFTP.Name = "cmsFTP"
        Me.cmsFTP.Size = New System.Drawing.Size(108, 70)
        '
        'tsmiViewFile
        '
        Me.tsmiViewFile.Name = "tsmiViewFile"
        Me.tsmiViewFile.Size = New System.Drawing.Size(107, 22)
        Me.tsmiViewFile.Text = "View"
        '
        'tsmiAddFile
        '
        Me.tsmiAddFile.Name = "tsmiAddFile"
        Me.tsmiAddFile.Size = New System.Drawing.Size(107, 22)
        Me.tsmiAddFile.Text = "Add"
        '
        'tsmiDeleteFile
        '
        Me.tsmiDeleteFile.Name = "tsmiDeleteFile"
        Me.tsmiDeleteFile.Size = New System.Drawing.Size(107, 22)
        Me.tsmiDeleteFile.Text = "Delete"
        '
        'grdFTP
        '
        Me.grdFTP.AllowUserToAddRows = False
        Me.grdFTP.AllowUserToDeleteRows = False
        Me.grdFTP.AllowUserToResizeRows = False
        Me.grdFTP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFTP.BackgroundColor = System.Drawing.Color.White
        Me.grdFTP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdFTP.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdFTP.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(13, 52)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.grdFTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFTP.Size = New System.Drawing.Size(955, 344)
        Me.grdFTP.TabIndex = 81
        Me.grdFTP.TabStop = False
        '
        'lblFTP
        '
        Me.lblFTP.BackColor = System.Drawing.Color.Transparent
        Me.lblFTP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFTP.Location = New System.Drawing.Point(13, 27)
        Me.lblFTP.Name = "lblFTP"
        Me.lblFTP.Size = New System.Drawing.Size(343, 18)
        Me.lblFTP.TabIndex = 80
        Me.lblFTP.Text = "Attachment (S) Details"
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.btnmnuQuotation)
        Me.UltraTabPageControl4.Controls.Add(Me.lblQuotation)
        Me.UltraTabPageControl4.Controls.Add(Me.grdQuotation)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(989, 421)
        '
        'btnmnuQuotation
        '
        Me.btnmnuQuotation.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuQuotation.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuQuotation.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuQuotation.ContextMenuStrip = Me.cmsQuotation
        Me.btnmnuQuotation.FlatAppearance.BorderSize = 0
        Me.btnmnuQuotation.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuQuotation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuQuotation.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnmnuQuotation.Location = New System.Drawing.Point(942, 24)
        Me.btnmnuQuotation.Name = "btnmnuQuotation"
        Me.btnmnuQuotation.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuQuotation.TabIndex = 91
        Me.ttLeadDetails.SetToolTip(Me.btnmnuQuotation, "Quotation (Ctrl +)")
        Me.btnmnuQuotation.UseVisualStyleBackColor = True
        '
        'cmsQuotation
        '
        Me.cmsQuotation.BackColor = System.Drawing.Color.White
        Me.cmsQuotation.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmQuoView, Me.tsmQuoAdd, Me.tsmQuoRefresh})
        Me.cmsQuotation.Name = "cmsQuotation"
        Me.cmsQuotation.Size = New System.Drawing.Size(116, 70)
        '
        'tsmQuoView
        '
        Me.tsmQuoView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmQuoView.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmQuoView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmQuoView.Name = "tsmQuoView"
        Me.tsmQuoView.Size = New System.Drawing.Size(115, 22)
        Me.tsmQuoView.Text = "View"
        Me.tsmQuoView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmQuoAdd
        '
        Me.tsmQuoAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmQuoAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmQuoAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmQuoAdd.Name = "tsmQuoAdd"
        Me.tsmQuoAdd.Size = New System.Drawing.Size(115, 22)
        Me.tsmQuoAdd.Text = "Add"
        Me.tsmQuoAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmQuoRefresh
        '
        Me.tsmQuoRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmQuoRefresh.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmQuoRefresh.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmQuoRefresh.Name = "tsmQuoRefresh"
        Me.tsmQuoRefresh.Size = New System.Drawing.Size(115, 22)
        Me.tsmQuoRefresh.Text = "Refresh"
        Me.tsmQuoRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQuotation
        '
        Me.lblQuotation.BackColor = System.Drawing.Color.Transparent
        Me.lblQuotation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuotation.Location = New System.Drawing.Point(13, 27)
        Me.lblQuotation.Name = "lblQuotation"
        Me.lblQuotation.Size = New System.Drawing.Size(359, 18)
        Me.lblQuotation.TabIndex = 90
        Me.lblQuotation.Text = "Quotation Details"
        '
        'grdQuotation
        '
        Me.grdQuotation.AllowUserToAddRows = False
        Me.grdQuotation.AllowUserToDeleteRows = False
        Me.grdQuotation.AllowUserToOrderColumns = True
        Me.grdQuotation.AllowUserToResizeRows = False
        Me.grdQuotation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdQuotation.BackgroundColor = System.Drawing.Color.White
        Me.grdQuotation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdQuotation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdQuotation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdQuotation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdQuotation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdQuotation.EnableHeadersVisualStyles = False
        Me.grdQuotation.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdQuotation.Location = New System.Drawing.Point(13, 52)
        Me.grdQuotation.MultiSelect = False
        Me.grdQuotation.Name = "grdQuotation"
        Me.grdQuotation.ReadOnly = True
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdQuotation.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.grdQuotation.RowHeadersVisible = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.grdQuotation.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.grdQuotation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdQuotation.Size = New System.Drawing.Size(955, 344)
        Me.grdQuotation.TabIndex = 89
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 41)
        Me.TlStrip.TabIndex = 23
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 29)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(163, 29)
        Me.tsptitle.Text = "Lead Details"
        '
        'utcFollowup
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcFollowup.ActiveTabAppearance = Appearance1
        Me.utcFollowup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.utcFollowup.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.utcFollowup.ClientAreaAppearance = Appearance3
        Me.utcFollowup.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcFollowup.Controls.Add(Me.utpcGeneral)
        Me.utcFollowup.Controls.Add(Me.utpcTeam)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl1)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl2)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl3)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl4)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl5)
        Me.utcFollowup.Controls.Add(Me.UltraTabPageControl6)
        Appearance4.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcFollowup.HotTrackAppearance = Appearance4
        Me.utcFollowup.Location = New System.Drawing.Point(12, 102)
        Me.utcFollowup.Name = "utcFollowup"
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.utcFollowup.SelectedTabAppearance = Appearance5
        Me.utcFollowup.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcFollowup.Size = New System.Drawing.Size(991, 452)
        Me.utcFollowup.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005Fixed
        Appearance6.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance6.BackColor2 = System.Drawing.Color.WhiteSmoke
        Me.utcFollowup.TabHeaderAreaAppearance = Appearance6
        Me.utcFollowup.TabIndex = 57
        Me.utcFollowup.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcFollowup.TabPadding = New System.Drawing.Size(10, 5)
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "FUFupDetails"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "Follow Ups"
        UltraTab1.ToolTipText = "FollowUps"
        UltraTab2.FixedWidth = 125
        UltraTab2.Key = "FUMoreDetails"
        UltraTab2.TabPage = Me.utpcTeam
        UltraTab2.Text = "Lead"
        UltraTab2.ToolTipText = "Lead"
        UltraTab6.FixedWidth = 150
        UltraTab6.Key = "FupContact"
        UltraTab6.TabPage = Me.UltraTabPageControl6
        UltraTab6.Text = "Contacts"
        UltraTab6.ToolTipText = "Contacts"
        UltraTab5.FixedWidth = 150
        UltraTab5.Key = "FUProducts"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Products"
        UltraTab5.ToolTipText = "Products"
        UltraTab7.FixedWidth = 150
        UltraTab7.Key = "FUAttachment"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Attachment"
        UltraTab7.ToolTipText = "Attachment"
        UltraTab9.FixedWidth = 100
        UltraTab9.Key = "FULink"
        UltraTab9.TabPage = Me.UltraTabPageControl2
        UltraTab9.Text = "Link"
        UltraTab9.ToolTipText = "Link"
        UltraTab3.FixedWidth = 150
        UltraTab3.Key = "FUAttachments"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Attachment (S)"
        UltraTab3.ToolTipText = "Attachment (S)"
        UltraTab4.FixedWidth = 150
        UltraTab4.Key = "FUQuotation"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Quotation"
        UltraTab4.ToolTipText = "Quotation"
        Me.utcFollowup.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab6, UltraTab5, UltraTab7, UltraTab9, UltraTab3, UltraTab4})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(989, 421)
        '
        'ErrFollowUp
        '
        Me.ErrFollowUp.ContainerControl = Me
        '
        'lblTitleName
        '
        Me.lblTitleName.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleName.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleName.Location = New System.Drawing.Point(12, 56)
        Me.lblTitleName.Name = "lblTitleName"
        Me.lblTitleName.Size = New System.Drawing.Size(926, 30)
        Me.lblTitleName.TabIndex = 65
        Me.lblTitleName.Text = "Name"
        '
        'frmLeadDetails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 570)
        Me.Controls.Add(Me.lblTitleName)
        Me.Controls.Add(Me.utcFollowup)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmLeadDetails"
        Me.ShowInTaskbar = False
        Me.Text = "Lead Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuFollowupDetail.ResumeLayout(False)
        Me.utpcTeam.ResumeLayout(False)
        Me.utpcTeam.PerformLayout()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.cmsContacts.ResumeLayout(False)
        CType(Me.grdContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.cmsProduct.ResumeLayout(False)
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.ContextMenuAttachment.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.cmsFTP.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.cmsQuotation.ResumeLayout(False)
        CType(Me.grdQuotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcFollowup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcFollowup.ResumeLayout(False)
        CType(Me.ErrFollowUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
