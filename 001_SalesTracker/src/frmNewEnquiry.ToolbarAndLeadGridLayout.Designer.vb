Partial Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim grdLink_DisplayLayout_Override_Appearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdLink_DisplayLayout_Override_HeaderAppearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdLink_DisplayLayout_Override_RowAppearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdNewEnquiry_DisplayLayout_Override_Appearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdNewEnquiry_DisplayLayout_Override_HeaderAppearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdNewEnquiry_DisplayLayout_Override_RowAppearance As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim SearchBox_Appearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchBox_ContentAreaAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchBox_HeaderAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchBox_HeaderCollapsedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchBox_HeaderExpandedAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim SearchBox_HeaderHotTrackingAppearance As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        lblFTPDetails.Size = New System.Drawing.Size(343, 18)
        lblFTPDetails.TabIndex = 90
        lblFTPDetails.Text = "Attachment (S) Details"
        btnAddFTP.Location = New System.Drawing.Point(427, 347)
        btnAddFTP.Name = "btnAddFTP"
        btnAddFTP.Size = New System.Drawing.Size(75, 23)
        btnAddFTP.TabIndex = 2
        btnAddFTP.Text = "Add"
        btnAddFTP.UseVisualStyleBackColor = True
        btnAddFTP.Visible = False
        btnViewFTP.Location = New System.Drawing.Point(322, 347)
        btnViewFTP.Name = "btnViewFTP"
        btnViewFTP.Size = New System.Drawing.Size(75, 23)
        btnViewFTP.TabIndex = 1
        btnViewFTP.Text = "View File"
        btnViewFTP.UseVisualStyleBackColor = True
        btnViewFTP.Visible = False
        Me.UltraTabPageControl6.Controls.Add(Me.lblNotesCount)
        Me.UltraTabPageControl6.Controls.Add(Me.txtRemarks)
        Me.UltraTabPageControl6.Controls.Add(Me.lblRemarks)
        Me.UltraTabPageControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl6.Name = "UltraTabPageControl6"
        Me.UltraTabPageControl6.Size = New System.Drawing.Size(956, 433)
        '
        'lblNotesCount
        '
        Me.lblNotesCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNotesCount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotesCount.Location = New System.Drawing.Point(527, 351)
        Me.lblNotesCount.Name = "lblNotesCount"
        Me.lblNotesCount.Size = New System.Drawing.Size(368, 17)
        Me.lblNotesCount.TabIndex = 107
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
        Me.txtRemarks.Location = New System.Drawing.Point(25, 55)
        Me.txtRemarks.MaxLength = 1000
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRemarks.Size = New System.Drawing.Size(870, 281)
        Me.txtRemarks.TabIndex = 35
        Me.tooltipNewEnq.SetToolTip(Me.txtRemarks, "Lead Notes")
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.Location = New System.Drawing.Point(25, 30)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblRemarks.TabIndex = 106
        Me.lblRemarks.Text = "Notes"
        Me.UltraTabPageControl5.Controls.Add(Me.lblNotifyEmployee)
        Me.UltraTabPageControl5.Controls.Add(Me.chkEmpMail)
        Me.UltraTabPageControl5.Controls.Add(Me.chkEmpSMS)
        Me.UltraTabPageControl5.Controls.Add(Me.lblNotifyCustomer)
        Me.UltraTabPageControl5.Controls.Add(Me.chkCusMail)
        Me.UltraTabPageControl5.Controls.Add(Me.chkCusSMS)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(956, 433)
        '
        'lblNotifyEmployee
        '
        Me.lblNotifyEmployee.AutoSize = True
        Me.lblNotifyEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotifyEmployee.Location = New System.Drawing.Point(64, 156)
        Me.lblNotifyEmployee.Name = "lblNotifyEmployee"
        Me.lblNotifyEmployee.Size = New System.Drawing.Size(150, 16)
        Me.lblNotifyEmployee.TabIndex = 46
        Me.lblNotifyEmployee.Text = "Employee  Notification"
        '
        'chkEmpMail
        '
        Me.chkEmpMail.AutoSize = True
        Me.chkEmpMail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpMail.Location = New System.Drawing.Point(199, 190)
        Me.chkEmpMail.Name = "chkEmpMail"
        Me.chkEmpMail.Size = New System.Drawing.Size(58, 20)
        Me.chkEmpMail.TabIndex = 48
        Me.chkEmpMail.Text = "Email"
        Me.chkEmpMail.UseVisualStyleBackColor = True
        '
        'chkEmpSMS
        '
        Me.chkEmpSMS.AutoSize = True
        Me.chkEmpSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmpSMS.Location = New System.Drawing.Point(68, 190)
        Me.chkEmpSMS.Name = "chkEmpSMS"
        Me.chkEmpSMS.Size = New System.Drawing.Size(53, 20)
        Me.chkEmpSMS.TabIndex = 47
        Me.chkEmpSMS.Text = "SMS"
        Me.chkEmpSMS.UseVisualStyleBackColor = True
        '
        'lblNotifyCustomer
        '
        Me.lblNotifyCustomer.AutoSize = True
        Me.lblNotifyCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotifyCustomer.Location = New System.Drawing.Point(64, 36)
        Me.lblNotifyCustomer.Name = "lblNotifyCustomer"
        Me.lblNotifyCustomer.Size = New System.Drawing.Size(147, 16)
        Me.lblNotifyCustomer.TabIndex = 43
        Me.lblNotifyCustomer.Text = "Customer Notification"
        '
        'chkCusMail
        '
        Me.chkCusMail.AutoSize = True
        Me.chkCusMail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCusMail.Location = New System.Drawing.Point(199, 66)
        Me.chkCusMail.Name = "chkCusMail"
        Me.chkCusMail.Size = New System.Drawing.Size(58, 20)
        Me.chkCusMail.TabIndex = 45
        Me.chkCusMail.Text = "Email"
        Me.chkCusMail.UseVisualStyleBackColor = True
        '
        'chkCusSMS
        '
        Me.chkCusSMS.AutoSize = True
        Me.chkCusSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCusSMS.Location = New System.Drawing.Point(68, 66)
        Me.chkCusSMS.Name = "chkCusSMS"
        Me.chkCusSMS.Size = New System.Drawing.Size(53, 20)
        Me.chkCusSMS.TabIndex = 44
        Me.chkCusSMS.Text = "SMS"
        Me.chkCusSMS.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.btnDeleteLink)
        Me.UltraTabPageControl2.Controls.Add(Me.lblLinkDetails)
        Me.UltraTabPageControl2.Controls.Add(Me.btnAddLink)
        Me.UltraTabPageControl2.Controls.Add(Me.grdLink)
        Me.UltraTabPageControl2.Controls.Add(Me.btnViewLink)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(956, 433)
        '
        'btnDeleteLink
        '
        Me.btnDeleteLink.Location = New System.Drawing.Point(487, 136)
        Me.btnDeleteLink.Name = "btnDeleteLink"
        Me.btnDeleteLink.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteLink.TabIndex = 3
        Me.btnDeleteLink.Text = "Delete"
        Me.btnDeleteLink.UseVisualStyleBackColor = True
        '
        'lblLinkDetails
        '
        Me.lblLinkDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblLinkDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLinkDetails.Location = New System.Drawing.Point(19, 17)
        Me.lblLinkDetails.Name = "lblLinkDetails"
        Me.lblLinkDetails.Size = New System.Drawing.Size(343, 18)
        Me.lblLinkDetails.TabIndex = 85
        Me.lblLinkDetails.Text = "Link Details"
        '
        'btnAddLink
        '
        Me.btnAddLink.Location = New System.Drawing.Point(487, 107)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(75, 23)
        Me.btnAddLink.TabIndex = 2
        Me.btnAddLink.Text = "Add"
        Me.btnAddLink.UseVisualStyleBackColor = True
        '
        'grdLink
        '
        Me.grdLink.AllowUserToAddRows = False
        Me.grdLink.AllowUserToDeleteRows = False
        Me.grdLink.AllowUserToResizeRows = False
        grdLink_DisplayLayout_Override_Appearance.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        grdLink_DisplayLayout_Override_Appearance.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLink.AlternatingRowsDefaultCellStyle = grdLink_DisplayLayout_Override_Appearance
        Me.grdLink.BackgroundColor = System.Drawing.Color.White
        Me.grdLink.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLink.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLink.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        grdLink_DisplayLayout_Override_HeaderAppearance.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdLink_DisplayLayout_Override_HeaderAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        grdLink_DisplayLayout_Override_HeaderAppearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdLink_DisplayLayout_Override_HeaderAppearance.ForeColor = System.Drawing.Color.White
        grdLink_DisplayLayout_Override_HeaderAppearance.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        grdLink_DisplayLayout_Override_HeaderAppearance.SelectionForeColor = System.Drawing.Color.Black
        grdLink_DisplayLayout_Override_HeaderAppearance.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLink.ColumnHeadersDefaultCellStyle = grdLink_DisplayLayout_Override_HeaderAppearance
        Me.grdLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLink.EnableHeadersVisualStyles = False
        Me.grdLink.GridColor = System.Drawing.Color.Gray
        Me.grdLink.Location = New System.Drawing.Point(19, 38)
        Me.grdLink.MultiSelect = False
        Me.grdLink.Name = "grdLink"
        Me.grdLink.RowHeadersVisible = False
        grdLink_DisplayLayout_Override_RowAppearance.BackColor = System.Drawing.Color.White
        grdLink_DisplayLayout_Override_RowAppearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdLink_DisplayLayout_Override_RowAppearance.ForeColor = System.Drawing.Color.Black
        grdLink_DisplayLayout_Override_RowAppearance.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        grdLink_DisplayLayout_Override_RowAppearance.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLink.RowsDefaultCellStyle = grdLink_DisplayLayout_Override_RowAppearance
        Me.grdLink.RowTemplate.Height = 18
        Me.grdLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLink.Size = New System.Drawing.Size(462, 231)
        Me.grdLink.TabIndex = 81
        '
        'btnViewLink
        '
        Me.btnViewLink.Location = New System.Drawing.Point(487, 78)
        Me.btnViewLink.Name = "btnViewLink"
        Me.btnViewLink.Size = New System.Drawing.Size(75, 23)
        Me.btnViewLink.TabIndex = 1
        Me.btnViewLink.Text = "View File"
        Me.btnViewLink.UseVisualStyleBackColor = True
        '
        'btnDeleteFile
        '
        Me.btnDeleteFile.BackColor = System.Drawing.Color.Red
        Me.btnDeleteFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteFile.Location = New System.Drawing.Point(886, 573)
        Me.btnDeleteFile.Name = "btnDeleteFile"
        Me.btnDeleteFile.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteFile.TabIndex = 3
        Me.btnDeleteFile.Text = "Delete"
        Me.btnDeleteFile.UseVisualStyleBackColor = False
        Me.btnDeleteFile.Visible = False
        '
        'btnAddFile
        '
        Me.btnAddFile.BackColor = System.Drawing.Color.Red
        Me.btnAddFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFile.Location = New System.Drawing.Point(886, 529)
        Me.btnAddFile.Name = "btnAddFile"
        Me.btnAddFile.Size = New System.Drawing.Size(75, 23)
        Me.btnAddFile.TabIndex = 2
        Me.btnAddFile.Text = "Add"
        Me.btnAddFile.UseVisualStyleBackColor = False
        Me.btnAddFile.Visible = False
        '
        'btnViewFile
        '
        Me.btnViewFile.BackColor = System.Drawing.Color.Red
        Me.btnViewFile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewFile.Location = New System.Drawing.Point(465, 711)
        Me.btnViewFile.Name = "btnViewFile"
        Me.btnViewFile.Size = New System.Drawing.Size(75, 23)
        Me.btnViewFile.TabIndex = 1
        Me.btnViewFile.Text = "View File"
        Me.btnViewFile.UseVisualStyleBackColor = False
        Me.btnViewFile.Visible = False
        '
        'btnProdAdd
        '
        Me.btnProdAdd.BackColor = System.Drawing.Color.Red
        Me.btnProdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdAdd.Location = New System.Drawing.Point(883, 491)
        Me.btnProdAdd.Name = "btnProdAdd"
        Me.btnProdAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnProdAdd.TabIndex = 1
        Me.btnProdAdd.Text = "Add"
        Me.tooltipNewEnq.SetToolTip(Me.btnProdAdd, "Add Product")
        Me.btnProdAdd.UseVisualStyleBackColor = False
        Me.btnProdAdd.Visible = False
        '
        'btnProdDelete
        '
        Me.btnProdDelete.BackColor = System.Drawing.Color.Red
        Me.btnProdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdDelete.Location = New System.Drawing.Point(249, 711)
        Me.btnProdDelete.Name = "btnProdDelete"
        Me.btnProdDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnProdDelete.TabIndex = 3
        Me.btnProdDelete.Text = "Delete"
        Me.tooltipNewEnq.SetToolTip(Me.btnProdDelete, "Delete Product")
        Me.btnProdDelete.UseVisualStyleBackColor = False
        Me.btnProdDelete.Visible = False
        '
        'btnProdEdit
        '
        Me.btnProdEdit.BackColor = System.Drawing.Color.Red
        Me.btnProdEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdEdit.Location = New System.Drawing.Point(366, 711)
        Me.btnProdEdit.Name = "btnProdEdit"
        Me.btnProdEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnProdEdit.TabIndex = 2
        Me.btnProdEdit.Text = "Edit"
        Me.tooltipNewEnq.SetToolTip(Me.btnProdEdit, "Edit Product Details")
        Me.btnProdEdit.UseVisualStyleBackColor = False
        Me.btnProdEdit.Visible = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnSave, Me.btnDelete, Me.btnRefreshLead, Me.tsbFilter, Me.btnShowSearch, Me.tsddbPrint, Me.tsddOptions, Me.btnClose, Me.tspIcon, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 52)
        Me.TlStrip.TabIndex = 21
        '
        'btnNew
        '
        Me.btnNew.Image = Global.SalesTracker.My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 42)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.ToolTipText = "New (Ctrl N)"
        '
        'btnSave
        '
        Me.btnSave.Image = Global.SalesTracker.My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.SalesTracker.My.Resources.Resources.Delete2018
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnRefreshLead
        '
        Me.btnRefreshLead.Image = Global.SalesTracker.My.Resources.Resources.Refesh2018
        Me.btnRefreshLead.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefreshLead.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnRefreshLead.Name = "btnRefreshLead"
        Me.btnRefreshLead.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnRefreshLead.Size = New System.Drawing.Size(72, 40)
        Me.btnRefreshLead.Text = "Refresh"
        Me.btnRefreshLead.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnRefreshLead.ToolTipText = "Refresh (Ctrl R)"
        '
        'tsbFilter
        '
        Me.tsbFilter.DropDown = Me.Cmsquickdates
        Me.tsbFilter.ForeColor = System.Drawing.Color.Black
        Me.tsbFilter.Image = Global.SalesTracker.My.Resources.Resources.Calendar_2018
        Me.tsbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.ShowDropDownArrow = False
        Me.tsbFilter.Size = New System.Drawing.Size(85, 40)
        Me.tsbFilter.Text = "Date filter"
        Me.tsbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFilter.ToolTipText = "Date filter (Ctrl D)"
        '
        'Cmsquickdates
        '
        Me.Cmsquickdates.BackColor = System.Drawing.Color.White
        Me.Cmsquickdates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cmsquickdates.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrevious, Me.tsmiCurrent, Me.tsmiNext, Me.tsmiFinancialYear, Me.tsmiAll, Me.tsmiCustom})
        Me.Cmsquickdates.Name = "Cmsquickdates"
        Me.Cmsquickdates.OwnerItem = Me.tsbFilter
        Me.Cmsquickdates.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Cmsquickdates.Size = New System.Drawing.Size(157, 136)
        '
        'tsmiPrevious
        '
        Me.tsmiPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreWeek, Me.tsmiPreMonth, Me.tsmiPreYear})
        Me.tsmiPrevious.ForeColor = System.Drawing.Color.Black
        Me.tsmiPrevious.Name = "tsmiPrevious"
        Me.tsmiPrevious.Size = New System.Drawing.Size(156, 22)
        Me.tsmiPrevious.Text = "Previous"
        '
        'tsmiPreWeek
        '
        Me.tsmiPreWeek.BackColor = System.Drawing.Color.White
        Me.tsmiPreWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiPreWeek.Name = "tsmiPreWeek"
        Me.tsmiPreWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiPreWeek.Text = "Week"
        '
        'tsmiPreMonth
        '
        Me.tsmiPreMonth.BackColor = System.Drawing.Color.White
        Me.tsmiPreMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiPreMonth.Name = "tsmiPreMonth"
        Me.tsmiPreMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiPreMonth.Text = "Month"
        '
        'tsmiPreYear
        '
        Me.tsmiPreYear.BackColor = System.Drawing.Color.White
        Me.tsmiPreYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiPreYear.Name = "tsmiPreYear"
        Me.tsmiPreYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiPreYear.Text = "Year"
        '
        'tsmiCurrent
        '
        Me.tsmiCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCurToday, Me.tsmiCurWeek, Me.tsmiCurMonth, Me.tsmiCurYear})
        Me.tsmiCurrent.ForeColor = System.Drawing.Color.Black
        Me.tsmiCurrent.Name = "tsmiCurrent"
        Me.tsmiCurrent.Size = New System.Drawing.Size(156, 22)
        Me.tsmiCurrent.Text = "Current"
        '
        'tsmiCurToday
        '
        Me.tsmiCurToday.BackColor = System.Drawing.Color.White
        Me.tsmiCurToday.ForeColor = System.Drawing.Color.Black
        Me.tsmiCurToday.Name = "tsmiCurToday"
        Me.tsmiCurToday.Size = New System.Drawing.Size(111, 22)
        Me.tsmiCurToday.Text = "Today"
        '
        'tsmiCurWeek
        '
        Me.tsmiCurWeek.BackColor = System.Drawing.Color.White
        Me.tsmiCurWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiCurWeek.Name = "tsmiCurWeek"
        Me.tsmiCurWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiCurWeek.Text = "Week"
        '
        'tsmiCurMonth
        '
        Me.tsmiCurMonth.BackColor = System.Drawing.Color.White
        Me.tsmiCurMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiCurMonth.Name = "tsmiCurMonth"
        Me.tsmiCurMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiCurMonth.Text = "Month"
        '
        'tsmiCurYear
        '
        Me.tsmiCurYear.BackColor = System.Drawing.Color.White
        Me.tsmiCurYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiCurYear.Name = "tsmiCurYear"
        Me.tsmiCurYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiCurYear.Text = "Year"
        '
        'tsmiNext
        '
        Me.tsmiNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNextWeek, Me.tsmiNextMonth, Me.tsmiNextYear})
        Me.tsmiNext.ForeColor = System.Drawing.Color.Black
        Me.tsmiNext.Name = "tsmiNext"
        Me.tsmiNext.Size = New System.Drawing.Size(156, 22)
        Me.tsmiNext.Text = "Next"
        '
        'tsmiNextWeek
        '
        Me.tsmiNextWeek.BackColor = System.Drawing.Color.White
        Me.tsmiNextWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiNextWeek.Name = "tsmiNextWeek"
        Me.tsmiNextWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiNextWeek.Text = "Week"
        '
        'tsmiNextMonth
        '
        Me.tsmiNextMonth.BackColor = System.Drawing.Color.White
        Me.tsmiNextMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiNextMonth.Name = "tsmiNextMonth"
        Me.tsmiNextMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiNextMonth.Text = "Month"
        '
        'tsmiNextYear
        '
        Me.tsmiNextYear.BackColor = System.Drawing.Color.White
        Me.tsmiNextYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiNextYear.Name = "tsmiNextYear"
        Me.tsmiNextYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiNextYear.Text = "Year"
        '
        'tsmiFinancialYear
        '
        Me.tsmiFinancialYear.BackColor = System.Drawing.Color.White
        Me.tsmiFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFinanPrevious, Me.tsmiFinanCurrent, Me.tsmiFinanNext})
        Me.tsmiFinancialYear.Name = "tsmiFinancialYear"
        Me.tsmiFinancialYear.Size = New System.Drawing.Size(156, 22)
        Me.tsmiFinancialYear.Text = "Financial Year"
        '
        'tsmiFinanPrevious
        '
        Me.tsmiFinanPrevious.BackColor = System.Drawing.Color.White
        Me.tsmiFinanPrevious.Name = "tsmiFinanPrevious"
        Me.tsmiFinanPrevious.Size = New System.Drawing.Size(124, 22)
        Me.tsmiFinanPrevious.Text = "Previous"
        '
        'tsmiFinanCurrent
        '
        Me.tsmiFinanCurrent.BackColor = System.Drawing.Color.White
        Me.tsmiFinanCurrent.Name = "tsmiFinanCurrent"
        Me.tsmiFinanCurrent.Size = New System.Drawing.Size(124, 22)
        Me.tsmiFinanCurrent.Text = "Current"
        '
        'tsmiFinanNext
        '
        Me.tsmiFinanNext.BackColor = System.Drawing.Color.White
        Me.tsmiFinanNext.Name = "tsmiFinanNext"
        Me.tsmiFinanNext.Size = New System.Drawing.Size(124, 22)
        Me.tsmiFinanNext.Text = "Next"
        '
        'tsmiAll
        '
        Me.tsmiAll.BackColor = System.Drawing.Color.White
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.Size = New System.Drawing.Size(156, 22)
        Me.tsmiAll.Text = "All"
        '
        'tsmiCustom
        '
        Me.tsmiCustom.BackColor = System.Drawing.Color.White
        Me.tsmiCustom.Name = "tsmiCustom"
        Me.tsmiCustom.Size = New System.Drawing.Size(156, 22)
        Me.tsmiCustom.Text = "Custom"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.Image = Global.SalesTracker.My.Resources.Resources.Search2018
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 40)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnShowSearch.ToolTipText = "Search (Ctrl F)"
        '
        'tsddbPrint
        '
        Me.tsddbPrint.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWon, Me.tsmiHistory})
        Me.tsddbPrint.Image = Global.SalesTracker.My.Resources.Resources.Print2018
        Me.tsddbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbPrint.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddbPrint.Name = "tsddbPrint"
        Me.tsddbPrint.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddbPrint.Size = New System.Drawing.Size(65, 40)
        Me.tsddbPrint.Text = "Print"
        Me.tsddbPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiWon
        '
        Me.tsmiWon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWonPlainPaper, Me.tsmiWonLetterHead})
        Me.tsmiWon.Enabled = False
        Me.tsmiWon.Name = "tsmiWon"
        Me.tsmiWon.Size = New System.Drawing.Size(111, 22)
        Me.tsmiWon.Text = "Won"
        '
        'tsmiWonPlainPaper
        '
        Me.tsmiWonPlainPaper.Name = "tsmiWonPlainPaper"
        Me.tsmiWonPlainPaper.Size = New System.Drawing.Size(140, 22)
        Me.tsmiWonPlainPaper.Text = "Plain Paper"
        '
        'tsmiWonLetterHead
        '
        Me.tsmiWonLetterHead.Name = "tsmiWonLetterHead"
        Me.tsmiWonLetterHead.Size = New System.Drawing.Size(140, 22)
        Me.tsmiWonLetterHead.Text = "Letter Head"
        '
        'tsmiHistory
        '
        Me.tsmiHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHistoryPlainPaper, Me.tsmiHistoryLetterHead})
        Me.tsmiHistory.Name = "tsmiHistory"
        Me.tsmiHistory.Size = New System.Drawing.Size(111, 22)
        Me.tsmiHistory.Text = "History"
        '
        'tsmiHistoryPlainPaper
        '
        Me.tsmiHistoryPlainPaper.Name = "tsmiHistoryPlainPaper"
        Me.tsmiHistoryPlainPaper.Size = New System.Drawing.Size(140, 22)
        Me.tsmiHistoryPlainPaper.Text = "Plain Paper"
        '
        'tsmiHistoryLetterHead
        '
        Me.tsmiHistoryLetterHead.Name = "tsmiHistoryLetterHead"
        Me.tsmiHistoryLetterHead.Size = New System.Drawing.Size(140, 22)
        Me.tsmiHistoryLetterHead.Text = "Letter Head"
        '
        'tsddOptions
        '
        Me.tsddOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSMS, Me.tsmiMail, Me.tsmiWhatsUp})
        Me.tsddOptions.Image = Global.SalesTracker.My.Resources.Resources.options2018
        Me.tsddOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddOptions.Name = "tsddOptions"
        Me.tsddOptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddOptions.Size = New System.Drawing.Size(67, 40)
        Me.tsddOptions.Text = "More"
        Me.tsddOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddOptions.ToolTipText = "More (Ctrl M)"
        '
        'tsmiSMS
        '
        Me.tsmiSMS.BackColor = System.Drawing.Color.White
        Me.tsmiSMS.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiSMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSmsExec, Me.tsmiSmsMe, Me.tsmiSMSCustomer})
        Me.tsmiSMS.ForeColor = System.Drawing.Color.Black
        Me.tsmiSMS.Name = "tsmiSMS"
        Me.tsmiSMS.Size = New System.Drawing.Size(131, 22)
        Me.tsmiSMS.Text = "SMS"
        '
        'tsmiSmsExec
        '
        Me.tsmiSmsExec.BackColor = System.Drawing.Color.White
        Me.tsmiSmsExec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiSmsExec.ForeColor = System.Drawing.Color.Black
        Me.tsmiSmsExec.Name = "tsmiSmsExec"
        Me.tsmiSmsExec.Size = New System.Drawing.Size(127, 22)
        Me.tsmiSmsExec.Text = "Executive"
        '
        'tsmiSmsMe
        '
        Me.tsmiSmsMe.BackColor = System.Drawing.Color.White
        Me.tsmiSmsMe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiSmsMe.ForeColor = System.Drawing.Color.Black
        Me.tsmiSmsMe.Name = "tsmiSmsMe"
        Me.tsmiSmsMe.Size = New System.Drawing.Size(127, 22)
        Me.tsmiSmsMe.Text = "Me"
        Me.tsmiSmsMe.Visible = False
        '
        'tsmiSMSCustomer
        '
        Me.tsmiSMSCustomer.Name = "tsmiSMSCustomer"
        Me.tsmiSMSCustomer.Size = New System.Drawing.Size(127, 22)
        Me.tsmiSMSCustomer.Text = "Customer"
        '
        'tsmiMail
        '
        Me.tsmiMail.BackColor = System.Drawing.Color.White
        Me.tsmiMail.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiMail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMailExec, Me.tsmiMailMe, Me.tsmiMailCustomer})
        Me.tsmiMail.ForeColor = System.Drawing.Color.Black
        Me.tsmiMail.Name = "tsmiMail"
        Me.tsmiMail.Size = New System.Drawing.Size(131, 22)
        Me.tsmiMail.Text = "Mail"
        '
        'tsmiMailExec
        '
        Me.tsmiMailExec.BackColor = System.Drawing.Color.White
        Me.tsmiMailExec.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiMailExec.ForeColor = System.Drawing.Color.Black
        Me.tsmiMailExec.Name = "tsmiMailExec"
        Me.tsmiMailExec.Size = New System.Drawing.Size(127, 22)
        Me.tsmiMailExec.Text = "Executive"
        '
        'tsmiMailMe
        '
        Me.tsmiMailMe.BackColor = System.Drawing.Color.White
        Me.tsmiMailMe.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiMailMe.ForeColor = System.Drawing.Color.Black
        Me.tsmiMailMe.Name = "tsmiMailMe"
        Me.tsmiMailMe.Size = New System.Drawing.Size(127, 22)
        Me.tsmiMailMe.Text = "Me"
        Me.tsmiMailMe.Visible = False
        '
        'tsmiMailCustomer
        '
        Me.tsmiMailCustomer.Name = "tsmiMailCustomer"
        Me.tsmiMailCustomer.Size = New System.Drawing.Size(127, 22)
        Me.tsmiMailCustomer.Text = "Customer"
        '
        'tsmiWhatsUp
        '
        Me.tsmiWhatsUp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWhatsUpExecutive, Me.tsmiWhatsUpCustomer})
        Me.tsmiWhatsUp.Name = "tsmiWhatsUp"
        Me.tsmiWhatsUp.Size = New System.Drawing.Size(131, 22)
        Me.tsmiWhatsUp.Text = "WhatsApp"
        '
        'tsmiWhatsUpExecutive
        '
        Me.tsmiWhatsUpExecutive.Name = "tsmiWhatsUpExecutive"
        Me.tsmiWhatsUpExecutive.Size = New System.Drawing.Size(127, 22)
        Me.tsmiWhatsUpExecutive.Text = "Executive"
        '
        'tsmiWhatsUpCustomer
        '
        Me.tsmiWhatsUpCustomer.Name = "tsmiWhatsUpCustomer"
        Me.tsmiWhatsUpCustomer.Size = New System.Drawing.Size(127, 22)
        Me.tsmiWhatsUpCustomer.Text = "Customer"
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
        'tspIcon
        '
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspIcon.Image = Global.SalesTracker.My.Resources.Resources.MyMenu2018
        Me.tspIcon.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tspIcon.Name = "tspIcon"
        Me.tspIcon.Size = New System.Drawing.Size(22, 40)
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(51, 40)
        Me.tsptitle.Text = "Leads"
        '
        'grdNewEnquiry
        '
        Me.grdNewEnquiry.AllowUserToAddRows = False
        Me.grdNewEnquiry.AllowUserToDeleteRows = False
        Me.grdNewEnquiry.AllowUserToOrderColumns = True
        Me.grdNewEnquiry.AllowUserToResizeRows = False
        Me.grdNewEnquiry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdNewEnquiry.BackgroundColor = System.Drawing.Color.White
        Me.grdNewEnquiry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdNewEnquiry.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdNewEnquiry.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.Single
        grdNewEnquiry_DisplayLayout_Override_Appearance.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdNewEnquiry_DisplayLayout_Override_Appearance.BackColor = System.Drawing.Color.White
        grdNewEnquiry_DisplayLayout_Override_Appearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdNewEnquiry_DisplayLayout_Override_Appearance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        grdNewEnquiry_DisplayLayout_Override_Appearance.SelectionForeColor = System.Drawing.Color.Black
        grdNewEnquiry_DisplayLayout_Override_Appearance.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdNewEnquiry.ColumnHeadersDefaultCellStyle = grdNewEnquiry_DisplayLayout_Override_Appearance
        Me.grdNewEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdNewEnquiry.EnableHeadersVisualStyles = False
        Me.grdNewEnquiry.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdNewEnquiry.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.grdNewEnquiry.Location = New System.Drawing.Point(33, 78)
        Me.grdNewEnquiry.MultiSelect = False
        Me.grdNewEnquiry.Name = "grdNewEnquiry"
        Me.grdNewEnquiry.ReadOnly = True
        grdNewEnquiry_DisplayLayout_Override_HeaderAppearance.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdNewEnquiry.RowHeadersDefaultCellStyle = grdNewEnquiry_DisplayLayout_Override_HeaderAppearance
        Me.grdNewEnquiry.RowHeadersVisible = False
        grdNewEnquiry_DisplayLayout_Override_RowAppearance.BackColor = System.Drawing.Color.White
        grdNewEnquiry_DisplayLayout_Override_RowAppearance.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdNewEnquiry_DisplayLayout_Override_RowAppearance.ForeColor = System.Drawing.Color.Black
        grdNewEnquiry_DisplayLayout_Override_RowAppearance.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        grdNewEnquiry_DisplayLayout_Override_RowAppearance.SelectionForeColor = System.Drawing.Color.Black
        Me.grdNewEnquiry.RowsDefaultCellStyle = grdNewEnquiry_DisplayLayout_Override_RowAppearance
        Me.grdNewEnquiry.RowTemplate.Height = 20
        Me.grdNewEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdNewEnquiry.Size = New System.Drawing.Size(958, 180)
        Me.grdNewEnquiry.TabIndex = 34
        Me.grdNewEnquiry.TabStop = False
        Me.tooltipNewEnq.SetToolTip(Me.grdNewEnquiry, "Select To View Details")
        '
        'ErrNewEnquiry
        '
        Me.ErrNewEnquiry.ContainerControl = Me
        '
        'SearchBox
        '
        Me.SearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        SearchBox_Appearance.BackColor = System.Drawing.Color.White
        SearchBox_Appearance.BackColor2 = System.Drawing.Color.White
        SearchBox_Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        SearchBox_Appearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        SearchBox_Appearance.FontData.Name = "Tahoma"
        SearchBox_Appearance.FontData.SizeInPoints = 12.0!
        Me.SearchBox.Appearance = SearchBox_Appearance
        SearchBox_ContentAreaAppearance.BackColor = System.Drawing.Color.White
        SearchBox_ContentAreaAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        SearchBox_ContentAreaAppearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        SearchBox_ContentAreaAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.SearchBox.ContentAreaAppearance = SearchBox_ContentAreaAppearance
        Me.SearchBox.Controls.Add(Me.uegbpSLead)
        Me.SearchBox.ExpandedSize = New System.Drawing.Size(478, 181)
        Me.SearchBox.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.SearchBox.ExpansionIndicatorCollapsed = Global.SalesTracker.My.Resources.Resources.Search_w_2018
        Me.SearchBox.ExpansionIndicatorExpanded = Global.SalesTracker.My.Resources.Resources.Search_w_2018
        SearchBox_HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        SearchBox_HeaderAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        SearchBox_HeaderAppearance.ForeColor = System.Drawing.Color.Black
        Me.SearchBox.HeaderAppearance = SearchBox_HeaderAppearance
        Me.SearchBox.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.SearchBox.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        SearchBox_HeaderCollapsedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        SearchBox_HeaderCollapsedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        SearchBox_HeaderCollapsedAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        SearchBox_HeaderCollapsedAppearance.FontData.BoldAsString = "False"
        SearchBox_HeaderCollapsedAppearance.ForeColor = System.Drawing.Color.White
        Me.SearchBox.HeaderCollapsedAppearance = SearchBox_HeaderCollapsedAppearance
        SearchBox_HeaderExpandedAppearance.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        SearchBox_HeaderExpandedAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
        SearchBox_HeaderExpandedAppearance.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        SearchBox_HeaderExpandedAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        SearchBox_HeaderExpandedAppearance.FontData.BoldAsString = "False"
        SearchBox_HeaderExpandedAppearance.ForeColor = System.Drawing.Color.White
        Me.SearchBox.HeaderExpandedAppearance = SearchBox_HeaderExpandedAppearance
        SearchBox_HeaderHotTrackingAppearance.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.SearchBox.HeaderHotTrackingAppearance = SearchBox_HeaderHotTrackingAppearance
        Me.SearchBox.Location = New System.Drawing.Point(394, 12)
        Me.SearchBox.Name = "SearchBox"
        Me.SearchBox.Size = New System.Drawing.Size(478, 181)
        Me.SearchBox.TabIndex = 600
        Me.SearchBox.Text = "Search"
        Me.SearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.SearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.SearchBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.SearchBox.Visible = False
        '
        'uegbpSLead
        '
        Me.uegbpSLead.Controls.Add(Me.btnSearchClose)
        Me.uegbpSLead.Controls.Add(Me.txtSearchValue)
        Me.uegbpSLead.Controls.Add(Me.cboSearchValue)
        Me.uegbpSLead.Controls.Add(Me.cboSearchCombo)
        Me.uegbpSLead.Controls.Add(Me.cboSearchText)
        Me.uegbpSLead.Controls.Add(Me.lblSearchCombo)
        Me.uegbpSLead.Controls.Add(Me.lblSearchText)
        Me.uegbpSLead.Controls.Add(Me.txtSName)
        Me.uegbpSLead.Controls.Add(Me.btnShowAll)
        Me.uegbpSLead.Controls.Add(Me.btnSerach)
        Me.uegbpSLead.Controls.Add(Me.lblSearchName)
        Me.uegbpSLead.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpSLead.Location = New System.Drawing.Point(3, 26)
        Me.uegbpSLead.Name = "uegbpSLead"
        Me.uegbpSLead.Size = New System.Drawing.Size(472, 152)
        Me.uegbpSLead.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.AutoSize = True
        Me.btnSearchClose.FlatAppearance.BorderSize = 0
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(429, 5)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchClose.TabIndex = 21
        Me.btnSearchClose.Text = "r"
        Me.btnSearchClose.UseVisualStyleBackColor = True
        '
        'txtSearchValue
        '
        Me.txtSearchValue.BackColor = System.Drawing.Color.White
        Me.txtSearchValue.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearchValue.ForeColor = System.Drawing.Color.Black
        Me.txtSearchValue.Location = New System.Drawing.Point(244, 41)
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
        Me.cboSearchValue.Location = New System.Drawing.Point(244, 69)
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
        Me.cboSearchCombo.Location = New System.Drawing.Point(103, 69)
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
        Me.cboSearchText.Location = New System.Drawing.Point(103, 40)
        Me.cboSearchText.Name = "cboSearchText"
        Me.cboSearchText.Size = New System.Drawing.Size(135, 24)
        Me.cboSearchText.TabIndex = 2
        '
        'lblSearchCombo
        '
        Me.lblSearchCombo.AutoSize = True
        Me.lblSearchCombo.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchCombo.Location = New System.Drawing.Point(19, 75)
        Me.lblSearchCombo.Name = "lblSearchCombo"
        Me.lblSearchCombo.Size = New System.Drawing.Size(83, 16)
        Me.lblSearchCombo.TabIndex = 13
        Me.lblSearchCombo.Text = "By Dropdown"
        '
        'lblSearchText
        '
        Me.lblSearchText.AutoSize = True
        Me.lblSearchText.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
