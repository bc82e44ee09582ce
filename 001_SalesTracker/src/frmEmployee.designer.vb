Partial Class frmEmployee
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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim ViewStyle2010Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewStyle2010Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewStyle2010Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewStyle2010Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewStyle2010Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ViewStyle2010Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance159 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance160 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance167 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance168 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance174 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance175 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnRefreshCoordinator = New System.Windows.Forms.Button
        Me.cboCoordinator = New System.Windows.Forms.ComboBox
        Me.lblCoordinator = New System.Windows.Forms.Label
        Me.btnAddempDesignationCombo = New System.Windows.Forms.Button
        Me.btnRefreshEmpDesignationCombo = New System.Windows.Forms.Button
        Me.cboDesignation = New System.Windows.Forms.ComboBox
        Me.lblDesignation = New System.Windows.Forms.Label
        Me.txtMonthlyTarget = New System.Windows.Forms.TextBox
        Me.lblMonthlyTarget = New System.Windows.Forms.Label
        Me.chkIsActive = New System.Windows.Forms.CheckBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.btnLeaveReasonRefresh = New System.Windows.Forms.Button
        Me.lblName = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblJoiningDate = New System.Windows.Forms.Label
        Me.lblTelephoneNo = New System.Windows.Forms.Label
        Me.btnAddLeaveReason = New System.Windows.Forms.Button
        Me.lblMobileNo = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.dtpLeavingDate = New System.Windows.Forms.DateTimePicker
        Me.txtName = New System.Windows.Forms.TextBox
        Me.cboLeaveReason = New System.Windows.Forms.ComboBox
        Me.txtTelNo = New System.Windows.Forms.TextBox
        Me.dtpJoiningDate = New System.Windows.Forms.DateTimePicker
        Me.txtMobNo = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblLeavingReason = New System.Windows.Forms.Label
        Me.lblLeavingDate = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.cboDefaultTeam = New System.Windows.Forms.ComboBox
        Me.lblDefaultTeam = New System.Windows.Forms.Label
        Me.chkAllowNoTeam = New System.Windows.Forms.CheckBox
        Me.lblTeamTitle = New System.Windows.Forms.Label
        Me.lstTeam = New System.Windows.Forms.ListBox
        Me.utpcProjectList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnmnuAdhocEmployee = New System.Windows.Forms.Button
        Me.cmsAdhocEmployee = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdhocEmpAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdhocEmpDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.btnmnuAdhocTeam = New System.Windows.Forms.Button
        Me.cmsAdhocTeam = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.lblAdhocEmployee = New System.Windows.Forms.Label
        Me.lblAdhocTeam = New System.Windows.Forms.Label
        Me.grdAdhocEmployee = New System.Windows.Forms.DataGridView
        Me.grdAdhocTeam = New System.Windows.Forms.DataGridView
        Me.utpcTaskList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkAssignLeads = New System.Windows.Forms.CheckBox
        Me.cboShowCustomer = New System.Windows.Forms.ComboBox
        Me.lblShowCustomer = New System.Windows.Forms.Label
        Me.btnProfileRefresh = New System.Windows.Forms.Button
        Me.btnAddProfile = New System.Windows.Forms.Button
        Me.lblLoginid = New System.Windows.Forms.Label
        Me.cboProfile = New System.Windows.Forms.ComboBox
        Me.lblPwd = New System.Windows.Forms.Label
        Me.lblProfile = New System.Windows.Forms.Label
        Me.txtLogin = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblNotesCount = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblLeads = New System.Windows.Forms.Label
        Me.chkEmpEmail = New System.Windows.Forms.CheckBox
        Me.chkEmpSMS = New System.Windows.Forms.CheckBox
        Me.btnDeleteEmployee = New System.Windows.Forms.Button
        Me.btnAddTeam = New System.Windows.Forms.Button
        Me.btnAddEmployee = New System.Windows.Forms.Button
        Me.btnDeleteTeam = New System.Windows.Forms.Button
        Me.grdEmployee = New System.Windows.Forms.DataGridView
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.tsddbEmpOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiActivateUsers = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeactivateUsers = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDeactivateUsersTransferData = New System.Windows.Forms.ToolStripMenuItem
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipEmployee = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtSearchName = New System.Windows.Forms.TextBox
        Me.SearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.txtSearchValue = New System.Windows.Forms.TextBox
        Me.cboSearchValue = New System.Windows.Forms.ComboBox
        Me.cboSearchCombo = New System.Windows.Forms.ComboBox
        Me.cboSearchText = New System.Windows.Forms.ComboBox
        Me.lblSearchCombo = New System.Windows.Forms.Label
        Me.lblSearchText = New System.Windows.Forms.Label
        Me.lblTypeName = New System.Windows.Forms.Label
        Me.utcEmployee = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lblEmpGridLabel = New System.Windows.Forms.Label
        Me.utpcGeneral.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.utpcProjectList.SuspendLayout()
        Me.cmsAdhocEmployee.SuspendLayout()
        Me.cmsAdhocTeam.SuspendLayout()
        CType(Me.grdAdhocEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAdhocTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcTaskList.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SearchBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEmployee.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.btnRefreshCoordinator)
        Me.utpcGeneral.Controls.Add(Me.cboCoordinator)
        Me.utpcGeneral.Controls.Add(Me.lblCoordinator)
        Me.utpcGeneral.Controls.Add(Me.btnAddempDesignationCombo)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshEmpDesignationCombo)
        Me.utpcGeneral.Controls.Add(Me.cboDesignation)
        Me.utpcGeneral.Controls.Add(Me.lblDesignation)
        Me.utpcGeneral.Controls.Add(Me.txtMonthlyTarget)
        Me.utpcGeneral.Controls.Add(Me.lblMonthlyTarget)
        Me.utpcGeneral.Controls.Add(Me.chkIsActive)
        Me.utpcGeneral.Controls.Add(Me.txtAddress)
        Me.utpcGeneral.Controls.Add(Me.btnLeaveReasonRefresh)
        Me.utpcGeneral.Controls.Add(Me.lblName)
        Me.utpcGeneral.Controls.Add(Me.lblAddress)
        Me.utpcGeneral.Controls.Add(Me.lblJoiningDate)
        Me.utpcGeneral.Controls.Add(Me.lblTelephoneNo)
        Me.utpcGeneral.Controls.Add(Me.btnAddLeaveReason)
        Me.utpcGeneral.Controls.Add(Me.lblMobileNo)
        Me.utpcGeneral.Controls.Add(Me.lblEmail)
        Me.utpcGeneral.Controls.Add(Me.dtpLeavingDate)
        Me.utpcGeneral.Controls.Add(Me.txtName)
        Me.utpcGeneral.Controls.Add(Me.cboLeaveReason)
        Me.utpcGeneral.Controls.Add(Me.txtTelNo)
        Me.utpcGeneral.Controls.Add(Me.dtpJoiningDate)
        Me.utpcGeneral.Controls.Add(Me.txtMobNo)
        Me.utpcGeneral.Controls.Add(Me.txtEmail)
        Me.utpcGeneral.Controls.Add(Me.lblLeavingReason)
        Me.utpcGeneral.Controls.Add(Me.lblLeavingDate)
        Me.utpcGeneral.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utpcGeneral.Location = New System.Drawing.Point(1, 24)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(956, 334)
        '
        'btnRefreshCoordinator
        '
        Me.btnRefreshCoordinator.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshCoordinator.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshCoordinator.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshCoordinator.FlatAppearance.BorderSize = 0
        Me.btnRefreshCoordinator.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshCoordinator.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshCoordinator.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshCoordinator.Location = New System.Drawing.Point(849, 35)
        Me.btnRefreshCoordinator.Name = "btnRefreshCoordinator"
        Me.btnRefreshCoordinator.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshCoordinator.TabIndex = 120
        Me.tooltipEmployee.SetToolTip(Me.btnRefreshCoordinator, "Refresh Designation List")
        Me.btnRefreshCoordinator.UseVisualStyleBackColor = True
        '
        'cboCoordinator
        '
        Me.cboCoordinator.BackColor = System.Drawing.Color.White
        Me.cboCoordinator.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCoordinator.FormattingEnabled = True
        Me.cboCoordinator.Location = New System.Drawing.Point(573, 30)
        Me.cboCoordinator.Name = "cboCoordinator"
        Me.cboCoordinator.Size = New System.Drawing.Size(267, 24)
        Me.cboCoordinator.TabIndex = 118
        Me.tooltipEmployee.SetToolTip(Me.cboCoordinator, "Select Coordinator")
        '
        'lblCoordinator
        '
        Me.lblCoordinator.AutoSize = True
        Me.lblCoordinator.BackColor = System.Drawing.Color.Transparent
        Me.lblCoordinator.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoordinator.Location = New System.Drawing.Point(471, 34)
        Me.lblCoordinator.Name = "lblCoordinator"
        Me.lblCoordinator.Size = New System.Drawing.Size(75, 16)
        Me.lblCoordinator.TabIndex = 121
        Me.lblCoordinator.Text = "Coordinator"
        '
        'btnAddempDesignationCombo
        '
        Me.btnAddempDesignationCombo.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddempDesignationCombo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddempDesignationCombo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddempDesignationCombo.FlatAppearance.BorderSize = 0
        Me.btnAddempDesignationCombo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddempDesignationCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddempDesignationCombo.Font = New System.Drawing.Font("Wingdings 2", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnAddempDesignationCombo.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddempDesignationCombo.Location = New System.Drawing.Point(385, 232)
        Me.btnAddempDesignationCombo.Name = "btnAddempDesignationCombo"
        Me.btnAddempDesignationCombo.Size = New System.Drawing.Size(16, 16)
        Me.btnAddempDesignationCombo.TabIndex = 7
        Me.tooltipEmployee.SetToolTip(Me.btnAddempDesignationCombo, "Add New Designation")
        Me.btnAddempDesignationCombo.UseVisualStyleBackColor = True
        '
        'btnRefreshEmpDesignationCombo
        '
        Me.btnRefreshEmpDesignationCombo.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshEmpDesignationCombo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.BorderSize = 0
        Me.btnRefreshEmpDesignationCombo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshEmpDesignationCombo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshEmpDesignationCombo.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnRefreshEmpDesignationCombo.Location = New System.Drawing.Point(410, 232)
        Me.btnRefreshEmpDesignationCombo.Name = "btnRefreshEmpDesignationCombo"
        Me.btnRefreshEmpDesignationCombo.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshEmpDesignationCombo.TabIndex = 8
        Me.tooltipEmployee.SetToolTip(Me.btnRefreshEmpDesignationCombo, "Refresh Designation List")
        Me.btnRefreshEmpDesignationCombo.UseVisualStyleBackColor = True
        '
        'cboDesignation
        '
        Me.cboDesignation.BackColor = System.Drawing.Color.White
        Me.cboDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDesignation.FormattingEnabled = True
        Me.cboDesignation.Location = New System.Drawing.Point(134, 227)
        Me.cboDesignation.Name = "cboDesignation"
        Me.cboDesignation.Size = New System.Drawing.Size(239, 24)
        Me.cboDesignation.TabIndex = 6
        Me.tooltipEmployee.SetToolTip(Me.cboDesignation, "Enter Designation")
        '
        'lblDesignation
        '
        Me.lblDesignation.AutoSize = True
        Me.lblDesignation.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation.Location = New System.Drawing.Point(25, 231)
        Me.lblDesignation.Name = "lblDesignation"
        Me.lblDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblDesignation.TabIndex = 117
        Me.lblDesignation.Text = "Designation"
        '
        'txtMonthlyTarget
        '
        Me.txtMonthlyTarget.BackColor = System.Drawing.Color.White
        Me.txtMonthlyTarget.ForeColor = System.Drawing.Color.Black
        Me.txtMonthlyTarget.Location = New System.Drawing.Point(573, 60)
        Me.txtMonthlyTarget.MaxLength = 10
        Me.txtMonthlyTarget.Name = "txtMonthlyTarget"
        Me.txtMonthlyTarget.Size = New System.Drawing.Size(301, 23)
        Me.txtMonthlyTarget.TabIndex = 10
        Me.tooltipEmployee.SetToolTip(Me.txtMonthlyTarget, "add MonthlyTarget")
        '
        'lblMonthlyTarget
        '
        Me.lblMonthlyTarget.AutoSize = True
        Me.lblMonthlyTarget.Location = New System.Drawing.Point(471, 63)
        Me.lblMonthlyTarget.Name = "lblMonthlyTarget"
        Me.lblMonthlyTarget.Size = New System.Drawing.Size(94, 16)
        Me.lblMonthlyTarget.TabIndex = 116
        Me.lblMonthlyTarget.Text = "Monthly Target"
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(24, 297)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(125, 25)
        Me.chkIsActive.TabIndex = 9
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(134, 54)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(301, 78)
        Me.txtAddress.TabIndex = 2
        Me.tooltipEmployee.SetToolTip(Me.txtAddress, "Enter Address")
        '
        'btnLeaveReasonRefresh
        '
        Me.btnLeaveReasonRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnLeaveReasonRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeaveReasonRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLeaveReasonRefresh.FlatAppearance.BorderSize = 0
        Me.btnLeaveReasonRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnLeaveReasonRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLeaveReasonRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnLeaveReasonRefresh.Location = New System.Drawing.Point(850, 257)
        Me.btnLeaveReasonRefresh.Name = "btnLeaveReasonRefresh"
        Me.btnLeaveReasonRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnLeaveReasonRefresh.TabIndex = 16
        Me.tooltipEmployee.SetToolTip(Me.btnLeaveReasonRefresh, "Refresh Leaving Reason List")
        Me.btnLeaveReasonRefresh.UseVisualStyleBackColor = True
        Me.btnLeaveReasonRefresh.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(25, 27)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 16)
        Me.lblName.TabIndex = 70
        Me.lblName.Text = "Name *"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.Location = New System.Drawing.Point(25, 57)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblAddress.TabIndex = 72
        Me.lblAddress.Text = "Address"
        '
        'lblJoiningDate
        '
        Me.lblJoiningDate.AutoSize = True
        Me.lblJoiningDate.BackColor = System.Drawing.Color.Transparent
        Me.lblJoiningDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJoiningDate.Location = New System.Drawing.Point(471, 92)
        Me.lblJoiningDate.Name = "lblJoiningDate"
        Me.lblJoiningDate.Size = New System.Drawing.Size(77, 16)
        Me.lblJoiningDate.TabIndex = 76
        Me.lblJoiningDate.Text = "Joining Date"
        '
        'lblTelephoneNo
        '
        Me.lblTelephoneNo.AutoSize = True
        Me.lblTelephoneNo.BackColor = System.Drawing.Color.Transparent
        Me.lblTelephoneNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephoneNo.ForeColor = System.Drawing.Color.Black
        Me.lblTelephoneNo.Location = New System.Drawing.Point(25, 141)
        Me.lblTelephoneNo.Name = "lblTelephoneNo"
        Me.lblTelephoneNo.Size = New System.Drawing.Size(107, 16)
        Me.lblTelephoneNo.TabIndex = 73
        Me.lblTelephoneNo.Text = "Telephone No(s)."
        '
        'btnAddLeaveReason
        '
        Me.btnAddLeaveReason.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddLeaveReason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddLeaveReason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddLeaveReason.FlatAppearance.BorderSize = 0
        Me.btnAddLeaveReason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddLeaveReason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddLeaveReason.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddLeaveReason.Location = New System.Drawing.Point(824, 257)
        Me.btnAddLeaveReason.Name = "btnAddLeaveReason"
        Me.btnAddLeaveReason.Size = New System.Drawing.Size(16, 16)
        Me.btnAddLeaveReason.TabIndex = 15
        Me.tooltipEmployee.SetToolTip(Me.btnAddLeaveReason, "Add Leaving Reason")
        Me.btnAddLeaveReason.UseVisualStyleBackColor = True
        Me.btnAddLeaveReason.Visible = False
        '
        'lblMobileNo
        '
        Me.lblMobileNo.AutoSize = True
        Me.lblMobileNo.BackColor = System.Drawing.Color.Transparent
        Me.lblMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.Location = New System.Drawing.Point(25, 168)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(68, 16)
        Me.lblMobileNo.TabIndex = 74
        Me.lblMobileNo.Text = "Mobile No."
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.BackColor = System.Drawing.Color.Transparent
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(25, 203)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(39, 16)
        Me.lblEmail.TabIndex = 75
        Me.lblEmail.Text = "Email"
        '
        'dtpLeavingDate
        '
        Me.dtpLeavingDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpLeavingDate.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpLeavingDate.Checked = False
        Me.dtpLeavingDate.CustomFormat = ""
        Me.dtpLeavingDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpLeavingDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLeavingDate.Location = New System.Drawing.Point(573, 117)
        Me.dtpLeavingDate.Name = "dtpLeavingDate"
        Me.dtpLeavingDate.ShowCheckBox = True
        Me.dtpLeavingDate.Size = New System.Drawing.Size(126, 23)
        Me.dtpLeavingDate.TabIndex = 12
        Me.tooltipEmployee.SetToolTip(Me.dtpLeavingDate, "Select Date Of Leaving")
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(134, 25)
        Me.txtName.MaxLength = 50
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(301, 23)
        Me.txtName.TabIndex = 1
        Me.tooltipEmployee.SetToolTip(Me.txtName, "Enter Employee Name")
        '
        'cboLeaveReason
        '
        Me.cboLeaveReason.BackColor = System.Drawing.Color.White
        Me.cboLeaveReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeaveReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeaveReason.ForeColor = System.Drawing.Color.Black
        Me.cboLeaveReason.FormattingEnabled = True
        Me.cboLeaveReason.Location = New System.Drawing.Point(573, 253)
        Me.cboLeaveReason.Name = "cboLeaveReason"
        Me.cboLeaveReason.Size = New System.Drawing.Size(245, 24)
        Me.cboLeaveReason.TabIndex = 14
        Me.tooltipEmployee.SetToolTip(Me.cboLeaveReason, "Select Leaving Reason")
        Me.cboLeaveReason.Visible = False
        '
        'txtTelNo
        '
        Me.txtTelNo.BackColor = System.Drawing.Color.White
        Me.txtTelNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelNo.Location = New System.Drawing.Point(134, 138)
        Me.txtTelNo.MaxLength = 25
        Me.txtTelNo.Name = "txtTelNo"
        Me.txtTelNo.Size = New System.Drawing.Size(301, 23)
        Me.txtTelNo.TabIndex = 3
        Me.tooltipEmployee.SetToolTip(Me.txtTelNo, "Enter Telephone Number")
        '
        'dtpJoiningDate
        '
        Me.dtpJoiningDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpJoiningDate.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpJoiningDate.CustomFormat = ""
        Me.dtpJoiningDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpJoiningDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpJoiningDate.Location = New System.Drawing.Point(573, 88)
        Me.dtpJoiningDate.Name = "dtpJoiningDate"
        Me.dtpJoiningDate.Size = New System.Drawing.Size(126, 23)
        Me.dtpJoiningDate.TabIndex = 11
        Me.tooltipEmployee.SetToolTip(Me.dtpJoiningDate, "Enter Date Of Joining")
        '
        'txtMobNo
        '
        Me.txtMobNo.BackColor = System.Drawing.Color.White
        Me.txtMobNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobNo.ForeColor = System.Drawing.Color.Black
        Me.txtMobNo.Location = New System.Drawing.Point(134, 168)
        Me.txtMobNo.MaxLength = 25
        Me.txtMobNo.Name = "txtMobNo"
        Me.txtMobNo.Size = New System.Drawing.Size(301, 23)
        Me.txtMobNo.TabIndex = 4
        Me.tooltipEmployee.SetToolTip(Me.txtMobNo, "Enter Mobile Number")
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.ForeColor = System.Drawing.Color.Black
        Me.txtEmail.Location = New System.Drawing.Point(134, 198)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(301, 23)
        Me.txtEmail.TabIndex = 5
        Me.tooltipEmployee.SetToolTip(Me.txtEmail, "Enter Email ID")
        '
        'lblLeavingReason
        '
        Me.lblLeavingReason.AutoSize = True
        Me.lblLeavingReason.BackColor = System.Drawing.Color.Transparent
        Me.lblLeavingReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeavingReason.Location = New System.Drawing.Point(471, 256)
        Me.lblLeavingReason.Name = "lblLeavingReason"
        Me.lblLeavingReason.Size = New System.Drawing.Size(97, 16)
        Me.lblLeavingReason.TabIndex = 115
        Me.lblLeavingReason.Text = "Leaving Reason"
        Me.lblLeavingReason.Visible = False
        '
        'lblLeavingDate
        '
        Me.lblLeavingDate.AutoSize = True
        Me.lblLeavingDate.BackColor = System.Drawing.Color.Transparent
        Me.lblLeavingDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeavingDate.Location = New System.Drawing.Point(471, 119)
        Me.lblLeavingDate.Name = "lblLeavingDate"
        Me.lblLeavingDate.Size = New System.Drawing.Size(81, 16)
        Me.lblLeavingDate.TabIndex = 77
        Me.lblLeavingDate.Text = "Leaving Date"
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.cboDefaultTeam)
        Me.UltraTabPageControl2.Controls.Add(Me.lblDefaultTeam)
        Me.UltraTabPageControl2.Controls.Add(Me.chkAllowNoTeam)
        Me.UltraTabPageControl2.Controls.Add(Me.lblTeamTitle)
        Me.UltraTabPageControl2.Controls.Add(Me.lstTeam)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(956, 334)
        '
        'cboDefaultTeam
        '
        Me.cboDefaultTeam.BackColor = System.Drawing.Color.White
        Me.cboDefaultTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDefaultTeam.FormattingEnabled = True
        Me.cboDefaultTeam.Location = New System.Drawing.Point(621, 92)
        Me.cboDefaultTeam.Name = "cboDefaultTeam"
        Me.cboDefaultTeam.Size = New System.Drawing.Size(267, 24)
        Me.cboDefaultTeam.TabIndex = 121
        Me.tooltipEmployee.SetToolTip(Me.cboDefaultTeam, "Select Default Team.")
        Me.cboDefaultTeam.Visible = False
        '
        'lblDefaultTeam
        '
        Me.lblDefaultTeam.AutoSize = True
        Me.lblDefaultTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultTeam.Location = New System.Drawing.Point(521, 96)
        Me.lblDefaultTeam.Name = "lblDefaultTeam"
        Me.lblDefaultTeam.Size = New System.Drawing.Size(85, 16)
        Me.lblDefaultTeam.TabIndex = 120
        Me.lblDefaultTeam.Text = "Default Team"
        Me.lblDefaultTeam.Visible = False
        '
        'chkAllowNoTeam
        '
        Me.chkAllowNoTeam.AutoSize = True
        Me.chkAllowNoTeam.BackColor = System.Drawing.Color.Transparent
        Me.chkAllowNoTeam.Checked = True
        Me.chkAllowNoTeam.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllowNoTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllowNoTeam.ForeColor = System.Drawing.Color.Black
        Me.chkAllowNoTeam.Location = New System.Drawing.Point(523, 43)
        Me.chkAllowNoTeam.Name = "chkAllowNoTeam"
        Me.chkAllowNoTeam.Size = New System.Drawing.Size(139, 20)
        Me.chkAllowNoTeam.TabIndex = 119
        Me.chkAllowNoTeam.Text = "Show - NO TEAM - "
        Me.tooltipEmployee.SetToolTip(Me.chkAllowNoTeam, "Do not Allow (- NO TEAM -)")
        Me.chkAllowNoTeam.UseVisualStyleBackColor = False
        '
        'lblTeamTitle
        '
        Me.lblTeamTitle.AutoSize = True
        Me.lblTeamTitle.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamTitle.Location = New System.Drawing.Point(39, 28)
        Me.lblTeamTitle.Name = "lblTeamTitle"
        Me.lblTeamTitle.Size = New System.Drawing.Size(41, 16)
        Me.lblTeamTitle.TabIndex = 3
        Me.lblTeamTitle.Text = "Team"
        '
        'lstTeam
        '
        Me.lstTeam.BackColor = System.Drawing.Color.White
        Me.lstTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTeam.FormattingEnabled = True
        Me.lstTeam.ItemHeight = 16
        Me.lstTeam.Location = New System.Drawing.Point(40, 53)
        Me.lstTeam.Name = "lstTeam"
        Me.lstTeam.Size = New System.Drawing.Size(462, 228)
        Me.lstTeam.TabIndex = 2
        '
        'utpcProjectList
        '
        Me.utpcProjectList.AutoScroll = True
        Me.utpcProjectList.Controls.Add(Me.btnmnuAdhocEmployee)
        Me.utpcProjectList.Controls.Add(Me.btnmnuAdhocTeam)
        Me.utpcProjectList.Controls.Add(Me.lblAdhocEmployee)
        Me.utpcProjectList.Controls.Add(Me.lblAdhocTeam)
        Me.utpcProjectList.Controls.Add(Me.grdAdhocEmployee)
        Me.utpcProjectList.Controls.Add(Me.grdAdhocTeam)
        Me.utpcProjectList.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcProjectList.Name = "utpcProjectList"
        Me.utpcProjectList.Size = New System.Drawing.Size(956, 334)
        '
        'btnmnuAdhocEmployee
        '
        Me.btnmnuAdhocEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuAdhocEmployee.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuAdhocEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuAdhocEmployee.ContextMenuStrip = Me.cmsAdhocEmployee
        Me.btnmnuAdhocEmployee.FlatAppearance.BorderSize = 0
        Me.btnmnuAdhocEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuAdhocEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuAdhocEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuAdhocEmployee.Location = New System.Drawing.Point(902, 23)
        Me.btnmnuAdhocEmployee.Name = "btnmnuAdhocEmployee"
        Me.btnmnuAdhocEmployee.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuAdhocEmployee.TabIndex = 145
        Me.btnmnuAdhocEmployee.UseVisualStyleBackColor = True
        '
        'cmsAdhocEmployee
        '
        Me.cmsAdhocEmployee.BackColor = System.Drawing.Color.White
        Me.cmsAdhocEmployee.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdhocEmpAdd, Me.tsmiAdhocEmpDelete})
        Me.cmsAdhocEmployee.Name = "ContextMenuProduct"
        Me.cmsAdhocEmployee.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsAdhocEmployee.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiAdhocEmpAdd
        '
        Me.tsmiAdhocEmpAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocEmpAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAdhocEmpAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocEmpAdd.Name = "tsmiAdhocEmpAdd"
        Me.tsmiAdhocEmpAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocEmpAdd.Text = "Add"
        Me.tsmiAdhocEmpAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAdhocEmpDelete
        '
        Me.tsmiAdhocEmpDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocEmpDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAdhocEmpDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocEmpDelete.Name = "tsmiAdhocEmpDelete"
        Me.tsmiAdhocEmpDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocEmpDelete.Text = "Delete"
        Me.tsmiAdhocEmpDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnmnuAdhocTeam
        '
        Me.btnmnuAdhocTeam.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnmnuAdhocTeam.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuAdhocTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuAdhocTeam.ContextMenuStrip = Me.cmsAdhocTeam
        Me.btnmnuAdhocTeam.FlatAppearance.BorderSize = 0
        Me.btnmnuAdhocTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuAdhocTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuAdhocTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuAdhocTeam.Location = New System.Drawing.Point(417, 23)
        Me.btnmnuAdhocTeam.Name = "btnmnuAdhocTeam"
        Me.btnmnuAdhocTeam.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuAdhocTeam.TabIndex = 144
        Me.btnmnuAdhocTeam.UseVisualStyleBackColor = True
        '
        'cmsAdhocTeam
        '
        Me.cmsAdhocTeam.BackColor = System.Drawing.Color.White
        Me.cmsAdhocTeam.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd, Me.tsmDelete})
        Me.cmsAdhocTeam.Name = "ContextMenuProduct"
        Me.cmsAdhocTeam.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsAdhocTeam.Size = New System.Drawing.Size(111, 48)
        '
        'tsmAdd
        '
        Me.tsmAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmAdd.Name = "tsmAdd"
        Me.tsmAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmAdd.Text = "Add"
        Me.tsmAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmDelete
        '
        Me.tsmDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmDelete.Text = "Delete"
        Me.tsmDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdhocEmployee
        '
        Me.lblAdhocEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAdhocEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblAdhocEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdhocEmployee.Location = New System.Drawing.Point(520, 28)
        Me.lblAdhocEmployee.Name = "lblAdhocEmployee"
        Me.lblAdhocEmployee.Size = New System.Drawing.Size(238, 19)
        Me.lblAdhocEmployee.TabIndex = 16
        Me.lblAdhocEmployee.Text = "Adhoc Employee"
        '
        'lblAdhocTeam
        '
        Me.lblAdhocTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblAdhocTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdhocTeam.Location = New System.Drawing.Point(35, 28)
        Me.lblAdhocTeam.Name = "lblAdhocTeam"
        Me.lblAdhocTeam.Size = New System.Drawing.Size(241, 19)
        Me.lblAdhocTeam.TabIndex = 15
        Me.lblAdhocTeam.Text = "Adhoc Team"
        '
        'grdAdhocEmployee
        '
        Me.grdAdhocEmployee.AllowUserToAddRows = False
        Me.grdAdhocEmployee.AllowUserToDeleteRows = False
        Me.grdAdhocEmployee.AllowUserToResizeRows = False
        Me.grdAdhocEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAdhocEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdAdhocEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAdhocEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAdhocEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAdhocEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAdhocEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAdhocEmployee.ContextMenuStrip = Me.cmsAdhocEmployee
        Me.grdAdhocEmployee.EnableHeadersVisualStyles = False
        Me.grdAdhocEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAdhocEmployee.Location = New System.Drawing.Point(523, 50)
        Me.grdAdhocEmployee.MultiSelect = False
        Me.grdAdhocEmployee.Name = "grdAdhocEmployee"
        Me.grdAdhocEmployee.ReadOnly = True
        Me.grdAdhocEmployee.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAdhocEmployee.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdAdhocEmployee.RowTemplate.Height = 20
        Me.grdAdhocEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAdhocEmployee.Size = New System.Drawing.Size(403, 204)
        Me.grdAdhocEmployee.TabIndex = 3
        '
        'grdAdhocTeam
        '
        Me.grdAdhocTeam.AllowUserToAddRows = False
        Me.grdAdhocTeam.AllowUserToDeleteRows = False
        Me.grdAdhocTeam.AllowUserToResizeRows = False
        Me.grdAdhocTeam.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAdhocTeam.BackgroundColor = System.Drawing.Color.White
        Me.grdAdhocTeam.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAdhocTeam.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAdhocTeam.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAdhocTeam.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdAdhocTeam.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAdhocTeam.ContextMenuStrip = Me.cmsAdhocTeam
        Me.grdAdhocTeam.EnableHeadersVisualStyles = False
        Me.grdAdhocTeam.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAdhocTeam.Location = New System.Drawing.Point(38, 50)
        Me.grdAdhocTeam.MultiSelect = False
        Me.grdAdhocTeam.Name = "grdAdhocTeam"
        Me.grdAdhocTeam.ReadOnly = True
        Me.grdAdhocTeam.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAdhocTeam.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdAdhocTeam.RowTemplate.Height = 20
        Me.grdAdhocTeam.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAdhocTeam.Size = New System.Drawing.Size(403, 204)
        Me.grdAdhocTeam.TabIndex = 0
        '
        'utpcTaskList
        '
        Me.utpcTaskList.AutoScroll = True
        Me.utpcTaskList.Controls.Add(Me.chkAssignLeads)
        Me.utpcTaskList.Controls.Add(Me.cboShowCustomer)
        Me.utpcTaskList.Controls.Add(Me.lblShowCustomer)
        Me.utpcTaskList.Controls.Add(Me.btnProfileRefresh)
        Me.utpcTaskList.Controls.Add(Me.btnAddProfile)
        Me.utpcTaskList.Controls.Add(Me.lblLoginid)
        Me.utpcTaskList.Controls.Add(Me.cboProfile)
        Me.utpcTaskList.Controls.Add(Me.lblPwd)
        Me.utpcTaskList.Controls.Add(Me.lblProfile)
        Me.utpcTaskList.Controls.Add(Me.txtLogin)
        Me.utpcTaskList.Controls.Add(Me.txtPassword)
        Me.utpcTaskList.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcTaskList.Name = "utpcTaskList"
        Me.utpcTaskList.Size = New System.Drawing.Size(956, 334)
        '
        'chkAssignLeads
        '
        Me.chkAssignLeads.BackColor = System.Drawing.Color.Transparent
        Me.chkAssignLeads.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAssignLeads.Checked = True
        Me.chkAssignLeads.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAssignLeads.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAssignLeads.ForeColor = System.Drawing.Color.Black
        Me.chkAssignLeads.Location = New System.Drawing.Point(486, 33)
        Me.chkAssignLeads.Name = "chkAssignLeads"
        Me.chkAssignLeads.Size = New System.Drawing.Size(126, 25)
        Me.chkAssignLeads.TabIndex = 118
        Me.chkAssignLeads.Text = "Manage Leads"
        Me.chkAssignLeads.UseVisualStyleBackColor = False
        '
        'cboShowCustomer
        '
        Me.cboShowCustomer.BackColor = System.Drawing.Color.White
        Me.cboShowCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboShowCustomer.ForeColor = System.Drawing.Color.Black
        Me.cboShowCustomer.FormattingEnabled = True
        Me.cboShowCustomer.Location = New System.Drawing.Point(597, 61)
        Me.cboShowCustomer.Name = "cboShowCustomer"
        Me.cboShowCustomer.Size = New System.Drawing.Size(301, 24)
        Me.cboShowCustomer.TabIndex = 6
        '
        'lblShowCustomer
        '
        Me.lblShowCustomer.AutoSize = True
        Me.lblShowCustomer.BackColor = System.Drawing.Color.Transparent
        Me.lblShowCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblShowCustomer.Location = New System.Drawing.Point(487, 65)
        Me.lblShowCustomer.Name = "lblShowCustomer"
        Me.lblShowCustomer.Size = New System.Drawing.Size(99, 16)
        Me.lblShowCustomer.TabIndex = 87
        Me.lblShowCustomer.Text = "Show Customer"
        '
        'btnProfileRefresh
        '
        Me.btnProfileRefresh.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnProfileRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProfileRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnProfileRefresh.FlatAppearance.BorderSize = 0
        Me.btnProfileRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnProfileRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfileRefresh.Font = New System.Drawing.Font("Wingdings 3", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnProfileRefresh.Location = New System.Drawing.Point(402, 94)
        Me.btnProfileRefresh.Name = "btnProfileRefresh"
        Me.btnProfileRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnProfileRefresh.TabIndex = 5
        Me.tooltipEmployee.SetToolTip(Me.btnProfileRefresh, "Refresh Profile List")
        Me.btnProfileRefresh.UseVisualStyleBackColor = True
        '
        'btnAddProfile
        '
        Me.btnAddProfile.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddProfile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProfile.FlatAppearance.BorderSize = 0
        Me.btnAddProfile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProfile.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddProfile.Location = New System.Drawing.Point(376, 94)
        Me.btnAddProfile.Name = "btnAddProfile"
        Me.btnAddProfile.Size = New System.Drawing.Size(16, 16)
        Me.btnAddProfile.TabIndex = 4
        Me.tooltipEmployee.SetToolTip(Me.btnAddProfile, "Add Profile")
        Me.btnAddProfile.UseVisualStyleBackColor = True
        '
        'lblLoginid
        '
        Me.lblLoginid.AutoSize = True
        Me.lblLoginid.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginid.Location = New System.Drawing.Point(20, 37)
        Me.lblLoginid.Name = "lblLoginid"
        Me.lblLoginid.Size = New System.Drawing.Size(66, 16)
        Me.lblLoginid.TabIndex = 82
        Me.lblLoginid.Text = "Login ID *"
        '
        'cboProfile
        '
        Me.cboProfile.BackColor = System.Drawing.Color.White
        Me.cboProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProfile.ForeColor = System.Drawing.Color.Black
        Me.cboProfile.FormattingEnabled = True
        Me.cboProfile.Location = New System.Drawing.Point(125, 90)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.Size = New System.Drawing.Size(245, 24)
        Me.cboProfile.TabIndex = 3
        Me.tooltipEmployee.SetToolTip(Me.cboProfile, "Select Profile")
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.BackColor = System.Drawing.Color.Transparent
        Me.lblPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwd.Location = New System.Drawing.Point(20, 65)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(75, 16)
        Me.lblPwd.TabIndex = 84
        Me.lblPwd.Text = "Password *"
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfile.Location = New System.Drawing.Point(20, 93)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(56, 16)
        Me.lblProfile.TabIndex = 86
        Me.lblProfile.Text = "Profile *"
        '
        'txtLogin
        '
        Me.txtLogin.BackColor = System.Drawing.Color.White
        Me.txtLogin.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLogin.ForeColor = System.Drawing.Color.Black
        Me.txtLogin.Location = New System.Drawing.Point(125, 34)
        Me.txtLogin.MaxLength = 25
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(301, 23)
        Me.txtLogin.TabIndex = 1
        Me.tooltipEmployee.SetToolTip(Me.txtLogin, "Enter Login ID")
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(125, 62)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(301, 23)
        Me.txtPassword.TabIndex = 2
        Me.tooltipEmployee.SetToolTip(Me.txtPassword, "Enter Password")
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.lblNotesCount)
        Me.UltraTabPageControl3.Controls.Add(Me.txtRemarks)
        Me.UltraTabPageControl3.Controls.Add(Me.lblRemarks)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(956, 334)
        '
        'lblNotesCount
        '
        Me.lblNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotesCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotesCount.Location = New System.Drawing.Point(541, 300)
        Me.lblNotesCount.Name = "lblNotesCount"
        Me.lblNotesCount.Size = New System.Drawing.Size(368, 17)
        Me.lblNotesCount.TabIndex = 539
        Me.lblNotesCount.Text = "0/1000"
        Me.lblNotesCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRemarks
        '
        Me.txtRemarks.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(40, 47)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarks.Size = New System.Drawing.Size(870, 243)
        Me.txtRemarks.TabIndex = 13
        Me.tooltipEmployee.SetToolTip(Me.txtRemarks, "Enter Notes")
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(39, 25)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblRemarks.TabIndex = 79
        Me.lblRemarks.Text = "Notes"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.lblLeads)
        Me.UltraTabPageControl1.Controls.Add(Me.chkEmpEmail)
        Me.UltraTabPageControl1.Controls.Add(Me.chkEmpSMS)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(956, 334)
        '
        'lblLeads
        '
        Me.lblLeads.AutoSize = True
        Me.lblLeads.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeads.Location = New System.Drawing.Point(25, 27)
        Me.lblLeads.Name = "lblLeads"
        Me.lblLeads.Size = New System.Drawing.Size(41, 16)
        Me.lblLeads.TabIndex = 2
        Me.lblLeads.Text = "Leads"
        '
        'chkEmpEmail
        '
        Me.chkEmpEmail.AutoSize = True
        Me.chkEmpEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpEmail.Location = New System.Drawing.Point(25, 101)
        Me.chkEmpEmail.Name = "chkEmpEmail"
        Me.chkEmpEmail.Size = New System.Drawing.Size(58, 20)
        Me.chkEmpEmail.TabIndex = 1
        Me.chkEmpEmail.Text = "Email"
        Me.tooltipEmployee.SetToolTip(Me.chkEmpEmail, "Tick Email")
        Me.chkEmpEmail.UseVisualStyleBackColor = True
        '
        'chkEmpSMS
        '
        Me.chkEmpSMS.AutoSize = True
        Me.chkEmpSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpSMS.Location = New System.Drawing.Point(25, 62)
        Me.chkEmpSMS.Name = "chkEmpSMS"
        Me.chkEmpSMS.Size = New System.Drawing.Size(53, 20)
        Me.chkEmpSMS.TabIndex = 0
        Me.chkEmpSMS.Text = "SMS"
        Me.tooltipEmployee.SetToolTip(Me.chkEmpSMS, "Tick SMS")
        Me.chkEmpSMS.UseVisualStyleBackColor = True
        '
        'btnDeleteEmployee
        '
        Me.btnDeleteEmployee.AutoSize = True
        Me.btnDeleteEmployee.BackColor = System.Drawing.Color.Firebrick
        Me.btnDeleteEmployee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDeleteEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDeleteEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteEmployee.ForeColor = System.Drawing.Color.White
        Me.btnDeleteEmployee.Location = New System.Drawing.Point(907, 261)
        Me.btnDeleteEmployee.Name = "btnDeleteEmployee"
        Me.btnDeleteEmployee.Size = New System.Drawing.Size(56, 28)
        Me.btnDeleteEmployee.TabIndex = 5
        Me.btnDeleteEmployee.Text = "Delete"
        Me.tooltipEmployee.SetToolTip(Me.btnDeleteEmployee, "To Delete Adhoc Employee")
        Me.btnDeleteEmployee.UseVisualStyleBackColor = False
        Me.btnDeleteEmployee.Visible = False
        '
        'btnAddTeam
        '
        Me.btnAddTeam.AutoSize = True
        Me.btnAddTeam.BackColor = System.Drawing.Color.Firebrick
        Me.btnAddTeam.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnAddTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTeam.ForeColor = System.Drawing.Color.White
        Me.btnAddTeam.Location = New System.Drawing.Point(726, 264)
        Me.btnAddTeam.Name = "btnAddTeam"
        Me.btnAddTeam.Size = New System.Drawing.Size(47, 28)
        Me.btnAddTeam.TabIndex = 1
        Me.btnAddTeam.Text = "Add "
        Me.tooltipEmployee.SetToolTip(Me.btnAddTeam, "To Add Adhoc Team")
        Me.btnAddTeam.UseVisualStyleBackColor = False
        Me.btnAddTeam.Visible = False
        '
        'btnAddEmployee
        '
        Me.btnAddEmployee.AutoSize = True
        Me.btnAddEmployee.BackColor = System.Drawing.Color.Firebrick
        Me.btnAddEmployee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnAddEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddEmployee.ForeColor = System.Drawing.Color.White
        Me.btnAddEmployee.Location = New System.Drawing.Point(857, 261)
        Me.btnAddEmployee.Name = "btnAddEmployee"
        Me.btnAddEmployee.Size = New System.Drawing.Size(44, 28)
        Me.btnAddEmployee.TabIndex = 4
        Me.btnAddEmployee.Text = "Add"
        Me.tooltipEmployee.SetToolTip(Me.btnAddEmployee, "To Add Adhoc Employee")
        Me.btnAddEmployee.UseVisualStyleBackColor = False
        Me.btnAddEmployee.Visible = False
        '
        'btnDeleteTeam
        '
        Me.btnDeleteTeam.AutoSize = True
        Me.btnDeleteTeam.BackColor = System.Drawing.Color.Firebrick
        Me.btnDeleteTeam.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDeleteTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDeleteTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeleteTeam.ForeColor = System.Drawing.Color.White
        Me.btnDeleteTeam.Location = New System.Drawing.Point(779, 263)
        Me.btnDeleteTeam.Name = "btnDeleteTeam"
        Me.btnDeleteTeam.Size = New System.Drawing.Size(56, 28)
        Me.btnDeleteTeam.TabIndex = 2
        Me.btnDeleteTeam.Text = "Delete"
        Me.tooltipEmployee.SetToolTip(Me.btnDeleteTeam, "To Delete Adhoc Team")
        Me.btnDeleteTeam.UseVisualStyleBackColor = False
        Me.btnDeleteTeam.Visible = False
        '
        'grdEmployee
        '
        Me.grdEmployee.AllowUserToAddRows = False
        Me.grdEmployee.AllowUserToDeleteRows = False
        Me.grdEmployee.AllowUserToOrderColumns = True
        Me.grdEmployee.AllowUserToResizeRows = False
        Me.grdEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEmployee.EnableHeadersVisualStyles = False
        Me.grdEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEmployee.Location = New System.Drawing.Point(33, 78)
        Me.grdEmployee.MultiSelect = False
        Me.grdEmployee.Name = "grdEmployee"
        Me.grdEmployee.ReadOnly = True
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdEmployee.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEmployee.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdEmployee.RowTemplate.Height = 20
        Me.grdEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEmployee.Size = New System.Drawing.Size(958, 180)
        Me.grdEmployee.TabIndex = 88
        Me.grdEmployee.TabStop = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnSave, Me.btnDelete, Me.btnClose, Me.btnShowSearch, Me.tsddbEmpOptions, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 55)
        Me.TlStrip.TabIndex = 10
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 45)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.ToolTipText = "New (Ctrl N)"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 43)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = My.Resources.Resources.Delete2018
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 43)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 43)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.BackColor = System.Drawing.Color.White
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowSearch.Image = My.Resources.Resources.Search2018
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 43)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowSearch.ToolTipText = "Search (Ctrl F)"
        '
        'tsddbEmpOptions
        '
        Me.tsddbEmpOptions.DoubleClickEnabled = True
        Me.tsddbEmpOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiActivateUsers, Me.tsmiDeactivateUsers, Me.tsmiDeactivateUsersTransferData})
        Me.tsddbEmpOptions.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsddbEmpOptions.Image = My.Resources.Resources.options2018
        Me.tsddbEmpOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbEmpOptions.Name = "tsddbEmpOptions"
        Me.tsddbEmpOptions.Size = New System.Drawing.Size(50, 42)
        Me.tsddbEmpOptions.Text = "More"
        Me.tsddbEmpOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddbEmpOptions.ToolTipText = "More (Ctrl M)"
        '
        'tsmiActivateUsers
        '
        Me.tsmiActivateUsers.BackColor = System.Drawing.Color.White
        Me.tsmiActivateUsers.ForeColor = System.Drawing.Color.Black
        Me.tsmiActivateUsers.Name = "tsmiActivateUsers"
        Me.tsmiActivateUsers.Size = New System.Drawing.Size(264, 22)
        Me.tsmiActivateUsers.Text = "Activate Users"
        '
        'tsmiDeactivateUsers
        '
        Me.tsmiDeactivateUsers.BackColor = System.Drawing.Color.White
        Me.tsmiDeactivateUsers.ForeColor = System.Drawing.Color.Black
        Me.tsmiDeactivateUsers.Name = "tsmiDeactivateUsers"
        Me.tsmiDeactivateUsers.Size = New System.Drawing.Size(264, 22)
        Me.tsmiDeactivateUsers.Text = "Deactivate Users"
        '
        'tsmiDeactivateUsersTransferData
        '
        Me.tsmiDeactivateUsersTransferData.ForeColor = System.Drawing.Color.Black
        Me.tsmiDeactivateUsersTransferData.Name = "tsmiDeactivateUsersTransferData"
        Me.tsmiDeactivateUsersTransferData.Size = New System.Drawing.Size(264, 22)
        Me.tsmiDeactivateUsersTransferData.Text = "Deactivate Users (Transfer Data)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(139, 43)
        Me.tsptitle.Text = "Employee"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipEmployee
        '
        Me.tooltipEmployee.ForeColor = System.Drawing.Color.Black
        '
        'btnShowAll
        '
        Me.btnShowAll.AutoSize = True
        Me.btnShowAll.BackColor = System.Drawing.Color.White
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.ForeColor = System.Drawing.Color.Black
        Me.btnShowAll.Location = New System.Drawing.Point(16, 109)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 28)
        Me.btnShowAll.TabIndex = 7
        Me.btnShowAll.Text = "Show All"
        Me.tooltipEmployee.SetToolTip(Me.btnShowAll, "Show All")
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(324, 109)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.tooltipEmployee.SetToolTip(Me.btnSearch, "Search")
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSearchName
        '
        Me.txtSearchName.BackColor = System.Drawing.Color.White
        Me.txtSearchName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchName.ForeColor = System.Drawing.Color.Black
        Me.txtSearchName.Location = New System.Drawing.Point(96, 8)
        Me.txtSearchName.Name = "txtSearchName"
        Me.txtSearchName.Size = New System.Drawing.Size(303, 23)
        Me.txtSearchName.TabIndex = 1
        Me.tooltipEmployee.SetToolTip(Me.txtSearchName, "Enter Employee Name To Searcj")
        '
        'SearchBox
        '
        Me.SearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        ViewStyle2010Appearance1.BackColor = System.Drawing.Color.White
        ViewStyle2010Appearance1.BackColor2 = System.Drawing.Color.White
        ViewStyle2010Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        ViewStyle2010Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        ViewStyle2010Appearance1.FontData.Name = "Tahoma"
        ViewStyle2010Appearance1.FontData.SizeInPoints = 12.0!
        Me.SearchBox.Appearance = ViewStyle2010Appearance1
        Me.SearchBox.BackColorInternal = System.Drawing.Color.LightSteelBlue
        ViewStyle2010Appearance2.BackColor = System.Drawing.Color.White
        ViewStyle2010Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ViewStyle2010Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        ViewStyle2010Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.SearchBox.ContentAreaAppearance = ViewStyle2010Appearance2
        Me.SearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.SearchBox.ExpandedSize = New System.Drawing.Size(463, 182)
        Me.SearchBox.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.SearchBox.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.SearchBox.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        ViewStyle2010Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ViewStyle2010Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        ViewStyle2010Appearance3.ForeColor = System.Drawing.Color.Black
        Me.SearchBox.HeaderAppearance = ViewStyle2010Appearance3
        Me.SearchBox.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.SearchBox.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        ViewStyle2010Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        ViewStyle2010Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ViewStyle2010Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        ViewStyle2010Appearance4.FontData.BoldAsString = "False"
        ViewStyle2010Appearance4.ForeColor = System.Drawing.Color.White
        Me.SearchBox.HeaderCollapsedAppearance = ViewStyle2010Appearance4
        ViewStyle2010Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        ViewStyle2010Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ViewStyle2010Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        ViewStyle2010Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        ViewStyle2010Appearance5.FontData.BoldAsString = "False"
        ViewStyle2010Appearance5.ForeColor = System.Drawing.Color.White
        Me.SearchBox.HeaderExpandedAppearance = ViewStyle2010Appearance5
        ViewStyle2010Appearance6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.SearchBox.HeaderHotTrackingAppearance = ViewStyle2010Appearance6
        Me.SearchBox.Location = New System.Drawing.Point(320, 12)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(463, 182)
        Me.SearchBox.TabIndex = 88
        Me.SearchBox.Text = "Search"
        Me.tooltipEmployee.SetToolTip(Me.SearchBox, "Search")
        Me.SearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.SearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.SearchBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.SearchBox.Visible = False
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
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblTypeName)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSearchName)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(457, 153)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(415, 4)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 611
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = True
        '
        'txtSearchValue
        '
        Me.txtSearchValue.BackColor = System.Drawing.Color.White
        Me.txtSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchValue.ForeColor = System.Drawing.Color.Black
        Me.txtSearchValue.Location = New System.Drawing.Point(238, 38)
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
        Me.cboSearchValue.Location = New System.Drawing.Point(238, 66)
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
        Me.cboSearchCombo.Location = New System.Drawing.Point(97, 66)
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
        Me.cboSearchText.Location = New System.Drawing.Point(97, 37)
        Me.cboSearchText.Name = "cboSearchText"
        Me.cboSearchText.Size = New System.Drawing.Size(135, 24)
        Me.cboSearchText.TabIndex = 2
        '
        'lblSearchCombo
        '
        Me.lblSearchCombo.AutoSize = True
        Me.lblSearchCombo.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchCombo.Location = New System.Drawing.Point(13, 69)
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
        Me.lblSearchText.Location = New System.Drawing.Point(13, 41)
        Me.lblSearchText.Name = "lblSearchText"
        Me.lblSearchText.Size = New System.Drawing.Size(50, 16)
        Me.lblSearchText.TabIndex = 18
        Me.lblSearchText.Text = "By Text"
        '
        'lblTypeName
        '
        Me.lblTypeName.AutoSize = True
        Me.lblTypeName.BackColor = System.Drawing.Color.Transparent
        Me.lblTypeName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeName.Location = New System.Drawing.Point(13, 10)
        Me.lblTypeName.Name = "lblTypeName"
        Me.lblTypeName.Size = New System.Drawing.Size(41, 16)
        Me.lblTypeName.TabIndex = 6
        Me.lblTypeName.Text = "Name"
        '
        'utcEmployee
        '
        Appearance159.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance159.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance159.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance159.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance159.FontData.BoldAsString = "False"
        Appearance159.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.ActiveTabAppearance = Appearance159
        Me.utcEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance160.BackColor = System.Drawing.Color.White
        Appearance160.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance160.FontData.BoldAsString = "False"
        Appearance160.FontData.SizeInPoints = 10.0!
        Appearance160.ForeColor = System.Drawing.Color.Black
        Me.utcEmployee.Appearance = Appearance160
        Appearance167.BackColor = System.Drawing.Color.White
        Me.utcEmployee.ClientAreaAppearance = Appearance167
        Me.utcEmployee.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEmployee.Controls.Add(Me.utpcGeneral)
        Me.utcEmployee.Controls.Add(Me.utpcProjectList)
        Me.utcEmployee.Controls.Add(Me.utpcTaskList)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl3)
        Appearance168.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcEmployee.HotTrackAppearance = Appearance168
        Me.utcEmployee.Location = New System.Drawing.Point(36, 289)
        Me.utcEmployee.Name = "utcEmployee"
        Appearance174.FontData.BoldAsString = "False"
        Appearance174.ForeColor = System.Drawing.Color.Black
        Me.utcEmployee.SelectedTabAppearance = Appearance174
        Me.utcEmployee.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEmployee.Size = New System.Drawing.Size(958, 359)
        Me.utcEmployee.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance175.BackColor = System.Drawing.Color.White
        Me.utcEmployee.TabHeaderAreaAppearance = Appearance175
        Me.utcEmployee.TabIndex = 90
        Me.utcEmployee.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcEmployee.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 125
        UltraTab1.Key = "EmployeeDetails"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "Details"
        UltraTab3.FixedWidth = 125
        UltraTab3.Key = "EmployeeTeam"
        UltraTab3.TabPage = Me.UltraTabPageControl2
        UltraTab3.Text = "Team"
        UltraTab4.FixedWidth = 125
        UltraTab4.Key = "Adhoc"
        UltraTab4.TabPage = Me.utpcProjectList
        UltraTab4.Text = "Adhoc"
        UltraTab5.FixedWidth = 125
        UltraTab5.Key = "LoginDetails"
        UltraTab5.TabPage = Me.utpcTaskList
        UltraTab5.Text = "Login"
        UltraTab6.FixedWidth = 125
        UltraTab6.Key = "Notes"
        UltraTab6.TabPage = Me.UltraTabPageControl3
        UltraTab6.Text = "Notes"
        UltraTab7.FixedWidth = 125
        UltraTab7.Key = "Notification"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Notification"
        Me.utcEmployee.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(956, 334)
        '
        'lblEmpGridLabel
        '
        Me.lblEmpGridLabel.AutoSize = True
        Me.lblEmpGridLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblEmpGridLabel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpGridLabel.Location = New System.Drawing.Point(35, 59)
        Me.lblEmpGridLabel.Name = "lblEmpGridLabel"
        Me.lblEmpGridLabel.Size = New System.Drawing.Size(108, 18)
        Me.lblEmpGridLabel.TabIndex = 91
        Me.lblEmpGridLabel.Text = "Employee list"
        '
        'frmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 671)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.lblEmpGridLabel)
        Me.Controls.Add(Me.utcEmployee)
        Me.Controls.Add(Me.btnDeleteTeam)
        Me.Controls.Add(Me.btnAddTeam)
        Me.Controls.Add(Me.btnDeleteEmployee)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.btnAddEmployee)
        Me.Controls.Add(Me.grdEmployee)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmEmployee"
        Me.ShowInTaskbar = False
        Me.Text = "Employee"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.utpcProjectList.ResumeLayout(False)
        Me.cmsAdhocEmployee.ResumeLayout(False)
        Me.cmsAdhocTeam.ResumeLayout(False)
        CType(Me.grdAdhocEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAdhocTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcTaskList.ResumeLayout(False)
        Me.utpcTaskList.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.UltraTabPageControl3.PerformLayout()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEmployee.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
