<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPromotion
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
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
		Me.TlStrip = New System.Windows.Forms.ToolStrip
		Me.btnNew = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
		Me.btnSave = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
		Me.btnDelete = New System.Windows.Forms.ToolStripButton
		Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
		Me.btnClose = New System.Windows.Forms.ToolStripButton
		Me.grdPromotion = New System.Windows.Forms.DataGridView
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.txtPromoNo = New System.Windows.Forms.TextBox
		Me.dtpPromoDate = New System.Windows.Forms.DateTimePicker
		Me.Label4 = New System.Windows.Forms.Label
		Me.cboPromoType = New System.Windows.Forms.ComboBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.txtPromoAmount = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.txtPromoRemark = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.btnProdAdd = New System.Windows.Forms.Button
		Me.btnProdDelete = New System.Windows.Forms.Button
		Me.gridProducts = New System.Windows.Forms.DataGridView
		Me.TlStrip.SuspendLayout()
		CType(Me.grdPromotion, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.gridProducts, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'TlStrip
		'
		Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
		Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator2, Me.btnClose})
		Me.TlStrip.Location = New System.Drawing.Point(0, 0)
		Me.TlStrip.Name = "TlStrip"
		Me.TlStrip.Size = New System.Drawing.Size(804, 36)
		Me.TlStrip.TabIndex = 12
		Me.TlStrip.Text = "ToolStrip"
		'
		'btnNew
		'
		Me.btnNew.Image = Global.SalesTracker.My.Resources.Resources._New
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
		Me.btnSave.Image = Global.SalesTracker.My.Resources.Resources.Save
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
		Me.btnDelete.Image = Global.SalesTracker.My.Resources.Resources.Delete
		Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnDelete.Name = "btnDelete"
		Me.btnDelete.Size = New System.Drawing.Size(42, 33)
		Me.btnDelete.Text = "Delete"
		Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'ToolStripSeparator2
		'
		Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
		Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 36)
		'
		'btnClose
		'
		Me.btnClose.Image = Global.SalesTracker.My.Resources.Resources.close
		Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(37, 33)
		Me.btnClose.Text = "Close"
		Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
		'
		'grdPromotion
		'
		Me.grdPromotion.AllowUserToAddRows = False
		Me.grdPromotion.AllowUserToDeleteRows = False
		Me.grdPromotion.AllowUserToOrderColumns = True
		Me.grdPromotion.AllowUserToResizeColumns = False
		Me.grdPromotion.AllowUserToResizeRows = False
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
		Me.grdPromotion.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
		Me.grdPromotion.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
		Me.grdPromotion.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.Color.Silver
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.grdPromotion.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
		Me.grdPromotion.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.grdPromotion.EnableHeadersVisualStyles = False
		Me.grdPromotion.GridColor = System.Drawing.Color.LightSteelBlue
		Me.grdPromotion.Location = New System.Drawing.Point(32, 59)
		Me.grdPromotion.MultiSelect = False
		Me.grdPromotion.Name = "grdPromotion"
		Me.grdPromotion.ReadOnly = True
		Me.grdPromotion.RowHeadersVisible = False
		DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.RoyalBlue
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.White
		Me.grdPromotion.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.grdPromotion.RowTemplate.Height = 18
		Me.grdPromotion.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.grdPromotion.Size = New System.Drawing.Size(435, 206)
		Me.grdPromotion.TabIndex = 13
		'
		'Label1
		'
		Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label1.Location = New System.Drawing.Point(32, 40)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(435, 16)
		Me.Label1.TabIndex = 14
		Me.Label1.Text = "Promotional  Details"
		'
		'Label2
		'
		Me.Label2.AutoSize = True
		Me.Label2.Location = New System.Drawing.Point(31, 299)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(57, 13)
		Me.Label2.TabIndex = 15
		Me.Label2.Text = "Promo No."
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(241, 302)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(30, 13)
		Me.Label3.TabIndex = 16
		Me.Label3.Text = "Date"
		'
		'txtPromoNo
		'
		Me.txtPromoNo.Location = New System.Drawing.Point(112, 295)
		Me.txtPromoNo.Name = "txtPromoNo"
		Me.txtPromoNo.Size = New System.Drawing.Size(100, 20)
		Me.txtPromoNo.TabIndex = 17
		'
		'dtpPromoDate
		'
		Me.dtpPromoDate.CustomFormat = "dd/MM/yyyy"
		Me.dtpPromoDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
		Me.dtpPromoDate.Location = New System.Drawing.Point(286, 297)
		Me.dtpPromoDate.Name = "dtpPromoDate"
		Me.dtpPromoDate.Size = New System.Drawing.Size(86, 20)
		Me.dtpPromoDate.TabIndex = 18
		'
		'Label4
		'
		Me.Label4.AutoSize = True
		Me.Label4.Location = New System.Drawing.Point(29, 339)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(81, 13)
		Me.Label4.TabIndex = 19
		Me.Label4.Text = "Promotion Type"
		'
		'cboPromoType
		'
		Me.cboPromoType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPromoType.FormattingEnabled = True
		Me.cboPromoType.Location = New System.Drawing.Point(112, 331)
		Me.cboPromoType.Name = "cboPromoType"
		Me.cboPromoType.Size = New System.Drawing.Size(261, 21)
		Me.cboPromoType.TabIndex = 20
		'
		'Label5
		'
		Me.Label5.AutoSize = True
		Me.Label5.Location = New System.Drawing.Point(31, 366)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(43, 13)
		Me.Label5.TabIndex = 21
		Me.Label5.Text = "Amount"
		'
		'txtPromoAmount
		'
		Me.txtPromoAmount.Location = New System.Drawing.Point(112, 362)
		Me.txtPromoAmount.Name = "txtPromoAmount"
		Me.txtPromoAmount.Size = New System.Drawing.Size(258, 20)
		Me.txtPromoAmount.TabIndex = 22
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(31, 396)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(49, 13)
		Me.Label6.TabIndex = 23
		Me.Label6.Text = "Remarks"
		'
		'txtPromoRemark
		'
		Me.txtPromoRemark.Location = New System.Drawing.Point(112, 391)
		Me.txtPromoRemark.Multiline = True
		Me.txtPromoRemark.Name = "txtPromoRemark"
		Me.txtPromoRemark.Size = New System.Drawing.Size(261, 88)
		Me.txtPromoRemark.TabIndex = 24
		'
		'Label7
		'
		Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.Location = New System.Drawing.Point(471, 283)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(238, 20)
		Me.Label7.TabIndex = 26
		Me.Label7.Text = "Products Details"
		'
		'btnProdAdd
		'
		Me.btnProdAdd.Location = New System.Drawing.Point(729, 302)
		Me.btnProdAdd.Name = "btnProdAdd"
		Me.btnProdAdd.Size = New System.Drawing.Size(54, 26)
		Me.btnProdAdd.TabIndex = 27
		Me.btnProdAdd.Text = "&Add"
		Me.btnProdAdd.UseVisualStyleBackColor = True
		'
		'btnProdDelete
		'
		Me.btnProdDelete.Location = New System.Drawing.Point(729, 331)
		Me.btnProdDelete.Name = "btnProdDelete"
		Me.btnProdDelete.Size = New System.Drawing.Size(54, 26)
		Me.btnProdDelete.TabIndex = 28
		Me.btnProdDelete.Text = "Delete"
		Me.btnProdDelete.UseVisualStyleBackColor = True
		'
		'gridProducts
		'
		Me.gridProducts.AllowUserToAddRows = False
		Me.gridProducts.AllowUserToDeleteRows = False
		Me.gridProducts.AllowUserToResizeRows = False
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.RoyalBlue
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.White
		Me.gridProducts.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle4
		Me.gridProducts.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle5.BackColor = System.Drawing.Color.Silver
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.gridProducts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
		Me.gridProducts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.gridProducts.EnableHeadersVisualStyles = False
		Me.gridProducts.GridColor = System.Drawing.Color.LightSteelBlue
		Me.gridProducts.Location = New System.Drawing.Point(470, 304)
		Me.gridProducts.MultiSelect = False
		Me.gridProducts.Name = "gridProducts"
		Me.gridProducts.ReadOnly = True
		Me.gridProducts.RowHeadersVisible = False
		DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
		DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.RoyalBlue
		DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.White
		Me.gridProducts.RowsDefaultCellStyle = DataGridViewCellStyle6
		Me.gridProducts.RowTemplate.Height = 18
		Me.gridProducts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.gridProducts.Size = New System.Drawing.Size(240, 175)
		Me.gridProducts.TabIndex = 29
		'
		'frmPromotion
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
		Me.AutoScroll = True
		Me.BackColor = System.Drawing.Color.LightSteelBlue
		Me.ClientSize = New System.Drawing.Size(804, 578)
		Me.Controls.Add(Me.gridProducts)
		Me.Controls.Add(Me.btnProdDelete)
		Me.Controls.Add(Me.btnProdAdd)
		Me.Controls.Add(Me.txtPromoRemark)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.txtPromoAmount)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.cboPromoType)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.dtpPromoDate)
		Me.Controls.Add(Me.txtPromoNo)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.grdPromotion)
		Me.Controls.Add(Me.TlStrip)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label7)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frmPromotion"
		Me.Text = "Promotion Campaign"
		Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
		Me.TlStrip.ResumeLayout(False)
		Me.TlStrip.PerformLayout()
		CType(Me.grdPromotion, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.gridProducts, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
	Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
	Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
	Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
	Friend WithEvents grdPromotion As System.Windows.Forms.DataGridView
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents txtPromoNo As System.Windows.Forms.TextBox
	Friend WithEvents dtpPromoDate As System.Windows.Forms.DateTimePicker
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents cboPromoType As System.Windows.Forms.ComboBox
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtPromoAmount As System.Windows.Forms.TextBox
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents txtPromoRemark As System.Windows.Forms.TextBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents btnProdAdd As System.Windows.Forms.Button
	Friend WithEvents btnProdDelete As System.Windows.Forms.Button
	Friend WithEvents gridProducts As System.Windows.Forms.DataGridView
End Class
