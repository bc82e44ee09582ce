Partial Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "Member Variables"
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnFinish = New System.Windows.Forms.Button
        Me.ttWizard = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnSkipMain = New System.Windows.Forms.Button
        Me.btnPreviousMain = New System.Windows.Forms.Button
        Me.btnNextMain = New System.Windows.Forms.Button
        Me.btnExit = New System.Windows.Forms.Button
        Me.btnSkip = New System.Windows.Forms.Button
        Me.btnPrevStatus = New System.Windows.Forms.Button
        Me.btnSkipStatus = New System.Windows.Forms.Button
        Me.btnPrevFT = New System.Windows.Forms.Button
        Me.btnNxtFinish = New System.Windows.Forms.Button
        Me.btnSkipFT = New System.Windows.Forms.Button
        Me.btnPrevRegion = New System.Windows.Forms.Button
        Me.btnNxtStatus = New System.Windows.Forms.Button
        Me.btnSkipRegion = New System.Windows.Forms.Button
        Me.btnPrevProduct = New System.Windows.Forms.Button
        Me.btnNxtFollwup = New System.Windows.Forms.Button
        Me.btnSkipProduct = New System.Windows.Forms.Button
        Me.btnPrevTeam = New System.Windows.Forms.Button
        Me.btnNxtRegion = New System.Windows.Forms.Button
        Me.btnSkipTeam = New System.Windows.Forms.Button
        Me.btnPrevEmp = New System.Windows.Forms.Button
        Me.btnNxtProduct = New System.Windows.Forms.Button
        Me.btnSkipEmp = New System.Windows.Forms.Button
        Me.btnIntro = New System.Windows.Forms.Button
        Me.btnNextTeam = New System.Windows.Forms.Button
        Me.btnNxtEmployee = New System.Windows.Forms.Button
        Me.btnIntroClose = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.Button12 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button20 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.Button24 = New System.Windows.Forms.Button
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button26 = New System.Windows.Forms.Button
        Me.Button29 = New System.Windows.Forms.Button
        Me.Button30 = New System.Windows.Forms.Button
        Me.Button31 = New System.Windows.Forms.Button
        Me.Button34 = New System.Windows.Forms.Button
        Me.Button35 = New System.Windows.Forms.Button
        Me.Button36 = New System.Windows.Forms.Button
        Me.Button39 = New System.Windows.Forms.Button
        Me.Button40 = New System.Windows.Forms.Button
        Me.Button41 = New System.Windows.Forms.Button
        Me.Button44 = New System.Windows.Forms.Button
        Me.Button45 = New System.Windows.Forms.Button
        Me.Button46 = New System.Windows.Forms.Button
        Me.Button47 = New System.Windows.Forms.Button
        Me.Button48 = New System.Windows.Forms.Button
        Me.cboBusiness = New System.Windows.Forms.ComboBox
        Me.pnlWizard = New System.Windows.Forms.Panel
        Me.tpFinish = New System.Windows.Forms.TabPage
        Me.lblThankyou2 = New System.Windows.Forms.Label
        Me.lblThankYou = New System.Windows.Forms.Label
        Me.tpStatus = New System.Windows.Forms.TabPage
        Me.picStatusCancel = New System.Windows.Forms.PictureBox
        Me.picStatusLost = New System.Windows.Forms.PictureBox
        Me.picStatusWon = New System.Windows.Forms.PictureBox
        Me.ugbStsDet = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbStatus = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblStReason = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Button9 = New System.Windows.Forms.Button
        Me.lblSt = New System.Windows.Forms.Label
        Me.Button10 = New System.Windows.Forms.Button
        Me.ufteStatus = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.txtCancel = New System.Windows.Forms.TextBox
        Me.txtLost = New System.Windows.Forms.TextBox
        Me.txtBooked = New System.Windows.Forms.TextBox
        Me.lblCancel = New System.Windows.Forms.Label
        Me.lblLost = New System.Windows.Forms.Label
        Me.lblBooked = New System.Windows.Forms.Label
        Me.tpFollowup = New System.Windows.Forms.TabPage
        Me.lblFUComment = New System.Windows.Forms.Label
        Me.ugbFollowup = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbFollowup = New System.Windows.Forms.PictureBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.lblFTDet = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Button7 = New System.Windows.Forms.Button
        Me.lblFollowupType = New System.Windows.Forms.Label
        Me.Button8 = New System.Windows.Forms.Button
        Me.ufteFT = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblFollouwpType = New System.Windows.Forms.Label
        Me.txtFollowupType = New System.Windows.Forms.TextBox
        Me.tpRegion = New System.Windows.Forms.TabPage
        Me.lblRComment = New System.Windows.Forms.Label
        Me.ugbRegion = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbRegion = New System.Windows.Forms.PictureBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblRegDet = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.lblReg = New System.Windows.Forms.Label
        Me.Button6 = New System.Windows.Forms.Button
        Me.ufteRegion = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblRegion = New System.Windows.Forms.Label
        Me.txtRegion = New System.Windows.Forms.TextBox
        Me.tpProduct = New System.Windows.Forms.TabPage
        Me.lblPComment = New System.Windows.Forms.Label
        Me.ugbProduct = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbProduct = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDetPro = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Button3 = New System.Windows.Forms.Button
        Me.lblProductH = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.ufteProduct = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblProduct = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.tpTeam = New System.Windows.Forms.TabPage
        Me.rbTeam = New System.Windows.Forms.RadioButton
        Me.rbNoteam = New System.Windows.Forms.RadioButton
        Me.ugbTeam = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbTeam = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDetailsT = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Button1 = New System.Windows.Forms.Button
        Me.lblTeamH = New System.Windows.Forms.Label
        Me.Button2 = New System.Windows.Forms.Button
        Me.ufteTeam = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblOwner = New System.Windows.Forms.Label
        Me.lblTeam = New System.Windows.Forms.Label
        Me.cboTM = New System.Windows.Forms.ComboBox
        Me.txtTeam = New System.Windows.Forms.TextBox
        Me.tpEmployee = New System.Windows.Forms.TabPage
        Me.lblEcomment = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbEmp = New System.Windows.Forms.PictureBox
        Me.lblDet = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblEmo = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.ufteEmp = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblEmployee = New System.Windows.Forms.Label
        Me.txtEmployee = New System.Windows.Forms.TextBox
        Me.tpLoginDetails = New System.Windows.Forms.TabPage
        Me.ufteLoginDetails = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.txtReEnterPassword = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtLoginName = New System.Windows.Forms.TextBox
        Me.lblReEnterPassword = New System.Windows.Forms.Label
        Me.lblLoginPassword = New System.Windows.Forms.Label
        Me.lblLoginName = New System.Windows.Forms.Label
        Me.ugbLoginDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbLoginDetails = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.lblLoginDetails = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.tpIntro = New System.Windows.Forms.TabPage
        Me.lblIntro2 = New System.Windows.Forms.Label
        Me.lblIntro = New System.Windows.Forms.Label
        Me.tcWizard = New System.Windows.Forms.TabControl
        Me.tpBusinessType = New System.Windows.Forms.TabPage
        Me.pbBusiness = New System.Windows.Forms.PictureBox
        Me.UltraFormattedTextEditor8 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblTitleBusiness = New System.Windows.Forms.Label
        Me.ugbBusinessType = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.Button51 = New System.Windows.Forms.Button
        Me.lblHeadingBusiness = New System.Windows.Forms.Label
        Me.Button52 = New System.Windows.Forms.Button
        Me.tpBrand = New System.Windows.Forms.TabPage
        Me.lblCommentBrand = New System.Windows.Forms.Label
        Me.ufteBrand = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.lblBrand = New System.Windows.Forms.Label
        Me.txtBrand = New System.Windows.Forms.TextBox
        Me.ugbBrand = New Infragistics.Win.Misc.UltraGroupBox
        Me.picBrand = New System.Windows.Forms.PictureBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Button49 = New System.Windows.Forms.Button
        Me.lblHeadingBrand = New System.Windows.Forms.Label
        Me.Button50 = New System.Windows.Forms.Button
        Me.tpReportTitle = New System.Windows.Forms.TabPage
        Me.UltraFormattedTextEditor9 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbReportTitle = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Button53 = New System.Windows.Forms.Button
        Me.lblReportTitle = New System.Windows.Forms.Label
        Me.Button54 = New System.Windows.Forms.Button
        Me.lblTaxNo = New System.Windows.Forms.Label
        Me.lblContact = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.txtTaxNo = New System.Windows.Forms.TextBox
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.UltraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Button14 = New System.Windows.Forms.Button
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.Label21 = New System.Windows.Forms.Label
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Button15 = New System.Windows.Forms.Button
        Me.Label25 = New System.Windows.Forms.Label
        Me.Button16 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor2 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Label26 = New System.Windows.Forms.Label
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Button22 = New System.Windows.Forms.Button
        Me.Label31 = New System.Windows.Forms.Label
        Me.Button23 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor3 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.Label34 = New System.Windows.Forms.Label
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Button27 = New System.Windows.Forms.Button
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button28 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor4 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Label39 = New System.Windows.Forms.Label
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Button32 = New System.Windows.Forms.Button
        Me.Label44 = New System.Windows.Forms.Label
        Me.Button33 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor5 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Label45 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Button37 = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.Button38 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor6 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Label51 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox10 = New System.Windows.Forms.PictureBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Button42 = New System.Windows.Forms.Button
        Me.Label55 = New System.Windows.Forms.Label
        Me.Button43 = New System.Windows.Forms.Button
        Me.UltraFormattedTextEditor7 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.epWizard = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.pnlWizard.SuspendLayout()
        Me.tpFinish.SuspendLayout()
        Me.tpStatus.SuspendLayout()
        CType(Me.picStatusCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStatusLost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStatusWon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbStsDet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbStsDet.SuspendLayout()
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpFollowup.SuspendLayout()
        CType(Me.ugbFollowup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbFollowup.SuspendLayout()
        CType(Me.pbFollowup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpRegion.SuspendLayout()
        CType(Me.ugbRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbRegion.SuspendLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProduct.SuspendLayout()
        CType(Me.ugbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbProduct.SuspendLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTeam.SuspendLayout()
        CType(Me.ugbTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbTeam.SuspendLayout()
        CType(Me.pbTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEmployee.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpLoginDetails.SuspendLayout()
        CType(Me.ugbLoginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbLoginDetails.SuspendLayout()
        CType(Me.pbLoginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpIntro.SuspendLayout()
        Me.tcWizard.SuspendLayout()
        Me.tpBusinessType.SuspendLayout()
        CType(Me.pbBusiness, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbBusinessType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBusinessType.SuspendLayout()
        Me.tpBrand.SuspendLayout()
        CType(Me.ugbBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBrand.SuspendLayout()
        CType(Me.picBrand, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpReportTitle.SuspendLayout()
        CType(Me.ugbReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbReportTitle.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage8.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        CType(Me.epWizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnFinish.FlatAppearance.BorderSize = 0
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinish.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnFinish.ForeColor = System.Drawing.Color.White
        Me.btnFinish.Image = My.Resources.Resources.Finish_2018
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinish.Location = New System.Drawing.Point(758, 23)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(110, 41)
        Me.btnFinish.TabIndex = 681
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnFinish, "Finish")
        Me.btnFinish.UseVisualStyleBackColor = False
        Me.btnFinish.Visible = False
        '
        'btnSkipMain
        '
        Me.btnSkipMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSkipMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnSkipMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSkipMain.FlatAppearance.BorderSize = 0
        Me.btnSkipMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipMain.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnSkipMain.ForeColor = System.Drawing.Color.White
        Me.btnSkipMain.Image = My.Resources.Resources.Skip_2018
        Me.btnSkipMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSkipMain.Location = New System.Drawing.Point(82, 23)
        Me.btnSkipMain.Name = "btnSkipMain"
        Me.btnSkipMain.Size = New System.Drawing.Size(84, 40)
        Me.btnSkipMain.TabIndex = 0
        Me.btnSkipMain.Text = "Skip"
        Me.btnSkipMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipMain, "Skip Wizard")
        Me.btnSkipMain.UseVisualStyleBackColor = False
        '
        'btnPreviousMain
        '
        Me.btnPreviousMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPreviousMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreviousMain.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPreviousMain.FlatAppearance.BorderSize = 0
        Me.btnPreviousMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviousMain.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreviousMain.ForeColor = System.Drawing.Color.White
        Me.btnPreviousMain.Image = My.Resources.Resources.Previous_2018
        Me.btnPreviousMain.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreviousMain.Location = New System.Drawing.Point(614, 23)
        Me.btnPreviousMain.Name = "btnPreviousMain"
        Me.btnPreviousMain.Size = New System.Drawing.Size(120, 41)
        Me.btnPreviousMain.TabIndex = 1
        Me.btnPreviousMain.Text = "Previous"
        Me.btnPreviousMain.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreviousMain, "Previous")
        Me.btnPreviousMain.UseVisualStyleBackColor = False
        '
        'btnNextMain
        '
        Me.btnNextMain.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNextMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnNextMain.FlatAppearance.BorderSize = 0
        Me.btnNextMain.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextMain.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNextMain.ForeColor = System.Drawing.Color.White
        Me.btnNextMain.Image = My.Resources.Resources.Next_2018
        Me.btnNextMain.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextMain.Location = New System.Drawing.Point(763, 23)
        Me.btnNextMain.Name = "btnNextMain"
        Me.btnNextMain.Size = New System.Drawing.Size(80, 41)
        Me.btnNextMain.TabIndex = 2
        Me.btnNextMain.Text = "Next"
        Me.btnNextMain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextMain, "Next")
        Me.btnNextMain.UseVisualStyleBackColor = False
        '
        'btnExit
        '
        Me.btnExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExit.BackColor = System.Drawing.Color.Transparent
        Me.btnExit.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnExit.FlatAppearance.BorderSize = 0
        Me.btnExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExit.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnExit.ForeColor = System.Drawing.Color.White
        Me.btnExit.Location = New System.Drawing.Point(898, 2)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(25, 25)
        Me.btnExit.TabIndex = 2
        Me.btnExit.Text = "r"
        Me.ttWizard.SetToolTip(Me.btnExit, "Close")
        Me.btnExit.UseVisualStyleBackColor = False
        '
        'btnSkip
        '
        Me.btnSkip.BackColor = System.Drawing.Color.Transparent
        Me.btnSkip.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkip.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkip.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkip.FlatAppearance.BorderSize = 0
        Me.btnSkip.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkip.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkip.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkip.Name = "btnSkip"
        Me.btnSkip.Size = New System.Drawing.Size(102, 30)
        Me.btnSkip.TabIndex = 680
        Me.btnSkip.Text = "Skip"
        Me.btnSkip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkip, "Skip Wizard")
        Me.btnSkip.UseVisualStyleBackColor = False
        '
        'btnPrevStatus
        '
        Me.btnPrevStatus.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevStatus.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevStatus.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevStatus.FlatAppearance.BorderSize = 0
        Me.btnPrevStatus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevStatus.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevStatus.Name = "btnPrevStatus"
        Me.btnPrevStatus.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevStatus.TabIndex = 682
        Me.btnPrevStatus.Text = "Previous"
        Me.btnPrevStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevStatus, "Previous")
        Me.btnPrevStatus.UseVisualStyleBackColor = False
        '
        'btnSkipStatus
        '
        Me.btnSkipStatus.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipStatus.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipStatus.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipStatus.FlatAppearance.BorderSize = 0
        Me.btnSkipStatus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipStatus.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipStatus.Name = "btnSkipStatus"
        Me.btnSkipStatus.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipStatus.TabIndex = 677
        Me.btnSkipStatus.Text = "Skip"
        Me.btnSkipStatus.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipStatus, "Skip Wizard")
        Me.btnSkipStatus.UseVisualStyleBackColor = False
        '
        'btnPrevFT
        '
        Me.btnPrevFT.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevFT.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevFT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevFT.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevFT.FlatAppearance.BorderSize = 0
        Me.btnPrevFT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevFT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevFT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevFT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevFT.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevFT.Name = "btnPrevFT"
        Me.btnPrevFT.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevFT.TabIndex = 678
        Me.btnPrevFT.Text = "Previous"
        Me.btnPrevFT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevFT, "Previous")
        Me.btnPrevFT.UseVisualStyleBackColor = False
        '
        'btnNxtFinish
        '
        Me.btnNxtFinish.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtFinish.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtFinish.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtFinish.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtFinish.FlatAppearance.BorderSize = 0
        Me.btnNxtFinish.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtFinish.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtFinish.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtFinish.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtFinish.Name = "btnNxtFinish"
        Me.btnNxtFinish.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtFinish.TabIndex = 679
        Me.btnNxtFinish.Text = "Next"
        Me.btnNxtFinish.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtFinish, "Next")
        Me.btnNxtFinish.UseVisualStyleBackColor = False
        '
        'btnSkipFT
        '
        Me.btnSkipFT.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipFT.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipFT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipFT.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipFT.FlatAppearance.BorderSize = 0
        Me.btnSkipFT.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipFT.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipFT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipFT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipFT.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipFT.Name = "btnSkipFT"
        Me.btnSkipFT.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipFT.TabIndex = 677
        Me.btnSkipFT.Text = "Skip"
        Me.btnSkipFT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipFT, "Skip Wizard")
        Me.btnSkipFT.UseVisualStyleBackColor = False
        '
        'btnPrevRegion
        '
        Me.btnPrevRegion.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevRegion.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevRegion.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevRegion.FlatAppearance.BorderSize = 0
        Me.btnPrevRegion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevRegion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevRegion.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevRegion.Name = "btnPrevRegion"
        Me.btnPrevRegion.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevRegion.TabIndex = 678
        Me.btnPrevRegion.Text = "Previous"
        Me.btnPrevRegion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevRegion, "Previous")
        Me.btnPrevRegion.UseVisualStyleBackColor = False
        '
        'btnNxtStatus
        '
        Me.btnNxtStatus.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtStatus.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtStatus.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtStatus.FlatAppearance.BorderSize = 0
        Me.btnNxtStatus.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtStatus.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtStatus.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtStatus.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtStatus.Name = "btnNxtStatus"
        Me.btnNxtStatus.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtStatus.TabIndex = 679
        Me.btnNxtStatus.Text = "Next"
        Me.btnNxtStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtStatus, "Next")
        Me.btnNxtStatus.UseVisualStyleBackColor = False
        '
        'btnSkipRegion
        '
        Me.btnSkipRegion.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipRegion.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipRegion.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipRegion.FlatAppearance.BorderSize = 0
        Me.btnSkipRegion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipRegion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipRegion.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipRegion.Name = "btnSkipRegion"
        Me.btnSkipRegion.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipRegion.TabIndex = 674
        Me.btnSkipRegion.Text = "Skip"
        Me.btnSkipRegion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipRegion, "Skip Wizard")
        Me.btnSkipRegion.UseVisualStyleBackColor = False
        '
        'btnPrevProduct
        '
        Me.btnPrevProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevProduct.FlatAppearance.BorderSize = 0
        Me.btnPrevProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevProduct.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevProduct.Name = "btnPrevProduct"
        Me.btnPrevProduct.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevProduct.TabIndex = 675
        Me.btnPrevProduct.Text = "Previous"
        Me.btnPrevProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevProduct, "Previous")
        Me.btnPrevProduct.UseVisualStyleBackColor = False
        '
        'btnNxtFollwup
        '
        Me.btnNxtFollwup.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtFollwup.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtFollwup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtFollwup.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtFollwup.FlatAppearance.BorderSize = 0
        Me.btnNxtFollwup.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtFollwup.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtFollwup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtFollwup.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtFollwup.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtFollwup.Name = "btnNxtFollwup"
        Me.btnNxtFollwup.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtFollwup.TabIndex = 676
        Me.btnNxtFollwup.Text = "Next"
        Me.btnNxtFollwup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtFollwup, "Next")
        Me.btnNxtFollwup.UseVisualStyleBackColor = False
        '
        'btnSkipProduct
        '
        Me.btnSkipProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipProduct.FlatAppearance.BorderSize = 0
        Me.btnSkipProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipProduct.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipProduct.Name = "btnSkipProduct"
        Me.btnSkipProduct.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipProduct.TabIndex = 671
        Me.btnSkipProduct.Text = "Skip"
        Me.btnSkipProduct.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipProduct, "Skip")
        Me.btnSkipProduct.UseVisualStyleBackColor = False
        '
        'btnPrevTeam
        '
        Me.btnPrevTeam.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevTeam.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevTeam.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevTeam.FlatAppearance.BorderSize = 0
        Me.btnPrevTeam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevTeam.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevTeam.Name = "btnPrevTeam"
        Me.btnPrevTeam.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevTeam.TabIndex = 672
        Me.btnPrevTeam.Text = "Previous"
        Me.btnPrevTeam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevTeam, "Previous")
        Me.btnPrevTeam.UseVisualStyleBackColor = False
        '
        'btnNxtRegion
        '
        Me.btnNxtRegion.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtRegion.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtRegion.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtRegion.FlatAppearance.BorderSize = 0
        Me.btnNxtRegion.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtRegion.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtRegion.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtRegion.Name = "btnNxtRegion"
        Me.btnNxtRegion.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtRegion.TabIndex = 673
        Me.btnNxtRegion.Text = "Next"
        Me.btnNxtRegion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtRegion, "Next")
        Me.btnNxtRegion.UseVisualStyleBackColor = False
        '
        'btnSkipTeam
        '
        Me.btnSkipTeam.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipTeam.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipTeam.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipTeam.FlatAppearance.BorderSize = 0
        Me.btnSkipTeam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipTeam.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipTeam.Name = "btnSkipTeam"
        Me.btnSkipTeam.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipTeam.TabIndex = 671
        Me.btnSkipTeam.Text = "Skip"
        Me.btnSkipTeam.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipTeam, "Skip Wizard")
        Me.btnSkipTeam.UseVisualStyleBackColor = False
        '
        'btnPrevEmp
        '
        Me.btnPrevEmp.BackColor = System.Drawing.Color.Transparent
        Me.btnPrevEmp.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnPrevEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPrevEmp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnPrevEmp.FlatAppearance.BorderSize = 0
        Me.btnPrevEmp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnPrevEmp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnPrevEmp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevEmp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevEmp.Location = New System.Drawing.Point(427, 520)
        Me.btnPrevEmp.Name = "btnPrevEmp"
        Me.btnPrevEmp.Size = New System.Drawing.Size(151, 30)
        Me.btnPrevEmp.TabIndex = 672
        Me.btnPrevEmp.Text = "Previous"
        Me.btnPrevEmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevEmp, "Previous")
        Me.btnPrevEmp.UseVisualStyleBackColor = False
        '
        'btnNxtProduct
        '
        Me.btnNxtProduct.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtProduct.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtProduct.FlatAppearance.BorderSize = 0
        Me.btnNxtProduct.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtProduct.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtProduct.Name = "btnNxtProduct"
        Me.btnNxtProduct.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtProduct.TabIndex = 673
        Me.btnNxtProduct.Text = "Next"
        Me.btnNxtProduct.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtProduct, "Next")
        Me.btnNxtProduct.UseVisualStyleBackColor = False
        '
        'btnSkipEmp
        '
        Me.btnSkipEmp.BackColor = System.Drawing.Color.Transparent
        Me.btnSkipEmp.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnSkipEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSkipEmp.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnSkipEmp.FlatAppearance.BorderSize = 0
        Me.btnSkipEmp.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnSkipEmp.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnSkipEmp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipEmp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSkipEmp.Location = New System.Drawing.Point(-5, 520)
        Me.btnSkipEmp.Name = "btnSkipEmp"
        Me.btnSkipEmp.Size = New System.Drawing.Size(102, 30)
        Me.btnSkipEmp.TabIndex = 668
        Me.btnSkipEmp.Text = "Skip"
        Me.btnSkipEmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipEmp, "Skip Wizard")
        Me.btnSkipEmp.UseVisualStyleBackColor = False
        '
        'btnIntro
        '
        Me.btnIntro.BackColor = System.Drawing.Color.Transparent
        Me.btnIntro.BackgroundImage = My.Resources.Resources.previous_gray
        Me.btnIntro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnIntro.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnIntro.FlatAppearance.BorderSize = 0
        Me.btnIntro.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnIntro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIntro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntro.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntro.Location = New System.Drawing.Point(427, 520)
        Me.btnIntro.Name = "btnIntro"
        Me.btnIntro.Size = New System.Drawing.Size(151, 30)
        Me.btnIntro.TabIndex = 669
        Me.btnIntro.Text = "Previous"
        Me.btnIntro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntro, "Previous")
        Me.btnIntro.UseVisualStyleBackColor = False
        '
        'btnNextTeam
        '
        Me.btnNextTeam.BackColor = System.Drawing.Color.Transparent
        Me.btnNextTeam.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNextTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNextTeam.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNextTeam.FlatAppearance.BorderSize = 0
        Me.btnNextTeam.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNextTeam.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNextTeam.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNextTeam.Location = New System.Drawing.Point(584, 520)
        Me.btnNextTeam.Name = "btnNextTeam"
        Me.btnNextTeam.Size = New System.Drawing.Size(97, 30)
        Me.btnNextTeam.TabIndex = 670
        Me.btnNextTeam.Text = "Next"
        Me.btnNextTeam.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextTeam, "Next")
        Me.btnNextTeam.UseVisualStyleBackColor = False
        '
        'btnNxtEmployee
        '
        Me.btnNxtEmployee.BackColor = System.Drawing.Color.Transparent
        Me.btnNxtEmployee.BackgroundImage = My.Resources.Resources.next_gray
        Me.btnNxtEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNxtEmployee.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnNxtEmployee.FlatAppearance.BorderSize = 0
        Me.btnNxtEmployee.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnNxtEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnNxtEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtEmployee.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNxtEmployee.Location = New System.Drawing.Point(584, 520)
        Me.btnNxtEmployee.Name = "btnNxtEmployee"
        Me.btnNxtEmployee.Size = New System.Drawing.Size(97, 30)
        Me.btnNxtEmployee.TabIndex = 27
        Me.btnNxtEmployee.Text = "Next"
        Me.btnNxtEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtEmployee, "Next")
        Me.btnNxtEmployee.UseVisualStyleBackColor = False
        '
        'btnIntroClose
        '
        Me.btnIntroClose.BackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.BackgroundImage = My.Resources.Resources.skip_gray
        Me.btnIntroClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnIntroClose.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.btnIntroClose.FlatAppearance.BorderSize = 0
        Me.btnIntroClose.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIntroClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntroClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIntroClose.Location = New System.Drawing.Point(-5, 520)
        Me.btnIntroClose.Name = "btnIntroClose"
        Me.btnIntroClose.Size = New System.Drawing.Size(102, 30)
        Me.btnIntroClose.TabIndex = 28
        Me.btnIntroClose.Text = "Skip"
        Me.btnIntroClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntroClose, "Skip Wizard")
        Me.btnIntroClose.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button11.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
#End Region
End Class
