<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuotProducts
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnOk = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsbFilter = New System.Windows.Forms.ToolStripButton
        Me.txtModel = New System.Windows.Forms.TextBox
        Me.cboBrand = New System.Windows.Forms.ComboBox
        Me.cboProduct = New System.Windows.Forms.ComboBox
        Me.lblModel = New System.Windows.Forms.Label
        Me.lblBrand = New System.Windows.Forms.Label
        Me.lblProduct = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.ToolTipQuotProducts = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.txtDiscountPercent = New System.Windows.Forms.TextBox
        Me.txtDiscountAmt = New System.Windows.Forms.TextBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.btnAddProduct = New System.Windows.Forms.Button
        Me.btnRefreshProduct = New System.Windows.Forms.Button
        Me.btnRefreshBrand = New System.Windows.Forms.Button
        Me.btnAddBrand = New System.Windows.Forms.Button
        Me.chkDiscount = New System.Windows.Forms.CheckBox
        Me.txtUnit = New System.Windows.Forms.TextBox
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblDiscountPercent = New System.Windows.Forms.Label
        Me.lblDescription = New System.Windows.Forms.Label
        Me.ultraFilter = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.lblType = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.btnAll = New System.Windows.Forms.Button
        Me.btnFilter = New System.Windows.Forms.Button
        Me.txtSProduct = New System.Windows.Forms.TextBox
        Me.lblSProduct = New System.Windows.Forms.Label
        Me.lblUnit = New System.Windows.Forms.Label
        Me.TlStrip.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraFilter.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOk, Me.btnClose, Me.tsbFilter})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(490, 52)
        Me.TlStrip.TabIndex = 134
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Ok2018
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(46, 42)
        Me.btnOk.Text = "Ok"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOk.ToolTipText = "Ok (Ctrl O)"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'tsbFilter
        '
        Me.tsbFilter.Image = My.Resources.Resources._2020_Filter
        Me.tsbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.Size = New System.Drawing.Size(109, 40)
        Me.tsbFilter.Text = "Filter Products"
        Me.tsbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFilter.ToolTipText = "Filter Products  (Ctrl F)"
        '
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.Color.White
        Me.txtModel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.ForeColor = System.Drawing.Color.Black
        Me.txtModel.Location = New System.Drawing.Point(156, 121)
        Me.txtModel.MaxLength = 50
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(301, 22)
        Me.txtModel.TabIndex = 7
        Me.ToolTipQuotProducts.SetToolTip(Me.txtModel, "Enter Model")
        '
        'cboBrand
        '
        Me.cboBrand.BackColor = System.Drawing.Color.White
        Me.cboBrand.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBrand.ForeColor = System.Drawing.Color.Black
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(156, 93)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(246, 22)
        Me.cboBrand.TabIndex = 4
        Me.ToolTipQuotProducts.SetToolTip(Me.cboBrand, "Select Brand")
        '
        'cboProduct
        '
        Me.cboProduct.BackColor = System.Drawing.Color.White
        Me.cboProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct.ForeColor = System.Drawing.Color.Black
        Me.cboProduct.FormattingEnabled = True
        Me.cboProduct.Location = New System.Drawing.Point(156, 65)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(246, 22)
        Me.cboProduct.TabIndex = 1
        Me.ToolTipQuotProducts.SetToolTip(Me.cboProduct, "Select Product")
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.Color.White
        Me.lblModel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel.ForeColor = System.Drawing.Color.Black
        Me.lblModel.Location = New System.Drawing.Point(26, 125)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(39, 14)
        Me.lblModel.TabIndex = 144
        Me.lblModel.Text = "Model"
        '
        'lblBrand
        '
        Me.lblBrand.AutoSize = True
        Me.lblBrand.BackColor = System.Drawing.Color.White
        Me.lblBrand.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrand.ForeColor = System.Drawing.Color.Black
        Me.lblBrand.Location = New System.Drawing.Point(26, 97)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(38, 14)
        Me.lblBrand.TabIndex = 143
        Me.lblBrand.Text = "Brand"
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.BackColor = System.Drawing.Color.White
        Me.lblProduct.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.ForeColor = System.Drawing.Color.Black
        Me.lblProduct.Location = New System.Drawing.Point(26, 69)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(61, 14)
        Me.lblProduct.TabIndex = 142
        Me.lblProduct.Text = "Product *"
        '
        'txtRate
        '
        Me.txtRate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.ForeColor = System.Drawing.Color.Black
        Me.txtRate.Location = New System.Drawing.Point(156, 178)
        Me.txtRate.MaxLength = 10
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(301, 23)
        Me.txtRate.TabIndex = 10
        Me.ToolTipQuotProducts.SetToolTip(Me.txtRate, "Enter Rate")
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.ForeColor = System.Drawing.Color.Black
        Me.txtQty.Location = New System.Drawing.Point(156, 149)
        Me.txtQty.MaxLength = 10
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(118, 23)
        Me.txtQty.TabIndex = 8
        Me.txtQty.Text = "1"
        Me.ToolTipQuotProducts.SetToolTip(Me.txtQty, "Enter Quantity")
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.BackColor = System.Drawing.Color.Transparent
        Me.lblRate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.Location = New System.Drawing.Point(26, 181)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(34, 16)
        Me.lblRate.TabIndex = 151
        Me.lblRate.Text = "Rate"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.BackColor = System.Drawing.Color.Transparent
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.Location = New System.Drawing.Point(26, 152)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(55, 16)
        Me.lblQty.TabIndex = 150
        Me.lblQty.Text = "Quantity"
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.Location = New System.Drawing.Point(156, 266)
        Me.txtAmount.MaxLength = 10
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(301, 23)
        Me.txtAmount.TabIndex = 14
        Me.ToolTipQuotProducts.SetToolTip(Me.txtAmount, "Amount")
        '
        'txtDiscountPercent
        '
        Me.txtDiscountPercent.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDiscountPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountPercent.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountPercent.Location = New System.Drawing.Point(156, 237)
        Me.txtDiscountPercent.MaxLength = 3
        Me.txtDiscountPercent.Name = "txtDiscountPercent"
        Me.txtDiscountPercent.ReadOnly = True
        Me.txtDiscountPercent.Size = New System.Drawing.Size(92, 23)
        Me.txtDiscountPercent.TabIndex = 12
        Me.ToolTipQuotProducts.SetToolTip(Me.txtDiscountPercent, "Enter Discount Percentage")
        '
        'txtDiscountAmt
        '
        Me.txtDiscountAmt.BackColor = System.Drawing.Color.Gainsboro
        Me.txtDiscountAmt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscountAmt.ForeColor = System.Drawing.Color.Black
        Me.txtDiscountAmt.Location = New System.Drawing.Point(280, 237)
        Me.txtDiscountAmt.MaxLength = 10
        Me.txtDiscountAmt.Name = "txtDiscountAmt"
        Me.txtDiscountAmt.Size = New System.Drawing.Size(177, 23)
        Me.txtDiscountAmt.TabIndex = 13
        Me.ToolTipQuotProducts.SetToolTip(Me.txtDiscountAmt, "Enter Discount Amount")
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(156, 295)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(301, 89)
        Me.txtDescription.TabIndex = 15
        Me.ToolTipQuotProducts.SetToolTip(Me.txtDescription, "Enter Description")
        '
        'btnAddProduct
        '
        Me.btnAddProduct.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddProduct.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProduct.FlatAppearance.BorderSize = 0
        Me.btnAddProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProduct.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddProduct.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddProduct.Location = New System.Drawing.Point(412, 68)
        Me.btnAddProduct.Name = "btnAddProduct"
        Me.btnAddProduct.Size = New System.Drawing.Size(16, 16)
        Me.btnAddProduct.TabIndex = 2
        Me.ToolTipQuotProducts.SetToolTip(Me.btnAddProduct, "Click to Add Product")
        Me.btnAddProduct.UseVisualStyleBackColor = True
        '
        'btnRefreshProduct
        '
        Me.btnRefreshProduct.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshProduct.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshProduct.FlatAppearance.BorderSize = 0
        Me.btnRefreshProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshProduct.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshProduct.Location = New System.Drawing.Point(441, 68)
        Me.btnRefreshProduct.Name = "btnRefreshProduct"
        Me.btnRefreshProduct.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshProduct.TabIndex = 3
        Me.ToolTipQuotProducts.SetToolTip(Me.btnRefreshProduct, "Click to refresh product")
        Me.btnRefreshProduct.UseVisualStyleBackColor = True
        '
        'btnRefreshBrand
        '
        Me.btnRefreshBrand.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshBrand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshBrand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshBrand.FlatAppearance.BorderSize = 0
        Me.btnRefreshBrand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshBrand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshBrand.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshBrand.Location = New System.Drawing.Point(441, 96)
        Me.btnRefreshBrand.Name = "btnRefreshBrand"
        Me.btnRefreshBrand.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshBrand.TabIndex = 6
        Me.ToolTipQuotProducts.SetToolTip(Me.btnRefreshBrand, "click to refresh brand")
        Me.btnRefreshBrand.UseVisualStyleBackColor = True
        '
        'btnAddBrand
        '
        Me.btnAddBrand.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddBrand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddBrand.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddBrand.FlatAppearance.BorderSize = 0
        Me.btnAddBrand.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddBrand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddBrand.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddBrand.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddBrand.Location = New System.Drawing.Point(412, 96)
        Me.btnAddBrand.Name = "btnAddBrand"
        Me.btnAddBrand.Size = New System.Drawing.Size(16, 16)
        Me.btnAddBrand.TabIndex = 5
        Me.ToolTipQuotProducts.SetToolTip(Me.btnAddBrand, "Click to add brand")
        Me.btnAddBrand.UseVisualStyleBackColor = True
        '
        'chkDiscount
        '
        Me.chkDiscount.AutoSize = True
        Me.chkDiscount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDiscount.Location = New System.Drawing.Point(156, 211)
        Me.chkDiscount.Name = "chkDiscount"
        Me.chkDiscount.Size = New System.Drawing.Size(75, 20)
        Me.chkDiscount.TabIndex = 11
        Me.chkDiscount.Text = "Discount"
        Me.ToolTipQuotProducts.SetToolTip(Me.chkDiscount, "Select for discount")
        Me.chkDiscount.UseVisualStyleBackColor = True
        '
        'txtUnit
        '
        Me.txtUnit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.ForeColor = System.Drawing.Color.Black
        Me.txtUnit.Location = New System.Drawing.Point(340, 149)
        Me.txtUnit.MaxLength = 10
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(117, 23)
        Me.txtUnit.TabIndex = 9
        Me.ToolTipQuotProducts.SetToolTip(Me.txtUnit, "Enter Quantity")
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(26, 269)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(52, 16)
        Me.lblAmount.TabIndex = 154
        Me.lblAmount.Text = "Amount"
        '
        'lblDiscountPercent
        '
        Me.lblDiscountPercent.AutoSize = True
        Me.lblDiscountPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblDiscountPercent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscountPercent.Location = New System.Drawing.Point(254, 240)
        Me.lblDiscountPercent.Name = "lblDiscountPercent"
        Me.lblDiscountPercent.Size = New System.Drawing.Size(20, 16)
        Me.lblDiscountPercent.TabIndex = 156
        Me.lblDiscountPercent.Text = "%"
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(26, 315)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 16)
        Me.lblDescription.TabIndex = 1100
        Me.lblDescription.Text = "Description"
        '
        'ultraFilter
        '
        Me.ultraFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.ultraFilter.Appearance = Appearance1
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ultraFilter.ContentAreaAppearance = Appearance6
        Me.ultraFilter.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.ultraFilter.ExpandedSize = New System.Drawing.Size(322, 155)
        Me.ultraFilter.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.ultraFilter.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.ultraFilter.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.ultraFilter.HeaderAppearance = Appearance4
        Me.ultraFilter.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.ultraFilter.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderCollapsedAppearance = Appearance5
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderExpandedAppearance = Appearance2
        Appearance3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ultraFilter.HeaderHotTrackingAppearance = Appearance3
        Me.ultraFilter.Location = New System.Drawing.Point(156, 12)
        Me.ultraFilter.Name = "ultraFilter"
        Me.ultraFilter.Size = New System.Drawing.Size(322, 155)
        Me.ultraFilter.TabIndex = 1140
        Me.ultraFilter.Text = "Filter Products"
        Me.ultraFilter.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraFilter.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.ultraFilter.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnFilter)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSProduct)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSProduct)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(316, 126)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.AutoSize = True
        Me.btnSearchClose.FlatAppearance.BorderSize = 0
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(278, 3)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 609
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = True
        '
        'lblType
        '
        Me.lblType.AutoSize = True
        Me.lblType.BackColor = System.Drawing.Color.Transparent
        Me.lblType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblType.ForeColor = System.Drawing.Color.Black
        Me.lblType.Location = New System.Drawing.Point(14, 42)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(36, 16)
        Me.lblType.TabIndex = 55
        Me.lblType.Text = "Type"
        '
        'cboType
        '
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.ForeColor = System.Drawing.Color.Black
        Me.cboType.FormattingEnabled = True
        Me.cboType.Location = New System.Drawing.Point(98, 41)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(176, 24)
        Me.cboType.TabIndex = 50
        '
        'btnAll
        '
        Me.btnAll.AutoSize = True
        Me.btnAll.BackColor = System.Drawing.Color.White
        Me.btnAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.Black
        Me.btnAll.Location = New System.Drawing.Point(17, 82)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.Size = New System.Drawing.Size(75, 28)
        Me.btnAll.TabIndex = 15
        Me.btnAll.Text = "All"
        Me.btnAll.UseVisualStyleBackColor = False
        '
        'btnFilter
        '
        Me.btnFilter.AutoSize = True
        Me.btnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnFilter.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.White
        Me.btnFilter.Location = New System.Drawing.Point(199, 82)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 28)
        Me.btnFilter.TabIndex = 14
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        '
        'txtSProduct
        '
        Me.txtSProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSProduct.ForeColor = System.Drawing.Color.Black
        Me.txtSProduct.Location = New System.Drawing.Point(98, 12)
        Me.txtSProduct.Name = "txtSProduct"
        Me.txtSProduct.Size = New System.Drawing.Size(176, 23)
        Me.txtSProduct.TabIndex = 12
        '
        'lblSProduct
        '
        Me.lblSProduct.AutoSize = True
        Me.lblSProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblSProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSProduct.Location = New System.Drawing.Point(15, 15)
        Me.lblSProduct.Name = "lblSProduct"
        Me.lblSProduct.Size = New System.Drawing.Size(41, 16)
        Me.lblSProduct.TabIndex = 1
        Me.lblSProduct.Text = "Name"
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.BackColor = System.Drawing.Color.Transparent
        Me.lblUnit.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.Location = New System.Drawing.Point(303, 152)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(30, 16)
        Me.lblUnit.TabIndex = 1141
        Me.lblUnit.Text = "Unit"
        '
        'frmQuotProducts
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(490, 405)
        Me.Controls.Add(Me.ultraFilter)
        Me.Controls.Add(Me.txtUnit)
        Me.Controls.Add(Me.lblUnit)
        Me.Controls.Add(Me.chkDiscount)
        Me.Controls.Add(Me.btnAddBrand)
        Me.Controls.Add(Me.btnAddProduct)
        Me.Controls.Add(Me.btnRefreshBrand)
        Me.Controls.Add(Me.btnRefreshProduct)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtDiscountAmt)
        Me.Controls.Add(Me.txtDiscountPercent)
        Me.Controls.Add(Me.lblDiscountPercent)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.txtRate)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.lblRate)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.cboBrand)
        Me.Controls.Add(Me.cboProduct)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.lblBrand)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuotProducts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quotation Products"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraFilter.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents lblBrand As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents ToolTipQuotProducts As System.Windows.Forms.ToolTip
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtDiscountPercent As System.Windows.Forms.TextBox
    Friend WithEvents lblDiscountPercent As System.Windows.Forms.Label
    Friend WithEvents txtDiscountAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnAddBrand As System.Windows.Forms.Button
    Friend WithEvents btnAddProduct As System.Windows.Forms.Button
    Friend WithEvents btnRefreshBrand As System.Windows.Forms.Button
    Friend WithEvents btnRefreshProduct As System.Windows.Forms.Button
    Friend WithEvents chkDiscount As System.Windows.Forms.CheckBox
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ultraFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtSProduct As System.Windows.Forms.TextBox
    Friend WithEvents lblSProduct As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents txtUnit As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit As System.Windows.Forms.Label
End Class
