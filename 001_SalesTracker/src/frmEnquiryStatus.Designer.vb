<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnquiryStatus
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnUpdateEnquiry = New System.Windows.Forms.ToolStripButton
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.tsbView = New System.Windows.Forms.ToolStripButton
        Me.grdOpenEnquiry = New System.Windows.Forms.DataGridView
        Me.btnUpadate = New System.Windows.Forms.Button
        Me.SearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel2 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtSName = New System.Windows.Forms.TextBox
        Me.txtSEnquiryNo = New System.Windows.Forms.TextBox
        Me.lblName = New System.Windows.Forms.Label
        Me.lblEnqNo = New System.Windows.Forms.Label
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipEnqStatus = New System.Windows.Forms.ToolTip(Me.components)
        Me.uegbEC = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.txtSearchValue = New System.Windows.Forms.TextBox
        Me.cboSearchValue = New System.Windows.Forms.ComboBox
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox
        Me.cboSearchText = New System.Windows.Forms.ComboBox
        Me.lblSearchCombo = New System.Windows.Forms.Label
        Me.lblSearchText = New System.Windows.Forms.Label
        Me.btnSearchAllEC = New System.Windows.Forms.Button
        Me.btnSearchEC = New System.Windows.Forms.Button
        Me.lblEnquiryNo = New System.Windows.Forms.Label
        Me.txtSEnqNo = New System.Windows.Forms.TextBox
        Me.txtSCustomer = New System.Windows.Forms.TextBox
        Me.lblCustomerName = New System.Windows.Forms.Label
        Me.lblStatusLead = New System.Windows.Forms.Label
        Me.TlStrip.SuspendLayout()
        CType(Me.grdOpenEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel2.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uegbEC, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbEC.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.btnUpdateEnquiry, Me.btnShowSearch, Me.tspIcon, Me.tsptitle, Me.tsbView})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 53)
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
        Me.btnClose.Size = New System.Drawing.Size(49, 41)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnUpdateEnquiry
        '
        Me.btnUpdateEnquiry.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateEnquiry.Image = My.Resources.Resources.UL_2018_c
        Me.btnUpdateEnquiry.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUpdateEnquiry.Margin = New System.Windows.Forms.Padding(0)
        Me.btnUpdateEnquiry.Name = "btnUpdateEnquiry"
        Me.btnUpdateEnquiry.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnUpdateEnquiry.Size = New System.Drawing.Size(89, 43)
        Me.btnUpdateEnquiry.Text = "Close Lead"
        Me.btnUpdateEnquiry.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnUpdateEnquiry.ToolTipText = "Close Lead (Ctrl L)"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowSearch.Image = My.Resources.Resources.Search2018
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 41)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowSearch.ToolTipText = "Search (Ctrl F)"
        '
        'tspIcon
        '
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspIcon.Image = My.Resources.Resources.MyMenu2018
        Me.tspIcon.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tspIcon.Name = "tspIcon"
        Me.tspIcon.Size = New System.Drawing.Size(22, 41)
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(61, 41)
        Me.tsptitle.Text = "Closure"
        '
        'tsbView
        '
        Me.tsbView.Image = My.Resources.Resources.View2022
        Me.tsbView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbView.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbView.Name = "tsbView"
        Me.tsbView.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbView.Size = New System.Drawing.Size(56, 41)
        Me.tsbView.Text = "View"
        Me.tsbView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbView.ToolTipText = "View"
        '
        'grdOpenEnquiry
        '
        Me.grdOpenEnquiry.AllowUserToAddRows = False
        Me.grdOpenEnquiry.AllowUserToDeleteRows = False
        Me.grdOpenEnquiry.AllowUserToOrderColumns = True
        Me.grdOpenEnquiry.AllowUserToResizeRows = False
        Me.grdOpenEnquiry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdOpenEnquiry.BackgroundColor = System.Drawing.Color.White
        Me.grdOpenEnquiry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdOpenEnquiry.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdOpenEnquiry.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOpenEnquiry.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdOpenEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOpenEnquiry.EnableHeadersVisualStyles = False
        Me.grdOpenEnquiry.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdOpenEnquiry.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdOpenEnquiry.Location = New System.Drawing.Point(36, 103)
        Me.grdOpenEnquiry.MultiSelect = False
        Me.grdOpenEnquiry.Name = "grdOpenEnquiry"
        Me.grdOpenEnquiry.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOpenEnquiry.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdOpenEnquiry.RowHeadersVisible = False
        Me.grdOpenEnquiry.RowHeadersWidth = 15
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOpenEnquiry.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdOpenEnquiry.RowTemplate.Height = 20
        Me.grdOpenEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOpenEnquiry.Size = New System.Drawing.Size(958, 466)
        Me.grdOpenEnquiry.TabIndex = 27
        Me.grdOpenEnquiry.TabStop = False
        Me.tooltipEnqStatus.SetToolTip(Me.grdOpenEnquiry, "Select Enquiry to Close")
        '
        'btnUpadate
        '
        Me.btnUpadate.BackColor = System.Drawing.Color.Red
        Me.btnUpadate.Location = New System.Drawing.Point(826, 217)
        Me.btnUpadate.Name = "btnUpadate"
        Me.btnUpadate.Size = New System.Drawing.Size(90, 38)
        Me.btnUpadate.TabIndex = 28
        Me.btnUpadate.Text = "Update Enquiry"
        Me.tooltipEnqStatus.SetToolTip(Me.btnUpadate, "Update Enquiry")
        Me.btnUpadate.UseVisualStyleBackColor = False
        Me.btnUpadate.Visible = False
        '
        'SearchBox
        '
        Appearance3.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.SearchBox.ContentAreaAppearance = Appearance3
        Me.SearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel2)
        Me.SearchBox.Expanded = False
        Me.SearchBox.ExpandedSize = New System.Drawing.Size(280, 146)
        appearance4.BackColor = System.Drawing.Color.LightSteelBlue
        appearance4.BackColor2 = System.Drawing.Color.White
        appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.SearchBox.HeaderCollapsedAppearance = appearance4
        appearance5.BackColor = System.Drawing.Color.LightSteelBlue
        appearance5.BackColor2 = System.Drawing.Color.White
        appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.SearchBox.HeaderExpandedAppearance = appearance5
        Me.SearchBox.Location = New System.Drawing.Point(456, 50)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(280, 26)
        Me.SearchBox.TabIndex = 30
        Me.SearchBox.Text = "Search"
        Me.SearchBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.SearchBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel2
        '
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txtSName)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.txtSEnquiryNo)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lblName)
        Me.UltraExpandableGroupBoxPanel2.Controls.Add(Me.lblEnqNo)
        Me.UltraExpandableGroupBoxPanel2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel2.Name = "UltraExpandableGroupBoxPanel2"
        Me.UltraExpandableGroupBoxPanel2.Size = New System.Drawing.Size(274, 124)
        Me.UltraExpandableGroupBoxPanel2.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel2.Visible = False
        '
        'btnShowAll
        '
        Me.btnShowAll.BackColor = System.Drawing.Color.Red
        Me.btnShowAll.Location = New System.Drawing.Point(183, 85)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All"
        Me.tooltipEnqStatus.SetToolTip(Me.btnShowAll, "Show All")
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.Red
        Me.btnSearch.Location = New System.Drawing.Point(91, 85)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.tooltipEnqStatus.SetToolTip(Me.btnSearch, "Search")
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSName
        '
        Me.txtSName.ForeColor = System.Drawing.Color.Black
        Me.txtSName.Location = New System.Drawing.Point(91, 44)
        Me.txtSName.MaxLength = 100
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(167, 21)
        Me.txtSName.TabIndex = 3
        Me.tooltipEnqStatus.SetToolTip(Me.txtSName, "Enter Customer Name")
        '
        'txtSEnquiryNo
        '
        Me.txtSEnquiryNo.ForeColor = System.Drawing.Color.Black
        Me.txtSEnquiryNo.Location = New System.Drawing.Point(91, 17)
        Me.txtSEnquiryNo.MaxLength = 10
        Me.txtSEnquiryNo.Name = "txtSEnquiryNo"
        Me.txtSEnquiryNo.Size = New System.Drawing.Size(167, 21)
        Me.txtSEnquiryNo.TabIndex = 2
        Me.tooltipEnqStatus.SetToolTip(Me.txtSEnquiryNo, "Enter Enquiry Number")
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Location = New System.Drawing.Point(16, 50)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(34, 13)
        Me.lblName.TabIndex = 1
        Me.lblName.Text = "Name"
        '
        'lblEnqNo
        '
        Me.lblEnqNo.AutoSize = True
        Me.lblEnqNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqNo.Location = New System.Drawing.Point(16, 19)
        Me.lblEnqNo.Name = "lblEnqNo"
        Me.lblEnqNo.Size = New System.Drawing.Size(63, 13)
        Me.lblEnqNo.TabIndex = 0
        Me.lblEnqNo.Text = "Enquiry No."
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipEnqStatus
        '
        Me.tooltipEnqStatus.ForeColor = System.Drawing.Color.Black
        '
        'uegbEC
        '
        Me.uegbEC.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 12.0!
        Me.uegbEC.Appearance = Appearance8
        Me.uegbEC.BackColorInternal = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbEC.ContentAreaAppearance = Appearance1
        Me.uegbEC.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbEC.ExpandedSize = New System.Drawing.Size(451, 209)
        Me.uegbEC.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.uegbEC.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.uegbEC.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.uegbEC.HeaderAppearance = Appearance7
        Me.uegbEC.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.uegbEC.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.uegbEC.HeaderCollapsedAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance11.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.White
        Me.uegbEC.HeaderExpandedAppearance = Appearance11
        Appearance9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbEC.HeaderHotTrackingAppearance = Appearance9
        Me.uegbEC.Location = New System.Drawing.Point(349, 12)
        Me.uegbEC.Name = "uegbEC"
        Me.uegbEC.Size = New System.Drawing.Size(451, 209)
        Me.uegbEC.TabIndex = 678
        Me.uegbEC.Text = "Search "
        Me.uegbEC.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbEC.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbEC.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.uegbEC.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSearchValue)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSearchValue)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSearchCombo)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSearchText)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSearchCombo)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSearchText)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchAllEC)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchEC)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblEnquiryNo)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSEnqNo)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSCustomer)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomerName)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(445, 180)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(400, 4)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 22
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = True
        '
        'txtSearchValue
        '
        Me.txtSearchValue.BackColor = System.Drawing.Color.White
        Me.txtSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchValue.ForeColor = System.Drawing.Color.Black
        Me.txtSearchValue.Location = New System.Drawing.Point(232, 70)
        Me.txtSearchValue.Name = "txtSearchValue"
        Me.txtSearchValue.Size = New System.Drawing.Size(161, 23)
        Me.txtSearchValue.TabIndex = 3
        '
        'cboSearchValue
        '
        Me.cboSearchValue.BackColor = System.Drawing.Color.White
        Me.cboSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchValue.ForeColor = System.Drawing.Color.Black
        Me.cboSearchValue.FormattingEnabled = True
        Me.cboSearchValue.Location = New System.Drawing.Point(232, 98)
        Me.cboSearchValue.Name = "cboSearchValue"
        Me.cboSearchValue.Size = New System.Drawing.Size(161, 24)
        Me.cboSearchValue.TabIndex = 5
        '
        'cboSearchCombo
        '
        Me.cboSearchCombo.BackColor = System.Drawing.Color.White
        Me.cboSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchCombo.ForeColor = System.Drawing.Color.Black
        Me.cboSearchCombo.FormattingEnabled = True
        Me.cboSearchCombo.Location = New System.Drawing.Point(91, 98)
        Me.cboSearchCombo.Name = "cboSearchCombo"
        Me.cboSearchCombo.Size = New System.Drawing.Size(135, 24)
        Me.cboSearchCombo.TabIndex = 4
        '
        'cboSearchText
        '
        Me.cboSearchText.BackColor = System.Drawing.Color.White
        Me.cboSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchText.ForeColor = System.Drawing.Color.Black
        Me.cboSearchText.FormattingEnabled = True
        Me.cboSearchText.Location = New System.Drawing.Point(91, 69)
        Me.cboSearchText.Name = "cboSearchText"
        Me.cboSearchText.Size = New System.Drawing.Size(135, 24)
        Me.cboSearchText.TabIndex = 2
        '
        'lblSearchCombo
        '
        Me.lblSearchCombo.AutoSize = True
        Me.lblSearchCombo.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchCombo.Location = New System.Drawing.Point(8, 100)
        Me.lblSearchCombo.Name = "lblSearchCombo"
        Me.lblSearchCombo.Size = New System.Drawing.Size(83, 16)
        Me.lblSearchCombo.TabIndex = 19
        Me.lblSearchCombo.Text = "By Dropdown"
        '
        'lblSearchText
        '
        Me.lblSearchText.AutoSize = True
        Me.lblSearchText.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchText.Location = New System.Drawing.Point(8, 71)
        Me.lblSearchText.Name = "lblSearchText"
        Me.lblSearchText.Size = New System.Drawing.Size(50, 16)
        Me.lblSearchText.TabIndex = 18
        Me.lblSearchText.Text = "By Text"
        '
        'btnSearchAllEC
        '
        Me.btnSearchAllEC.AutoSize = True
        Me.btnSearchAllEC.BackColor = System.Drawing.Color.White
        Me.btnSearchAllEC.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSearchAllEC.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchAllEC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchAllEC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchAllEC.ForeColor = System.Drawing.Color.Black
        Me.btnSearchAllEC.Location = New System.Drawing.Point(11, 137)
        Me.btnSearchAllEC.Name = "btnSearchAllEC"
        Me.btnSearchAllEC.Size = New System.Drawing.Size(75, 28)
        Me.btnSearchAllEC.TabIndex = 7
        Me.btnSearchAllEC.Text = "Show All"
        Me.btnSearchAllEC.UseVisualStyleBackColor = False
        '
        'btnSearchEC
        '
        Me.btnSearchEC.AutoSize = True
        Me.btnSearchEC.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSearchEC.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnSearchEC.FlatAppearance.BorderSize = 0
        Me.btnSearchEC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchEC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchEC.ForeColor = System.Drawing.Color.White
        Me.btnSearchEC.Location = New System.Drawing.Point(318, 137)
        Me.btnSearchEC.Name = "btnSearchEC"
        Me.btnSearchEC.Size = New System.Drawing.Size(75, 28)
        Me.btnSearchEC.TabIndex = 6
        Me.btnSearchEC.Text = "Search"
        Me.btnSearchEC.UseVisualStyleBackColor = False
        '
        'lblEnquiryNo
        '
        Me.lblEnquiryNo.AutoSize = True
        Me.lblEnquiryNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnquiryNo.Location = New System.Drawing.Point(8, 15)
        Me.lblEnquiryNo.Name = "lblEnquiryNo"
        Me.lblEnquiryNo.Size = New System.Drawing.Size(54, 16)
        Me.lblEnquiryNo.TabIndex = 7
        Me.lblEnquiryNo.Text = "Lead No"
        '
        'txtSEnqNo
        '
        Me.txtSEnqNo.BackColor = System.Drawing.Color.White
        Me.txtSEnqNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSEnqNo.ForeColor = System.Drawing.Color.Black
        Me.txtSEnqNo.Location = New System.Drawing.Point(91, 13)
        Me.txtSEnqNo.MaxLength = 100
        Me.txtSEnqNo.Name = "txtSEnqNo"
        Me.txtSEnqNo.Size = New System.Drawing.Size(86, 23)
        Me.txtSEnqNo.TabIndex = 0
        '
        'txtSCustomer
        '
        Me.txtSCustomer.BackColor = System.Drawing.Color.White
        Me.txtSCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCustomer.ForeColor = System.Drawing.Color.Black
        Me.txtSCustomer.Location = New System.Drawing.Point(91, 41)
        Me.txtSCustomer.MaxLength = 50
        Me.txtSCustomer.Name = "txtSCustomer"
        Me.txtSCustomer.Size = New System.Drawing.Size(302, 23)
        Me.txtSCustomer.TabIndex = 1
        '
        'lblCustomerName
        '
        Me.lblCustomerName.AutoSize = True
        Me.lblCustomerName.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomerName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerName.Location = New System.Drawing.Point(8, 43)
        Me.lblCustomerName.Name = "lblCustomerName"
        Me.lblCustomerName.Size = New System.Drawing.Size(41, 16)
        Me.lblCustomerName.TabIndex = 6
        Me.lblCustomerName.Text = "Name"
        '
        'lblStatusLead
        '
        Me.lblStatusLead.AutoSize = True
        Me.lblStatusLead.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatusLead.Location = New System.Drawing.Point(33, 79)
        Me.lblStatusLead.Name = "lblStatusLead"
        Me.lblStatusLead.Size = New System.Drawing.Size(95, 18)
        Me.lblStatusLead.TabIndex = 679
        Me.lblStatusLead.Text = "Open Leads"
        '
        'frmEnquiryStatus
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 595)
        Me.Controls.Add(Me.uegbEC)
        Me.Controls.Add(Me.lblStatusLead)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.grdOpenEnquiry)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.btnUpadate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmEnquiryStatus"
        Me.ShowInTaskbar = False
        Me.Text = "Lead Closure"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.grdOpenEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel2.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uegbEC, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbEC.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdOpenEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents btnUpadate As System.Windows.Forms.Button
    Friend WithEvents SearchBox As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel2 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblEnqNo As System.Windows.Forms.Label
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSName As System.Windows.Forms.TextBox
    Friend WithEvents txtSEnquiryNo As System.Windows.Forms.TextBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents tooltipEnqStatus As System.Windows.Forms.ToolTip
    Friend WithEvents uegbEC As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnSearchAllEC As System.Windows.Forms.Button
    Friend WithEvents btnSearchEC As System.Windows.Forms.Button
    Friend WithEvents lblEnquiryNo As System.Windows.Forms.Label
    Friend WithEvents txtSEnqNo As System.Windows.Forms.TextBox
    Friend WithEvents txtSCustomer As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomerName As System.Windows.Forms.Label
    Friend WithEvents btnUpdateEnquiry As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblStatusLead As System.Windows.Forms.Label
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchCombo As System.Windows.Forms.Label
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsbView As System.Windows.Forms.ToolStripButton
End Class
