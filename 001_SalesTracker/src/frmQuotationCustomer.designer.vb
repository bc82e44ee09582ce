<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuotationCustomer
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnOk = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsdbOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiDetach = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.uegbCustomerSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnCustomerSearch = New System.Windows.Forms.Button()
        Me.cboSearchValue = New System.Windows.Forms.ComboBox()
        Me.btnCustomerShowAll = New System.Windows.Forms.Button()
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox()
        Me.txtSearchCustomer = New System.Windows.Forms.TextBox()
        Me.lblByDropdown = New System.Windows.Forms.Label()
        Me.lblCustomerName = New System.Windows.Forms.Label()
        Me.lblByText = New System.Windows.Forms.Label()
        Me.cboSearch = New System.Windows.Forms.ComboBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.grdCustomer = New System.Windows.Forms.DataGridView()
        Me.epQuotCustomer = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ttQuotCustomer = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlStrip.SuspendLayout()
        CType(Me.uegbCustomerSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbCustomerSearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epQuotCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOk, Me.btnClose, Me.tsdbOptions, Me.btnShowSearch})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1002, 52)
        Me.TlStrip.TabIndex = 34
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
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'tsdbOptions
        '
        Me.tsdbOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiDetach})
        Me.tsdbOptions.Image = My.Resources.Resources.options2018
        Me.tsdbOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsdbOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsdbOptions.Name = "tsdbOptions"
        Me.tsdbOptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsdbOptions.ShowDropDownArrow = False
        Me.tsdbOptions.Size = New System.Drawing.Size(58, 40)
        Me.tsdbOptions.Text = "More"
        Me.tsdbOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsdbOptions.ToolTipText = "More (Ctrl M)"
        '
        'tsmiDetach
        '
        Me.tsmiDetach.BackColor = System.Drawing.Color.White
        Me.tsmiDetach.ForeColor = System.Drawing.Color.Black
        Me.tsmiDetach.Name = "tsmiDetach"
        Me.tsmiDetach.Size = New System.Drawing.Size(106, 22)
        Me.tsmiDetach.Text = "Unlink"
        Me.tsmiDetach.ToolTipText = "Click to unlink customer"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Resources.Search2018
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 40)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowSearch.ToolTipText = "Search (Ctrl F)"
        '
        'uegbCustomerSearch
        '
        Me.uegbCustomerSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.uegbCustomerSearch.Appearance = Appearance1
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbCustomerSearch.ContentAreaAppearance = Appearance5
        Me.uegbCustomerSearch.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.uegbCustomerSearch.ExpandedSize = New System.Drawing.Size(510, 196)
        Me.uegbCustomerSearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.uegbCustomerSearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Me.uegbCustomerSearch.ForeColor = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.uegbCustomerSearch.HeaderAppearance = Appearance3
        Me.uegbCustomerSearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsXPCommandButton
        Me.uegbCustomerSearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.uegbCustomerSearch.HeaderCollapsedAppearance = Appearance2
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.uegbCustomerSearch.HeaderExpandedAppearance = Appearance6
        Appearance4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbCustomerSearch.HeaderHotTrackingAppearance = Appearance4
        Me.uegbCustomerSearch.Location = New System.Drawing.Point(397, 12)
        Me.uegbCustomerSearch.Name = "uegbCustomerSearch"
        Me.uegbCustomerSearch.Size = New System.Drawing.Size(510, 196)
        Me.uegbCustomerSearch.TabIndex = 1051
        Me.uegbCustomerSearch.Text = "Customer Search"
        Me.uegbCustomerSearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.uegbCustomerSearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.btnCustomerSearch)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.cboSearchValue)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.btnCustomerShowAll)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.cboSearchCombo)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txtSearchCustomer)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lblByDropdown)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lblCustomerName)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lblByText)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.cboSearch)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txtSearch)
        Me.UltraExpandableGroupBoxPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(504, 167)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.AutoSize = True
        Me.btnSearchClose.FlatAppearance.BorderSize = 0
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(462, 5)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 607
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = True
        '
        'btnCustomerSearch
        '
        Me.btnCustomerSearch.AutoSize = True
        Me.btnCustomerSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustomerSearch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCustomerSearch.FlatAppearance.BorderSize = 0
        Me.btnCustomerSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomerSearch.ForeColor = System.Drawing.Color.White
        Me.btnCustomerSearch.Location = New System.Drawing.Point(375, 121)
        Me.btnCustomerSearch.Name = "btnCustomerSearch"
        Me.btnCustomerSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnCustomerSearch.TabIndex = 7
        Me.btnCustomerSearch.Text = "Search"
        Me.btnCustomerSearch.UseVisualStyleBackColor = False
        '
        'cboSearchValue
        '
        Me.cboSearchValue.BackColor = System.Drawing.Color.White
        Me.cboSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchValue.ForeColor = System.Drawing.Color.Black
        Me.cboSearchValue.FormattingEnabled = True
        Me.cboSearchValue.Location = New System.Drawing.Point(293, 76)
        Me.cboSearchValue.Name = "cboSearchValue"
        Me.cboSearchValue.Size = New System.Drawing.Size(157, 24)
        Me.cboSearchValue.TabIndex = 5
        '
        'btnCustomerShowAll
        '
        Me.btnCustomerShowAll.AutoSize = True
        Me.btnCustomerShowAll.BackColor = System.Drawing.Color.White
        Me.btnCustomerShowAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustomerShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnCustomerShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustomerShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustomerShowAll.ForeColor = System.Drawing.Color.Black
        Me.btnCustomerShowAll.Location = New System.Drawing.Point(32, 121)
        Me.btnCustomerShowAll.Name = "btnCustomerShowAll"
        Me.btnCustomerShowAll.Size = New System.Drawing.Size(75, 28)
        Me.btnCustomerShowAll.TabIndex = 32
        Me.btnCustomerShowAll.Text = "Show All"
        Me.btnCustomerShowAll.UseVisualStyleBackColor = False
        '
        'cboSearchCombo
        '
        Me.cboSearchCombo.BackColor = System.Drawing.Color.White
        Me.cboSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchCombo.ForeColor = System.Drawing.Color.Black
        Me.cboSearchCombo.FormattingEnabled = True
        Me.cboSearchCombo.Location = New System.Drawing.Point(138, 76)
        Me.cboSearchCombo.Name = "cboSearchCombo"
        Me.cboSearchCombo.Size = New System.Drawing.Size(149, 24)
        Me.cboSearchCombo.TabIndex = 4
        '
        'txtSearchCustomer
        '
        Me.txtSearchCustomer.BackColor = System.Drawing.Color.White
        Me.txtSearchCustomer.ForeColor = System.Drawing.Color.Black
        Me.txtSearchCustomer.Location = New System.Drawing.Point(138, 19)
        Me.txtSearchCustomer.Name = "txtSearchCustomer"
        Me.txtSearchCustomer.Size = New System.Drawing.Size(312, 21)
        Me.txtSearchCustomer.TabIndex = 1
        '
        'lblByDropdown
        '
        Me.lblByDropdown.AutoSize = True
        Me.lblByDropdown.BackColor = System.Drawing.Color.Transparent
        Me.lblByDropdown.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByDropdown.Location = New System.Drawing.Point(29, 80)
        Me.lblByDropdown.Name = "lblByDropdown"
        Me.lblByDropdown.Size = New System.Drawing.Size(83, 16)
        Me.lblByDropdown.TabIndex = 61
        Me.lblByDropdown.Text = "By Dropdown"
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerName.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCustomerName.Location = New System.Drawing.Point(29, 21)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(100, 16)
        Me.lblCustomerName.TabIndex = 0
        Me.lblCustomerName.Text = "Customer Name"
        '
        'lblByText
        '
        Me.lblByText.AutoSize = True
        Me.lblByText.BackColor = System.Drawing.Color.Transparent
        Me.lblByText.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblByText.Location = New System.Drawing.Point(29, 48)
        Me.lblByText.Name = "lblByText"
        Me.lblByText.Size = New System.Drawing.Size(50, 16)
        Me.lblByText.TabIndex = 5
        Me.lblByText.Text = "By Text"
        '
        'cboSearch
        '
        Me.cboSearch.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboSearch.ForeColor = System.Drawing.Color.Black
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.Location = New System.Drawing.Point(138, 46)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(149, 24)
        Me.cboSearch.TabIndex = 2
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtSearch.ForeColor = System.Drawing.Color.Black
        Me.txtSearch.Location = New System.Drawing.Point(293, 46)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(157, 23)
        Me.txtSearch.TabIndex = 3
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(29, 75)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(93, 16)
        Me.lblCustomer.TabIndex = 1053
        Me.lblCustomer.Text = "Customer list"
        '
        'grdCustomer
        '
        Me.grdCustomer.AllowUserToAddRows = False
        Me.grdCustomer.AllowUserToDeleteRows = False
        Me.grdCustomer.AllowUserToOrderColumns = True
        Me.grdCustomer.AllowUserToResizeRows = False
        Me.grdCustomer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomer.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomer.EnableHeadersVisualStyles = False
        Me.grdCustomer.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomer.Location = New System.Drawing.Point(29, 94)
        Me.grdCustomer.MultiSelect = False
        Me.grdCustomer.Name = "grdCustomer"
        Me.grdCustomer.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdCustomer.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdCustomer.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomer.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdCustomer.RowTemplate.Height = 20
        Me.grdCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomer.Size = New System.Drawing.Size(941, 452)
        Me.grdCustomer.TabIndex = 1052
        Me.grdCustomer.TabStop = False
        '
        'epQuotCustomer
        '
        Me.epQuotCustomer.ContainerControl = Me
        '
        'frmQuotationCustomer
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1002, 570)
        Me.Controls.Add(Me.uegbCustomerSearch)
        Me.Controls.Add(Me.lblCustomer)
        Me.Controls.Add(Me.grdCustomer)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuotationCustomer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Link Quotation Customer"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.uegbCustomerSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbCustomerSearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.PerformLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epQuotCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsdbOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiDetach As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents uegbCustomerSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnCustomerSearch As System.Windows.Forms.Button
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents btnCustomerShowAll As System.Windows.Forms.Button
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearchCustomer As System.Windows.Forms.TextBox
    Friend WithEvents lblByDropdown As System.Windows.Forms.Label
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents lblByText As System.Windows.Forms.Label
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents grdCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents epQuotCustomer As System.Windows.Forms.ErrorProvider
    Friend WithEvents ttQuotCustomer As System.Windows.Forms.ToolTip
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
End Class
