<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColdCallFollowUp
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
        Dim AlternatingRowsDefaultCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim AlternatingRowsDefaultCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.ToolStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.grdColdCall = New System.Windows.Forms.DataGridView
        Me.tbFollowup = New System.Windows.Forms.TabControl
        Me.tbColdCallDetail = New System.Windows.Forms.TabPage
        Me.cboCusType = New System.Windows.Forms.ComboBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtCusName = New System.Windows.Forms.TextBox
        Me.lblCusType = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.tbFollowupdetail = New System.Windows.Forms.TabPage
        Me.btnCcDelete = New System.Windows.Forms.Button
        Me.btnCcEdit = New System.Windows.Forms.Button
        Me.btnCcAdd = New System.Windows.Forms.Button
        Me.grdCcFollowup = New System.Windows.Forms.DataGridView
        Me.lblHeading = New System.Windows.Forms.Label
        Me.ultragrpSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.cboSCustomerType = New System.Windows.Forms.ComboBox
        Me.txtSEmail = New System.Windows.Forms.TextBox
        Me.txtSAddress = New System.Windows.Forms.TextBox
        Me.txtSName = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.ToolStrip.SuspendLayout()
        CType(Me.grdColdCall, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tbFollowup.SuspendLayout()
        Me.tbColdCallDetail.SuspendLayout()
        Me.tbFollowupdetail.SuspendLayout()
        CType(Me.grdCcFollowup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultragrpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultragrpSearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator7, Me.btnClose})
        Me.ToolStrip.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip.Name = "ToolStrip"
        Me.ToolStrip.Size = New System.Drawing.Size(1016, 36)
        Me.ToolStrip.TabIndex = 24
        Me.ToolStrip.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(32, 33)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 36)
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(35, 33)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 36)
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(42, 33)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 36)
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 33)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'grdColdCall
        '
        Me.grdColdCall.AllowUserToAddRows = False
        Me.grdColdCall.AllowUserToDeleteRows = False
        Me.grdColdCall.AllowUserToOrderColumns = True
        Me.grdColdCall.AllowUserToResizeRows = False
        AlternatingRowsDefaultCellStyle6.ForeColor = System.Drawing.Color.Black
        AlternatingRowsDefaultCellStyle6.SelectionBackColor = System.Drawing.Color.RoyalBlue
        AlternatingRowsDefaultCellStyle6.SelectionForeColor = System.Drawing.Color.White
        Me.grdColdCall.AlternatingRowsDefaultCellStyle = AlternatingRowsDefaultCellStyle6
        Me.grdColdCall.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.grdColdCall.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdColdCall.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdColdCall.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdColdCall.EnableHeadersVisualStyles = False
        Me.grdColdCall.Location = New System.Drawing.Point(55, 57)
        Me.grdColdCall.MultiSelect = False
        Me.grdColdCall.Name = "grdColdCall"
        Me.grdColdCall.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdColdCall.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdColdCall.RowHeadersVisible = False
        AlternatingRowsDefaultCellStyle7.ForeColor = System.Drawing.Color.Black
        AlternatingRowsDefaultCellStyle7.SelectionBackColor = System.Drawing.Color.RoyalBlue
        AlternatingRowsDefaultCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.grdColdCall.RowsDefaultCellStyle = AlternatingRowsDefaultCellStyle7
        Me.grdColdCall.RowTemplate.Height = 18
        Me.grdColdCall.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdColdCall.Size = New System.Drawing.Size(547, 174)
        Me.grdColdCall.TabIndex = 25
        '
        'tbFollowup
        '
        Me.tbFollowup.Controls.Add(Me.tbColdCallDetail)
        Me.tbFollowup.Controls.Add(Me.tbFollowupdetail)
        Me.tbFollowup.Location = New System.Drawing.Point(32, 262)
        Me.tbFollowup.Name = "tbFollowup"
        Me.tbFollowup.SelectedIndex = 0
        Me.tbFollowup.Size = New System.Drawing.Size(882, 278)
        Me.tbFollowup.TabIndex = 26
        '
        'tbColdCallDetail
        '
        Me.tbColdCallDetail.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbColdCallDetail.Controls.Add(Me.cboCusType)
        Me.tbColdCallDetail.Controls.Add(Me.txtAddress)
        Me.tbColdCallDetail.Controls.Add(Me.txtEmail)
        Me.tbColdCallDetail.Controls.Add(Me.txtCusName)
        Me.tbColdCallDetail.Controls.Add(Me.lblCusType)
        Me.tbColdCallDetail.Controls.Add(Me.Label1)
        Me.tbColdCallDetail.Controls.Add(Me.Label2)
        Me.tbColdCallDetail.Controls.Add(Me.Label3)
        Me.tbColdCallDetail.Location = New System.Drawing.Point(4, 22)
        Me.tbColdCallDetail.Name = "tbColdCallDetail"
        Me.tbColdCallDetail.Size = New System.Drawing.Size(874, 252)
        Me.tbColdCallDetail.TabIndex = 1
        Me.tbColdCallDetail.Text = "Cold Call Details"
        '
        'cboCusType
        '
        Me.cboCusType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCusType.FormattingEnabled = True
        Me.cboCusType.Location = New System.Drawing.Point(151, 171)
        Me.cboCusType.Name = "cboCusType"
        Me.cboCusType.Size = New System.Drawing.Size(274, 21)
        Me.cboCusType.TabIndex = 33
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(151, 47)
        Me.txtAddress.Multiline = True
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAddress.Size = New System.Drawing.Size(274, 81)
        Me.txtAddress.TabIndex = 31
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(151, 139)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(274, 21)
        Me.txtEmail.TabIndex = 32
        '
        'txtCusName
        '
        Me.txtCusName.Location = New System.Drawing.Point(151, 16)
        Me.txtCusName.Name = "txtCusName"
        Me.txtCusName.Size = New System.Drawing.Size(274, 21)
        Me.txtCusName.TabIndex = 30
        '
        'lblCusType
        '
        Me.lblCusType.AutoSize = True
        Me.lblCusType.Location = New System.Drawing.Point(30, 174)
        Me.lblCusType.Name = "lblCusType"
        Me.lblCusType.Size = New System.Drawing.Size(80, 13)
        Me.lblCusType.TabIndex = 37
        Me.lblCusType.Text = "Customer Type"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 141)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 36
        Me.Label1.Text = "E-Mail"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 35
        Me.Label2.Text = "Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 34
        Me.Label3.Text = "Name"
        '
        'tbFollowupdetail
        '
        Me.tbFollowupdetail.BackColor = System.Drawing.Color.LightSteelBlue
        Me.tbFollowupdetail.Controls.Add(Me.btnCcDelete)
        Me.tbFollowupdetail.Controls.Add(Me.btnCcEdit)
        Me.tbFollowupdetail.Controls.Add(Me.btnCcAdd)
        Me.tbFollowupdetail.Controls.Add(Me.grdCcFollowup)
        Me.tbFollowupdetail.Location = New System.Drawing.Point(4, 22)
        Me.tbFollowupdetail.Name = "tbFollowupdetail"
        Me.tbFollowupdetail.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFollowupdetail.Size = New System.Drawing.Size(874, 252)
        Me.tbFollowupdetail.TabIndex = 0
        Me.tbFollowupdetail.Text = "Follow Up Details"
        '
        'btnCcDelete
        '
        Me.btnCcDelete.Location = New System.Drawing.Point(736, 87)
        Me.btnCcDelete.Name = "btnCcDelete"
        Me.btnCcDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnCcDelete.TabIndex = 13
        Me.btnCcDelete.Text = "Delete"
        Me.btnCcDelete.UseVisualStyleBackColor = True
        '
        'btnCcEdit
        '
        Me.btnCcEdit.Location = New System.Drawing.Point(736, 58)
        Me.btnCcEdit.Name = "btnCcEdit"
        Me.btnCcEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnCcEdit.TabIndex = 12
        Me.btnCcEdit.Text = "Edit"
        Me.btnCcEdit.UseVisualStyleBackColor = True
        '
        'btnCcAdd
        '
        Me.btnCcAdd.Location = New System.Drawing.Point(736, 29)
        Me.btnCcAdd.Name = "btnCcAdd"
        Me.btnCcAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnCcAdd.TabIndex = 11
        Me.btnCcAdd.Text = "Add"
        Me.btnCcAdd.UseVisualStyleBackColor = True
        '
        'grdCcFollowup
        '
        Me.grdCcFollowup.AllowUserToAddRows = False
        Me.grdCcFollowup.AllowUserToDeleteRows = False
        Me.grdCcFollowup.AllowUserToResizeRows = False
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
        Me.grdCcFollowup.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdCcFollowup.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.Silver
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCcFollowup.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdCcFollowup.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCcFollowup.EnableHeadersVisualStyles = False
        Me.grdCcFollowup.Location = New System.Drawing.Point(19, 29)
        Me.grdCcFollowup.MultiSelect = False
        Me.grdCcFollowup.Name = "grdCcFollowup"
        Me.grdCcFollowup.ReadOnly = True
        Me.grdCcFollowup.RowHeadersVisible = False
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        Me.grdCcFollowup.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdCcFollowup.RowTemplate.Height = 18
        Me.grdCcFollowup.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCcFollowup.Size = New System.Drawing.Size(711, 183)
        Me.grdCcFollowup.TabIndex = 10
        '
        'lblHeading
        '
        Me.lblHeading.BackColor = System.Drawing.Color.Transparent
        Me.lblHeading.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeading.ForeColor = System.Drawing.Color.Black
        Me.lblHeading.Location = New System.Drawing.Point(52, 38)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Size = New System.Drawing.Size(550, 16)
        Me.lblHeading.TabIndex = 27
        Me.lblHeading.Text = "Cold Call Details"
        '
        'ultragrpSearch
        '
        Appearance1.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.ultragrpSearch.ContentAreaAppearance = Appearance1
        Me.ultragrpSearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.ultragrpSearch.Expanded = False
        Me.ultragrpSearch.ExpandedSize = New System.Drawing.Size(312, 200)
        Appearance2.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.ultragrpSearch.HeaderCollapsedAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.ultragrpSearch.HeaderExpandedAppearance = Appearance3
        Me.ultragrpSearch.Location = New System.Drawing.Point(704, 57)
        Me.ultragrpSearch.Name = "ultragrpSearch"
        Me.ultragrpSearch.Size = New System.Drawing.Size(312, 21)
        Me.ultragrpSearch.TabIndex = 28
        Me.ultragrpSearch.Text = "Search"
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSCustomerType)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSEmail)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSAddress)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSName)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label7)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label6)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label5)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label4)
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(200, 100)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        Me.UltraExpandableGroupBoxPanel1.Visible = False
        '
        'btnShowAll
        '
        Me.btnShowAll.Location = New System.Drawing.Point(208, 132)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 23)
        Me.btnShowAll.TabIndex = 9
        Me.btnShowAll.Text = "ShowAll"
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(94, 132)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 23)
        Me.btnSearch.TabIndex = 8
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'cboSCustomerType
        '
        Me.cboSCustomerType.FormattingEnabled = True
        Me.cboSCustomerType.Location = New System.Drawing.Point(94, 96)
        Me.cboSCustomerType.Name = "cboSCustomerType"
        Me.cboSCustomerType.Size = New System.Drawing.Size(189, 21)
        Me.cboSCustomerType.TabIndex = 7
        '
        'txtSEmail
        '
        Me.txtSEmail.Location = New System.Drawing.Point(94, 67)
        Me.txtSEmail.Name = "txtSEmail"
        Me.txtSEmail.Size = New System.Drawing.Size(189, 21)
        Me.txtSEmail.TabIndex = 6
        '
        'txtSAddress
        '
        Me.txtSAddress.Location = New System.Drawing.Point(94, 39)
        Me.txtSAddress.Name = "txtSAddress"
        Me.txtSAddress.Size = New System.Drawing.Size(189, 21)
        Me.txtSAddress.TabIndex = 5
        '
        'txtSName
        '
        Me.txtSName.Location = New System.Drawing.Point(94, 13)
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(189, 21)
        Me.txtSName.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(14, 99)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 13)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Customer Type"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(14, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(31, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Email"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(14, 39)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(46, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Address"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(14, 13)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Name"
        '
        'frmColdCallFollowUp
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(804, 578)
        Me.Controls.Add(Me.ultragrpSearch)
        Me.Controls.Add(Me.tbFollowup)
        Me.Controls.Add(Me.grdColdCall)
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.lblHeading)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColdCallFollowUp"
        Me.Text = "Cold Call "
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        CType(Me.grdColdCall, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbFollowup.ResumeLayout(False)
        Me.tbColdCallDetail.ResumeLayout(False)
        Me.tbColdCallDetail.PerformLayout()
        Me.tbFollowupdetail.ResumeLayout(False)
        CType(Me.grdCcFollowup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultragrpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultragrpSearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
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
    Friend WithEvents grdColdCall As System.Windows.Forms.DataGridView
    Friend WithEvents tbFollowup As System.Windows.Forms.TabControl
    Friend WithEvents tbFollowupdetail As System.Windows.Forms.TabPage
    Friend WithEvents grdCcFollowup As System.Windows.Forms.DataGridView
    Friend WithEvents btnCcDelete As System.Windows.Forms.Button
    Friend WithEvents btnCcEdit As System.Windows.Forms.Button
    Friend WithEvents btnCcAdd As System.Windows.Forms.Button
    Friend WithEvents tbColdCallDetail As System.Windows.Forms.TabPage
    Friend WithEvents cboCusType As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtCusName As System.Windows.Forms.TextBox
    Friend WithEvents lblCusType As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents ultragrpSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSCustomerType As System.Windows.Forms.ComboBox
    Friend WithEvents txtSEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtSAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtSName As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
