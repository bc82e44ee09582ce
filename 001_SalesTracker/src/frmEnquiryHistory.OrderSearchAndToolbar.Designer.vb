Partial Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim CellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim UltraGroupBoxAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxContentAreaAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxHeaderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxHeaderCollapsedAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxHeaderExpandedAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraGroupBoxHeaderHotTrackingAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim CellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim CellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim UltraTabAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTabPageControlAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        CellStyle11.BackColor = System.Drawing.Color.White
        CellStyle11.Font = New System.Drawing.Font("Tahoma", 9.0!)
        CellStyle11.ForeColor = System.Drawing.Color.Black
        CellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        CellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.grdReAssign.RowsDefaultCellStyle = CellStyle11
        Me.grdReAssign.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReAssign.Size = New System.Drawing.Size(934, 389)
        Me.grdReAssign.TabIndex = 92
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.AutoScroll = True
        Me.UltraTabPageControl5.AutoScrollMinSize = New System.Drawing.Size(0, 400)
        Me.UltraTabPageControl5.Controls.Add(Me.grpPayment)
        Me.UltraTabPageControl5.Controls.Add(Me.Label42)
        Me.UltraTabPageControl5.Controls.Add(Me.lblstatusRemarks)
        Me.UltraTabPageControl5.Controls.Add(Me.Label41)
        Me.UltraTabPageControl5.Controls.Add(Me.grdOrderProduct)
        Me.UltraTabPageControl5.Controls.Add(Me.txtIncentive)
        Me.UltraTabPageControl5.Controls.Add(Me.txtTotalAmt)
        Me.UltraTabPageControl5.Controls.Add(Me.lblDateStatus)
        Me.UltraTabPageControl5.Controls.Add(Me.lblStatus)
        Me.UltraTabPageControl5.Controls.Add(Me.txtStatusDate)
        Me.UltraTabPageControl5.Controls.Add(Me.lblReason)
        Me.UltraTabPageControl5.Controls.Add(Me.txtReason)
        Me.UltraTabPageControl5.Controls.Add(Me.txtStatusRemarks)
        Me.UltraTabPageControl5.Controls.Add(Me.txtOstatus)
        Me.UltraTabPageControl5.Controls.Add(Me.Label38)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(990, 463)
        '
        'grpPayment
        '
        Me.grpPayment.BackColor = System.Drawing.Color.Transparent
        Me.grpPayment.Controls.Add(Me.txtPaymentdate)
        Me.grpPayment.Controls.Add(Me.txtPaymentType)
        Me.grpPayment.Controls.Add(Me.txtChequeNo)
        Me.grpPayment.Controls.Add(Me.txtPaymentRemarks)
        Me.grpPayment.Controls.Add(Me.Label37)
        Me.grpPayment.Controls.Add(Me.Label34)
        Me.grpPayment.Controls.Add(Me.Label33)
        Me.grpPayment.Controls.Add(Me.Label32)
        Me.grpPayment.Controls.Add(Me.Label36)
        Me.grpPayment.Controls.Add(Me.Label35)
        Me.grpPayment.Controls.Add(Me.txtAmountPaid)
        Me.grpPayment.Controls.Add(Me.txtBankName)
        Me.grpPayment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpPayment.ForeColor = System.Drawing.Color.Black
        Me.grpPayment.Location = New System.Drawing.Point(10, 189)
        Me.grpPayment.Name = "grpPayment"
        Me.grpPayment.Size = New System.Drawing.Size(424, 262)
        Me.grpPayment.TabIndex = 4
        Me.grpPayment.TabStop = False
        Me.grpPayment.Text = "Payment"
        '
        'txtPaymentdate
        '
        Me.txtPaymentdate.BackColor = System.Drawing.Color.White
        Me.txtPaymentdate.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentdate.Location = New System.Drawing.Point(287, 84)
        Me.txtPaymentdate.MaxLength = 50
        Me.txtPaymentdate.Name = "txtPaymentdate"
        Me.txtPaymentdate.ReadOnly = True
        Me.txtPaymentdate.Size = New System.Drawing.Size(117, 23)
        Me.txtPaymentdate.TabIndex = 9
        '
        'txtPaymentType
        '
        Me.txtPaymentType.BackColor = System.Drawing.Color.White
        Me.txtPaymentType.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentType.Location = New System.Drawing.Point(103, 26)
        Me.txtPaymentType.MaxLength = 50
        Me.txtPaymentType.Name = "txtPaymentType"
        Me.txtPaymentType.ReadOnly = True
        Me.txtPaymentType.Size = New System.Drawing.Size(301, 23)
        Me.txtPaymentType.TabIndex = 5
        '
        'txtChequeNo
        '
        Me.txtChequeNo.BackColor = System.Drawing.Color.White
        Me.txtChequeNo.ForeColor = System.Drawing.Color.Black
        Me.txtChequeNo.Location = New System.Drawing.Point(287, 55)
        Me.txtChequeNo.MaxLength = 50
        Me.txtChequeNo.Name = "txtChequeNo"
        Me.txtChequeNo.ReadOnly = True
        Me.txtChequeNo.Size = New System.Drawing.Size(117, 23)
        Me.txtChequeNo.TabIndex = 7
        '
        'txtPaymentRemarks
        '
        Me.txtPaymentRemarks.BackColor = System.Drawing.Color.White
        Me.txtPaymentRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtPaymentRemarks.Location = New System.Drawing.Point(103, 113)
        Me.txtPaymentRemarks.MaxLength = 50
        Me.txtPaymentRemarks.Multiline = True
        Me.txtPaymentRemarks.Name = "txtPaymentRemarks"
        Me.txtPaymentRemarks.ReadOnly = True
        Me.txtPaymentRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPaymentRemarks.Size = New System.Drawing.Size(301, 132)
        Me.txtPaymentRemarks.TabIndex = 10
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Location = New System.Drawing.Point(21, 116)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(40, 16)
        Me.Label37.TabIndex = 125
        Me.Label37.Text = "Notes"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Location = New System.Drawing.Point(213, 87)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 16)
        Me.Label34.TabIndex = 126
        Me.Label34.Text = "Date"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Location = New System.Drawing.Point(213, 59)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(74, 16)
        Me.Label33.TabIndex = 130
        Me.Label33.Text = "Cheque No."
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Location = New System.Drawing.Point(21, 87)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(52, 16)
        Me.Label32.TabIndex = 131
        Me.Label32.Text = "Amount"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Location = New System.Drawing.Point(21, 29)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(36, 16)
        Me.Label36.TabIndex = 128
        Me.Label36.Text = "Type"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Location = New System.Drawing.Point(21, 58)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(72, 16)
        Me.Label35.TabIndex = 129
        Me.Label35.Text = "Bank Name"
        '
        'txtAmountPaid
        '
        Me.txtAmountPaid.BackColor = System.Drawing.Color.White
        Me.txtAmountPaid.Location = New System.Drawing.Point(103, 84)
        Me.txtAmountPaid.MaxLength = 10
        Me.txtAmountPaid.Name = "txtAmountPaid"
        Me.txtAmountPaid.ReadOnly = True
        Me.txtAmountPaid.Size = New System.Drawing.Size(104, 23)
        Me.txtAmountPaid.TabIndex = 8
        '
        'txtBankName
        '
        Me.txtBankName.BackColor = System.Drawing.Color.White
        Me.txtBankName.Location = New System.Drawing.Point(103, 55)
        Me.txtBankName.MaxLength = 50
        Me.txtBankName.Name = "txtBankName"
        Me.txtBankName.ReadOnly = True
        Me.txtBankName.Size = New System.Drawing.Size(104, 23)
        Me.txtBankName.TabIndex = 6
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(255, 55)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(59, 16)
        Me.Label42.TabIndex = 141
        Me.Label42.Text = "Incentive"
        '
        'lblstatusRemarks
        '
        Me.lblstatusRemarks.AutoSize = True
        Me.lblstatusRemarks.BackColor = System.Drawing.Color.Transparent
        Me.lblstatusRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblstatusRemarks.Location = New System.Drawing.Point(18, 119)
        Me.lblstatusRemarks.Name = "lblstatusRemarks"
        Me.lblstatusRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblstatusRemarks.TabIndex = 142
        Me.lblstatusRemarks.Text = "Notes"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(18, 55)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(85, 16)
        Me.Label41.TabIndex = 140
        Me.Label41.Text = "Total Amount"
        '
        'grdOrderProduct
        '
        Me.grdOrderProduct.AllowUserToAddRows = False
        Me.grdOrderProduct.AllowUserToDeleteRows = False
        Me.grdOrderProduct.AllowUserToOrderColumns = True
        Me.grdOrderProduct.AllowUserToResizeRows = False
        Me.grdOrderProduct.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdOrderProduct.BackgroundColor = System.Drawing.Color.White
        Me.grdOrderProduct.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdOrderProduct.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdOrderProduct.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        CellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CellStyle12.BackColor = System.Drawing.Color.White
        CellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle12.ForeColor = System.Drawing.Color.Black
        CellStyle12.SelectionForeColor = System.Drawing.Color.Black
        CellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrderProduct.ColumnHeadersDefaultCellStyle = CellStyle12
        Me.grdOrderProduct.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOrderProduct.EnableHeadersVisualStyles = False
        Me.grdOrderProduct.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdOrderProduct.Location = New System.Drawing.Point(455, 41)
        Me.grdOrderProduct.MultiSelect = False
        Me.grdOrderProduct.Name = "grdOrderProduct"
        Me.grdOrderProduct.ReadOnly = True
        CellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOrderProduct.RowHeadersDefaultCellStyle = CellStyle13
        Me.grdOrderProduct.RowHeadersVisible = False
        CellStyle14.BackColor = System.Drawing.Color.White
        CellStyle14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        CellStyle14.ForeColor = System.Drawing.Color.Black
        CellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        CellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOrderProduct.RowsDefaultCellStyle = CellStyle14
        Me.grdOrderProduct.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrderProduct.Size = New System.Drawing.Size(517, 402)
        Me.grdOrderProduct.TabIndex = 12
        '
        'txtIncentive
        '
        Me.txtIncentive.BackColor = System.Drawing.Color.White
        Me.txtIncentive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIncentive.ForeColor = System.Drawing.Color.Black
        Me.txtIncentive.Location = New System.Drawing.Point(318, 52)
        Me.txtIncentive.MaxLength = 10
        Me.txtIncentive.Name = "txtIncentive"
        Me.txtIncentive.ReadOnly = True
        Me.txtIncentive.Size = New System.Drawing.Size(114, 23)
        Me.txtIncentive.TabIndex = 14
        Me.txtIncentive.Text = "0"
        '
        'txtTotalAmt
        '
        Me.txtTotalAmt.BackColor = System.Drawing.Color.White
        Me.txtTotalAmt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalAmt.ForeColor = System.Drawing.Color.Black
        Me.txtTotalAmt.Location = New System.Drawing.Point(117, 52)
        Me.txtTotalAmt.Name = "txtTotalAmt"
        Me.txtTotalAmt.ReadOnly = True
        Me.txtTotalAmt.Size = New System.Drawing.Size(132, 23)
        Me.txtTotalAmt.TabIndex = 13
        Me.txtTotalAmt.Text = "0"
        '
        'lblDateStatus
        '
        Me.lblDateStatus.AutoSize = True
        Me.lblDateStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblDateStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateStatus.Location = New System.Drawing.Point(18, 26)
        Me.lblDateStatus.Name = "lblDateStatus"
        Me.lblDateStatus.Size = New System.Drawing.Size(34, 16)
        Me.lblDateStatus.TabIndex = 23
        Me.lblDateStatus.Text = "Date"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(18, 85)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 16)
        Me.lblStatus.TabIndex = 24
        Me.lblStatus.Text = "Closure"
        '
        'txtStatusDate
        '
        Me.txtStatusDate.BackColor = System.Drawing.Color.White
        Me.txtStatusDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusDate.ForeColor = System.Drawing.Color.Black
        Me.txtStatusDate.Location = New System.Drawing.Point(117, 23)
        Me.txtStatusDate.MaxLength = 50
        Me.txtStatusDate.Name = "txtStatusDate"
        Me.txtStatusDate.ReadOnly = True
        Me.txtStatusDate.Size = New System.Drawing.Size(87, 23)
        Me.txtStatusDate.TabIndex = 0
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.BackColor = System.Drawing.Color.Transparent
        Me.lblReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(210, 85)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(50, 16)
        Me.lblReason.TabIndex = 25
        Me.lblReason.Text = "Reason"
        '
        'txtReason
        '
        Me.txtReason.BackColor = System.Drawing.Color.White
        Me.txtReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReason.ForeColor = System.Drawing.Color.Black
        Me.txtReason.Location = New System.Drawing.Point(261, 82)
        Me.txtReason.MaxLength = 50
        Me.txtReason.Name = "txtReason"
        Me.txtReason.ReadOnly = True
        Me.txtReason.Size = New System.Drawing.Size(171, 23)
        Me.txtReason.TabIndex = 2
        '
        'txtStatusRemarks
        '
        Me.txtStatusRemarks.BackColor = System.Drawing.Color.White
        Me.txtStatusRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtStatusRemarks.Location = New System.Drawing.Point(117, 113)
        Me.txtStatusRemarks.MaxLength = 100
        Me.txtStatusRemarks.Multiline = True
        Me.txtStatusRemarks.Name = "txtStatusRemarks"
        Me.txtStatusRemarks.ReadOnly = True
        Me.txtStatusRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtStatusRemarks.Size = New System.Drawing.Size(315, 57)
        Me.txtStatusRemarks.TabIndex = 3
        '
        'txtOstatus
        '
        Me.txtOstatus.BackColor = System.Drawing.Color.White
        Me.txtOstatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOstatus.ForeColor = System.Drawing.Color.Black
        Me.txtOstatus.Location = New System.Drawing.Point(117, 82)
        Me.txtOstatus.MaxLength = 50
        Me.txtOstatus.Name = "txtOstatus"
        Me.txtOstatus.ReadOnly = True
        Me.txtOstatus.Size = New System.Drawing.Size(87, 23)
        Me.txtOstatus.TabIndex = 1
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(454, 19)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(343, 18)
        Me.Label38.TabIndex = 11
        Me.Label38.Text = "Won products"
        '
        'ultraSearchGrpBox
        '
        Me.ultraSearchGrpBox.Anchor = CType(System.Windows.Forms.AnchorStyles.Top, System.Windows.Forms.AnchorStyles)
        UltraGroupBoxAppearance3.BackColor = System.Drawing.Color.White
        UltraGroupBoxAppearance3.BackColor2 = System.Drawing.Color.White
        UltraGroupBoxAppearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraGroupBoxAppearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        UltraGroupBoxAppearance3.FontData.Name = "Tahoma"
        UltraGroupBoxAppearance3.FontData.SizeInPoints = 12.0!
        Me.ultraSearchGrpBox.Appearance = UltraGroupBoxAppearance3
        UltraGroupBoxContentAreaAppearance3.BackColor = System.Drawing.Color.White
        UltraGroupBoxContentAreaAppearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraGroupBoxContentAreaAppearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        UltraGroupBoxContentAreaAppearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ultraSearchGrpBox.ContentAreaAppearance = UltraGroupBoxContentAreaAppearance3
        Me.ultraSearchGrpBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.ultraSearchGrpBox.ExpandedSize = New System.Drawing.Size(480, 186)
        Me.ultraSearchGrpBox.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.ultraSearchGrpBox.ExpansionIndicatorCollapsed = Global.SalesTracker.My.Resources.Resources.Search_w_2018
        Me.ultraSearchGrpBox.ExpansionIndicatorExpanded = Global.SalesTracker.My.Resources.Resources.Search_w_2018
        Me.ultraSearchGrpBox.ForeColor = System.Drawing.Color.Black
        UltraGroupBoxHeaderAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraGroupBoxHeaderAppearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        UltraGroupBoxHeaderAppearance2.ForeColor = System.Drawing.Color.Black
        Me.ultraSearchGrpBox.HeaderAppearance = UltraGroupBoxHeaderAppearance2
        Me.ultraSearchGrpBox.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.ultraSearchGrpBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        UltraGroupBoxHeaderCollapsedAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        UltraGroupBoxHeaderCollapsedAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraGroupBoxHeaderCollapsedAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        UltraGroupBoxHeaderCollapsedAppearance1.FontData.BoldAsString = "False"
        UltraGroupBoxHeaderCollapsedAppearance1.ForeColor = System.Drawing.Color.White
        Me.ultraSearchGrpBox.HeaderCollapsedAppearance = UltraGroupBoxHeaderCollapsedAppearance1
        UltraGroupBoxHeaderExpandedAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        UltraGroupBoxHeaderExpandedAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraGroupBoxHeaderExpandedAppearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        UltraGroupBoxHeaderExpandedAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        UltraGroupBoxHeaderExpandedAppearance1.FontData.BoldAsString = "False"
        UltraGroupBoxHeaderExpandedAppearance1.ForeColor = System.Drawing.Color.White
        Me.ultraSearchGrpBox.HeaderExpandedAppearance = UltraGroupBoxHeaderExpandedAppearance1
        UltraGroupBoxHeaderHotTrackingAppearance1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ultraSearchGrpBox.HeaderHotTrackingAppearance = UltraGroupBoxHeaderHotTrackingAppearance1
        Me.ultraSearchGrpBox.Location = New System.Drawing.Point(292, 12)
        Me.ultraSearchGrpBox.Name = "ultraSearchGrpBox"
        Me.ultraSearchGrpBox.Size = New System.Drawing.Size(480, 186)
        Me.ultraSearchGrpBox.TabIndex = 53
        Me.ultraSearchGrpBox.Text = "Search"
        Me.ultraSearchGrpBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraSearchGrpBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.ultraSearchGrpBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.ultraSearchGrpBox.Visible = False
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
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtSName)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.Label8)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(474, 157)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(433, 5)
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
        Me.txtSearchValue.Location = New System.Drawing.Point(257, 42)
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
        Me.cboSearchValue.Location = New System.Drawing.Point(257, 70)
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
        Me.cboSearchCombo.Location = New System.Drawing.Point(103, 70)
        Me.cboSearchCombo.Name = "cboSearchCombo"
        Me.cboSearchCombo.Size = New System.Drawing.Size(148, 24)
        Me.cboSearchCombo.TabIndex = 4
        '
        'cboSearchText
        '
        Me.cboSearchText.BackColor = System.Drawing.Color.White
        Me.cboSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchText.ForeColor = System.Drawing.Color.Black
        Me.cboSearchText.FormattingEnabled = True
        Me.cboSearchText.Location = New System.Drawing.Point(103, 41)
        Me.cboSearchText.Name = "cboSearchText"
        Me.cboSearchText.Size = New System.Drawing.Size(148, 24)
        Me.cboSearchText.TabIndex = 2
        '
        'lblSearchCombo
        '
        Me.lblSearchCombo.AutoSize = True
        Me.lblSearchCombo.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchCombo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchCombo.Location = New System.Drawing.Point(18, 74)
        Me.lblSearchCombo.Name = "lblSearchCombo"
        Me.lblSearchCombo.Size = New System.Drawing.Size(83, 16)
        Me.lblSearchCombo.TabIndex = 21
        Me.lblSearchCombo.Text = "By Dropdown"
        '
        'lblSearchText
        '
        Me.lblSearchText.AutoSize = True
        Me.lblSearchText.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchText.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchText.Location = New System.Drawing.Point(18, 45)
        Me.lblSearchText.Name = "lblSearchText"
        Me.lblSearchText.Size = New System.Drawing.Size(50, 16)
        Me.lblSearchText.TabIndex = 20
        Me.lblSearchText.Text = "By Text"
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
        Me.btnShowAll.Location = New System.Drawing.Point(21, 113)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 28)
        Me.btnShowAll.TabIndex = 7
        Me.btnShowAll.Text = "Show All"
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
        Me.btnSearch.Location = New System.Drawing.Point(343, 113)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 28)
        Me.btnSearch.TabIndex = 6
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSName
        '
        Me.txtSName.BackColor = System.Drawing.Color.White
        Me.txtSName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSName.ForeColor = System.Drawing.Color.Black
        Me.txtSName.Location = New System.Drawing.Point(103, 12)
        Me.txtSName.MaxLength = 100
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(315, 23)
        Me.txtSName.TabIndex = 1
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(18, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 16)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Name"
        '
        'grdEnquiry
        '
        Me.grdEnquiry.AllowUserToAddRows = False
        Me.grdEnquiry.AllowUserToDeleteRows = False
        Me.grdEnquiry.AllowUserToResizeRows = False
        Me.grdEnquiry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEnquiry.BackgroundColor = System.Drawing.Color.White
        Me.grdEnquiry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEnquiry.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEnquiry.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        CellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        CellStyle15.BackColor = System.Drawing.Color.White
        CellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        CellStyle15.SelectionForeColor = System.Drawing.Color.Black
        CellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEnquiry.ColumnHeadersDefaultCellStyle = CellStyle15
        Me.grdEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEnquiry.EnableHeadersVisualStyles = False
        Me.grdEnquiry.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEnquiry.Location = New System.Drawing.Point(32, 78)
        Me.grdEnquiry.MultiSelect = False
        Me.grdEnquiry.Name = "grdEnquiry"
        Me.grdEnquiry.ReadOnly = True
        CellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEnquiry.RowHeadersDefaultCellStyle = CellStyle16
        Me.grdEnquiry.RowHeadersVisible = False
        CellStyle17.BackColor = System.Drawing.Color.White
        CellStyle17.Font = New System.Drawing.Font("Tahoma", 9.0!)
        CellStyle17.ForeColor = System.Drawing.Color.Black
        CellStyle17.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        CellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEnquiry.RowsDefaultCellStyle = CellStyle17
        Me.grdEnquiry.RowTemplate.Height = 20
        Me.grdEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEnquiry.Size = New System.Drawing.Size(992, 180)
        Me.grdEnquiry.TabIndex = 76
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbFilter, Me.btnShowSearch, Me.tsddbPrint, Me.btnNew, Me.btnClose, Me.tspIcon, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1062, 52)
        Me.TlStrip.TabIndex = 79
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
        Me.tsbFilter.Size = New System.Drawing.Size(79, 40)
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
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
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
        Me.tsddbPrint.Size = New System.Drawing.Size(62, 40)
        Me.tsddbPrint.Text = "Print"
        Me.tsddbPrint.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiWon
        '
        Me.tsmiWon.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWonPlainPaper, Me.tsmiWonLetterHead})
        Me.tsmiWon.Enabled = False
        Me.tsmiWon.Name = "tsmiWon"
        Me.tsmiWon.Size = New System.Drawing.Size(108, 22)
        Me.tsmiWon.Text = "Won"
        '
        'tsmiWonPlainPaper
        '
        Me.tsmiWonPlainPaper.Name = "tsmiWonPlainPaper"
        Me.tsmiWonPlainPaper.Size = New System.Drawing.Size(131, 22)
        Me.tsmiWonPlainPaper.Text = "Plain Paper"
        '
        'tsmiWonLetterHead
        '
        Me.tsmiWonLetterHead.Name = "tsmiWonLetterHead"
        Me.tsmiWonLetterHead.Size = New System.Drawing.Size(131, 22)
        Me.tsmiWonLetterHead.Text = "Letter Head"
        '
        'tsmiHistory
        '
        Me.tsmiHistory.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHistoryPlainPaper, Me.tsmiHistoryLetterHead})
        Me.tsmiHistory.Name = "tsmiHistory"
        Me.tsmiHistory.Size = New System.Drawing.Size(108, 22)
        Me.tsmiHistory.Text = "History"
        '
        'tsmiHistoryPlainPaper
        '
        Me.tsmiHistoryPlainPaper.Name = "tsmiHistoryPlainPaper"
        Me.tsmiHistoryPlainPaper.Size = New System.Drawing.Size(131, 22)
        Me.tsmiHistoryPlainPaper.Text = "Plain Paper"
        '
        'tsmiHistoryLetterHead
        '
        Me.tsmiHistoryLetterHead.Name = "tsmiHistoryLetterHead"
        Me.tsmiHistoryLetterHead.Size = New System.Drawing.Size(131, 22)
        Me.tsmiHistoryLetterHead.Text = "Letter Head"
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = Global.SalesTracker.My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(57, 42)
        Me.btnNew.Text = "Clear"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.Visible = False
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
        'tspIcon
        '
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspIcon.Image = Global.SalesTracker.My.Resources.Resources.OrgMenu2018a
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
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(100, 40)
        Me.tsptitle.Text = "Lead History"
        '
        'ErrEnquiry
        '
        Me.ErrEnquiry.ContainerControl = Me
        '
        'utcEnquiryHistory
        '
        UltraTabAppearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        UltraTabAppearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        UltraTabAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        UltraTabAppearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        UltraTabAppearance2.FontData.BoldAsString = "False"
        UltraTabAppearance2.ForeColor = System.Drawing.Color.White
        Me.utcEnquiryHistory.ActiveTabAppearance = UltraTabAppearance2
        Me.utcEnquiryHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        UltraTabPageControlAppearance1.BackColor = System.Drawing.Color.White
        UltraTabPageControlAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        UltraTabPageControlAppearance1.FontData.BoldAsString = "False"
        UltraTabPageControlAppearance1.FontData.SizeInPoints = 10.0!
        UltraTabPageControlAppearance1.ForeColor = System.Drawing.Color.Black
        Me.utcEnquiryHistory.Appearance = UltraTabPageControlAppearance1
    End Sub

End Class
