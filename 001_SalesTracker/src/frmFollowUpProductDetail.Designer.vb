<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFollowUpProductDetail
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
        Me.components = New System.ComponentModel.Container()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilter = New System.Windows.Forms.ToolStripButton()
        Me.ultraFilter = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpProductSearch = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.lblType = New System.Windows.Forms.Label()
        Me.cboType = New System.Windows.Forms.ComboBox()
        Me.btnAll = New System.Windows.Forms.Button()
        Me.btnFilter = New System.Windows.Forms.Button()
        Me.txtSProduct = New System.Windows.Forms.TextBox()
        Me.lblSProduct = New System.Windows.Forms.Label()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.lblModel = New System.Windows.Forms.Label()
        Me.btnBrandRefresh = New System.Windows.Forms.Button()
        Me.btnBrandAdd = New System.Windows.Forms.Button()
        Me.cboBrand = New System.Windows.Forms.ComboBox()
        Me.btnProductRefresh = New System.Windows.Forms.Button()
        Me.btnProductAdd = New System.Windows.Forms.Button()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.txtQty = New System.Windows.Forms.TextBox()
        Me.cboProduct = New System.Windows.Forms.ComboBox()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblRate = New System.Windows.Forms.Label()
        Me.lblQty = New System.Windows.Forms.Label()
        Me.lblBrand = New System.Windows.Forms.Label()
        Me.lblProduct = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipProductDetail = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.TlStrip.SuspendLayout()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraFilter.SuspendLayout()
        Me.uegbpProductSearch.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnClose, Me.tsbFilter})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(490, 52)
        Me.TlStrip.TabIndex = 113
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 42)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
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
        Me.btnClose.ToolTipText = "Close (Esc)"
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
        'ultraFilter
        '
        Me.ultraFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance13.FontData.Name = "Tahoma"
        Appearance13.FontData.SizeInPoints = 12.0!
        Me.ultraFilter.Appearance = Appearance13
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ultraFilter.ContentAreaAppearance = Appearance1
        Me.ultraFilter.Controls.Add(Me.uegbpProductSearch)
        Me.ultraFilter.ExpandedSize = New System.Drawing.Size(322, 155)
        Me.ultraFilter.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.ultraFilter.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.ultraFilter.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.ultraFilter.HeaderAppearance = Appearance2
        Me.ultraFilter.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.ultraFilter.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderCollapsedAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.ultraFilter.HeaderExpandedAppearance = Appearance4
        Appearance14.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ultraFilter.HeaderHotTrackingAppearance = Appearance14
        Me.ultraFilter.Location = New System.Drawing.Point(156, 12)
        Me.ultraFilter.Name = "ultraFilter"
        Me.ultraFilter.Size = New System.Drawing.Size(322, 155)
        Me.ultraFilter.TabIndex = 1142
        Me.ultraFilter.Text = "Filter Products"
        Me.ultraFilter.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraFilter.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.ultraFilter.Visible = False
        '
        'uegbpProductSearch
        '
        Me.uegbpProductSearch.Controls.Add(Me.btnSearchClose)
        Me.uegbpProductSearch.Controls.Add(Me.lblType)
        Me.uegbpProductSearch.Controls.Add(Me.cboType)
        Me.uegbpProductSearch.Controls.Add(Me.btnAll)
        Me.uegbpProductSearch.Controls.Add(Me.btnFilter)
        Me.uegbpProductSearch.Controls.Add(Me.txtSProduct)
        Me.uegbpProductSearch.Controls.Add(Me.lblSProduct)
        Me.uegbpProductSearch.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpProductSearch.Location = New System.Drawing.Point(3, 26)
        Me.uegbpProductSearch.Name = "uegbpProductSearch"
        Me.uegbpProductSearch.Size = New System.Drawing.Size(316, 126)
        Me.uegbpProductSearch.TabIndex = 0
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
        Me.btnAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAll.ForeColor = System.Drawing.Color.Black
        Me.btnAll.Location = New System.Drawing.Point(17, 83)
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
        Me.btnFilter.FlatAppearance.BorderSize = 0
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFilter.ForeColor = System.Drawing.Color.White
        Me.btnFilter.Location = New System.Drawing.Point(199, 83)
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
        'txtModel
        '
        Me.txtModel.BackColor = System.Drawing.Color.White
        Me.txtModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtModel.ForeColor = System.Drawing.Color.Black
        Me.txtModel.Location = New System.Drawing.Point(108, 162)
        Me.txtModel.MaxLength = 50
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(360, 23)
        Me.txtModel.TabIndex = 1149
        '
        'lblModel
        '
        Me.lblModel.AutoSize = True
        Me.lblModel.BackColor = System.Drawing.Color.Transparent
        Me.lblModel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblModel.Location = New System.Drawing.Point(27, 165)
        Me.lblModel.Name = "lblModel"
        Me.lblModel.Size = New System.Drawing.Size(42, 16)
        Me.lblModel.TabIndex = 1158
        Me.lblModel.Text = "Model"
        '
        'btnBrandRefresh
        '
        Me.btnBrandRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnBrandRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBrandRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBrandRefresh.FlatAppearance.BorderSize = 0
        Me.btnBrandRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnBrandRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrandRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnBrandRefresh.Location = New System.Drawing.Point(446, 133)
        Me.btnBrandRefresh.Name = "btnBrandRefresh"
        Me.btnBrandRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnBrandRefresh.TabIndex = 1148
        Me.btnBrandRefresh.UseVisualStyleBackColor = True
        '
        'btnBrandAdd
        '
        Me.btnBrandAdd.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnBrandAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnBrandAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnBrandAdd.FlatAppearance.BorderSize = 0
        Me.btnBrandAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnBrandAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBrandAdd.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnBrandAdd.Location = New System.Drawing.Point(419, 133)
        Me.btnBrandAdd.Name = "btnBrandAdd"
        Me.btnBrandAdd.Size = New System.Drawing.Size(16, 16)
        Me.btnBrandAdd.TabIndex = 1147
        Me.btnBrandAdd.UseVisualStyleBackColor = True
        '
        'cboBrand
        '
        Me.cboBrand.BackColor = System.Drawing.Color.White
        Me.cboBrand.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBrand.ForeColor = System.Drawing.Color.Black
        Me.cboBrand.FormattingEnabled = True
        Me.cboBrand.Location = New System.Drawing.Point(108, 129)
        Me.cboBrand.Name = "cboBrand"
        Me.cboBrand.Size = New System.Drawing.Size(295, 24)
        Me.cboBrand.TabIndex = 1146
        '
        'btnProductRefresh
        '
        Me.btnProductRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnProductRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProductRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnProductRefresh.FlatAppearance.BorderSize = 0
        Me.btnProductRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnProductRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProductRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnProductRefresh.Location = New System.Drawing.Point(446, 101)
        Me.btnProductRefresh.Name = "btnProductRefresh"
        Me.btnProductRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnProductRefresh.TabIndex = 1145
        Me.btnProductRefresh.UseVisualStyleBackColor = True
        '
        'btnProductAdd
        '
        Me.btnProductAdd.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnProductAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProductAdd.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnProductAdd.FlatAppearance.BorderSize = 0
        Me.btnProductAdd.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnProductAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProductAdd.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnProductAdd.Location = New System.Drawing.Point(419, 101)
        Me.btnProductAdd.Name = "btnProductAdd"
        Me.btnProductAdd.Size = New System.Drawing.Size(16, 16)
        Me.btnProductAdd.TabIndex = 1144
        Me.btnProductAdd.UseVisualStyleBackColor = True
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.Location = New System.Drawing.Point(108, 256)
        Me.txtAmount.MaxLength = 10
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(360, 23)
        Me.txtAmount.TabIndex = 1155
        Me.txtAmount.Text = "0"
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.White
        Me.txtRate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.ForeColor = System.Drawing.Color.Black
        Me.txtRate.Location = New System.Drawing.Point(108, 224)
        Me.txtRate.MaxLength = 10
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(360, 23)
        Me.txtRate.TabIndex = 1153
        Me.txtRate.Text = "0"
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.White
        Me.txtQty.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.ForeColor = System.Drawing.Color.Black
        Me.txtQty.Location = New System.Drawing.Point(108, 193)
        Me.txtQty.MaxLength = 10
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(360, 23)
        Me.txtQty.TabIndex = 1150
        Me.txtQty.Text = "1"
        '
        'cboProduct
        '
        Me.cboProduct.BackColor = System.Drawing.Color.White
        Me.cboProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct.ForeColor = System.Drawing.Color.Black
        Me.cboProduct.FormattingEnabled = True
        Me.cboProduct.Location = New System.Drawing.Point(108, 97)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(295, 24)
        Me.cboProduct.TabIndex = 1143
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.Location = New System.Drawing.Point(27, 259)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(52, 16)
        Me.lblAmount.TabIndex = 1157
        Me.lblAmount.Text = "Amount"
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.BackColor = System.Drawing.Color.Transparent
        Me.lblRate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.Location = New System.Drawing.Point(27, 227)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(46, 16)
        Me.lblRate.TabIndex = 1156
        Me.lblRate.Text = "Rate *"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.BackColor = System.Drawing.Color.Transparent
        Me.lblQty.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.Location = New System.Drawing.Point(27, 196)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(39, 16)
        Me.lblQty.TabIndex = 1154
        Me.lblQty.Text = "Qty *"
        '
        'lblBrand
        '
        Me.lblBrand.AutoSize = True
        Me.lblBrand.BackColor = System.Drawing.Color.Transparent
        Me.lblBrand.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrand.Location = New System.Drawing.Point(27, 133)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(41, 16)
        Me.lblBrand.TabIndex = 1151
        Me.lblBrand.Text = "Brand"
        '
        'lblProduct
        '
        Me.lblProduct.AutoSize = True
        Me.lblProduct.BackColor = System.Drawing.Color.Transparent
        Me.lblProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct.Location = New System.Drawing.Point(27, 101)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(63, 16)
        Me.lblProduct.TabIndex = 1152
        Me.lblProduct.Text = "Product *"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipProductDetail
        '
        Me.tooltipProductDetail.ForeColor = System.Drawing.Color.Black
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.Color.White
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(108, 288)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(360, 89)
        Me.txtDescription.TabIndex = 1159
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(27, 308)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 16)
        Me.lblDescription.TabIndex = 1160
        Me.lblDescription.Text = "Description"
        '
        'frmFollowUpProductDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(490, 418)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.ultraFilter)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.lblModel)
        Me.Controls.Add(Me.btnBrandRefresh)
        Me.Controls.Add(Me.btnBrandAdd)
        Me.Controls.Add(Me.cboBrand)
        Me.Controls.Add(Me.btnProductRefresh)
        Me.Controls.Add(Me.btnProductAdd)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.txtRate)
        Me.Controls.Add(Me.txtQty)
        Me.Controls.Add(Me.cboProduct)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblRate)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblBrand)
        Me.Controls.Add(Me.lblProduct)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFollowUpProductDetail"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Detail"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.ultraFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraFilter.ResumeLayout(False)
        Me.uegbpProductSearch.ResumeLayout(False)
        Me.uegbpProductSearch.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ultraFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpProductSearch As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents btnAll As System.Windows.Forms.Button
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents txtSProduct As System.Windows.Forms.TextBox
    Friend WithEvents lblSProduct As System.Windows.Forms.Label
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents lblModel As System.Windows.Forms.Label
    Friend WithEvents btnBrandRefresh As System.Windows.Forms.Button
    Friend WithEvents btnBrandAdd As System.Windows.Forms.Button
    Friend WithEvents cboBrand As System.Windows.Forms.ComboBox
    Friend WithEvents btnProductRefresh As System.Windows.Forms.Button
    Friend WithEvents btnProductAdd As System.Windows.Forms.Button
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents cboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblBrand As System.Windows.Forms.Label
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents tooltipProductDetail As System.Windows.Forms.ToolTip
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
End Class
