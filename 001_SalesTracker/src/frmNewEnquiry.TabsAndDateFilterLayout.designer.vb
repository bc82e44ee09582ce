Partial Class frmNewEnquiry
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance60 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance66 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance63 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'lblSearchText
        '
        Me.lblSearchText.Location = New System.Drawing.Point(19, 46)
        Me.lblSearchText.Name = "lblSearchText"
        Me.lblSearchText.Size = New System.Drawing.Size(50, 16)
        Me.lblSearchText.TabIndex = 12
        Me.lblSearchText.Text = "By Text"
        '
        'txtSName
        '
        Me.txtSName.BackColor = System.Drawing.Color.White
        Me.txtSName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSName.ForeColor = System.Drawing.Color.Black
        Me.txtSName.Location = New System.Drawing.Point(103, 12)
        Me.txtSName.MaxLength = 100
        Me.txtSName.Name = "txtSName"
        Me.txtSName.Size = New System.Drawing.Size(302, 23)
        Me.txtSName.TabIndex = 1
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
        Me.btnShowAll.Location = New System.Drawing.Point(22, 111)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 28)
        Me.btnShowAll.TabIndex = 7
        Me.btnShowAll.Text = "Show All"
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'btnSerach
        '
        Me.btnSerach.AutoSize = True
        Me.btnSerach.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSerach.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnSerach.FlatAppearance.BorderSize = 0
        Me.btnSerach.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSerach.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSerach.ForeColor = System.Drawing.Color.White
        Me.btnSerach.Location = New System.Drawing.Point(330, 111)
        Me.btnSerach.Name = "btnSerach"
        Me.btnSerach.Size = New System.Drawing.Size(75, 28)
        Me.btnSerach.TabIndex = 6
        Me.btnSerach.Text = "Search"
        Me.btnSerach.UseVisualStyleBackColor = False
        '
        'lblSearchName
        '
        Me.lblSearchName.AutoSize = True
        Me.lblSearchName.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchName.Location = New System.Drawing.Point(19, 12)
        Me.lblSearchName.Name = "lblSearchName"
        Me.lblSearchName.Size = New System.Drawing.Size(41, 16)
        Me.lblSearchName.TabIndex = 0
        Me.lblSearchName.Text = "Name"
        '
        'contxtMenuCPCase
        '
        Me.contxtMenuCPCase.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolstripCPuppercase, Me.toolstripCpLowercase, Me.toolstripCpPropercase})
        Me.contxtMenuCPCase.Name = "contextmenuCase"
        Me.contxtMenuCPCase.Size = New System.Drawing.Size(138, 70)
        '
        'toolstripCPuppercase
        '
        Me.toolstripCPuppercase.Name = "toolstripCPuppercase"
        Me.toolstripCPuppercase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripCPuppercase.Text = "Upper Case"
        '
        'toolstripCpLowercase
        '
        Me.toolstripCpLowercase.Name = "toolstripCpLowercase"
        Me.toolstripCpLowercase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripCpLowercase.Text = "Lower Case"
        '
        'toolstripCpPropercase
        '
        Me.toolstripCpPropercase.Name = "toolstripCpPropercase"
        Me.toolstripCpPropercase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripCpPropercase.Text = "Proper Case"
        '
        'lblEnqTotal
        '
        Me.lblEnqTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEnqTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblEnqTotal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblEnqTotal.ForeColor = System.Drawing.Color.Red
        Me.lblEnqTotal.Location = New System.Drawing.Point(319, 60)
        Me.lblEnqTotal.Name = "lblEnqTotal"
        Me.lblEnqTotal.Size = New System.Drawing.Size(675, 15)
        Me.lblEnqTotal.TabIndex = 601
        Me.lblEnqTotal.Text = " 25 Trial Enteries"
        Me.lblEnqTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblEnqTotal.Visible = False
        '
        'tooltipNewEnq
        '
        Me.tooltipNewEnq.ForeColor = System.Drawing.Color.Black
        '
        'contextmenuNameCase
        '
        Me.contextmenuNameCase.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.toolstripUpperCase, Me.toolstripLowerCase, Me.toolstripProperCase})
        Me.contextmenuNameCase.Name = "contextmenuCase"
        Me.contextmenuNameCase.Size = New System.Drawing.Size(138, 70)
        '
        'toolstripUpperCase
        '
        Me.toolstripUpperCase.Name = "toolstripUpperCase"
        Me.toolstripUpperCase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripUpperCase.Text = "Upper Case"
        '
        'toolstripLowerCase
        '
        Me.toolstripLowerCase.Name = "toolstripLowerCase"
        Me.toolstripLowerCase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripLowerCase.Text = "Lower Case"
        '
        'toolstripProperCase
        '
        Me.toolstripProperCase.Name = "toolstripProperCase"
        Me.toolstripProperCase.Size = New System.Drawing.Size(137, 22)
        Me.toolstripProperCase.Text = "Proper Case"
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(956, 433)
        '
        'utcNewEnquiry
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcNewEnquiry.ActiveTabAppearance = Appearance1
        Me.utcNewEnquiry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance33.FontData.BoldAsString = "False"
        Appearance33.FontData.SizeInPoints = 10.0!
        Appearance33.ForeColor = System.Drawing.Color.Black
        Me.utcNewEnquiry.Appearance = Appearance33
        Appearance25.BackColor = System.Drawing.Color.White
        Me.utcNewEnquiry.ClientAreaAppearance = Appearance25
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcNewEnquiry.Controls.Add(Me.utpcGeneral)
        Me.utcNewEnquiry.Controls.Add(Me.utpcTeam)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl1)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl2)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl3)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl4)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl5)
        Me.utcNewEnquiry.Controls.Add(Me.UltraTabPageControl6)
        Appearance26.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcNewEnquiry.HotTrackAppearance = Appearance26
        Me.utcNewEnquiry.Location = New System.Drawing.Point(33, 276)
        Me.utcNewEnquiry.Name = "utcNewEnquiry"
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.utcNewEnquiry.SelectedTabAppearance = Appearance2
        Me.utcNewEnquiry.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcNewEnquiry.Size = New System.Drawing.Size(958, 458)
        Me.utcNewEnquiry.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.OneNote
        Appearance3.BackColor = System.Drawing.Color.White
        Me.utcNewEnquiry.TabHeaderAreaAppearance = Appearance3
        Me.utcNewEnquiry.TabIndex = 602
        Me.utcNewEnquiry.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcNewEnquiry.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab2.FixedWidth = 125
        UltraTab2.Key = "EHEnquiryDetails"
        UltraTab2.TabPage = Me.utpcGeneral
        UltraTab2.Text = "Details"
        UltraTab3.FixedWidth = 125
        UltraTab3.Key = "EnqLeadContact"
        UltraTab3.TabPage = Me.UltraTabPageControl4
        UltraTab3.Text = "Contacts"
        UltraTab6.FixedWidth = 125
        UltraTab6.Key = "EHProductDetails"
        UltraTab6.TabPage = Me.utpcTeam
        UltraTab6.Text = "Products"
        UltraTab9.FixedWidth = 150
        UltraTab9.Key = "EHAttachment"
        UltraTab9.TabPage = Me.UltraTabPageControl1
        UltraTab9.Text = "Attachment"
        UltraTab5.FixedWidth = 150
        UltraTab5.Key = "EHAttachments"
        UltraTab5.TabPage = Me.UltraTabPageControl3
        UltraTab5.Text = "Attachment (S)"
        UltraTab8.FixedWidth = 125
        UltraTab8.Key = "Notes"
        UltraTab8.TabPage = Me.UltraTabPageControl6
        UltraTab8.Text = "Notes"
        UltraTab7.FixedWidth = 125
        UltraTab7.Key = "Notify"
        UltraTab7.TabPage = Me.UltraTabPageControl5
        UltraTab7.Text = "Notify"
        UltraTab7.ToolTipText = "Notify"
        UltraTab4.Key = "EHLink"
        UltraTab4.TabPage = Me.UltraTabPageControl2
        UltraTab4.Text = "Link"
        Me.utcNewEnquiry.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab3, UltraTab6, UltraTab9, UltraTab5, UltraTab8, UltraTab7, UltraTab4})
        '
        'cmsAttachment
        '
        Me.cmsAttachment.BackColor = System.Drawing.Color.White
        Me.cmsAttachment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttachmentView, Me.tsmiAttachmentAdd, Me.tsmiAttachmentDelete})
        Me.cmsAttachment.Name = "cmsAttachment"
        Me.cmsAttachment.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiAttachmentView
        '
        Me.tsmiAttachmentView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentView.Name = "tsmiAttachmentView"
        Me.tsmiAttachmentView.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentView.Text = "View"
        Me.tsmiAttachmentView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentAdd
        '
        Me.tsmiAttachmentAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentAdd.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAttachmentAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentAdd.Name = "tsmiAttachmentAdd"
        Me.tsmiAttachmentAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentAdd.Text = "Add"
        Me.tsmiAttachmentAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentDelete
        '
        Me.tsmiAttachmentDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAttachmentDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentDelete.Name = "tsmiAttachmentDelete"
        Me.tsmiAttachmentDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentDelete.Text = "Delete"
        Me.tsmiAttachmentDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLeadGridLabel
        '
        Me.lblLeadGridLabel.AutoSize = True
        Me.lblLeadGridLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblLeadGridLabel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblLeadGridLabel.ForeColor = System.Drawing.Color.Black
        Me.lblLeadGridLabel.Location = New System.Drawing.Point(35, 60)
        Me.lblLeadGridLabel.Name = "lblLeadGridLabel"
        Me.lblLeadGridLabel.Size = New System.Drawing.Size(72, 18)
        Me.lblLeadGridLabel.TabIndex = 603
        Me.lblLeadGridLabel.Text = "Lead list"
        Me.lblLeadGridLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsQuickDateQ
        '
        Me.cmsQuickDateQ.BackColor = System.Drawing.Color.White
        Me.cmsQuickDateQ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsQuickDateQ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPrevious, Me.tsmiQCurrent, Me.tsmiQNext, Me.tsmiQFinancialYear, Me.tsmiQAll})
        Me.cmsQuickDateQ.Name = "Cmsquickdates"
        Me.cmsQuickDateQ.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsQuickDateQ.Size = New System.Drawing.Size(157, 114)
        '
        'tsmiQPrevious
        '
        Me.tsmiQPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPreviousWeek, Me.tsmiQPreviousMonth, Me.tsmiQPreviousYear})
        Me.tsmiQPrevious.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPrevious.Name = "tsmiQPrevious"
        Me.tsmiQPrevious.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQPrevious.Text = "Previous"
        '
        'tsmiQPreviousWeek
        '
        Me.tsmiQPreviousWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousWeek.Name = "tsmiQPreviousWeek"
        Me.tsmiQPreviousWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousWeek.Text = "Week"
        '
        'tsmiQPreviousMonth
        '
        Me.tsmiQPreviousMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousMonth.Name = "tsmiQPreviousMonth"
        Me.tsmiQPreviousMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousMonth.Text = "Month"
        '
        'tsmiQPreviousYear
        '
        Me.tsmiQPreviousYear.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousYear.Name = "tsmiQPreviousYear"
        Me.tsmiQPreviousYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousYear.Text = "Year"
        '
        'tsmiQCurrent
        '
        Me.tsmiQCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQCurrentToday, Me.tsmiQCurrentWeek, Me.tsmiQCurrentMonth, Me.tsmiQCurrentYear})
        Me.tsmiQCurrent.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrent.Name = "tsmiQCurrent"
        Me.tsmiQCurrent.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQCurrent.Text = "Current"
        '
        'tsmiQCurrentToday
        '
        Me.tsmiQCurrentToday.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentToday.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentToday.Name = "tsmiQCurrentToday"
        Me.tsmiQCurrentToday.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentToday.Text = "Today"
        '
        'tsmiQCurrentWeek
        '
        Me.tsmiQCurrentWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentWeek.Name = "tsmiQCurrentWeek"
        Me.tsmiQCurrentWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentWeek.Text = "Week"
        '
        'tsmiQCurrentMonth
        '
        Me.tsmiQCurrentMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentMonth.Name = "tsmiQCurrentMonth"
        Me.tsmiQCurrentMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentMonth.Text = "Month"
        '
        'tsmiQCurrentYear
        '
        Me.tsmiQCurrentYear.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentYear.Name = "tsmiQCurrentYear"
        Me.tsmiQCurrentYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentYear.Text = "Year"
        '
        'tsmiQNext
        '
        Me.tsmiQNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQNextWeek, Me.tsmiQNextMonth, Me.tsmiQNextYear})
        Me.tsmiQNext.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNext.Name = "tsmiQNext"
        Me.tsmiQNext.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQNext.Text = "Next"
        '
        'tsmiQNextWeek
        '
        Me.tsmiQNextWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQNextWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextWeek.Name = "tsmiQNextWeek"
        Me.tsmiQNextWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextWeek.Text = "Week"
        '
        'tsmiQNextMonth
        '
        Me.tsmiQNextMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQNextMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextMonth.Name = "tsmiQNextMonth"
        Me.tsmiQNextMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextMonth.Text = "Month"
        '
        'tsmiQNextYear
        '
        Me.tsmiQNextYear.BackColor = System.Drawing.Color.White
        Me.tsmiQNextYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextYear.Name = "tsmiQNextYear"
        Me.tsmiQNextYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextYear.Text = "Year"
        '
        'tsmiQFinancialYear
        '
        Me.tsmiQFinancialYear.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQFinancialYearPrevious, Me.tsmiQFinancialYearCurrent, Me.tsmiQFinancialYearNext})
        Me.tsmiQFinancialYear.Name = "tsmiQFinancialYear"
        Me.tsmiQFinancialYear.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQFinancialYear.Text = "Financial Year"
        '
        'tsmiQFinancialYearPrevious
        '
        Me.tsmiQFinancialYearPrevious.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearPrevious.Name = "tsmiQFinancialYearPrevious"
        Me.tsmiQFinancialYearPrevious.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearPrevious.Text = "Previous"
        '
        'tsmiQFinancialYearCurrent
        '
        Me.tsmiQFinancialYearCurrent.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearCurrent.Name = "tsmiQFinancialYearCurrent"
        Me.tsmiQFinancialYearCurrent.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearCurrent.Text = "Current"
        '
        'tsmiQFinancialYearNext
        '
        Me.tsmiQFinancialYearNext.BackColor = System.Drawing.Color.White
        Me.tsmiQFinancialYearNext.Name = "tsmiQFinancialYearNext"
        Me.tsmiQFinancialYearNext.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQFinancialYearNext.Text = "Next"
        '
        'tsmiQAll
        '
        Me.tsmiQAll.BackColor = System.Drawing.Color.White
        Me.tsmiQAll.Name = "tsmiQAll"
        Me.tsmiQAll.Size = New System.Drawing.Size(156, 22)
        Me.tsmiQAll.Text = "All"
        '
        'uegbDateFilter
        '
        Me.uegbDateFilter.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance60.BackColor = System.Drawing.Color.White
        Appearance60.BackColor2 = System.Drawing.Color.White
        Appearance60.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance60.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance60.FontData.Name = "Tahoma"
        Appearance60.FontData.SizeInPoints = 12.0!
        Me.uegbDateFilter.Appearance = Appearance60
        Appearance49.BackColor = System.Drawing.Color.White
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance49.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance49.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbDateFilter.ContentAreaAppearance = Appearance49
        Me.uegbDateFilter.Controls.Add(Me.UltraExpandableGroupBoxPanel3)
        Me.uegbDateFilter.ExpandedSize = New System.Drawing.Size(480, 204)
        Me.uegbDateFilter.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.uegbDateFilter.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2018
        Me.uegbDateFilter.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2018
        Me.uegbDateFilter.ForeColor = System.Drawing.Color.Black
        Appearance66.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance66.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance66.ForeColor = System.Drawing.Color.Black
        Me.uegbDateFilter.HeaderAppearance = Appearance66
        Me.uegbDateFilter.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.uegbDateFilter.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance63.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance63.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance63.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance63.FontData.BoldAsString = "False"
        Appearance63.ForeColor = System.Drawing.Color.White
        Me.uegbDateFilter.HeaderCollapsedAppearance = Appearance63
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance48.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance48.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance48.FontData.BoldAsString = "False"
        Appearance48.ForeColor = System.Drawing.Color.White
        Me.uegbDateFilter.HeaderExpandedAppearance = Appearance48
        Appearance56.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbDateFilter.HeaderHotTrackingAppearance = Appearance56
        Me.uegbDateFilter.Location = New System.Drawing.Point(412, 199)
        Me.uegbDateFilter.Name = "uegbDateFilter"
        Me.uegbDateFilter.Size = New System.Drawing.Size(480, 204)
        Me.uegbDateFilter.TabIndex = 66478
        Me.uegbDateFilter.Text = "Custom Date Filter"
        Me.uegbDateFilter.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbDateFilter.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbDateFilter.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.uegbDateFilter.Visible = False
        '
        'UltraExpandableGroupBoxPanel3
        '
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
        '
        'btnCloseFilter
        '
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
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(17, 15)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(63, 16)
        Me.lblDate.TabIndex = 1091
        Me.lblDate.Text = "By Date *"
        '
        'cboDateFilter
        '
        Me.cboDateFilter.BackColor = System.Drawing.Color.White
        Me.cboDateFilter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDateFilter.ForeColor = System.Drawing.Color.Black
        Me.cboDateFilter.FormattingEnabled = True
        Me.cboDateFilter.Location = New System.Drawing.Point(88, 11)
        Me.cboDateFilter.Name = "cboDateFilter"
        Me.cboDateFilter.Size = New System.Drawing.Size(333, 24)
        Me.cboDateFilter.TabIndex = 1090
        '
        'txtDateFilterName
        '
        Me.txtDateFilterName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateFilterName.ForeColor = System.Drawing.Color.Black
        Me.txtDateFilterName.Location = New System.Drawing.Point(88, 84)
        Me.txtDateFilterName.Name = "txtDateFilterName"
        Me.txtDateFilterName.Size = New System.Drawing.Size(333, 23)
        Me.txtDateFilterName.TabIndex = 40
        '
        'lblDateFilterName
        '
        Me.lblDateFilterName.AutoSize = True
        Me.lblDateFilterName.BackColor = System.Drawing.Color.Transparent
        Me.lblDateFilterName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateFilterName.Location = New System.Drawing.Point(18, 87)
        Me.lblDateFilterName.Name = "lblDateFilterName"
        Me.lblDateFilterName.Size = New System.Drawing.Size(44, 16)
        Me.lblDateFilterName.TabIndex = 39
        Me.lblDateFilterName.Text = "Name"
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(243, 44)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(119, 23)
        Me.dtpToDate.TabIndex = 33
        '
        'btnFilter
        '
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
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(17, 47)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(40, 16)
        Me.lblFromDate.TabIndex = 37
        Me.lblFromDate.Text = "From"
        '
        'btnDateFilterSearch
        '
        Me.btnDateFilterSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btnDateFilterSearch.ContextMenuStrip = Me.cmsQuickDateQ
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
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(88, 44)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(124, 23)
        Me.dtpFromDate.TabIndex = 32
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.BackColor = System.Drawing.Color.Transparent
        Me.lblToDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(218, 48)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(24, 16)
        Me.lblToDate.TabIndex = 38
        Me.lblToDate.Text = "To"
        '
        'frmNewEnquiry
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.uegbDateFilter)
        Me.Controls.Add(Me.SearchBox)
        Me.Controls.Add(Me.lblLeadGridLabel)
        Me.Controls.Add(Me.utcNewEnquiry)
        Me.Controls.Add(Me.btnDeleteFile)
        Me.Controls.Add(Me.btnAddFile)
        Me.Controls.Add(Me.btnProdAdd)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.lblEnqTotal)
        Me.Controls.Add(Me.btnViewFile)
        Me.Controls.Add(Me.btnProdDelete)
        Me.Controls.Add(Me.btnProdEdit)
        Me.Controls.Add(Me.grdNewEnquiry)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmNewEnquiry"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "New Lead"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        CType(Me.pbClosure, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.cmsContact.ResumeLayout(False)
        CType(Me.grdLeadContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcTeam.ResumeLayout(False)
        Me.utpcTeam.PerformLayout()
        Me.ContextMenuProduct.ResumeLayout(False)
        CType(Me.grdProductDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.cmsFTP.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl6.ResumeLayout(False)
        Me.UltraTabPageControl6.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        CType(Me.grdLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.Cmsquickdates.ResumeLayout(False)
        CType(Me.grdNewEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ErrNewEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SearchBox.ResumeLayout(False)
        Me.uegbpSLead.ResumeLayout(False)
        Me.uegbpSLead.PerformLayout()
        Me.contxtMenuCPCase.ResumeLayout(False)
        Me.contextmenuNameCase.ResumeLayout(False)
        CType(Me.utcNewEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcNewEnquiry.ResumeLayout(False)
        Me.cmsAttachment.ResumeLayout(False)
        Me.cmsQuickDateQ.ResumeLayout(False)
        CType(Me.uegbDateFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbDateFilter.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
