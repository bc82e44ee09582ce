Partial Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim appearance149 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance103 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance104 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab16 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab14 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab10 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab11 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab13 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab15 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance245 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance192 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance193 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance226 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        appearance149.BackColor = System.Drawing.Color.White
        Me.utcEnquiryHistory.ClientAreaAppearance = appearance149
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEnquiryHistory.Controls.Add(Me.utpcGeneral)
        Me.utcEnquiryHistory.Controls.Add(Me.utpcTeam)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl2)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl3)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl4)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl5)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl6)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl7)
        Me.utcEnquiryHistory.Controls.Add(Me.UltraTabPageControl8)
        appearance12.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcEnquiryHistory.HotTrackAppearance = appearance12
        Me.utcEnquiryHistory.Location = New System.Drawing.Point(32, 278)
        Me.utcEnquiryHistory.Name = "utcEnquiryHistory"
        appearance103.FontData.BoldAsString = "False"
        appearance103.ForeColor = System.Drawing.Color.Black
        Me.utcEnquiryHistory.SelectedTabAppearance = appearance103
        Me.utcEnquiryHistory.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEnquiryHistory.Size = New System.Drawing.Size(992, 488)
        Me.utcEnquiryHistory.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.WindowsXPTaskbar
        appearance104.BackColor = System.Drawing.Color.White
        Me.utcEnquiryHistory.TabHeaderAreaAppearance = appearance104
        Me.utcEnquiryHistory.TabIndex = 80
        Me.utcEnquiryHistory.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcEnquiryHistory.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab7.FixedWidth = 125
        UltraTab7.Key = "EQMoreDetails"
        UltraTab7.TabPage = Me.utpcTeam
        UltraTab7.Text = "Lead"
        UltraTab8.Key = "EQLeadContacts"
        UltraTab8.TabPage = Me.UltraTabPageControl8
        UltraTab8.Text = "Lead Contacts"
        UltraTab16.FixedWidth = 125
        UltraTab16.Key = "EQProducts"
        UltraTab16.TabPage = Me.UltraTabPageControl1
        UltraTab16.Text = "Products"
        UltraTab1.FixedWidth = 125
        UltraTab1.Key = "EQFollowupDetails"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "Follow Up"
        UltraTab14.FixedWidth = 150
        UltraTab14.Key = "EQAttachment"
        UltraTab14.TabPage = Me.UltraTabPageControl2
        UltraTab14.Text = "Attachment"
        UltraTab9.FixedWidth = 125
        UltraTab9.Key = "EQLink"
        UltraTab9.TabPage = Me.UltraTabPageControl3
        UltraTab9.Text = "Link"
        UltraTab10.FixedWidth = 150
        UltraTab10.Key = "EQAttachments"
        UltraTab10.TabPage = Me.UltraTabPageControl4
        UltraTab10.Text = "Attachment (S)"
        UltraTab11.FixedWidth = 150
        UltraTab11.Key = "EQQuotation"
        UltraTab11.TabPage = Me.UltraTabPageControl6
        UltraTab11.Text = "Quotation"
        UltraTab13.FixedWidth = 150
        UltraTab13.Key = "EQRe-Assign"
        UltraTab13.TabPage = Me.UltraTabPageControl7
        UltraTab13.Text = "Re-Assign"
        UltraTab15.FixedWidth = 150
        UltraTab15.Key = "EQStatus"
        UltraTab15.TabPage = Me.UltraTabPageControl5
        UltraTab15.Text = "Closure"
        Me.utcEnquiryHistory.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab7, UltraTab8, UltraTab16, UltraTab1, UltraTab14, UltraTab9, UltraTab10, UltraTab11, UltraTab13, UltraTab15})
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(990, 463)
        Me.txtNextFollowupTime_Old.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupTime_Old.ForeColor = System.Drawing.Color.Black
        Me.txtNextFollowupTime_Old.Location = New System.Drawing.Point(68, 53)
        Me.txtNextFollowupTime_Old.MaxLength = 50
        Me.txtNextFollowupTime_Old.Name = "txtNextFollowupTime_Old"
        Me.txtNextFollowupTime_Old.ReadOnly = True
        Me.txtNextFollowupTime_Old.Size = New System.Drawing.Size(113, 20)
        Me.txtNextFollowupTime_Old.TabIndex = 10
        Me.txtNextFollowupRemarks_OLD.BackColor = System.Drawing.Color.Red
        Me.txtNextFollowupRemarks_OLD.ForeColor = System.Drawing.Color.Red
        Me.txtNextFollowupRemarks_OLD.Location = New System.Drawing.Point(5, 5)
        Me.txtNextFollowupRemarks_OLD.MaxLength = 50
        Me.txtNextFollowupRemarks_OLD.Multiline = True
        Me.txtNextFollowupRemarks_OLD.Name = "txtNextFollowupRemarks_OLD"
        Me.txtNextFollowupRemarks_OLD.ReadOnly = True
        Me.txtNextFollowupRemarks_OLD.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNextFollowupRemarks_OLD.Size = New System.Drawing.Size(202, 72)
        Me.txtNextFollowupRemarks_OLD.TabIndex = 11
        Me.txtNextFollowupRemarks_OLD.Text = "ghjghjghjghjghj"
        Me.txtNextFollowupRemarks_OLD.UseWaitCursor = True
        Me.txtNextFollowupDate_Old.BackColor = System.Drawing.Color.White
        Me.txtNextFollowupDate_Old.ForeColor = System.Drawing.Color.Black
        Me.txtNextFollowupDate_Old.Location = New System.Drawing.Point(68, 24)
        Me.txtNextFollowupDate_Old.MaxLength = 50
        Me.txtNextFollowupDate_Old.Name = "txtNextFollowupDate_Old"
        Me.txtNextFollowupDate_Old.ReadOnly = True
        Me.txtNextFollowupDate_Old.Size = New System.Drawing.Size(113, 20)
        Me.txtNextFollowupDate_Old.TabIndex = 9
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Location = New System.Drawing.Point(17, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(37, 16)
        Me.Label26.TabIndex = 61
        Me.Label26.Text = "Time"
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Location = New System.Drawing.Point(191, 27)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 16)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "Remarks"
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Location = New System.Drawing.Point(17, 27)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 16)
        Me.Label28.TabIndex = 59
        Me.Label28.Text = " Date"
        Me.lblLeadHistoryGridLabel.AutoSize = True
        Me.lblLeadHistoryGridLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadHistoryGridLabel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeadHistoryGridLabel.ForeColor = System.Drawing.Color.Black
        Me.lblLeadHistoryGridLabel.Location = New System.Drawing.Point(32, 60)
        Me.lblLeadHistoryGridLabel.Name = "lblLeadHistoryGridLabel"
        Me.lblLeadHistoryGridLabel.Size = New System.Drawing.Size(72, 18)
        Me.lblLeadHistoryGridLabel.TabIndex = 607
        Me.lblLeadHistoryGridLabel.Text = "Lead list"
        Me.lblLeadHistoryGridLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLeadTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLeadTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadTotal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLeadTotal.ForeColor = System.Drawing.Color.Black
        Me.lblLeadTotal.Location = New System.Drawing.Point(271, 58)
        Me.lblLeadTotal.Name = "lblLeadTotal"
        Me.lblLeadTotal.Size = New System.Drawing.Size(752, 16)
        Me.lblLeadTotal.TabIndex = 608
        Me.lblLeadTotal.Text = "Last 100 Leads"
        Me.lblLeadTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uegbDateFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 12.0!
        Me.uegbDateFilter.Appearance = Appearance5
        Appearance245.BackColor = System.Drawing.Color.White
        Appearance245.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance245.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance245.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbDateFilter.ContentAreaAppearance = Appearance245
        Me.uegbDateFilter.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
        Me.uegbDateFilter.ExpandedSize = New System.Drawing.Size(480, 204)
        Me.uegbDateFilter.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.CheckBox
        Me.uegbDateFilter.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.uegbDateFilter.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Me.uegbDateFilter.ForeColor = System.Drawing.Color.Black
        Appearance192.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance192.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance192.ForeColor = System.Drawing.Color.Black
        Me.uegbDateFilter.HeaderAppearance = Appearance192
        Me.uegbDateFilter.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.uegbDateFilter.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.uegbDateFilter.HeaderCollapsedAppearance = Appearance16
        Appearance193.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance193.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance193.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance193.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance193.FontData.BoldAsString = "False"
        Appearance193.ForeColor = System.Drawing.Color.White
        Me.uegbDateFilter.HeaderExpandedAppearance = Appearance193
        Appearance226.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbDateFilter.HeaderHotTrackingAppearance = Appearance226
        Me.uegbDateFilter.Location = New System.Drawing.Point(316, 218)
        Me.uegbDateFilter.Name = "uegbDateFilter"
        Me.uegbDateFilter.Size = New System.Drawing.Size(480, 204)
        Me.uegbDateFilter.TabIndex = 66479
        Me.uegbDateFilter.Text = "Custom Date Filter"
        Me.uegbDateFilter.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbDateFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbDateFilter.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Visio2003
        Me.uegbDateFilter.Visible = False
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.btnCloseFilter)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lblDate)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.cboDateFilter)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.txtDateFilterName)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lblDateFilterName)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.btnFilter)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.btnDateFilterSearch)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel3.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel3.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel3.Name = "UltraExpandableGroupBoxPanel3"
        Me.UltraExpandableGroupBoxPanel3.Size = New System.Drawing.Size(474, 175)
        Me.UltraExpandableGroupBoxPanel3.TabIndex = 0
        Me.btnCloseFilter.AutoSize = True
        Me.btnCloseFilter.BackColor = System.Drawing.Color.Transparent
        Me.btnCloseFilter.FlatAppearance.BorderSize = 0
        Me.btnCloseFilter.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnCloseFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseFilter.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnCloseFilter.ForeColor = System.Drawing.Color.Black
        Me.btnCloseFilter.Location = New System.Drawing.Point(431, 7)
        Me.btnCloseFilter.Name = "btnCloseFilter"
        Me.btnCloseFilter.Size = New System.Drawing.Size(35, 29)
        Me.btnCloseFilter.TabIndex = 1092
        Me.btnCloseFilter.Text = "r"
        Me.btnCloseFilter.UseVisualStyleBackColor = False
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(17, 15)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(63, 16)
        Me.lblDate.TabIndex = 1091
        Me.lblDate.Text = "By Date *"
        Me.cboDateFilter.BackColor = System.Drawing.Color.White
        Me.cboDateFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDateFilter.ForeColor = System.Drawing.Color.Black
        Me.cboDateFilter.FormattingEnabled = True
        Me.cboDateFilter.Location = New System.Drawing.Point(88, 11)
        Me.cboDateFilter.Name = "cboDateFilter"
        Me.cboDateFilter.Size = New System.Drawing.Size(333, 24)
        Me.cboDateFilter.TabIndex = 1090
        Me.txtDateFilterName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateFilterName.ForeColor = System.Drawing.Color.Black
        Me.txtDateFilterName.Location = New System.Drawing.Point(88, 84)
        Me.txtDateFilterName.Name = "txtDateFilterName"
        Me.txtDateFilterName.Size = New System.Drawing.Size(333, 23)
        Me.txtDateFilterName.TabIndex = 40
        Me.lblDateFilterName.AutoSize = True
        Me.lblDateFilterName.BackColor = System.Drawing.Color.Transparent
        Me.lblDateFilterName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateFilterName.Location = New System.Drawing.Point(18, 87)
        Me.lblDateFilterName.Name = "lblDateFilterName"
        Me.lblDateFilterName.Size = New System.Drawing.Size(44, 16)
        Me.lblDateFilterName.TabIndex = 39
        Me.lblDateFilterName.Text = "Name"
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(243, 44)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(119, 23)
        Me.dtpToDate.TabIndex = 33
        Me.btnFilter.AutoSize = True
        Me.btnFilter.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnFilter.FlatAppearance.BorderSize = 0
        Me.btnFilter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFilter.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.btnFilter.ForeColor = System.Drawing.Color.White
        Me.btnFilter.Location = New System.Drawing.Point(314, 126)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(102, 26)
        Me.btnFilter.TabIndex = 35
        Me.btnFilter.Text = "Filter"
        Me.btnFilter.UseVisualStyleBackColor = False
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(17, 47)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(40, 16)
        Me.lblFromDate.TabIndex = 37
        Me.lblFromDate.Text = "From"
        Me.btnDateFilterSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btnDateFilterSearch.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDateFilterSearch.FlatAppearance.BorderSize = 0
        Me.btnDateFilterSearch.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDateFilterSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDateFilterSearch.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDateFilterSearch.ForeColor = System.Drawing.Color.Black
        Me.btnDateFilterSearch.Location = New System.Drawing.Point(379, 43)
        Me.btnDateFilterSearch.Name = "btnDateFilterSearch"
        Me.btnDateFilterSearch.Size = New System.Drawing.Size(37, 25)
        Me.btnDateFilterSearch.TabIndex = 34
        Me.btnDateFilterSearch.Text = "Q"
        Me.btnDateFilterSearch.UseVisualStyleBackColor = False
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(88, 44)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(124, 23)
        Me.dtpFromDate.TabIndex = 32
        Me.lblToDate.AutoSize = True
        Me.lblToDate.BackColor = System.Drawing.Color.Transparent
        Me.lblToDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(218, 48)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(24, 16)
        Me.lblToDate.TabIndex = 38
        Me.lblToDate.Text = "To"
        Me.cmsQuickDateQ.BackColor = System.Drawing.Color.White
        Me.cmsQuickDateQ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsQuickDateQ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPrevious, Me.tsmiQCurrent, Me.tsmiQNext, Me.tsmiQFinancialYear, Me.tsmiQAll})
        Me.cmsQuickDateQ.Name = "Cmsquickdates"
        Me.cmsQuickDateQ.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsQuickDateQ.Size = New System.Drawing.Size(157, 114)
        Me.tsmiQPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPreviousWeek, Me.tsmiQPreviousMonth, Me.tsmiQPreviousYear})
        Me.tsmiQPrevious.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPrevious.Name = "tsmiQPrevious"
        Me.tsmiQPrevious.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQPrevious.Text = "Previous"
        Me.tsmiQPreviousWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousWeek.Name = "tsmiQPreviousWeek"
        Me.tsmiQPreviousWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousWeek.Text = "Week"
        Me.tsmiQPreviousMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousMonth.Name = "tsmiQPreviousMonth"
        Me.tsmiQPreviousMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousMonth.Text = "Month"
        Me.tsmiQPreviousYear.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousYear.Name = "tsmiQPreviousYear"
        Me.tsmiQPreviousYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousYear.Text = "Year"
        Me.tsmiQCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQCurrentToday, Me.tsmiQCurrentWeek, Me.tsmiQCurrentMonth, Me.tsmiQCurrentYear})
        Me.tsmiQCurrent.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrent.Name = "tsmiQCurrent"
        Me.tsmiQCurrent.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQCurrent.Text = "Current"
        Me.tsmiQCurrentToday.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentToday.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentToday.Name = "tsmiQCurrentToday"
        Me.tsmiQCurrentToday.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentToday.Text = "Today"
        Me.tsmiQCurrentWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentWeek.Name = "tsmiQCurrentWeek"
        Me.tsmiQCurrentWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentWeek.Text = "Week"
        Me.tsmiQCurrentMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentMonth.Name = "tsmiQCurrentMonth"
        Me.tsmiQCurrentMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentMonth.Text = "Month"
        Me.tsmiQCurrentYear.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentYear.Name = "tsmiQCurrentYear"
        Me.tsmiQCurrentYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentYear.Text = "Year"
        Me.tsmiQNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQNextWeek, Me.tsmiQNextMonth, Me.tsmiQNextYear})
        Me.tsmiQNext.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNext.Name = "tsmiQNext"
        Me.tsmiQNext.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQNext.Text = "Next"
        Me.tsmiQNextWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQNextWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextWeek.Name = "tsmiQNextWeek"
        Me.tsmiQNextWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextWeek.Text = "Week"
        Me.tsmiQNextMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQNextMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextMonth.Name = "tsmiQNextMonth"
        Me.tsmiQNextMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextMonth.Text = "Month"
        Me.tsmiQNextYear.BackColor = System.Drawing.Color.White
        Me.tsmiQNextYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextYear.Name = "tsmiQNextYear"
        Me.tsmiQNextYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextYear.Text = "Year"
        Me.tsmiQFinancialYear.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQFinancialYearPrevious, Me.tsmiQFinancialYearCurrent, Me.tsmiQFinancialYearNext})
        Me.tsmiQFinancialYear.Name = "tsmiQFinancialYear"
        Me.tsmiQFinancialYear.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQFinancialYear.Text = "Financial Year"
        Me.tsmiQFinancialYearPrevious.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearPrevious.Name = "tsmiQFinancialYearPrevious"
        Me.tsmiQFinancialYearPrevious.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearPrevious.Text = "Previous"
        Me.tsmiQFinancialYearCurrent.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearCurrent.Name = "tsmiQFinancialYearCurrent"
        Me.tsmiQFinancialYearCurrent.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearCurrent.Text = "Current"
        Me.tsmiQFinancialYearNext.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearNext.Name = "tsmiQFinancialYearNext"
        Me.tsmiQFinancialYearNext.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearNext.Text = "Next"
        Me.tsmiQAll.BackColor = System.Drawing.Color.White
        Me.tsmiQAll.Name = "tsmiQAll"
        Me.tsmiQAll.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQAll.Text = "All"
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1062, 781)
        Me.Controls.Add(Me.uegbDateFilter)
        Me.Controls.Add(Me.lblLeadHistoryGridLabel)
        Me.Controls.Add(Me.ultraSearchGrpBox)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdEnquiry)
        Me.Controls.Add(Me.utcEnquiryHistory)
        Me.Controls.Add(Me.lblLeadTotal)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmEnquiryHistory"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enquiry History"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcTeam.ResumeLayout(False)
        Me.utpcTeam.PerformLayout()
        CType(Me.pbClosure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl8.ResumeLayout(False)
        CType(Me.grdLeadContacts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.grdProductDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        CType(Me.grdFollowUp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAttachment.ResumeLayout(False)
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.grdFollowupLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        Me.cmsAttachmentSFtp.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.cmsQuotation.ResumeLayout(False)
        CType(Me.grdQuotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl7.ResumeLayout(False)
        CType(Me.grdReAssign, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.grpPayment.ResumeLayout(False)
        Me.grpPayment.PerformLayout()
        CType(Me.grdOrderProduct, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraSearchGrpBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraSearchGrpBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.Cmsquickdates.ResumeLayout(False)
        CType(Me.ErrEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcEnquiryHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEnquiryHistory.ResumeLayout(False)
        CType(Me.uegbDateFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbDateFilter.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        Me.cmsQuickDateQ.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
