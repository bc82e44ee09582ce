<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpdateEnquiry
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblNotesCountLead = New System.Windows.Forms.Label
        Me.lblstatusRemarks = New System.Windows.Forms.Label
        Me.txtStatusRemarks = New System.Windows.Forms.TextBox
        Me.lblDateStatus = New System.Windows.Forms.Label
        Me.btnRefreshReason = New System.Windows.Forms.Button
        Me.dtpEnquiryStatus = New System.Windows.Forms.DateTimePicker
        Me.btnAddReason = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblReason = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.btnDelete = New System.Windows.Forms.Button
        Me.cboReason = New System.Windows.Forms.ComboBox
        Me.btnAdd = New System.Windows.Forms.Button
        Me.btnEdit = New System.Windows.Forms.Button
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.Label19 = New System.Windows.Forms.Label
        Me.btnmnuProDeatils = New System.Windows.Forms.Button
        Me.cmsProductDeatils = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmproAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmproEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmproDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.grdProductDetails = New System.Windows.Forms.DataGridView
        Me.lblAmountBooked = New System.Windows.Forms.Label
        Me.txtIncentive = New System.Windows.Forms.TextBox
        Me.lblIncentive = New System.Windows.Forms.Label
        Me.txtTotalAmt = New System.Windows.Forms.TextBox
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grpPayment = New System.Windows.Forms.GroupBox
        Me.lblNoteCountPayment = New System.Windows.Forms.Label
        Me.btnAddPaymentType = New System.Windows.Forms.Button
        Me.txtBankName = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboPaymentType = New System.Windows.Forms.ComboBox
        Me.lblPaymentType = New System.Windows.Forms.Label
        Me.btnRefreshPayment = New System.Windows.Forms.Button
        Me.txtChequeNo = New System.Windows.Forms.TextBox
        Me.dtpPaymentDate = New System.Windows.Forms.DateTimePicker
        Me.txtPaymentRemarks = New System.Windows.Forms.TextBox
        Me.txtAmountPaid = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblPaymentDate = New System.Windows.Forms.Label
        Me.ErrEnquiryStatus = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tooltipUpdateEnq = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcClosure = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.cmsProductDeatils.SuspendLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.grpPayment.SuspendLayout()
        CType(Me.ErrEnquiryStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcClosure.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.lblNotesCountLead)
        Me.UltraTabPageControl1.Controls.Add(Me.lblstatusRemarks)
        Me.UltraTabPageControl1.Controls.Add(Me.txtStatusRemarks)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDateStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshReason)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpEnquiryStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddReason)
        Me.UltraTabPageControl1.Controls.Add(Me.lblStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.lblReason)
        Me.UltraTabPageControl1.Controls.Add(Me.cboStatus)
        Me.UltraTabPageControl1.Controls.Add(Me.btnDelete)
        Me.UltraTabPageControl1.Controls.Add(Me.cboReason)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAdd)
        Me.UltraTabPageControl1.Controls.Add(Me.btnEdit)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(750, 426)
        '
        'lblNotesCountLead
        '
        Me.lblNotesCountLead.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotesCountLead.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotesCountLead.Location = New System.Drawing.Point(109, 350)
        Me.lblNotesCountLead.Name = "lblNotesCountLead"
        Me.lblNotesCountLead.Size = New System.Drawing.Size(301, 16)
        Me.lblNotesCountLead.TabIndex = 128
        Me.lblNotesCountLead.Text = "0/1000"
        Me.lblNotesCountLead.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblstatusRemarks
        '
        Me.lblstatusRemarks.AutoSize = True
        Me.lblstatusRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblstatusRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatusRemarks.Location = New System.Drawing.Point(41, 131)
        Me.lblstatusRemarks.Name = "lblstatusRemarks"
        Me.lblstatusRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblstatusRemarks.TabIndex = 127
        Me.lblstatusRemarks.Text = "Notes"
        '
        'txtStatusRemarks
        '
        Me.txtStatusRemarks.BackColor = System.Drawing.Color.White
        Me.txtStatusRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtStatusRemarks.Location = New System.Drawing.Point(109, 128)
        Me.txtStatusRemarks.MaxLength = 255
        Me.txtStatusRemarks.Multiline = True
        Me.txtStatusRemarks.Name = "txtStatusRemarks"
        Me.txtStatusRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatusRemarks.Size = New System.Drawing.Size(301, 212)
        Me.txtStatusRemarks.TabIndex = 6
        Me.tooltipUpdateEnq.SetToolTip(Me.txtStatusRemarks, "Enter Closure Notes")
        '
        'lblDateStatus
        '
        Me.lblDateStatus.AutoSize = True
        Me.lblDateStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblDateStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateStatus.Location = New System.Drawing.Point(41, 45)
        Me.lblDateStatus.Name = "lblDateStatus"
        Me.lblDateStatus.Size = New System.Drawing.Size(34, 16)
        Me.lblDateStatus.TabIndex = 7
        Me.lblDateStatus.Text = "Date"
        '
        'btnRefreshReason
        '
        Me.btnRefreshReason.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshReason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshReason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshReason.FlatAppearance.BorderSize = 0
        Me.btnRefreshReason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshReason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshReason.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshReason.Location = New System.Drawing.Point(386, 103)
        Me.btnRefreshReason.Name = "btnRefreshReason"
        Me.btnRefreshReason.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshReason.TabIndex = 5
        Me.tooltipUpdateEnq.SetToolTip(Me.btnRefreshReason, "Refresh Reason List")
        Me.btnRefreshReason.UseVisualStyleBackColor = True
        '
        'dtpEnquiryStatus
        '
        Me.dtpEnquiryStatus.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpEnquiryStatus.CalendarMonthBackground = System.Drawing.Color.White
        Me.dtpEnquiryStatus.CustomFormat = ""
        Me.dtpEnquiryStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEnquiryStatus.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEnquiryStatus.Location = New System.Drawing.Point(109, 42)
        Me.dtpEnquiryStatus.Name = "dtpEnquiryStatus"
        Me.dtpEnquiryStatus.Size = New System.Drawing.Size(106, 23)
        Me.dtpEnquiryStatus.TabIndex = 1
        Me.tooltipUpdateEnq.SetToolTip(Me.dtpEnquiryStatus, "Enter Date")
        '
        'btnAddReason
        '
        Me.btnAddReason.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddReason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddReason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddReason.FlatAppearance.BorderSize = 0
        Me.btnAddReason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddReason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddReason.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddReason.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddReason.Location = New System.Drawing.Point(359, 103)
        Me.btnAddReason.Name = "btnAddReason"
        Me.btnAddReason.Size = New System.Drawing.Size(16, 16)
        Me.btnAddReason.TabIndex = 4
        Me.tooltipUpdateEnq.SetToolTip(Me.btnAddReason, "Add Reason")
        Me.btnAddReason.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(41, 74)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(63, 16)
        Me.lblStatus.TabIndex = 14
        Me.lblStatus.Text = "Closure *"
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.BackColor = System.Drawing.Color.Transparent
        Me.lblReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(41, 103)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(50, 16)
        Me.lblReason.TabIndex = 15
        Me.lblReason.Text = "Reason"
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.White
        Me.cboStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.ForeColor = System.Drawing.Color.Black
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(109, 70)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(301, 24)
        Me.cboStatus.TabIndex = 2
        Me.tooltipUpdateEnq.SetToolTip(Me.cboStatus, "Select Status Of Lead")
        '
        'btnDelete
        '
        Me.btnDelete.BackColor = System.Drawing.Color.Red
        Me.btnDelete.Location = New System.Drawing.Point(460, 128)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 9
        Me.btnDelete.Text = "Delete"
        Me.tooltipUpdateEnq.SetToolTip(Me.btnDelete, "Delete Product Details")
        Me.btnDelete.UseVisualStyleBackColor = False
        Me.btnDelete.Visible = False
        '
        'cboReason
        '
        Me.cboReason.BackColor = System.Drawing.Color.White
        Me.cboReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReason.ForeColor = System.Drawing.Color.Black
        Me.cboReason.FormattingEnabled = True
        Me.cboReason.Location = New System.Drawing.Point(109, 99)
        Me.cboReason.Name = "cboReason"
        Me.cboReason.Size = New System.Drawing.Size(241, 24)
        Me.cboReason.TabIndex = 3
        Me.tooltipUpdateEnq.SetToolTip(Me.cboReason, "Select Status Reason")
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.Red
        Me.btnAdd.Location = New System.Drawing.Point(460, 70)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Add"
        Me.tooltipUpdateEnq.SetToolTip(Me.btnAdd, "Add Product Details")
        Me.btnAdd.UseVisualStyleBackColor = False
        Me.btnAdd.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.BackColor = System.Drawing.Color.Red
        Me.btnEdit.Location = New System.Drawing.Point(460, 99)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 8
        Me.btnEdit.Text = "Edit"
        Me.tooltipUpdateEnq.SetToolTip(Me.btnEdit, "Edit Product Details")
        Me.btnEdit.UseVisualStyleBackColor = False
        Me.btnEdit.Visible = False
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.Label19)
        Me.UltraTabPageControl2.Controls.Add(Me.btnmnuProDeatils)
        Me.UltraTabPageControl2.Controls.Add(Me.grdProductDetails)
        Me.UltraTabPageControl2.Controls.Add(Me.lblAmountBooked)
        Me.UltraTabPageControl2.Controls.Add(Me.txtIncentive)
        Me.UltraTabPageControl2.Controls.Add(Me.lblIncentive)
        Me.UltraTabPageControl2.Controls.Add(Me.txtTotalAmt)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(750, 426)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(26, 29)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(107, 16)
        Me.Label19.TabIndex = 66
        Me.Label19.Text = "Product Details"
        '
        'btnmnuProDeatils
        '
        Me.btnmnuProDeatils.BackgroundImage = My.Resources.Resources.more2018_a
        Me.btnmnuProDeatils.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnmnuProDeatils.ContextMenuStrip = Me.cmsProductDeatils
        Me.btnmnuProDeatils.FlatAppearance.BorderSize = 0
        Me.btnmnuProDeatils.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnmnuProDeatils.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnmnuProDeatils.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnmnuProDeatils.Location = New System.Drawing.Point(695, 25)
        Me.btnmnuProDeatils.Name = "btnmnuProDeatils"
        Me.btnmnuProDeatils.Size = New System.Drawing.Size(24, 24)
        Me.btnmnuProDeatils.TabIndex = 128
        Me.tooltipUpdateEnq.SetToolTip(Me.btnmnuProDeatils, "Products (Ctrl +)")
        Me.btnmnuProDeatils.UseVisualStyleBackColor = True
        '
        'cmsProductDeatils
        '
        Me.cmsProductDeatils.BackColor = System.Drawing.Color.White
        Me.cmsProductDeatils.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmproAdd, Me.tsmproEdit, Me.tsmproDelete})
        Me.cmsProductDeatils.Name = "cmsProductDeatils"
        Me.cmsProductDeatils.Size = New System.Drawing.Size(111, 70)
        '
        'tsmproAdd
        '
        Me.tsmproAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmproAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmproAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmproAdd.Name = "tsmproAdd"
        Me.tsmproAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmproAdd.Text = "Add"
        Me.tsmproAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmproEdit
        '
        Me.tsmproEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmproEdit.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmproEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmproEdit.Name = "tsmproEdit"
        Me.tsmproEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmproEdit.Text = "Edit"
        Me.tsmproEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmproDelete
        '
        Me.tsmproDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmproDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmproDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmproDelete.Name = "tsmproDelete"
        Me.tsmproDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmproDelete.Text = "Delete"
        Me.tsmproDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grdProductDetails
        '
        Me.grdProductDetails.AllowUserToAddRows = False
        Me.grdProductDetails.AllowUserToDeleteRows = False
        Me.grdProductDetails.AllowUserToOrderColumns = True
        Me.grdProductDetails.AllowUserToResizeColumns = False
        Me.grdProductDetails.AllowUserToResizeRows = False
        Me.grdProductDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProductDetails.BackgroundColor = System.Drawing.Color.White
        Me.grdProductDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProductDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProductDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProductDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProductDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProductDetails.EnableHeadersVisualStyles = False
        Me.grdProductDetails.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProductDetails.Location = New System.Drawing.Point(29, 51)
        Me.grdProductDetails.MultiSelect = False
        Me.grdProductDetails.Name = "grdProductDetails"
        Me.grdProductDetails.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProductDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProductDetails.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProductDetails.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdProductDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProductDetails.Size = New System.Drawing.Size(690, 257)
        Me.grdProductDetails.TabIndex = 7
        Me.grdProductDetails.TabStop = False
        '
        'lblAmountBooked
        '
        Me.lblAmountBooked.AutoSize = True
        Me.lblAmountBooked.BackColor = System.Drawing.Color.Transparent
        Me.lblAmountBooked.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountBooked.Location = New System.Drawing.Point(511, 322)
        Me.lblAmountBooked.Name = "lblAmountBooked"
        Me.lblAmountBooked.Size = New System.Drawing.Size(85, 16)
        Me.lblAmountBooked.TabIndex = 74
        Me.lblAmountBooked.Text = "Total Amount"
        '
        'txtIncentive
        '
        Me.txtIncentive.BackColor = System.Drawing.Color.White
        Me.txtIncentive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncentive.ForeColor = System.Drawing.Color.Black
        Me.txtIncentive.Location = New System.Drawing.Point(615, 348)
        Me.txtIncentive.MaxLength = 10
        Me.txtIncentive.Name = "txtIncentive"
        Me.txtIncentive.Size = New System.Drawing.Size(104, 23)
        Me.txtIncentive.TabIndex = 9
        Me.txtIncentive.Text = "0"
        Me.txtIncentive.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tooltipUpdateEnq.SetToolTip(Me.txtIncentive, "Enter Incentive")
        '
        'lblIncentive
        '
        Me.lblIncentive.AutoSize = True
        Me.lblIncentive.BackColor = System.Drawing.Color.Transparent
        Me.lblIncentive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncentive.Location = New System.Drawing.Point(511, 351)
        Me.lblIncentive.Name = "lblIncentive"
        Me.lblIncentive.Size = New System.Drawing.Size(59, 16)
        Me.lblIncentive.TabIndex = 17
        Me.lblIncentive.Text = "Incentive"
        '
        'txtTotalAmt
        '
        Me.txtTotalAmt.BackColor = System.Drawing.Color.White
        Me.txtTotalAmt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAmt.ForeColor = System.Drawing.Color.Black
        Me.txtTotalAmt.Location = New System.Drawing.Point(615, 319)
        Me.txtTotalAmt.Name = "txtTotalAmt"
        Me.txtTotalAmt.ReadOnly = True
        Me.txtTotalAmt.Size = New System.Drawing.Size(104, 23)
        Me.txtTotalAmt.TabIndex = 8
        Me.txtTotalAmt.Text = "0"
        Me.txtTotalAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.tooltipUpdateEnq.SetToolTip(Me.txtTotalAmt, "Total Amount")
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.grpPayment)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(1, 22)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(750, 426)
        '
        'grpPayment
        '
        Me.grpPayment.Controls.Add(Me.lblNoteCountPayment)
        Me.grpPayment.Controls.Add(Me.btnAddPaymentType)
        Me.grpPayment.Controls.Add(Me.txtBankName)
        Me.grpPayment.Controls.Add(Me.Label2)
        Me.grpPayment.Controls.Add(Me.cboPaymentType)
        Me.grpPayment.Controls.Add(Me.lblPaymentType)
        Me.grpPayment.Controls.Add(Me.btnRefreshPayment)
        Me.grpPayment.Controls.Add(Me.txtChequeNo)
        Me.grpPayment.Controls.Add(Me.dtpPaymentDate)
        Me.grpPayment.Controls.Add(Me.txtPaymentRemarks)
        Me.grpPayment.Controls.Add(Me.txtAmountPaid)
        Me.grpPayment.Controls.Add(Me.Label5)
        Me.grpPayment.Controls.Add(Me.Label4)
        Me.grpPayment.Controls.Add(Me.Label3)
        Me.grpPayment.Controls.Add(Me.lblPaymentDate)
        Me.grpPayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPayment.ForeColor = System.Drawing.Color.Black
        Me.grpPayment.Location = New System.Drawing.Point(27, 31)
        Me.grpPayment.Name = "grpPayment"
        Me.grpPayment.Size = New System.Drawing.Size(683, 379)
        Me.grpPayment.TabIndex = 126
        Me.grpPayment.TabStop = False
        Me.grpPayment.Text = "Payment"
        '
        'lblNoteCountPayment
        '
        Me.lblNoteCountPayment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNoteCountPayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoteCountPayment.Location = New System.Drawing.Point(128, 321)
        Me.lblNoteCountPayment.Name = "lblNoteCountPayment"
        Me.lblNoteCountPayment.Size = New System.Drawing.Size(280, 16)
        Me.lblNoteCountPayment.TabIndex = 132
        Me.lblNoteCountPayment.Text = "0/1000"
        Me.lblNoteCountPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnAddPaymentType
        '
        Me.btnAddPaymentType.BackgroundImage = My.Resources.Resources.bAdd2018
        Me.btnAddPaymentType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddPaymentType.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddPaymentType.FlatAppearance.BorderSize = 0
        Me.btnAddPaymentType.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddPaymentType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddPaymentType.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddPaymentType.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddPaymentType.Location = New System.Drawing.Point(364, 62)
        Me.btnAddPaymentType.Name = "btnAddPaymentType"
        Me.btnAddPaymentType.Size = New System.Drawing.Size(16, 16)
        Me.btnAddPaymentType.TabIndex = 12
        Me.tooltipUpdateEnq.SetToolTip(Me.btnAddPaymentType, "Add Payment Type")
        Me.btnAddPaymentType.UseVisualStyleBackColor = True
        '
        'txtBankName
        '
        Me.txtBankName.BackColor = System.Drawing.Color.White
        Me.txtBankName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankName.ForeColor = System.Drawing.Color.Black
        Me.txtBankName.Location = New System.Drawing.Point(139, 89)
        Me.txtBankName.MaxLength = 50
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.Size = New System.Drawing.Size(268, 23)
        Me.txtBankName.TabIndex = 14
        Me.tooltipUpdateEnq.SetToolTip(Me.txtBankName, "Enter Bank Name")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(38, 92)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 16)
        Me.Label2.TabIndex = 131
        Me.Label2.Text = "Bank Name"
        '
        'cboPaymentType
        '
        Me.cboPaymentType.BackColor = System.Drawing.Color.White
        Me.cboPaymentType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPaymentType.ForeColor = System.Drawing.Color.Black
        Me.cboPaymentType.FormattingEnabled = True
        Me.cboPaymentType.Location = New System.Drawing.Point(139, 59)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.Size = New System.Drawing.Size(211, 24)
        Me.cboPaymentType.TabIndex = 11
        Me.tooltipUpdateEnq.SetToolTip(Me.cboPaymentType, "Select Payment Type")
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoSize = True
        Me.lblPaymentType.BackColor = System.Drawing.Color.Transparent
        Me.lblPaymentType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentType.Location = New System.Drawing.Point(38, 63)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(36, 16)
        Me.lblPaymentType.TabIndex = 130
        Me.lblPaymentType.Text = "Type"
        '
        'btnRefreshPayment
        '
        Me.btnRefreshPayment.BackgroundImage = My.Resources.Resources.bRefresh2018
        Me.btnRefreshPayment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshPayment.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshPayment.FlatAppearance.BorderSize = 0
        Me.btnRefreshPayment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshPayment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshPayment.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshPayment.Location = New System.Drawing.Point(391, 62)
        Me.btnRefreshPayment.Name = "btnRefreshPayment"
        Me.btnRefreshPayment.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshPayment.TabIndex = 13
        Me.tooltipUpdateEnq.SetToolTip(Me.btnRefreshPayment, "Refresh Payment Type")
        Me.btnRefreshPayment.UseVisualStyleBackColor = True
        '
        'txtChequeNo
        '
        Me.txtChequeNo.BackColor = System.Drawing.Color.White
        Me.txtChequeNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChequeNo.ForeColor = System.Drawing.Color.Black
        Me.txtChequeNo.Location = New System.Drawing.Point(139, 118)
        Me.txtChequeNo.MaxLength = 50
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.Size = New System.Drawing.Size(268, 23)
        Me.txtChequeNo.TabIndex = 15
        Me.tooltipUpdateEnq.SetToolTip(Me.txtChequeNo, "Enter Cheque Number")
        '
        'dtpPaymentDate
        '
        Me.dtpPaymentDate.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpPaymentDate.Checked = False
        Me.dtpPaymentDate.CustomFormat = ""
        Me.dtpPaymentDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPaymentDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpPaymentDate.Location = New System.Drawing.Point(139, 30)
        Me.dtpPaymentDate.Name = "dtpPaymentDate"
        Me.dtpPaymentDate.Size = New System.Drawing.Size(118, 23)
        Me.dtpPaymentDate.TabIndex = 10
        Me.tooltipUpdateEnq.SetToolTip(Me.dtpPaymentDate, "Enter Payment Date")
        '
        'txtPaymentRemarks
        '
        Me.txtPaymentRemarks.BackColor = System.Drawing.Color.White
        Me.txtPaymentRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaymentRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentRemarks.Location = New System.Drawing.Point(139, 175)
        Me.txtPaymentRemarks.MaxLength = 255
        Me.txtPaymentRemarks.Multiline = True
        Me.txtPaymentRemarks.Name = "txtPaymentRemarks"
        Me.txtPaymentRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPaymentRemarks.Size = New System.Drawing.Size(269, 134)
        Me.txtPaymentRemarks.TabIndex = 17
        Me.tooltipUpdateEnq.SetToolTip(Me.txtPaymentRemarks, "Enter Payment Remarks")
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.BackColor = System.Drawing.Color.White
        Me.txtAmountPaid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmountPaid.ForeColor = System.Drawing.Color.Black
        Me.txtAmountPaid.Location = New System.Drawing.Point(139, 146)
        Me.txtAmountPaid.MaxLength = 9
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.Size = New System.Drawing.Size(268, 23)
        Me.txtAmountPaid.TabIndex = 16
        Me.tooltipUpdateEnq.SetToolTip(Me.txtAmountPaid, "Enter Amount Paid")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(38, 192)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 16)
        Me.Label5.TabIndex = 125
        Me.Label5.Text = "Notes"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(38, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 16)
        Me.Label4.TabIndex = 81
        Me.Label4.Text = "Amount"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 121)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 16)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Cheque No."
        '
        'lblPaymentDate
        '
        Me.lblPaymentDate.AutoSize = True
        Me.lblPaymentDate.BackColor = System.Drawing.Color.Transparent
        Me.lblPaymentDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaymentDate.Location = New System.Drawing.Point(38, 34)
        Me.lblPaymentDate.Name = "lblPaymentDate"
        Me.lblPaymentDate.Size = New System.Drawing.Size(34, 16)
        Me.lblPaymentDate.TabIndex = 126
        Me.lblPaymentDate.Text = "Date"
        '
        'ErrEnquiryStatus
        '
        Me.ErrEnquiryStatus.ContainerControl = Me
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(788, 50)
        Me.TlStrip.TabIndex = 125
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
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
        Me.btnClose.Size = New System.Drawing.Size(49, 38)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'utcClosure
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcClosure.ActiveTabAppearance = Appearance1
        Me.utcClosure.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.utcClosure.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Me.utcClosure.ClientAreaAppearance = Appearance3
        Me.utcClosure.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcClosure.Controls.Add(Me.UltraTabPageControl1)
        Me.utcClosure.Controls.Add(Me.UltraTabPageControl2)
        Me.utcClosure.Controls.Add(Me.UltraTabPageControl3)
        Appearance4.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcClosure.HotTrackAppearance = Appearance4
        Me.utcClosure.Location = New System.Drawing.Point(24, 85)
        Me.utcClosure.Name = "utcClosure"
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.utcClosure.SelectedTabAppearance = Appearance5
        Me.utcClosure.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcClosure.Size = New System.Drawing.Size(752, 449)
        Me.utcClosure.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance6.BackColor = System.Drawing.Color.White
        Me.utcClosure.TabHeaderAreaAppearance = Appearance6
        Me.utcClosure.TabIndex = 511
        Me.utcClosure.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab1.FixedWidth = 125
        UltraTab1.Key = "Details"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Details"
        UltraTab2.FixedWidth = 150
        UltraTab2.Key = "Products"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Products"
        UltraTab3.FixedWidth = 150
        UltraTab3.Key = "Payment"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Payment"
        Me.utcClosure.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(750, 426)
        '
        'frmUpdateEnquiry
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(788, 571)
        Me.Controls.Add(Me.utcClosure)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpdateEnquiry"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Close Lead"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.cmsProductDeatils.ResumeLayout(False)
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.grpPayment.ResumeLayout(False)
        Me.grpPayment.PerformLayout()
        CType(Me.ErrEnquiryStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcClosure.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dtpEnquiryStatus As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDateStatus As System.Windows.Forms.Label
    Friend WithEvents txtIncentive As System.Windows.Forms.TextBox
    Friend WithEvents cboReason As System.Windows.Forms.ComboBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblIncentive As System.Windows.Forms.Label
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents ErrEnquiryStatus As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtStatusRemarks As System.Windows.Forms.TextBox
    Friend WithEvents grdProductDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtTotalAmt As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents lblAmountBooked As System.Windows.Forms.Label
    Friend WithEvents btnRefreshReason As System.Windows.Forms.Button
    Friend WithEvents btnAddReason As System.Windows.Forms.Button
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tooltipUpdateEnq As System.Windows.Forms.ToolTip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpPayment As System.Windows.Forms.GroupBox
    Friend WithEvents btnAddPaymentType As System.Windows.Forms.Button
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboPaymentType As System.Windows.Forms.ComboBox
    Friend WithEvents lblPaymentType As System.Windows.Forms.Label
    Friend WithEvents btnRefreshPayment As System.Windows.Forms.Button
    Friend WithEvents txtChequeNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpPaymentDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPaymentRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblPaymentDate As System.Windows.Forms.Label
    Friend WithEvents lblstatusRemarks As System.Windows.Forms.Label
    Friend WithEvents btnmnuProDeatils As System.Windows.Forms.Button
    Friend WithEvents cmsProductDeatils As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmproAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmproEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmproDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents utcClosure As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblNotesCountLead As System.Windows.Forms.Label
    Friend WithEvents lblNoteCountPayment As System.Windows.Forms.Label
End Class
