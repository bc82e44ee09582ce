<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuotTax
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.btnOk = New System.Windows.Forms.ToolStripButton
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh_Tax = New System.Windows.Forms.Button
        Me.btnAddTax = New System.Windows.Forms.Button
        Me.txtTaxAmount = New System.Windows.Forms.TextBox
        Me.lblLine = New System.Windows.Forms.Label
        Me.lblFinalAmount = New System.Windows.Forms.Label
        Me.lblTax = New System.Windows.Forms.Label
        Me.grdtax = New System.Windows.Forms.DataGridView
        Me.lblSign = New System.Windows.Forms.Label
        Me.txtTaxDTotalAmount = New System.Windows.Forms.TextBox
        Me.lblGrsAmt = New System.Windows.Forms.Label
        Me.chklstboxProduct = New System.Windows.Forms.CheckedListBox
        Me.txtTDAmount = New System.Windows.Forms.TextBox
        Me.txtTDPercentage = New System.Windows.Forms.TextBox
        Me.lblTDAmount = New System.Windows.Forms.Label
        Me.lblTDpercentage = New System.Windows.Forms.Label
        Me.txtTDTaxAmount = New System.Windows.Forms.TextBox
        Me.cboTax = New System.Windows.Forms.ComboBox
        Me.txtTDItems = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTaxableAmount = New System.Windows.Forms.Label
        Me.lblTDItems = New System.Windows.Forms.Label
        Me.txtTaxDGrossAmount = New System.Windows.Forms.TextBox
        Me.lblTaxDetails = New System.Windows.Forms.Label
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTipQuoTax = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboTaxOn = New System.Windows.Forms.ComboBox
        Me.lblTaxOn = New System.Windows.Forms.Label
        Me.lblProducts = New System.Windows.Forms.Label
        Me.TlStrip.SuspendLayout()
        CType(Me.grdtax, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnOk, Me.btnDelete, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(572, 42)
        Me.TlStrip.TabIndex = 603
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.Visible = False
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Ok2018
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(46, 40)
        Me.btnOk.Text = "Ok"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete2018
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDelete.Visible = False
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
        'btnRefresh_Tax
        '
        Me.btnRefresh_Tax.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh_Tax.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefresh_Tax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh_Tax.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefresh_Tax.FlatAppearance.BorderSize = 0
        Me.btnRefresh_Tax.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefresh_Tax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh_Tax.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnRefresh_Tax.Location = New System.Drawing.Point(287, 72)
        Me.btnRefresh_Tax.Name = "btnRefresh_Tax"
        Me.btnRefresh_Tax.Size = New System.Drawing.Size(16, 16)
        Me.btnRefresh_Tax.TabIndex = 4
        Me.ToolTipQuoTax.SetToolTip(Me.btnRefresh_Tax, "Click to Refresh Tax")
        Me.btnRefresh_Tax.UseVisualStyleBackColor = False
        '
        'btnAddTax
        '
        Me.btnAddTax.BackColor = System.Drawing.Color.Transparent
        Me.btnAddTax.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddTax.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddTax.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddTax.FlatAppearance.BorderSize = 0
        Me.btnAddTax.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddTax.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTax.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddTax.Location = New System.Drawing.Point(264, 72)
        Me.btnAddTax.Name = "btnAddTax"
        Me.btnAddTax.Size = New System.Drawing.Size(16, 16)
        Me.btnAddTax.TabIndex = 3
        Me.ToolTipQuoTax.SetToolTip(Me.btnAddTax, "Click to Add Tax")
        Me.btnAddTax.UseVisualStyleBackColor = False
        '
        'txtTaxAmount
        '
        Me.txtTaxAmount.BackColor = System.Drawing.Color.LightCoral
        Me.txtTaxAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxAmount.ForeColor = System.Drawing.Color.Black
        Me.txtTaxAmount.Location = New System.Drawing.Point(338, 403)
        Me.txtTaxAmount.Name = "txtTaxAmount"
        Me.txtTaxAmount.ReadOnly = True
        Me.txtTaxAmount.Size = New System.Drawing.Size(100, 23)
        Me.txtTaxAmount.TabIndex = 630
        Me.txtTaxAmount.TabStop = False
        Me.txtTaxAmount.Text = "0"
        Me.ToolTipQuoTax.SetToolTip(Me.txtTaxAmount, "Tax Amount")
        Me.txtTaxAmount.Visible = False
        '
        'lblLine
        '
        Me.lblLine.BackColor = System.Drawing.Color.Transparent
        Me.lblLine.ForeColor = System.Drawing.Color.Red
        Me.lblLine.Location = New System.Drawing.Point(21, 458)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(429, 21)
        Me.lblLine.TabIndex = 629
        Me.lblLine.Text = "_____________________________________________________________________"
        Me.lblLine.Visible = False
        '
        'lblFinalAmount
        '
        Me.lblFinalAmount.AutoSize = True
        Me.lblFinalAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinalAmount.ForeColor = System.Drawing.Color.Brown
        Me.lblFinalAmount.Location = New System.Drawing.Point(247, 437)
        Me.lblFinalAmount.Name = "lblFinalAmount"
        Me.lblFinalAmount.Size = New System.Drawing.Size(75, 16)
        Me.lblFinalAmount.TabIndex = 628
        Me.lblFinalAmount.Text = "Net Amount"
        Me.lblFinalAmount.Visible = False
        '
        'lblTax
        '
        Me.lblTax.AutoSize = True
        Me.lblTax.BackColor = System.Drawing.Color.Transparent
        Me.lblTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTax.ForeColor = System.Drawing.Color.Brown
        Me.lblTax.Location = New System.Drawing.Point(245, 408)
        Me.lblTax.Name = "lblTax"
        Me.lblTax.Size = New System.Drawing.Size(77, 16)
        Me.lblTax.TabIndex = 627
        Me.lblTax.Text = "Tax Amount"
        Me.lblTax.Visible = False
        '
        'grdtax
        '
        Me.grdtax.AllowUserToAddRows = False
        Me.grdtax.AllowUserToDeleteRows = False
        Me.grdtax.AllowUserToOrderColumns = True
        Me.grdtax.AllowUserToResizeRows = False
        Me.grdtax.BackgroundColor = System.Drawing.Color.White
        Me.grdtax.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdtax.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdtax.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdtax.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdtax.EnableHeadersVisualStyles = False
        Me.grdtax.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdtax.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdtax.Location = New System.Drawing.Point(25, 320)
        Me.grdtax.MultiSelect = False
        Me.grdtax.Name = "grdtax"
        Me.grdtax.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdtax.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdtax.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdtax.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdtax.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdtax.Size = New System.Drawing.Size(413, 48)
        Me.grdtax.TabIndex = 626
        Me.grdtax.TabStop = False
        Me.ToolTipQuoTax.SetToolTip(Me.grdtax, "Tax details")
        Me.grdtax.Visible = False
        '
        'lblSign
        '
        Me.lblSign.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSign.ForeColor = System.Drawing.Color.Red
        Me.lblSign.Location = New System.Drawing.Point(133, 189)
        Me.lblSign.Name = "lblSign"
        Me.lblSign.Size = New System.Drawing.Size(18, 23)
        Me.lblSign.TabIndex = 624
        Me.lblSign.Text = "+"
        Me.lblSign.Visible = False
        '
        'txtTaxDTotalAmount
        '
        Me.txtTaxDTotalAmount.BackColor = System.Drawing.Color.LightCoral
        Me.txtTaxDTotalAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxDTotalAmount.ForeColor = System.Drawing.Color.Black
        Me.txtTaxDTotalAmount.Location = New System.Drawing.Point(338, 375)
        Me.txtTaxDTotalAmount.Name = "txtTaxDTotalAmount"
        Me.txtTaxDTotalAmount.ReadOnly = True
        Me.txtTaxDTotalAmount.Size = New System.Drawing.Size(100, 23)
        Me.txtTaxDTotalAmount.TabIndex = 623
        Me.txtTaxDTotalAmount.TabStop = False
        Me.ToolTipQuoTax.SetToolTip(Me.txtTaxDTotalAmount, "Gross Amount")
        Me.txtTaxDTotalAmount.Visible = False
        '
        'lblGrsAmt
        '
        Me.lblGrsAmt.AutoSize = True
        Me.lblGrsAmt.BackColor = System.Drawing.Color.Transparent
        Me.lblGrsAmt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrsAmt.ForeColor = System.Drawing.Color.Brown
        Me.lblGrsAmt.Location = New System.Drawing.Point(245, 380)
        Me.lblGrsAmt.Name = "lblGrsAmt"
        Me.lblGrsAmt.Size = New System.Drawing.Size(88, 16)
        Me.lblGrsAmt.TabIndex = 622
        Me.lblGrsAmt.Text = "Gross Amount"
        Me.lblGrsAmt.Visible = False
        '
        'chklstboxProduct
        '
        Me.chklstboxProduct.CheckOnClick = True
        Me.chklstboxProduct.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chklstboxProduct.ForeColor = System.Drawing.Color.Black
        Me.chklstboxProduct.FormattingEnabled = True
        Me.chklstboxProduct.Location = New System.Drawing.Point(336, 90)
        Me.chklstboxProduct.Name = "chklstboxProduct"
        Me.chklstboxProduct.Size = New System.Drawing.Size(223, 166)
        Me.chklstboxProduct.TabIndex = 9
        Me.ToolTipQuoTax.SetToolTip(Me.chklstboxProduct, "List of products")
        '
        'txtTDAmount
        '
        Me.txtTDAmount.BackColor = System.Drawing.Color.White
        Me.txtTDAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDAmount.ForeColor = System.Drawing.Color.Black
        Me.txtTDAmount.Location = New System.Drawing.Point(158, 189)
        Me.txtTDAmount.MaxLength = 8
        Me.txtTDAmount.Name = "txtTDAmount"
        Me.txtTDAmount.Size = New System.Drawing.Size(148, 23)
        Me.txtTDAmount.TabIndex = 8
        Me.txtTDAmount.TabStop = False
        Me.txtTDAmount.Text = "0"
        '
        'txtTDPercentage
        '
        Me.txtTDPercentage.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTDPercentage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDPercentage.ForeColor = System.Drawing.Color.Black
        Me.txtTDPercentage.Location = New System.Drawing.Point(158, 157)
        Me.txtTDPercentage.MaxLength = 5
        Me.txtTDPercentage.Name = "txtTDPercentage"
        Me.txtTDPercentage.ReadOnly = True
        Me.txtTDPercentage.Size = New System.Drawing.Size(148, 23)
        Me.txtTDPercentage.TabIndex = 7
        Me.txtTDPercentage.Text = "0"
        '
        'lblTDAmount
        '
        Me.lblTDAmount.AutoSize = True
        Me.lblTDAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblTDAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDAmount.Location = New System.Drawing.Point(44, 192)
        Me.lblTDAmount.Name = "lblTDAmount"
        Me.lblTDAmount.Size = New System.Drawing.Size(89, 16)
        Me.lblTDAmount.TabIndex = 621
        Me.lblTDAmount.Text = "Tax Amount *"
        '
        'lblTDpercentage
        '
        Me.lblTDpercentage.AutoSize = True
        Me.lblTDpercentage.BackColor = System.Drawing.Color.Transparent
        Me.lblTDpercentage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDpercentage.Location = New System.Drawing.Point(44, 164)
        Me.lblTDpercentage.Name = "lblTDpercentage"
        Me.lblTDpercentage.Size = New System.Drawing.Size(72, 16)
        Me.lblTDpercentage.TabIndex = 620
        Me.lblTDpercentage.Text = "Percentage"
        '
        'txtTDTaxAmount
        '
        Me.txtTDTaxAmount.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTDTaxAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDTaxAmount.ForeColor = System.Drawing.Color.Black
        Me.txtTDTaxAmount.Location = New System.Drawing.Point(451, 262)
        Me.txtTDTaxAmount.MaxLength = 8
        Me.txtTDTaxAmount.Name = "txtTDTaxAmount"
        Me.txtTDTaxAmount.ReadOnly = True
        Me.txtTDTaxAmount.Size = New System.Drawing.Size(108, 23)
        Me.txtTDTaxAmount.TabIndex = 1
        Me.txtTDTaxAmount.TabStop = False
        Me.txtTDTaxAmount.Text = "0"
        Me.ToolTipQuoTax.SetToolTip(Me.txtTDTaxAmount, "Taxable Amount")
        '
        'cboTax
        '
        Me.cboTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTax.ForeColor = System.Drawing.Color.Black
        Me.cboTax.FormattingEnabled = True
        Me.cboTax.Location = New System.Drawing.Point(158, 68)
        Me.cboTax.Name = "cboTax"
        Me.cboTax.Size = New System.Drawing.Size(100, 24)
        Me.cboTax.TabIndex = 2
        Me.ToolTipQuoTax.SetToolTip(Me.cboTax, "Select Tax")
        '
        'txtTDItems
        '
        Me.txtTDItems.BackColor = System.Drawing.Color.Gainsboro
        Me.txtTDItems.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTDItems.ForeColor = System.Drawing.Color.Black
        Me.txtTDItems.Location = New System.Drawing.Point(158, 128)
        Me.txtTDItems.Name = "txtTDItems"
        Me.txtTDItems.ReadOnly = True
        Me.txtTDItems.Size = New System.Drawing.Size(148, 23)
        Me.txtTDItems.TabIndex = 6
        Me.txtTDItems.TabStop = False
        Me.ToolTipQuoTax.SetToolTip(Me.txtTDItems, "Taxable Items")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(44, 72)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(41, 16)
        Me.Label5.TabIndex = 618
        Me.Label5.Text = "Tax *"
        '
        'lblTaxableAmount
        '
        Me.lblTaxableAmount.AutoSize = True
        Me.lblTaxableAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxableAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxableAmount.Location = New System.Drawing.Point(333, 265)
        Me.lblTaxableAmount.Name = "lblTaxableAmount"
        Me.lblTaxableAmount.Size = New System.Drawing.Size(113, 16)
        Me.lblTaxableAmount.TabIndex = 617
        Me.lblTaxableAmount.Text = "Taxable Amount *"
        '
        'lblTDItems
        '
        Me.lblTDItems.AutoSize = True
        Me.lblTDItems.BackColor = System.Drawing.Color.Transparent
        Me.lblTDItems.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTDItems.Location = New System.Drawing.Point(44, 131)
        Me.lblTDItems.Name = "lblTDItems"
        Me.lblTDItems.Size = New System.Drawing.Size(40, 16)
        Me.lblTDItems.TabIndex = 615
        Me.lblTDItems.Text = "Items"
        '
        'txtTaxDGrossAmount
        '
        Me.txtTaxDGrossAmount.BackColor = System.Drawing.Color.LightCoral
        Me.txtTaxDGrossAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxDGrossAmount.ForeColor = System.Drawing.Color.Black
        Me.txtTaxDGrossAmount.Location = New System.Drawing.Point(338, 431)
        Me.txtTaxDGrossAmount.Name = "txtTaxDGrossAmount"
        Me.txtTaxDGrossAmount.ReadOnly = True
        Me.txtTaxDGrossAmount.Size = New System.Drawing.Size(100, 23)
        Me.txtTaxDGrossAmount.TabIndex = 616
        Me.txtTaxDGrossAmount.TabStop = False
        Me.ToolTipQuoTax.SetToolTip(Me.txtTaxDGrossAmount, "Net Amount")
        Me.txtTaxDGrossAmount.Visible = False
        '
        'lblTaxDetails
        '
        Me.lblTaxDetails.BackColor = System.Drawing.Color.LightCoral
        Me.lblTaxDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxDetails.Location = New System.Drawing.Point(21, 300)
        Me.lblTaxDetails.Name = "lblTaxDetails"
        Me.lblTaxDetails.Size = New System.Drawing.Size(237, 17)
        Me.lblTaxDetails.TabIndex = 625
        Me.lblTaxDetails.Text = "Tax Details"
        Me.lblTaxDetails.Visible = False
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'cboTaxOn
        '
        Me.cboTaxOn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTaxOn.ForeColor = System.Drawing.Color.Black
        Me.cboTaxOn.FormattingEnabled = True
        Me.cboTaxOn.Items.AddRange(New Object() {"All Items", "Selected Items"})
        Me.cboTaxOn.Location = New System.Drawing.Point(158, 98)
        Me.cboTaxOn.Name = "cboTaxOn"
        Me.cboTaxOn.Size = New System.Drawing.Size(145, 24)
        Me.cboTaxOn.TabIndex = 5
        Me.ToolTipQuoTax.SetToolTip(Me.cboTaxOn, "Select Tax On")
        '
        'lblTaxOn
        '
        Me.lblTaxOn.AutoSize = True
        Me.lblTaxOn.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxOn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxOn.Location = New System.Drawing.Point(44, 101)
        Me.lblTaxOn.Name = "lblTaxOn"
        Me.lblTaxOn.Size = New System.Drawing.Size(49, 16)
        Me.lblTaxOn.TabIndex = 632
        Me.lblTaxOn.Text = "Tax On"
        '
        'lblProducts
        '
        Me.lblProducts.AutoSize = True
        Me.lblProducts.BackColor = System.Drawing.Color.Transparent
        Me.lblProducts.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProducts.Location = New System.Drawing.Point(335, 68)
        Me.lblProducts.Name = "lblProducts"
        Me.lblProducts.Size = New System.Drawing.Size(66, 16)
        Me.lblProducts.TabIndex = 633
        Me.lblProducts.Text = "Products"
        '
        'frmQuotTax
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(572, 530)
        Me.Controls.Add(Me.lblProducts)
        Me.Controls.Add(Me.lblTaxOn)
        Me.Controls.Add(Me.cboTaxOn)
        Me.Controls.Add(Me.btnRefresh_Tax)
        Me.Controls.Add(Me.btnAddTax)
        Me.Controls.Add(Me.txtTaxAmount)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.lblFinalAmount)
        Me.Controls.Add(Me.lblTax)
        Me.Controls.Add(Me.grdtax)
        Me.Controls.Add(Me.lblSign)
        Me.Controls.Add(Me.txtTaxDTotalAmount)
        Me.Controls.Add(Me.lblGrsAmt)
        Me.Controls.Add(Me.chklstboxProduct)
        Me.Controls.Add(Me.txtTDAmount)
        Me.Controls.Add(Me.txtTDPercentage)
        Me.Controls.Add(Me.lblTDAmount)
        Me.Controls.Add(Me.lblTDpercentage)
        Me.Controls.Add(Me.txtTDTaxAmount)
        Me.Controls.Add(Me.cboTax)
        Me.Controls.Add(Me.txtTDItems)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblTaxableAmount)
        Me.Controls.Add(Me.lblTDItems)
        Me.Controls.Add(Me.txtTaxDGrossAmount)
        Me.Controls.Add(Me.lblTaxDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmQuotTax"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quotation Tax"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.grdtax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh_Tax As System.Windows.Forms.Button
    Friend WithEvents btnAddTax As System.Windows.Forms.Button
    Friend WithEvents txtTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblLine As System.Windows.Forms.Label
    Friend WithEvents lblFinalAmount As System.Windows.Forms.Label
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents grdtax As System.Windows.Forms.DataGridView
    Friend WithEvents lblSign As System.Windows.Forms.Label
    Friend WithEvents txtTaxDTotalAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblGrsAmt As System.Windows.Forms.Label
    Friend WithEvents chklstboxProduct As System.Windows.Forms.CheckedListBox
    Friend WithEvents txtTDAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtTDPercentage As System.Windows.Forms.TextBox
    Friend WithEvents lblTDAmount As System.Windows.Forms.Label
    Friend WithEvents lblTDpercentage As System.Windows.Forms.Label
    Friend WithEvents txtTDTaxAmount As System.Windows.Forms.TextBox
    Friend WithEvents cboTax As System.Windows.Forms.ComboBox
    Friend WithEvents txtTDItems As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblTaxableAmount As System.Windows.Forms.Label
    Friend WithEvents lblTDItems As System.Windows.Forms.Label
    Friend WithEvents txtTaxDGrossAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxDetails As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipQuoTax As System.Windows.Forms.ToolTip
    Friend WithEvents lblTaxOn As System.Windows.Forms.Label
    Friend WithEvents cboTaxOn As System.Windows.Forms.ComboBox
    Friend WithEvents lblProducts As System.Windows.Forms.Label
End Class
