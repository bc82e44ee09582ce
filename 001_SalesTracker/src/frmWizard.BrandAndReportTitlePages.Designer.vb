Partial Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements SalesTracker.ITransaction

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tpIntro.Size = New System.Drawing.Size(887, 475)
        Me.tpIntro.TabIndex = 0
        Me.tpIntro.Text = "Introduction"
        Me.tpIntro.UseVisualStyleBackColor = True
        '
        'lblIntro2
        '
        Me.lblIntro2.AutoSize = True
        Me.lblIntro2.BackColor = System.Drawing.Color.Transparent
        Me.lblIntro2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblIntro2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblIntro2.Location = New System.Drawing.Point(253, 400)
        Me.lblIntro2.Name = "lblIntro2"
        Me.lblIntro2.Size = New System.Drawing.Size(389, 16)
        Me.lblIntro2.TabIndex = 30
        Me.lblIntro2.Text = "We strongly recommend you to follow each step carefully"
        Me.lblIntro2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIntro
        '
        Me.lblIntro.AutoSize = True
        Me.lblIntro.BackColor = System.Drawing.Color.Transparent
        Me.lblIntro.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblIntro.Location = New System.Drawing.Point(208, 376)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(482, 16)
        Me.lblIntro.TabIndex = 29
        Me.lblIntro.Text = "This wizard will help you create basic master data for your organization"
        Me.lblIntro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tcWizard
        '
        Me.tcWizard.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tcWizard.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcWizard.Controls.Add(Me.tpIntro)
        Me.tcWizard.Controls.Add(Me.tpLoginDetails)
        Me.tcWizard.Controls.Add(Me.tpBusinessType)
        Me.tcWizard.Controls.Add(Me.tpEmployee)
        Me.tcWizard.Controls.Add(Me.tpTeam)
        Me.tcWizard.Controls.Add(Me.tpProduct)
        Me.tcWizard.Controls.Add(Me.tpBrand)
        Me.tcWizard.Controls.Add(Me.tpRegion)
        Me.tcWizard.Controls.Add(Me.tpFollowup)
        Me.tcWizard.Controls.Add(Me.tpStatus)
        Me.tcWizard.Controls.Add(Me.tpReportTitle)
        Me.tcWizard.Controls.Add(Me.tpFinish)
        Me.tcWizard.ItemSize = New System.Drawing.Size(71, 18)
        Me.tcWizard.Location = New System.Drawing.Point(15, 57)
        Me.tcWizard.Name = "tcWizard"
        Me.tcWizard.Padding = New System.Drawing.Point(0, 0)
        Me.tcWizard.SelectedIndex = 0
        Me.tcWizard.Size = New System.Drawing.Size(895, 501)
        Me.tcWizard.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcWizard.TabIndex = 0
        '
        'tpBusinessType
        '
        Me.tpBusinessType.BackColor = System.Drawing.Color.White
        Me.tpBusinessType.Controls.Add(Me.pbBusiness)
        Me.tpBusinessType.Controls.Add(Me.cboBusiness)
        Me.tpBusinessType.Controls.Add(Me.UltraFormattedTextEditor8)
        Me.tpBusinessType.Controls.Add(Me.lblTitleBusiness)
        Me.tpBusinessType.Controls.Add(Me.ugbBusinessType)
        Me.tpBusinessType.Location = New System.Drawing.Point(4, 22)
        Me.tpBusinessType.Name = "tpBusinessType"
        Me.tpBusinessType.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBusinessType.Size = New System.Drawing.Size(887, 475)
        Me.tpBusinessType.TabIndex = 10
        Me.tpBusinessType.Text = "Business Type"
        Me.tpBusinessType.UseVisualStyleBackColor = True
        '
        'pbBusiness
        '
        Me.pbBusiness.Location = New System.Drawing.Point(152, 230)
        Me.pbBusiness.Name = "pbBusiness"
        Me.pbBusiness.Size = New System.Drawing.Size(180, 180)
        Me.pbBusiness.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbBusiness.TabIndex = 683
        Me.pbBusiness.TabStop = False
        '
        'UltraFormattedTextEditor8
        '
        Me.UltraFormattedTextEditor8.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance27.BorderColor = System.Drawing.Color.LightGray
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.FontData.ItalicAsString = "False"
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.FontData.SizeInPoints = 8.25!
        Appearance27.FontData.StrikeoutAsString = "False"
        Appearance27.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor8.Appearance = Appearance27
        Me.UltraFormattedTextEditor8.Location = New System.Drawing.Point(481, 92)
        Me.UltraFormattedTextEditor8.Name = "UltraFormattedTextEditor8"
        Me.UltraFormattedTextEditor8.ReadOnly = True
        Me.UltraFormattedTextEditor8.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor8.TabIndex = 682
        Me.UltraFormattedTextEditor8.Value = resources.GetString("UltraFormattedTextEditor8.Value")
        '
        'lblTitleBusiness
        '
        Me.lblTitleBusiness.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitleBusiness.AutoSize = True
        Me.lblTitleBusiness.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleBusiness.Location = New System.Drawing.Point(37, 91)
        Me.lblTitleBusiness.Name = "lblTitleBusiness"
        Me.lblTitleBusiness.Size = New System.Drawing.Size(214, 18)
        Me.lblTitleBusiness.TabIndex = 681
        Me.lblTitleBusiness.Text = "Please Select Business Type"
        '
        'ugbBusinessType
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbBusinessType.Appearance = Appearance31
        Me.ugbBusinessType.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbBusinessType.Controls.Add(Me.Label61)
        Me.ugbBusinessType.Controls.Add(Me.Label63)
        Me.ugbBusinessType.Controls.Add(Me.Button51)
        Me.ugbBusinessType.Controls.Add(Me.lblHeadingBusiness)
        Me.ugbBusinessType.Controls.Add(Me.Button52)
        Me.ugbBusinessType.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbBusinessType.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbBusinessType.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbBusinessType.Location = New System.Drawing.Point(3, 3)
        Me.ugbBusinessType.Name = "ugbBusinessType"
        Me.ugbBusinessType.Size = New System.Drawing.Size(881, 58)
        Me.ugbBusinessType.TabIndex = 680
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label61.Location = New System.Drawing.Point(281, 11)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(0, 32)
        Me.Label61.TabIndex = 669
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label63.Location = New System.Drawing.Point(811, 25)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(0, 18)
        Me.Label63.TabIndex = 663
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.Transparent
        Me.Button51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button51.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button51.FlatAppearance.BorderSize = 0
        Me.Button51.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button51.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button51.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.Location = New System.Drawing.Point(950, 20)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(30, 26)
        Me.Button51.TabIndex = 657
        Me.Button51.UseVisualStyleBackColor = False
        Me.Button51.Visible = False
        '
        'lblHeadingBusiness
        '
        Me.lblHeadingBusiness.AutoSize = True
        Me.lblHeadingBusiness.BackColor = System.Drawing.Color.Transparent
        Me.lblHeadingBusiness.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadingBusiness.ForeColor = System.Drawing.Color.White
        Me.lblHeadingBusiness.Location = New System.Drawing.Point(32, 12)
        Me.lblHeadingBusiness.Name = "lblHeadingBusiness"
        Me.lblHeadingBusiness.Size = New System.Drawing.Size(206, 32)
        Me.lblHeadingBusiness.TabIndex = 664
        Me.lblHeadingBusiness.Text = "Business Type"
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.Transparent
        Me.Button52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button52.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button52.FlatAppearance.BorderSize = 0
        Me.Button52.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button52.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button52.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Location = New System.Drawing.Point(776, 20)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(30, 26)
        Me.Button52.TabIndex = 658
        Me.Button52.UseVisualStyleBackColor = False
        Me.Button52.Visible = False
        '
        'tpBrand
        '
        Me.tpBrand.BackColor = System.Drawing.Color.White
        Me.tpBrand.Controls.Add(Me.lblCommentBrand)
        Me.tpBrand.Controls.Add(Me.ufteBrand)
        Me.tpBrand.Controls.Add(Me.lblBrand)
        Me.tpBrand.Controls.Add(Me.txtBrand)
        Me.tpBrand.Controls.Add(Me.ugbBrand)
        Me.tpBrand.Location = New System.Drawing.Point(4, 22)
        Me.tpBrand.Name = "tpBrand"
        Me.tpBrand.Padding = New System.Windows.Forms.Padding(3)
        Me.tpBrand.Size = New System.Drawing.Size(887, 475)
        Me.tpBrand.TabIndex = 9
        Me.tpBrand.Text = "Brand"
        Me.tpBrand.UseVisualStyleBackColor = True
        '
        'lblCommentBrand
        '
        Me.lblCommentBrand.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCommentBrand.AutoSize = True
        Me.lblCommentBrand.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommentBrand.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCommentBrand.Location = New System.Drawing.Point(243, 459)
        Me.lblCommentBrand.Name = "lblCommentBrand"
        Me.lblCommentBrand.Size = New System.Drawing.Size(193, 13)
        Me.lblCommentBrand.TabIndex = 694
        Me.lblCommentBrand.Text = "* Enter each Brand in a new line"
        '
        'ufteBrand
        '
        Me.ufteBrand.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance37.BorderColor = System.Drawing.Color.LightGray
        Appearance37.FontData.BoldAsString = "False"
        Appearance37.FontData.ItalicAsString = "False"
        Appearance37.FontData.Name = "Tahoma"
        Appearance37.FontData.SizeInPoints = 8.25!
        Appearance37.FontData.StrikeoutAsString = "False"
        Appearance37.FontData.UnderlineAsString = "False"
        Me.ufteBrand.Appearance = Appearance37
        Me.ufteBrand.Location = New System.Drawing.Point(481, 91)
        Me.ufteBrand.Name = "ufteBrand"
        Me.ufteBrand.ReadOnly = True
        Me.ufteBrand.Size = New System.Drawing.Size(385, 364)
        Me.ufteBrand.TabIndex = 693
        Me.ufteBrand.Value = resources.GetString("ufteBrand.Value")
        '
        'lblBrand
        '
        Me.lblBrand.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblBrand.AutoSize = True
        Me.lblBrand.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBrand.Location = New System.Drawing.Point(37, 69)
        Me.lblBrand.Name = "lblBrand"
        Me.lblBrand.Size = New System.Drawing.Size(196, 18)
        Me.lblBrand.TabIndex = 692
        Me.lblBrand.Text = "Please Enter Brand Name"
        '
        'txtBrand
        '
        Me.txtBrand.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtBrand.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBrand.ForeColor = System.Drawing.Color.Black
        Me.txtBrand.Location = New System.Drawing.Point(38, 91)
        Me.txtBrand.Multiline = True
        Me.txtBrand.Name = "txtBrand"
        Me.txtBrand.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBrand.Size = New System.Drawing.Size(422, 364)
        Me.txtBrand.TabIndex = 691
        '
        'ugbBrand
        '
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbBrand.Appearance = Appearance35
        Me.ugbBrand.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbBrand.Controls.Add(Me.picBrand)
        Me.ugbBrand.Controls.Add(Me.Label62)
        Me.ugbBrand.Controls.Add(Me.Button49)
        Me.ugbBrand.Controls.Add(Me.lblHeadingBrand)
        Me.ugbBrand.Controls.Add(Me.Button50)
        Me.ugbBrand.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbBrand.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbBrand.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbBrand.Location = New System.Drawing.Point(3, 3)
        Me.ugbBrand.Name = "ugbBrand"
        Me.ugbBrand.Size = New System.Drawing.Size(881, 58)
        Me.ugbBrand.TabIndex = 690
        '
        'picBrand
        '
        Me.picBrand.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picBrand.BackColor = System.Drawing.Color.Transparent
        Me.picBrand.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picBrand.Location = New System.Drawing.Point(823, 10)
        Me.picBrand.Name = "picBrand"
        Me.picBrand.Size = New System.Drawing.Size(40, 40)
        Me.picBrand.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBrand.TabIndex = 675
        Me.picBrand.TabStop = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label62.Location = New System.Drawing.Point(811, 25)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(0, 18)
        Me.Label62.TabIndex = 663
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.Transparent
        Me.Button49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button49.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button49.FlatAppearance.BorderSize = 0
        Me.Button49.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button49.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button49.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.Location = New System.Drawing.Point(950, 20)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(30, 26)
        Me.Button49.TabIndex = 657
        Me.Button49.UseVisualStyleBackColor = False
        Me.Button49.Visible = False
        '
        'lblHeadingBrand
        '
        Me.lblHeadingBrand.AutoSize = True
        Me.lblHeadingBrand.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeadingBrand.ForeColor = System.Drawing.Color.White
        Me.lblHeadingBrand.Location = New System.Drawing.Point(27, 11)
        Me.lblHeadingBrand.Name = "lblHeadingBrand"
        Me.lblHeadingBrand.Size = New System.Drawing.Size(96, 32)
        Me.lblHeadingBrand.TabIndex = 664
        Me.lblHeadingBrand.Text = "Brand"
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.Transparent
        Me.Button50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button50.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button50.FlatAppearance.BorderSize = 0
        Me.Button50.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button50.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button50.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Location = New System.Drawing.Point(776, 20)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(30, 26)
        Me.Button50.TabIndex = 658
        Me.Button50.UseVisualStyleBackColor = False
        Me.Button50.Visible = False
        '
        'tpReportTitle
        '
        Me.tpReportTitle.BackColor = System.Drawing.Color.White
        Me.tpReportTitle.Controls.Add(Me.UltraFormattedTextEditor9)
        Me.tpReportTitle.Controls.Add(Me.ugbReportTitle)
        Me.tpReportTitle.Controls.Add(Me.lblTaxNo)
        Me.tpReportTitle.Controls.Add(Me.lblContact)
        Me.tpReportTitle.Controls.Add(Me.lblAddress)
        Me.tpReportTitle.Controls.Add(Me.lblName)
        Me.tpReportTitle.Controls.Add(Me.txtTaxNo)
        Me.tpReportTitle.Controls.Add(Me.txtContact)
        Me.tpReportTitle.Controls.Add(Me.txtAddress)
        Me.tpReportTitle.Controls.Add(Me.txtName)
        Me.tpReportTitle.Location = New System.Drawing.Point(4, 22)
        Me.tpReportTitle.Name = "tpReportTitle"
        Me.tpReportTitle.Padding = New System.Windows.Forms.Padding(3)
        Me.tpReportTitle.Size = New System.Drawing.Size(887, 475)
        Me.tpReportTitle.TabIndex = 11
        Me.tpReportTitle.Text = "Report Title"
        Me.tpReportTitle.UseVisualStyleBackColor = True
        '
        'UltraFormattedTextEditor9
        '
        Me.UltraFormattedTextEditor9.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance29.BorderColor = System.Drawing.Color.Gainsboro
        Appearance29.FontData.BoldAsString = "False"
        Appearance29.FontData.ItalicAsString = "False"
        Appearance29.FontData.Name = "Tahoma"
        Appearance29.FontData.SizeInPoints = 8.25!
        Appearance29.FontData.StrikeoutAsString = "False"
        Appearance29.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor9.Appearance = Appearance29
        Me.UltraFormattedTextEditor9.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor9.Name = "UltraFormattedTextEditor9"
        Me.UltraFormattedTextEditor9.ReadOnly = True
        Me.UltraFormattedTextEditor9.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor9.TabIndex = 698
        Me.UltraFormattedTextEditor9.Value = resources.GetString("UltraFormattedTextEditor9.Value")
        '
        'ugbReportTitle
        '
        Appearance34.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbReportTitle.Appearance = Appearance34
        Me.ugbReportTitle.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbReportTitle.Controls.Add(Me.PictureBox11)
        Me.ugbReportTitle.Controls.Add(Me.Label64)
        Me.ugbReportTitle.Controls.Add(Me.Label65)
        Me.ugbReportTitle.Controls.Add(Me.Button53)
        Me.ugbReportTitle.Controls.Add(Me.lblReportTitle)
        Me.ugbReportTitle.Controls.Add(Me.Button54)
        Me.ugbReportTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbReportTitle.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbReportTitle.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbReportTitle.Location = New System.Drawing.Point(3, 3)
        Me.ugbReportTitle.Name = "ugbReportTitle"
        Me.ugbReportTitle.Size = New System.Drawing.Size(881, 58)
        Me.ugbReportTitle.TabIndex = 681
        '
        'PictureBox11
        '
        Me.PictureBox11.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox11.Image = My.Resources.Resources.ReportTitle_2019
        Me.PictureBox11.Location = New System.Drawing.Point(817, 8)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 676
        Me.PictureBox11.TabStop = False
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label64.Location = New System.Drawing.Point(281, 11)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(0, 32)
        Me.Label64.TabIndex = 669
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label65.Location = New System.Drawing.Point(811, 25)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(0, 18)
        Me.Label65.TabIndex = 663
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.Transparent
        Me.Button53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button53.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button53.FlatAppearance.BorderSize = 0
        Me.Button53.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button53.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button53.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.Location = New System.Drawing.Point(950, 20)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(30, 26)
        Me.Button53.TabIndex = 657
        Me.Button53.UseVisualStyleBackColor = False
        Me.Button53.Visible = False
        '
        'lblReportTitle
        '
        Me.lblReportTitle.AutoSize = True
        Me.lblReportTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblReportTitle.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.White
        Me.lblReportTitle.Location = New System.Drawing.Point(32, 12)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.Size(173, 32)
        Me.lblReportTitle.TabIndex = 664
        Me.lblReportTitle.Text = "Report Title"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Transparent
        Me.Button54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button54.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button54.FlatAppearance.BorderSize = 0
        Me.Button54.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button54.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button54.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.Location = New System.Drawing.Point(776, 20)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(30, 26)
        Me.Button54.TabIndex = 658
        Me.Button54.UseVisualStyleBackColor = False
        Me.Button54.Visible = False
        '
        'lblTaxNo
        '
        Me.lblTaxNo.AutoSize = True
        Me.lblTaxNo.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblTaxNo.Location = New System.Drawing.Point(42, 211)
        Me.lblTaxNo.Name = "lblTaxNo"
        Me.lblTaxNo.Size = New System.Drawing.Size(59, 18)
        Me.lblTaxNo.TabIndex = 24
        Me.lblTaxNo.Text = "Tax No"
        '
        'lblContact
        '
        Me.lblContact.AutoSize = True
        Me.lblContact.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblContact.Location = New System.Drawing.Point(42, 181)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(67, 18)
        Me.lblContact.TabIndex = 23
        Me.lblContact.Text = "Contact"
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblAddress.Location = New System.Drawing.Point(42, 151)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(67, 18)
        Me.lblAddress.TabIndex = 22
        Me.lblAddress.Text = "Address"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblName.Location = New System.Drawing.Point(42, 121)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(52, 18)
        Me.lblName.TabIndex = 21
        Me.lblName.Text = "Name"
        '
        'txtTaxNo
        '
        Me.txtTaxNo.BackColor = System.Drawing.Color.White
        Me.txtTaxNo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxNo.ForeColor = System.Drawing.Color.Black
        Me.txtTaxNo.Location = New System.Drawing.Point(120, 208)
        Me.txtTaxNo.MaxLength = 255
        Me.txtTaxNo.Name = "txtTaxNo"
        Me.txtTaxNo.Size = New System.Drawing.Size(319, 23)
        Me.txtTaxNo.TabIndex = 4
        Me.txtTaxNo.Text = "Tax Number"
        '
        'txtContact
        '
        Me.txtContact.BackColor = System.Drawing.Color.White
        Me.txtContact.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact.ForeColor = System.Drawing.Color.Black
        Me.txtContact.Location = New System.Drawing.Point(120, 178)
        Me.txtContact.MaxLength = 255
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(319, 23)
        Me.txtContact.TabIndex = 3
        Me.txtContact.Text = "Telephone & Email"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.White
        Me.txtAddress.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.ForeColor = System.Drawing.Color.Black
        Me.txtAddress.Location = New System.Drawing.Point(120, 148)
        Me.txtAddress.MaxLength = 255
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(319, 23)
        Me.txtAddress.TabIndex = 2
        Me.txtAddress.Text = "Address"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(120, 118)
        Me.txtName.MaxLength = 255
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(319, 23)
        Me.txtName.TabIndex = 1
        Me.txtName.Text = "Company Name"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.BackgroundImage = My.Resources.Resources.wizard_main_2018_a
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Button11)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(887, 475)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Introduction"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(253, 400)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(389, 16)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "We strongly recommend you to follow each step carefully"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(208, 376)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(482, 16)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "This wizard will help you create basic master data for your organization"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.UltraFormattedTextEditor1)
        Me.TabPage2.Controls.Add(Me.TextBox1)
        Me.TabPage2.Controls.Add(Me.TextBox2)
        Me.TabPage2.Controls.Add(Me.TextBox3)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.UltraGroupBox1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(887, 475)
        Me.TabPage2.TabIndex = 8
        Me.TabPage2.Text = "Login Details"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'UltraFormattedTextEditor1
        '
        Me.UltraFormattedTextEditor1.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance32.BorderColor = System.Drawing.Color.Gainsboro
        Appearance32.FontData.BoldAsString = "False"
        Appearance32.FontData.ItalicAsString = "False"
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.FontData.SizeInPoints = 8.25!
        Appearance32.FontData.StrikeoutAsString = "False"
        Appearance32.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor1.Appearance = Appearance32
        Me.UltraFormattedTextEditor1.Location = New System.Drawing.Point(481, 92)
        Me.UltraFormattedTextEditor1.Name = "UltraFormattedTextEditor1"
        Me.UltraFormattedTextEditor1.ReadOnly = True
        Me.UltraFormattedTextEditor1.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor1.TabIndex = 697
        Me.UltraFormattedTextEditor1.Value = resources.GetString("UltraFormattedTextEditor1.Value")
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox1.BackColor = System.Drawing.Color.White
        Me.TextBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.Black
        Me.TextBox1.Location = New System.Drawing.Point(211, 285)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(213, 23)
        Me.TextBox1.TabIndex = 692
        Me.TextBox1.UseSystemPasswordChar = True
        '
        'TextBox2
        '
        Me.TextBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox2.BackColor = System.Drawing.Color.White
        Me.TextBox2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.Color.Black
        Me.TextBox2.Location = New System.Drawing.Point(211, 248)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(213, 23)
        Me.TextBox2.TabIndex = 691
        Me.TextBox2.UseSystemPasswordChar = True
        '
        'TextBox3
        '
        Me.TextBox3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox3.BackColor = System.Drawing.Color.White
        Me.TextBox3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.Color.Black
        Me.TextBox3.Location = New System.Drawing.Point(211, 212)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(213, 23)
        Me.TextBox3.TabIndex = 690
        Me.TextBox3.Text = "Admin"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(52, 290)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 18)
        Me.Label14.TabIndex = 696
        Me.Label14.Text = "ReEnter Password"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(52, 249)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 18)
        Me.Label15.TabIndex = 695
        Me.Label15.Text = "Password"
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(52, 212)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(96, 18)
        Me.Label16.TabIndex = 694
        Me.Label16.Text = "Login Name"
        '
        'UltraGroupBox1
        '
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox1.Appearance = Appearance36
        Me.UltraGroupBox1.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox1.Controls.Add(Me.PictureBox1)
        Me.UltraGroupBox1.Controls.Add(Me.Label17)
        Me.UltraGroupBox1.Controls.Add(Me.Label19)
        Me.UltraGroupBox1.Controls.Add(Me.Button13)
        Me.UltraGroupBox1.Controls.Add(Me.Label20)
        Me.UltraGroupBox1.Controls.Add(Me.Button14)
        Me.UltraGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox1.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox1.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox1.TabIndex = 693
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox1.Image = My.Resources.Resources.w2020_Admin
        Me.PictureBox1.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 674
        Me.PictureBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label17.Location = New System.Drawing.Point(281, 11)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(0, 32)
        Me.Label17.TabIndex = 669
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label19.Location = New System.Drawing.Point(811, 25)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(0, 18)
        Me.Label19.TabIndex = 663
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(950, 20)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 26)
        Me.Button13.TabIndex = 657
        Me.Button13.UseVisualStyleBackColor = False
        Me.Button13.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(32, 12)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(293, 32)
        Me.Label20.TabIndex = 664
        Me.Label20.Text = "Admin's login details"
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(776, 20)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(30, 26)
        Me.Button14.TabIndex = 658
        Me.Button14.UseVisualStyleBackColor = False
        Me.Button14.Visible = False
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.UltraGroupBox2)
        Me.TabPage3.Controls.Add(Me.Button17)
        Me.TabPage3.Controls.Add(Me.Button20)
        Me.TabPage3.Controls.Add(Me.Button21)
        Me.TabPage3.Controls.Add(Me.UltraFormattedTextEditor2)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.TextBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(887, 475)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "Employee"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label21.Location = New System.Drawing.Point(243, 453)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(215, 13)
        Me.Label21.TabIndex = 673
        Me.Label21.Text = "* Enter each employee in a new line"
        '
        'UltraGroupBox2
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance30
        Me.UltraGroupBox2.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox2.Controls.Add(Me.PictureBox2)
        Me.UltraGroupBox2.Controls.Add(Me.Label22)
        Me.UltraGroupBox2.Controls.Add(Me.Label23)
        Me.UltraGroupBox2.Controls.Add(Me.Label24)
        Me.UltraGroupBox2.Controls.Add(Me.Button15)
        Me.UltraGroupBox2.Controls.Add(Me.Label25)
        Me.UltraGroupBox2.Controls.Add(Me.Button16)
        Me.UltraGroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox2.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox2.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox2.TabIndex = 672
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = My.Resources.Resources.Employee_2018
        Me.PictureBox2.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 674
        Me.PictureBox2.TabStop = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Verdana", 15.75!)
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(170, 16)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 25)
        Me.Label22.TabIndex = 670
        Me.Label22.Text = "(users)"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label23.Location = New System.Drawing.Point(281, 11)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(0, 32)
        Me.Label23.TabIndex = 669
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label24.Location = New System.Drawing.Point(811, 25)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(0, 18)
        Me.Label24.TabIndex = 663
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Location = New System.Drawing.Point(950, 20)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(30, 26)
        Me.Button15.TabIndex = 657
        Me.Button15.UseVisualStyleBackColor = False
        Me.Button15.Visible = False
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(32, 12)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(146, 32)
        Me.Label25.TabIndex = 664
        Me.Label25.Text = "Employee"
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Location = New System.Drawing.Point(776, 20)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(30, 26)
        Me.Button16.TabIndex = 658
        Me.Button16.UseVisualStyleBackColor = False
        Me.Button16.Visible = False
        '
        'UltraFormattedTextEditor2
        '
        Me.UltraFormattedTextEditor2.Anchor = System.Windows.Forms.AnchorStyles.None

    End Sub

End Class
