Partial Class frmSendMail
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabpageProductDetails = New System.Windows.Forms.TabPage
        Me.chkboxAllProduct = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.panelProduct = New System.Windows.Forms.Panel
        Me.lstProductFrom = New System.Windows.Forms.ListBox
        Me.btnRemove_ALL_ProductTo = New System.Windows.Forms.Button
        Me.btnAdd_ALL_ProductTo = New System.Windows.Forms.Button
        Me.btnAddProductTo = New System.Windows.Forms.Button
        Me.lstProductTo = New System.Windows.Forms.ListBox
        Me.btnRemoveProductTo = New System.Windows.Forms.Button
        Me.btnProdClose = New System.Windows.Forms.Button
        Me.btnProdNext = New System.Windows.Forms.Button
        Me.btnProdPrevious = New System.Windows.Forms.Button
        Me.btnAddCusttypeTo = New System.Windows.Forms.Button
        Me.btnCustclose = New System.Windows.Forms.Button
        Me.btnCustNext = New System.Windows.Forms.Button
        Me.lstboxRegionFrom = New System.Windows.Forms.ListBox
        Me.tabpageTypeText = New System.Windows.Forms.TabPage
        Me.lblTypeTextTitle = New System.Windows.Forms.Label
        Me.btnPreview = New System.Windows.Forms.Button
        Me.btnAttachBrowse = New System.Windows.Forms.Button
        Me.txtAttachFileBrowse = New System.Windows.Forms.TextBox
        Me.btnHTMLFileBrowse = New System.Windows.Forms.Button
        Me.txtHtmlFilePath = New System.Windows.Forms.TextBox
        Me.rdbtnHTML = New System.Windows.Forms.RadioButton
        Me.rdbtnText = New System.Windows.Forms.RadioButton
        Me.txtSubject = New System.Windows.Forms.TextBox
        Me.lblAttachment = New System.Windows.Forms.Label
        Me.lblMsgText = New System.Windows.Forms.Label
        Me.lblHTMLfile = New System.Windows.Forms.Label
        Me.lblBody = New System.Windows.Forms.Label
        Me.lblSubject = New System.Windows.Forms.Label
        Me.btnTypetxtClose = New System.Windows.Forms.Button
        Me.btnTypetxtNext = New System.Windows.Forms.Button
        Me.btnTypetxtPrevious = New System.Windows.Forms.Button
        Me.txtMsgText = New System.Windows.Forms.TextBox
        Me.btnMailPrevious = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnMailClose = New System.Windows.Forms.Button
        Me.tabpageMail = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblGtotalCount = New System.Windows.Forms.Label
        Me.lblSuccessCount = New System.Windows.Forms.Label
        Me.lblFailCount = New System.Windows.Forms.Label
        Me.lblGTotal = New System.Windows.Forms.Label
        Me.lblSuccess = New System.Windows.Forms.Label
        Me.lblFail = New System.Windows.Forms.Label
        Me.lblSendMsg = New System.Windows.Forms.Label
        Me.btnPrevious = New System.Windows.Forms.Button
        Me.grdSendMailCustomer = New System.Windows.Forms.DataGridView
        Me.btnRemove = New System.Windows.Forms.Button
        Me.tabpageMailCustList = New System.Windows.Forms.TabPage
        Me.uegbExcel = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.pbExport = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.btnMailFinish = New System.Windows.Forms.Button
        Me.grdCustomerList = New System.Windows.Forms.DataGridView
        Me.btnCustPrevious = New System.Windows.Forms.Button
        Me.btnRemoveRegionTo = New System.Windows.Forms.Button
        Me.btnRemoveFromSourceto = New System.Windows.Forms.Button
        Me.btnAddToSourceto = New System.Windows.Forms.Button
        Me.btnAddRegionTo = New System.Windows.Forms.Button
        Me.btnRemoveFromtypeto = New System.Windows.Forms.Button
        Me.btnAddTotypeto = New System.Windows.Forms.Button
        Me.lblTo = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.lstboxSourceFrom = New System.Windows.Forms.ListBox
        Me.tabpageEnqiryDetails = New System.Windows.Forms.TabPage
        Me.chkboxAllSource = New System.Windows.Forms.CheckBox
        Me.chkboxAllType = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.panelEnqSource = New System.Windows.Forms.Panel
        Me.btnAdd_ALL_ToSourceto = New System.Windows.Forms.Button
        Me.btnRemove_ALL_FromSourceto = New System.Windows.Forms.Button
        Me.lstboxSourceTo = New System.Windows.Forms.ListBox
        Me.panelEnqType = New System.Windows.Forms.Panel
        Me.lstboxTypeFrom = New System.Windows.Forms.ListBox
        Me.btnAdd_ALL_Totypeto = New System.Windows.Forms.Button
        Me.btnRemove_ALL_Fromtypeto = New System.Windows.Forms.Button
        Me.lstboxTypeTo = New System.Windows.Forms.ListBox
        Me.dtpFromDt = New System.Windows.Forms.DateTimePicker
        Me.lblDate = New System.Windows.Forms.Label
        Me.btnEnquiryClose = New System.Windows.Forms.Button
        Me.btnEnquiryNext = New System.Windows.Forms.Button
        Me.btnEnquiryPrevious = New System.Windows.Forms.Button
        Me.tabcontrolMail = New System.Windows.Forms.TabControl
        Me.tabpageIntro = New System.Windows.Forms.TabPage
        Me.btnEmailNext = New System.Windows.Forms.Button
        Me.picContinue = New System.Windows.Forms.PictureBox
        Me.tabpageCustomerDetails = New System.Windows.Forms.TabPage
        Me.lblTypeAndRegion = New System.Windows.Forms.Label
        Me.chkboxAllRegion = New System.Windows.Forms.CheckBox
        Me.lblTitle = New System.Windows.Forms.Label
        Me.chkboxAllCustType = New System.Windows.Forms.CheckBox
        Me.panelCustRegion = New System.Windows.Forms.Panel
        Me.btnAdd_ALL_RegionTo = New System.Windows.Forms.Button
        Me.btnRemove_ALL_RegionTo = New System.Windows.Forms.Button
        Me.lstboxRegionTo = New System.Windows.Forms.ListBox
        Me.panelCustType = New System.Windows.Forms.Panel
        Me.lstboxCustTypeFrom = New System.Windows.Forms.ListBox
        Me.btnAdd_All_CusttypeTo = New System.Windows.Forms.Button
        Me.btnRemoveCusttypeto = New System.Windows.Forms.Button
        Me.btnRemove_ALL_Custtypeto = New System.Windows.Forms.Button
        Me.lstboxCustTypeTo = New System.Windows.Forms.ListBox
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button6 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.ttSemdMail = New System.Windows.Forms.ToolTip(Me.components)
        Me.ExcelExportReport = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.tabpageProductDetails.SuspendLayout()
        Me.panelProduct.SuspendLayout()
        Me.tabpageTypeText.SuspendLayout()
        Me.tabpageMail.SuspendLayout()
        CType(Me.grdSendMailCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageMailCustList.SuspendLayout()
        CType(Me.uegbExcel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdCustomerList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageEnqiryDetails.SuspendLayout()
        Me.panelEnqSource.SuspendLayout()
        Me.panelEnqType.SuspendLayout()
        Me.tabcontrolMail.SuspendLayout()
        Me.tabpageIntro.SuspendLayout()
        CType(Me.picContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabpageCustomerDetails.SuspendLayout()
        Me.panelCustRegion.SuspendLayout()
        Me.panelCustType.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabpageProductDetails
        '
        Me.tabpageProductDetails.BackColor = System.Drawing.Color.White
        Me.tabpageProductDetails.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageProductDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageProductDetails.Controls.Add(Me.chkboxAllProduct)
        Me.tabpageProductDetails.Controls.Add(Me.Label2)
        Me.tabpageProductDetails.Controls.Add(Me.panelProduct)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdClose)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdNext)
        Me.tabpageProductDetails.Controls.Add(Me.btnProdPrevious)
        Me.tabpageProductDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageProductDetails.Name = "tabpageProductDetails"
        Me.tabpageProductDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageProductDetails.TabIndex = 3
        Me.tabpageProductDetails.Text = "Product Details"
        '
        'chkboxAllProduct
        '
        Me.chkboxAllProduct.AutoSize = True
        Me.chkboxAllProduct.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllProduct.Location = New System.Drawing.Point(96, 84)
        Me.chkboxAllProduct.Name = "chkboxAllProduct"
        Me.chkboxAllProduct.Size = New System.Drawing.Size(95, 20)
        Me.chkboxAllProduct.TabIndex = 38
        Me.chkboxAllProduct.Text = "All Product"
        Me.chkboxAllProduct.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(-3, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(702, 28)
        Me.Label2.TabIndex = 42
        Me.Label2.Text = "Please select the product"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelProduct
        '
        Me.panelProduct.Controls.Add(Me.lstProductFrom)
        Me.panelProduct.Controls.Add(Me.btnRemove_ALL_ProductTo)
        Me.panelProduct.Controls.Add(Me.btnAdd_ALL_ProductTo)
        Me.panelProduct.Controls.Add(Me.btnAddProductTo)
        Me.panelProduct.Controls.Add(Me.lstProductTo)
        Me.panelProduct.Controls.Add(Me.btnRemoveProductTo)
        Me.panelProduct.Location = New System.Drawing.Point(87, 91)
        Me.panelProduct.Name = "panelProduct"
        Me.panelProduct.Size = New System.Drawing.Size(540, 385)
        Me.panelProduct.TabIndex = 37
        '
        'lstProductFrom
        '
        Me.lstProductFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstProductFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProductFrom.FormattingEnabled = True
        Me.lstProductFrom.ItemHeight = 16
        Me.lstProductFrom.Location = New System.Drawing.Point(8, 13)
        Me.lstProductFrom.Name = "lstProductFrom"
        Me.lstProductFrom.Size = New System.Drawing.Size(206, 354)
        Me.lstProductFrom.TabIndex = 22
        '
        'btnRemove_ALL_ProductTo
        '
        Me.btnRemove_ALL_ProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_ProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_ProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_ProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_ProductTo.Location = New System.Drawing.Point(244, 203)
        Me.btnRemove_ALL_ProductTo.Name = "btnRemove_ALL_ProductTo"
        Me.btnRemove_ALL_ProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_ProductTo.TabIndex = 36
        Me.btnRemove_ALL_ProductTo.Text = "<<"
        Me.ttSemdMail.SetToolTip(Me.btnRemove_ALL_ProductTo, "Click to add all item from right ")
        Me.btnRemove_ALL_ProductTo.UseVisualStyleBackColor = True
        '
        'btnAdd_ALL_ProductTo
        '
        Me.btnAdd_ALL_ProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_ProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_ProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_ProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_ProductTo.Location = New System.Drawing.Point(244, 143)
        Me.btnAdd_ALL_ProductTo.Name = "btnAdd_ALL_ProductTo"
        Me.btnAdd_ALL_ProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_ProductTo.TabIndex = 35
        Me.btnAdd_ALL_ProductTo.Text = ">>"
        Me.ttSemdMail.SetToolTip(Me.btnAdd_ALL_ProductTo, "Clcik to add all items from left")
        Me.btnAdd_ALL_ProductTo.UseVisualStyleBackColor = True
        '
        'btnAddProductTo
        '
        Me.btnAddProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddProductTo.Location = New System.Drawing.Point(244, 118)
        Me.btnAddProductTo.Name = "btnAddProductTo"
        Me.btnAddProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddProductTo.TabIndex = 27
        Me.btnAddProductTo.Text = ">"
        Me.ttSemdMail.SetToolTip(Me.btnAddProductTo, "Click to add one item from left")
        Me.btnAddProductTo.UseVisualStyleBackColor = True
        '
        'lstProductTo
        '
        Me.lstProductTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstProductTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProductTo.FormattingEnabled = True
        Me.lstProductTo.ItemHeight = 16
        Me.lstProductTo.Location = New System.Drawing.Point(313, 13)
        Me.lstProductTo.Name = "lstProductTo"
        Me.lstProductTo.Size = New System.Drawing.Size(206, 354)
        Me.lstProductTo.TabIndex = 29
        '
        'btnRemoveProductTo
        '
        Me.btnRemoveProductTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveProductTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveProductTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveProductTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveProductTo.Location = New System.Drawing.Point(244, 228)
        Me.btnRemoveProductTo.Name = "btnRemoveProductTo"
        Me.btnRemoveProductTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveProductTo.TabIndex = 28
        Me.btnRemoveProductTo.Text = "<"
        Me.ttSemdMail.SetToolTip(Me.btnRemoveProductTo, "Click to add one item from right")
        Me.btnRemoveProductTo.UseVisualStyleBackColor = True
        '
        'btnProdClose
        '
        Me.btnProdClose.AutoSize = True
        Me.btnProdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdClose.ForeColor = System.Drawing.Color.White
        Me.btnProdClose.Location = New System.Drawing.Point(95, 530)
        Me.btnProdClose.Name = "btnProdClose"
        Me.btnProdClose.Size = New System.Drawing.Size(76, 28)
        Me.btnProdClose.TabIndex = 32
        Me.btnProdClose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnProdClose, "To exit from Send Mail wizard")
        Me.btnProdClose.UseVisualStyleBackColor = False
        '
        'btnProdNext
        '
        Me.btnProdNext.AutoSize = True
        Me.btnProdNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdNext.ForeColor = System.Drawing.Color.White
        Me.btnProdNext.Location = New System.Drawing.Point(529, 530)
        Me.btnProdNext.Name = "btnProdNext"
        Me.btnProdNext.Size = New System.Drawing.Size(76, 28)
        Me.btnProdNext.TabIndex = 0
        Me.btnProdNext.Text = "&Next >"
        Me.ttSemdMail.SetToolTip(Me.btnProdNext, "Next")
        Me.btnProdNext.UseVisualStyleBackColor = False
        '
        'btnProdPrevious
        '
        Me.btnProdPrevious.AutoSize = True
        Me.btnProdPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnProdPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnProdPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProdPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnProdPrevious.ForeColor = System.Drawing.Color.White
        Me.btnProdPrevious.Location = New System.Drawing.Point(438, 530)
        Me.btnProdPrevious.Name = "btnProdPrevious"
        Me.btnProdPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnProdPrevious.TabIndex = 30
        Me.btnProdPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnProdPrevious, "Back")
        Me.btnProdPrevious.UseVisualStyleBackColor = False
        '
        'btnAddCusttypeTo
        '
        Me.btnAddCusttypeTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddCusttypeTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddCusttypeTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddCusttypeTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddCusttypeTo.Location = New System.Drawing.Point(252, 36)
        Me.btnAddCusttypeTo.Name = "btnAddCusttypeTo"
        Me.btnAddCusttypeTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddCusttypeTo.TabIndex = 31
        Me.btnAddCusttypeTo.Text = ">"
        Me.ttSemdMail.SetToolTip(Me.btnAddCusttypeTo, "Click to add one item from left")
        Me.btnAddCusttypeTo.UseVisualStyleBackColor = True
        '
        'btnCustclose
        '
        Me.btnCustclose.AutoSize = True
        Me.btnCustclose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustclose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustclose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustclose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustclose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustclose.ForeColor = System.Drawing.Color.White
        Me.btnCustclose.Location = New System.Drawing.Point(95, 530)
        Me.btnCustclose.Name = "btnCustclose"
        Me.btnCustclose.Size = New System.Drawing.Size(75, 28)
        Me.btnCustclose.TabIndex = 5
        Me.btnCustclose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnCustclose, "To exit from Send Mail wizard")
        Me.btnCustclose.UseVisualStyleBackColor = False
        '
        'btnCustNext
        '
        Me.btnCustNext.AutoSize = True
        Me.btnCustNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustNext.ForeColor = System.Drawing.Color.White
        Me.btnCustNext.Location = New System.Drawing.Point(530, 530)
        Me.btnCustNext.Name = "btnCustNext"
        Me.btnCustNext.Size = New System.Drawing.Size(75, 28)
        Me.btnCustNext.TabIndex = 0
        Me.btnCustNext.Text = "&Next >"
        Me.ttSemdMail.SetToolTip(Me.btnCustNext, "Next")
        Me.btnCustNext.UseVisualStyleBackColor = False
        '
        'lstboxRegionFrom
        '
        Me.lstboxRegionFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxRegionFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxRegionFrom.FormattingEnabled = True
        Me.lstboxRegionFrom.ItemHeight = 16
        Me.lstboxRegionFrom.Location = New System.Drawing.Point(16, 16)
        Me.lstboxRegionFrom.Name = "lstboxRegionFrom"
        Me.lstboxRegionFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxRegionFrom.TabIndex = 29
        '
        'tabpageTypeText
        '
        Me.tabpageTypeText.BackColor = System.Drawing.Color.White
        Me.tabpageTypeText.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageTypeText.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageTypeText.Controls.Add(Me.lblTypeTextTitle)
        Me.tabpageTypeText.Controls.Add(Me.btnPreview)
        Me.tabpageTypeText.Controls.Add(Me.btnAttachBrowse)
        Me.tabpageTypeText.Controls.Add(Me.txtAttachFileBrowse)
        Me.tabpageTypeText.Controls.Add(Me.btnHTMLFileBrowse)
        Me.tabpageTypeText.Controls.Add(Me.txtHtmlFilePath)
        Me.tabpageTypeText.Controls.Add(Me.rdbtnHTML)
        Me.tabpageTypeText.Controls.Add(Me.rdbtnText)
        Me.tabpageTypeText.Controls.Add(Me.txtSubject)
        Me.tabpageTypeText.Controls.Add(Me.lblAttachment)
        Me.tabpageTypeText.Controls.Add(Me.lblMsgText)
        Me.tabpageTypeText.Controls.Add(Me.lblHTMLfile)
        Me.tabpageTypeText.Controls.Add(Me.lblBody)
        Me.tabpageTypeText.Controls.Add(Me.lblSubject)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtClose)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtNext)
        Me.tabpageTypeText.Controls.Add(Me.btnTypetxtPrevious)
        Me.tabpageTypeText.Controls.Add(Me.txtMsgText)
        Me.tabpageTypeText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabpageTypeText.Location = New System.Drawing.Point(4, 22)
        Me.tabpageTypeText.Name = "tabpageTypeText"
        Me.tabpageTypeText.Size = New System.Drawing.Size(698, 615)
        Me.tabpageTypeText.TabIndex = 4
        Me.tabpageTypeText.Text = "Type Text"
        '
        'lblTypeTextTitle
        '
        Me.lblTypeTextTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblTypeTextTitle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTypeTextTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeTextTitle.ForeColor = System.Drawing.Color.White
        Me.lblTypeTextTitle.Location = New System.Drawing.Point(-2, 28)
        Me.lblTypeTextTitle.Name = "lblTypeTextTitle"
        Me.lblTypeTextTitle.Size = New System.Drawing.Size(702, 28)
        Me.lblTypeTextTitle.TabIndex = 39
        Me.lblTypeTextTitle.Text = "Please enter mail details"
        Me.lblTypeTextTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnPreview
        '
        Me.btnPreview.AutoSize = True
        Me.btnPreview.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnPreview.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPreview.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPreview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreview.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPreview.ForeColor = System.Drawing.Color.White
        Me.btnPreview.Location = New System.Drawing.Point(176, 530)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(71, 28)
        Me.btnPreview.TabIndex = 12
        Me.btnPreview.Text = "Preview"
        Me.ttSemdMail.SetToolTip(Me.btnPreview, "Preview mail")
        Me.btnPreview.UseVisualStyleBackColor = False
        '
        'btnAttachBrowse
        '
        Me.btnAttachBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnAttachBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAttachBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAttachBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAttachBrowse.Location = New System.Drawing.Point(566, 469)
        Me.btnAttachBrowse.Name = "btnAttachBrowse"
        Me.btnAttachBrowse.Size = New System.Drawing.Size(39, 21)
        Me.btnAttachBrowse.TabIndex = 8
        Me.btnAttachBrowse.Text = "..."
        Me.ttSemdMail.SetToolTip(Me.btnAttachBrowse, "Browse attachment file")
        Me.btnAttachBrowse.UseVisualStyleBackColor = True
        '
        'txtAttachFileBrowse
        '
        Me.txtAttachFileBrowse.BackColor = System.Drawing.Color.Gainsboro
        Me.txtAttachFileBrowse.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAttachFileBrowse.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttachFileBrowse.Location = New System.Drawing.Point(95, 469)
        Me.txtAttachFileBrowse.Name = "txtAttachFileBrowse"
        Me.txtAttachFileBrowse.ReadOnly = True
        Me.txtAttachFileBrowse.Size = New System.Drawing.Size(457, 23)
        Me.txtAttachFileBrowse.TabIndex = 7
        Me.ttSemdMail.SetToolTip(Me.txtAttachFileBrowse, "Attachment file path")
        '
        'btnHTMLFileBrowse
        '
        Me.btnHTMLFileBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnHTMLFileBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnHTMLFileBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHTMLFileBrowse.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHTMLFileBrowse.ForeColor = System.Drawing.Color.Black
        Me.btnHTMLFileBrowse.Location = New System.Drawing.Point(566, 168)
        Me.btnHTMLFileBrowse.Name = "btnHTMLFileBrowse"
        Me.btnHTMLFileBrowse.Size = New System.Drawing.Size(41, 23)
        Me.btnHTMLFileBrowse.TabIndex = 5
        Me.btnHTMLFileBrowse.Text = "..."
        Me.ttSemdMail.SetToolTip(Me.btnHTMLFileBrowse, "Browse HTML file")
        Me.btnHTMLFileBrowse.UseVisualStyleBackColor = True
        '
        'txtHtmlFilePath
        '
        Me.txtHtmlFilePath.BackColor = System.Drawing.Color.Gainsboro
        Me.txtHtmlFilePath.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHtmlFilePath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHtmlFilePath.Location = New System.Drawing.Point(95, 168)
        Me.txtHtmlFilePath.Name = "txtHtmlFilePath"
        Me.txtHtmlFilePath.ReadOnly = True
        Me.txtHtmlFilePath.Size = New System.Drawing.Size(457, 23)
        Me.txtHtmlFilePath.TabIndex = 4
        Me.ttSemdMail.SetToolTip(Me.txtHtmlFilePath, "HTML file path")
        '
        'rdbtnHTML
        '
        Me.rdbtnHTML.AutoSize = True
        Me.rdbtnHTML.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbtnHTML.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtnHTML.Location = New System.Drawing.Point(161, 122)
        Me.rdbtnHTML.Name = "rdbtnHTML"
        Me.rdbtnHTML.Size = New System.Drawing.Size(61, 20)
        Me.rdbtnHTML.TabIndex = 3
        Me.rdbtnHTML.TabStop = True
        Me.rdbtnHTML.Text = "HTML"
        Me.ttSemdMail.SetToolTip(Me.rdbtnHTML, "HTML format")
        Me.rdbtnHTML.UseVisualStyleBackColor = True
        '
        'rdbtnText
        '
        Me.rdbtnText.AutoSize = True
        Me.rdbtnText.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.rdbtnText.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbtnText.Location = New System.Drawing.Point(95, 121)
        Me.rdbtnText.Name = "rdbtnText"
        Me.rdbtnText.Size = New System.Drawing.Size(55, 20)
        Me.rdbtnText.TabIndex = 2
        Me.rdbtnText.TabStop = True
        Me.rdbtnText.Text = "Text"
        Me.ttSemdMail.SetToolTip(Me.rdbtnText, "Text format")
        Me.rdbtnText.UseVisualStyleBackColor = True
        '
        'txtSubject
        '
        Me.txtSubject.BackColor = System.Drawing.Color.White
        Me.txtSubject.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSubject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(95, 81)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(510, 23)
        Me.txtSubject.TabIndex = 1
        Me.ttSemdMail.SetToolTip(Me.txtSubject, "Enter subject")
        '
        'lblAttachment
        '
        Me.lblAttachment.AutoSize = True
        Me.lblAttachment.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttachment.Location = New System.Drawing.Point(7, 473)
        Me.lblAttachment.Name = "lblAttachment"
        Me.lblAttachment.Size = New System.Drawing.Size(86, 16)
        Me.lblAttachment.TabIndex = 8
        Me.lblAttachment.Text = "Attachment"
        '
        'lblMsgText
        '
        Me.lblMsgText.AutoSize = True
        Me.lblMsgText.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsgText.Location = New System.Drawing.Point(7, 221)
        Me.lblMsgText.Name = "lblMsgText"
        Me.lblMsgText.Size = New System.Drawing.Size(70, 16)
        Me.lblMsgText.TabIndex = 7
        Me.lblMsgText.Text = "Message "
        '
        'lblHTMLfile
        '
        Me.lblHTMLfile.AutoSize = True
        Me.lblHTMLfile.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHTMLfile.Location = New System.Drawing.Point(7, 171)
        Me.lblHTMLfile.Name = "lblHTMLfile"
        Me.lblHTMLfile.Size = New System.Drawing.Size(71, 16)
        Me.lblHTMLfile.TabIndex = 6
        Me.lblHTMLfile.Text = "HTML File"
        '
        'lblBody
        '
        Me.lblBody.AutoSize = True
        Me.lblBody.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBody.Location = New System.Drawing.Point(7, 124)
        Me.lblBody.Name = "lblBody"
        Me.lblBody.Size = New System.Drawing.Size(41, 16)
        Me.lblBody.TabIndex = 5
        Me.lblBody.Text = "Type"
        '
        'lblSubject
        '
        Me.lblSubject.AutoSize = True
        Me.lblSubject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubject.Location = New System.Drawing.Point(7, 85)
        Me.lblSubject.Name = "lblSubject"
        Me.lblSubject.Size = New System.Drawing.Size(59, 16)
        Me.lblSubject.TabIndex = 4
        Me.lblSubject.Text = "Subject"
        '
        'btnTypetxtClose
        '
        Me.btnTypetxtClose.AutoSize = True
        Me.btnTypetxtClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtClose.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtClose.Location = New System.Drawing.Point(95, 530)
        Me.btnTypetxtClose.Name = "btnTypetxtClose"
        Me.btnTypetxtClose.Size = New System.Drawing.Size(75, 28)
        Me.btnTypetxtClose.TabIndex = 11
        Me.btnTypetxtClose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnTypetxtClose, "To exit from Send Mail wizard")
        Me.btnTypetxtClose.UseVisualStyleBackColor = False
        '
        'btnTypetxtNext
        '
        Me.btnTypetxtNext.AutoSize = True
        Me.btnTypetxtNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtNext.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtNext.Location = New System.Drawing.Point(530, 530)
        Me.btnTypetxtNext.Name = "btnTypetxtNext"
        Me.btnTypetxtNext.Size = New System.Drawing.Size(75, 28)
        Me.btnTypetxtNext.TabIndex = 0
        Me.btnTypetxtNext.Text = "&Next >"
        Me.ttSemdMail.SetToolTip(Me.btnTypetxtNext, "Next")
        Me.btnTypetxtNext.UseVisualStyleBackColor = False
        '
        'btnTypetxtPrevious
        '
        Me.btnTypetxtPrevious.AutoSize = True
        Me.btnTypetxtPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnTypetxtPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnTypetxtPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTypetxtPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTypetxtPrevious.ForeColor = System.Drawing.Color.White
        Me.btnTypetxtPrevious.Location = New System.Drawing.Point(439, 530)
        Me.btnTypetxtPrevious.Name = "btnTypetxtPrevious"
        Me.btnTypetxtPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnTypetxtPrevious.TabIndex = 9
        Me.btnTypetxtPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnTypetxtPrevious, "Back")
        Me.btnTypetxtPrevious.UseVisualStyleBackColor = False
        '
        'txtMsgText
        '
        Me.txtMsgText.BackColor = System.Drawing.Color.White
        Me.txtMsgText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMsgText.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsgText.Location = New System.Drawing.Point(95, 217)
        Me.txtMsgText.Multiline = True
        Me.txtMsgText.Name = "txtMsgText"
        Me.txtMsgText.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtMsgText.Size = New System.Drawing.Size(510, 226)
        Me.txtMsgText.TabIndex = 6
        Me.ttSemdMail.SetToolTip(Me.txtMsgText, "Mail message")
        '
        'btnMailPrevious
        '
        Me.btnMailPrevious.AutoSize = True
        Me.btnMailPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMailPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMailPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMailPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailPrevious.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMailPrevious.ForeColor = System.Drawing.Color.White
        Me.btnMailPrevious.Location = New System.Drawing.Point(444, 530)
        Me.btnMailPrevious.Name = "btnMailPrevious"
        Me.btnMailPrevious.Size = New System.Drawing.Size(81, 28)
        Me.btnMailPrevious.TabIndex = 4
        Me.btnMailPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnMailPrevious, "Back")
        Me.btnMailPrevious.UseVisualStyleBackColor = False
        '
        'btnClose
        '
        Me.btnClose.AutoSize = True
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Location = New System.Drawing.Point(530, 530)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 28)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnClose, "To exit from Send Mail wizard")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'btnMailClose
        '
        Me.btnMailClose.AutoSize = True
        Me.btnMailClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMailClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMailClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnMailClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMailClose.ForeColor = System.Drawing.Color.White
        Me.btnMailClose.Location = New System.Drawing.Point(98, 530)
        Me.btnMailClose.Name = "btnMailClose"
        Me.btnMailClose.Size = New System.Drawing.Size(75, 28)
        Me.btnMailClose.TabIndex = 3
        Me.btnMailClose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnMailClose, "To exit from Send Mail wizard")
        Me.btnMailClose.UseVisualStyleBackColor = False
        '
        'tabpageMail
        '
        Me.tabpageMail.BackColor = System.Drawing.Color.White
        Me.tabpageMail.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageMail.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageMail.Controls.Add(Me.Label1)
        Me.tabpageMail.Controls.Add(Me.lblGtotalCount)
        Me.tabpageMail.Controls.Add(Me.lblSuccessCount)
        Me.tabpageMail.Controls.Add(Me.lblFailCount)
        Me.tabpageMail.Controls.Add(Me.lblGTotal)
        Me.tabpageMail.Controls.Add(Me.lblSuccess)
        Me.tabpageMail.Controls.Add(Me.lblFail)
        Me.tabpageMail.Controls.Add(Me.lblSendMsg)
        Me.tabpageMail.Controls.Add(Me.btnClose)
        Me.tabpageMail.Controls.Add(Me.btnPrevious)
        Me.tabpageMail.Controls.Add(Me.grdSendMailCustomer)
        Me.tabpageMail.Location = New System.Drawing.Point(4, 22)
        Me.tabpageMail.Name = "tabpageMail"
        Me.tabpageMail.Size = New System.Drawing.Size(698, 615)
        Me.tabpageMail.TabIndex = 6
        Me.tabpageMail.Text = "SMS"
        Me.ttSemdMail.SetToolTip(Me.tabpageMail, "To exit from Mail wizard")
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(-3, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(702, 28)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Mail status"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblGtotalCount
        '
        Me.lblGtotalCount.AutoSize = True
        Me.lblGtotalCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGtotalCount.Location = New System.Drawing.Point(163, 527)
        Me.lblGtotalCount.Name = "lblGtotalCount"
        Me.lblGtotalCount.Size = New System.Drawing.Size(16, 16)
        Me.lblGtotalCount.TabIndex = 17
        Me.lblGtotalCount.Text = "0"
        Me.lblGtotalCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSuccessCount
        '
        Me.lblSuccessCount.AutoSize = True
        Me.lblSuccessCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccessCount.Location = New System.Drawing.Point(163, 508)
        Me.lblSuccessCount.Name = "lblSuccessCount"
        Me.lblSuccessCount.Size = New System.Drawing.Size(16, 16)
        Me.lblSuccessCount.TabIndex = 16
        Me.lblSuccessCount.Text = "0"
        Me.lblSuccessCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblFailCount
        '
        Me.lblFailCount.AutoSize = True
        Me.lblFailCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFailCount.Location = New System.Drawing.Point(163, 491)
        Me.lblFailCount.Name = "lblFailCount"
        Me.lblFailCount.Size = New System.Drawing.Size(16, 16)
        Me.lblFailCount.TabIndex = 15
        Me.lblFailCount.Text = "0"
        Me.lblFailCount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblGTotal
        '
        Me.lblGTotal.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGTotal.Location = New System.Drawing.Point(94, 527)
        Me.lblGTotal.Name = "lblGTotal"
        Me.lblGTotal.Size = New System.Drawing.Size(63, 20)
        Me.lblGTotal.TabIndex = 14
        Me.lblGTotal.Text = "Total         "
        '
        'lblSuccess
        '
        Me.lblSuccess.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSuccess.Location = New System.Drawing.Point(94, 508)
        Me.lblSuccess.Name = "lblSuccess"
        Me.lblSuccess.Size = New System.Drawing.Size(63, 23)
        Me.lblSuccess.TabIndex = 13
        Me.lblSuccess.Text = "Success    "
        '
        'lblFail
        '
        Me.lblFail.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFail.Location = New System.Drawing.Point(94, 491)
        Me.lblFail.Name = "lblFail"
        Me.lblFail.Size = New System.Drawing.Size(63, 22)
        Me.lblFail.TabIndex = 12
        Me.lblFail.Text = "Failed        "
        '
        'lblSendMsg
        '
        Me.lblSendMsg.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendMsg.Location = New System.Drawing.Point(94, 472)
        Me.lblSendMsg.Name = "lblSendMsg"
        Me.lblSendMsg.Size = New System.Drawing.Size(242, 23)
        Me.lblSendMsg.TabIndex = 5
        Me.lblSendMsg.Text = "Sending Mail"
        '
        'btnPrevious
        '
        Me.btnPrevious.AutoSize = True
        Me.btnPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPrevious.ForeColor = System.Drawing.Color.White
        Me.btnPrevious.Location = New System.Drawing.Point(439, 530)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnPrevious.TabIndex = 1
        Me.btnPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnPrevious, "Back")
        Me.btnPrevious.UseVisualStyleBackColor = False
        Me.btnPrevious.Visible = False
        '
        'grdSendMailCustomer
        '
        Me.grdSendMailCustomer.AllowUserToAddRows = False
        Me.grdSendMailCustomer.AllowUserToDeleteRows = False
        Me.grdSendMailCustomer.AllowUserToOrderColumns = True
        Me.grdSendMailCustomer.AllowUserToResizeRows = False
        Me.grdSendMailCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdSendMailCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdSendMailCustomer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdSendMailCustomer.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Verdana", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSendMailCustomer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSendMailCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSendMailCustomer.EnableHeadersVisualStyles = False
        Me.grdSendMailCustomer.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdSendMailCustomer.Location = New System.Drawing.Point(95, 128)
        Me.grdSendMailCustomer.MultiSelect = False
        Me.grdSendMailCustomer.Name = "grdSendMailCustomer"
        Me.grdSendMailCustomer.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSendMailCustomer.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSendMailCustomer.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSendMailCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSendMailCustomer.Size = New System.Drawing.Size(510, 342)
        Me.grdSendMailCustomer.TabIndex = 0
        Me.ttSemdMail.SetToolTip(Me.grdSendMailCustomer, "Sent mail status")
        '
        'btnRemove
        '
        Me.btnRemove.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnRemove.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove.ForeColor = System.Drawing.Color.Black
        Me.btnRemove.Location = New System.Drawing.Point(596, 105)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 32)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "&Remove"
        Me.ttSemdMail.SetToolTip(Me.btnRemove, "Remove selected customer from list")
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'tabpageMailCustList
        '
        Me.tabpageMailCustList.BackColor = System.Drawing.Color.White
        Me.tabpageMailCustList.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageMailCustList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageMailCustList.Controls.Add(Me.uegbExcel)
        Me.tabpageMailCustList.Controls.Add(Me.pbExport)
        Me.tabpageMailCustList.Controls.Add(Me.Label3)
        Me.tabpageMailCustList.Controls.Add(Me.lblTotal)
        Me.tabpageMailCustList.Controls.Add(Me.btnMailPrevious)
        Me.tabpageMailCustList.Controls.Add(Me.btnMailClose)
        Me.tabpageMailCustList.Controls.Add(Me.btnMailFinish)
        Me.tabpageMailCustList.Controls.Add(Me.btnRemove)
        Me.tabpageMailCustList.Controls.Add(Me.grdCustomerList)
        Me.tabpageMailCustList.Location = New System.Drawing.Point(4, 22)
        Me.tabpageMailCustList.Name = "tabpageMailCustList"
        Me.tabpageMailCustList.Size = New System.Drawing.Size(698, 615)
        Me.tabpageMailCustList.TabIndex = 5
        Me.tabpageMailCustList.Text = "SMS Customer List"
        '
        'uegbExcel
        '
        Appearance17.BackColor = System.Drawing.SystemColors.Window
        Appearance17.BorderColor = System.Drawing.SystemColors.InactiveCaption
        Me.uegbExcel.DisplayLayout.Appearance = Appearance17
        Me.uegbExcel.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.uegbExcel.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance19.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance19.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.BorderColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.GroupByBox.Appearance = Appearance19
        Appearance8.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uegbExcel.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance8
        Me.uegbExcel.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance6.BackColor2 = System.Drawing.SystemColors.Control
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.ForeColor = System.Drawing.SystemColors.GrayText
        Me.uegbExcel.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.uegbExcel.DisplayLayout.MaxColScrollRegions = 1
        Me.uegbExcel.DisplayLayout.MaxRowScrollRegions = 1
        Appearance2.BackColor = System.Drawing.SystemColors.Window
        Appearance2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.uegbExcel.DisplayLayout.Override.ActiveCellAppearance = Appearance2
        Appearance5.BackColor = System.Drawing.SystemColors.Highlight
        Appearance5.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.uegbExcel.DisplayLayout.Override.ActiveRowAppearance = Appearance5
        Me.uegbExcel.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.uegbExcel.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance7.BackColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.Override.CardAreaAppearance = Appearance7
        Appearance3.BorderColor = System.Drawing.Color.Silver
        Appearance3.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.uegbExcel.DisplayLayout.Override.CellAppearance = Appearance3
        Me.uegbExcel.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.uegbExcel.DisplayLayout.Override.CellPadding = 0
        Appearance1.BackColor = System.Drawing.SystemColors.Control
        Appearance1.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance1.BorderColor = System.Drawing.SystemColors.Window
        Me.uegbExcel.DisplayLayout.Override.GroupByRowAppearance = Appearance1
        Appearance4.TextHAlignAsString = "Left"
        Me.uegbExcel.DisplayLayout.Override.HeaderAppearance = Appearance4
        Me.uegbExcel.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.uegbExcel.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance22.BackColor = System.Drawing.SystemColors.Window
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Me.uegbExcel.DisplayLayout.Override.RowAppearance = Appearance22
        Me.uegbExcel.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance20.BackColor = System.Drawing.SystemColors.ControlLight
        Me.uegbExcel.DisplayLayout.Override.TemplateAddRowAppearance = Appearance20
        Me.uegbExcel.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.uegbExcel.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.uegbExcel.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.uegbExcel.Location = New System.Drawing.Point(590, 252)
        Me.uegbExcel.Name = "uegbExcel"
        Me.uegbExcel.Size = New System.Drawing.Size(81, 127)
        Me.uegbExcel.TabIndex = 46
        Me.uegbExcel.Visible = False
        '
        'pbExport
        '
        Me.pbExport.Image = My.Resources.Resources.Excel_2018_new
        Me.pbExport.Location = New System.Drawing.Point(612, 143)
        Me.pbExport.Name = "pbExport"
        Me.pbExport.Size = New System.Drawing.Size(40, 40)
        Me.pbExport.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbExport.TabIndex = 45
        Me.pbExport.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(-3, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(702, 28)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Customer list for mail"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotal
        '
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Gray
        Me.lblTotal.Location = New System.Drawing.Point(515, 465)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(89, 23)
        Me.lblTotal.TabIndex = 6
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnMailFinish
        '
        Me.btnMailFinish.AutoSize = True
        Me.btnMailFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMailFinish.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMailFinish.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnMailFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMailFinish.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMailFinish.ForeColor = System.Drawing.Color.White
        Me.btnMailFinish.Location = New System.Drawing.Point(530, 530)
        Me.btnMailFinish.Name = "btnMailFinish"
        Me.btnMailFinish.Size = New System.Drawing.Size(76, 28)
        Me.btnMailFinish.TabIndex = 0
        Me.btnMailFinish.Text = "&Send Mail"
        Me.ttSemdMail.SetToolTip(Me.btnMailFinish, "Finish")
        Me.btnMailFinish.UseVisualStyleBackColor = False
        '
        'grdCustomerList
        '
        Me.grdCustomerList.AllowUserToAddRows = False
        Me.grdCustomerList.AllowUserToDeleteRows = False
        Me.grdCustomerList.AllowUserToOrderColumns = True
        Me.grdCustomerList.AllowUserToResizeRows = False
        Me.grdCustomerList.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomerList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomerList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomerList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomerList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdCustomerList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomerList.EnableHeadersVisualStyles = False
        Me.grdCustomerList.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomerList.Location = New System.Drawing.Point(98, 105)
        Me.grdCustomerList.MultiSelect = False
        Me.grdCustomerList.Name = "grdCustomerList"
        Me.grdCustomerList.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdCustomerList.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomerList.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdCustomerList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomerList.Size = New System.Drawing.Size(486, 342)
        Me.grdCustomerList.TabIndex = 0
        Me.ttSemdMail.SetToolTip(Me.grdCustomerList, "Customer list for mail")
        '
        'btnCustPrevious
        '
        Me.btnCustPrevious.AutoSize = True
        Me.btnCustPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnCustPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnCustPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCustPrevious.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCustPrevious.ForeColor = System.Drawing.Color.White
        Me.btnCustPrevious.Location = New System.Drawing.Point(438, 530)
        Me.btnCustPrevious.Name = "btnCustPrevious"
        Me.btnCustPrevious.Size = New System.Drawing.Size(89, 28)
        Me.btnCustPrevious.TabIndex = 3
        Me.btnCustPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnCustPrevious, "Back")
        Me.btnCustPrevious.UseVisualStyleBackColor = False
        '
        'btnRemoveRegionTo
        '
        Me.btnRemoveRegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveRegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveRegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveRegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveRegionTo.Location = New System.Drawing.Point(252, 140)
        Me.btnRemoveRegionTo.Name = "btnRemoveRegionTo"
        Me.btnRemoveRegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveRegionTo.TabIndex = 28
        Me.btnRemoveRegionTo.Text = "<"
        Me.ttSemdMail.SetToolTip(Me.btnRemoveRegionTo, "Click to add one item from right")
        Me.btnRemoveRegionTo.UseVisualStyleBackColor = True
        '
        'btnRemoveFromSourceto
        '
        Me.btnRemoveFromSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveFromSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveFromSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveFromSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFromSourceto.Location = New System.Drawing.Point(255, 130)
        Me.btnRemoveFromSourceto.Name = "btnRemoveFromSourceto"
        Me.btnRemoveFromSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveFromSourceto.TabIndex = 16
        Me.btnRemoveFromSourceto.Text = "<"
        Me.ttSemdMail.SetToolTip(Me.btnRemoveFromSourceto, "Click to add one item from right")
        Me.btnRemoveFromSourceto.UseVisualStyleBackColor = True
        '
        'btnAddToSourceto
        '
        Me.btnAddToSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddToSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddToSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddToSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddToSourceto.Location = New System.Drawing.Point(254, 28)
        Me.btnAddToSourceto.Name = "btnAddToSourceto"
        Me.btnAddToSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnAddToSourceto.TabIndex = 15
        Me.btnAddToSourceto.Text = ">"
        Me.ttSemdMail.SetToolTip(Me.btnAddToSourceto, "Click to add one item from left")
        Me.btnAddToSourceto.UseVisualStyleBackColor = True
        '
        'btnAddRegionTo
        '
        Me.btnAddRegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddRegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddRegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddRegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddRegionTo.Location = New System.Drawing.Point(252, 39)
        Me.btnAddRegionTo.Name = "btnAddRegionTo"
        Me.btnAddRegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAddRegionTo.TabIndex = 27
        Me.btnAddRegionTo.Text = ">"
        Me.ttSemdMail.SetToolTip(Me.btnAddRegionTo, "Click to add one item from left")
        Me.btnAddRegionTo.UseVisualStyleBackColor = True
        '
        'btnRemoveFromtypeto
        '
        Me.btnRemoveFromtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveFromtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveFromtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveFromtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveFromtypeto.Location = New System.Drawing.Point(255, 129)
        Me.btnRemoveFromtypeto.Name = "btnRemoveFromtypeto"
        Me.btnRemoveFromtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveFromtypeto.TabIndex = 14
        Me.btnRemoveFromtypeto.Text = "<"
        Me.ttSemdMail.SetToolTip(Me.btnRemoveFromtypeto, "Click to add one item from right")
        Me.btnRemoveFromtypeto.UseVisualStyleBackColor = True
        '
        'btnAddTotypeto
        '
        Me.btnAddTotypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddTotypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddTotypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddTotypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddTotypeto.Location = New System.Drawing.Point(255, 28)
        Me.btnAddTotypeto.Name = "btnAddTotypeto"
        Me.btnAddTotypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnAddTotypeto.TabIndex = 13
        Me.btnAddTotypeto.Text = ">"
        Me.ttSemdMail.SetToolTip(Me.btnAddTotypeto, "Click to add one item from left")
        Me.btnAddTotypeto.UseVisualStyleBackColor = True
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.ForeColor = System.Drawing.Color.Black
        Me.lblTo.Location = New System.Drawing.Point(338, 75)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(25, 16)
        Me.lblTo.TabIndex = 12
        Me.lblTo.Text = "To"
        '
        'dtpToDate
        '
        Me.dtpToDate.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpToDate.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(414, 72)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(119, 23)
        Me.dtpToDate.TabIndex = 11
        '
        'lstboxSourceFrom
        '
        Me.lstboxSourceFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxSourceFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxSourceFrom.FormattingEnabled = True
        Me.lstboxSourceFrom.ItemHeight = 16
        Me.lstboxSourceFrom.Location = New System.Drawing.Point(19, 10)
        Me.lstboxSourceFrom.Name = "lstboxSourceFrom"
        Me.lstboxSourceFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxSourceFrom.TabIndex = 17
        '
        'tabpageEnqiryDetails
        '
        Me.tabpageEnqiryDetails.BackColor = System.Drawing.Color.White
        Me.tabpageEnqiryDetails.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageEnqiryDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageEnqiryDetails.Controls.Add(Me.chkboxAllSource)
        Me.tabpageEnqiryDetails.Controls.Add(Me.chkboxAllType)
        Me.tabpageEnqiryDetails.Controls.Add(Me.Label4)
        Me.tabpageEnqiryDetails.Controls.Add(Me.panelEnqType)
        Me.tabpageEnqiryDetails.Controls.Add(Me.panelEnqSource)
        Me.tabpageEnqiryDetails.Controls.Add(Me.lblTo)
        Me.tabpageEnqiryDetails.Controls.Add(Me.dtpToDate)
        Me.tabpageEnqiryDetails.Controls.Add(Me.dtpFromDt)
        Me.tabpageEnqiryDetails.Controls.Add(Me.lblDate)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryClose)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryNext)
        Me.tabpageEnqiryDetails.Controls.Add(Me.btnEnquiryPrevious)
        Me.tabpageEnqiryDetails.ForeColor = System.Drawing.Color.Black
        Me.tabpageEnqiryDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageEnqiryDetails.Name = "tabpageEnqiryDetails"
        Me.tabpageEnqiryDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageEnqiryDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageEnqiryDetails.TabIndex = 1
        Me.tabpageEnqiryDetails.Text = "Enquiry Details"
        '
        'chkboxAllSource
        '
        Me.chkboxAllSource.AutoSize = True
        Me.chkboxAllSource.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllSource.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllSource.Location = New System.Drawing.Point(94, 109)
        Me.chkboxAllSource.Name = "chkboxAllSource"
        Me.chkboxAllSource.Size = New System.Drawing.Size(90, 20)
        Me.chkboxAllSource.TabIndex = 36
        Me.chkboxAllSource.Text = "All Source"
        Me.chkboxAllSource.UseVisualStyleBackColor = True
        '
        'chkboxAllType
        '
        Me.chkboxAllType.AutoSize = True
        Me.chkboxAllType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllType.Location = New System.Drawing.Point(94, 318)
        Me.chkboxAllType.Name = "chkboxAllType"
        Me.chkboxAllType.Size = New System.Drawing.Size(77, 20)
        Me.chkboxAllType.TabIndex = 35
        Me.chkboxAllType.Text = "All Type"
        Me.chkboxAllType.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(-3, 27)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(702, 28)
        Me.Label4.TabIndex = 43
        Me.Label4.Text = "Please select lead date, type && source"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'panelEnqSource
        '
        Me.panelEnqSource.BackColor = System.Drawing.Color.Transparent
        Me.panelEnqSource.Controls.Add(Me.lstboxSourceFrom)
        Me.panelEnqSource.Controls.Add(Me.btnAdd_ALL_ToSourceto)
        Me.panelEnqSource.Controls.Add(Me.btnAddToSourceto)
        Me.panelEnqSource.Controls.Add(Me.btnRemove_ALL_FromSourceto)
        Me.panelEnqSource.Controls.Add(Me.btnRemoveFromSourceto)
        Me.panelEnqSource.Controls.Add(Me.lstboxSourceTo)
        Me.panelEnqSource.Location = New System.Drawing.Point(76, 120)
        Me.panelEnqSource.Name = "panelEnqSource"
        Me.panelEnqSource.Size = New System.Drawing.Size(547, 183)
        Me.panelEnqSource.TabIndex = 23
        '
        'btnAdd_ALL_ToSourceto
        '
        Me.btnAdd_ALL_ToSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_ToSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_ToSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_ToSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_ToSourceto.Location = New System.Drawing.Point(254, 53)
        Me.btnAdd_ALL_ToSourceto.Name = "btnAdd_ALL_ToSourceto"
        Me.btnAdd_ALL_ToSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_ToSourceto.TabIndex = 21
        Me.btnAdd_ALL_ToSourceto.Text = ">>"
        Me.ttSemdMail.SetToolTip(Me.btnAdd_ALL_ToSourceto, "Click to add all items from left")
        Me.btnAdd_ALL_ToSourceto.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_FromSourceto
        '
        Me.btnRemove_ALL_FromSourceto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_FromSourceto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_FromSourceto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_FromSourceto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_FromSourceto.Location = New System.Drawing.Point(255, 104)
        Me.btnRemove_ALL_FromSourceto.Name = "btnRemove_ALL_FromSourceto"
        Me.btnRemove_ALL_FromSourceto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_FromSourceto.TabIndex = 20
        Me.btnRemove_ALL_FromSourceto.Text = "<<"
        Me.ttSemdMail.SetToolTip(Me.btnRemove_ALL_FromSourceto, "Click to add all items from right")
        Me.btnRemove_ALL_FromSourceto.UseVisualStyleBackColor = True
        '
        'lstboxSourceTo
        '
        Me.lstboxSourceTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxSourceTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxSourceTo.FormattingEnabled = True
        Me.lstboxSourceTo.ItemHeight = 16
        Me.lstboxSourceTo.Location = New System.Drawing.Point(338, 10)
        Me.lstboxSourceTo.Name = "lstboxSourceTo"
        Me.lstboxSourceTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxSourceTo.TabIndex = 9
        '
        'panelEnqType
        '
        Me.panelEnqType.Controls.Add(Me.lstboxTypeFrom)
        Me.panelEnqType.Controls.Add(Me.btnAdd_ALL_Totypeto)
        Me.panelEnqType.Controls.Add(Me.btnAddTotypeto)
        Me.panelEnqType.Controls.Add(Me.btnRemove_ALL_Fromtypeto)
        Me.panelEnqType.Controls.Add(Me.btnRemoveFromtypeto)
        Me.panelEnqType.Controls.Add(Me.lstboxTypeTo)
        Me.panelEnqType.Location = New System.Drawing.Point(76, 329)
        Me.panelEnqType.Name = "panelEnqType"
        Me.panelEnqType.Size = New System.Drawing.Size(547, 179)
        Me.panelEnqType.TabIndex = 22
        '
        'lstboxTypeFrom
        '
        Me.lstboxTypeFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxTypeFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxTypeFrom.FormattingEnabled = True
        Me.lstboxTypeFrom.ItemHeight = 16
        Me.lstboxTypeFrom.Location = New System.Drawing.Point(18, 9)
        Me.lstboxTypeFrom.Name = "lstboxTypeFrom"
        Me.lstboxTypeFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxTypeFrom.TabIndex = 6
        '
        'btnAdd_ALL_Totypeto
        '
        Me.btnAdd_ALL_Totypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_Totypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_Totypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_Totypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_Totypeto.Location = New System.Drawing.Point(255, 53)
        Me.btnAdd_ALL_Totypeto.Name = "btnAdd_ALL_Totypeto"
        Me.btnAdd_ALL_Totypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_Totypeto.TabIndex = 18
        Me.btnAdd_ALL_Totypeto.Text = ">>"
        Me.ttSemdMail.SetToolTip(Me.btnAdd_ALL_Totypeto, "Click to add all items from left")
        Me.btnAdd_ALL_Totypeto.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_Fromtypeto
        '
        Me.btnRemove_ALL_Fromtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_Fromtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_Fromtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_Fromtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_Fromtypeto.Location = New System.Drawing.Point(255, 103)
        Me.btnRemove_ALL_Fromtypeto.Name = "btnRemove_ALL_Fromtypeto"
        Me.btnRemove_ALL_Fromtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_Fromtypeto.TabIndex = 19
        Me.btnRemove_ALL_Fromtypeto.Text = "<<"
        Me.ttSemdMail.SetToolTip(Me.btnRemove_ALL_Fromtypeto, "Click to add all items from right")
        Me.btnRemove_ALL_Fromtypeto.UseVisualStyleBackColor = True
        '
        'lstboxTypeTo
        '
        Me.lstboxTypeTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxTypeTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxTypeTo.FormattingEnabled = True
        Me.lstboxTypeTo.ItemHeight = 16
        Me.lstboxTypeTo.Location = New System.Drawing.Point(338, 9)
        Me.lstboxTypeTo.Name = "lstboxTypeTo"
        Me.lstboxTypeTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxTypeTo.TabIndex = 7
        '
        'dtpFromDt
        '
        Me.dtpFromDt.CalendarFont = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDt.CustomFormat = "dd/MM/yyyy"
        Me.dtpFromDt.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDt.Location = New System.Drawing.Point(166, 72)
        Me.dtpFromDt.Name = "dtpFromDt"
        Me.dtpFromDt.ShowCheckBox = True
        Me.dtpFromDt.Size = New System.Drawing.Size(120, 23)
        Me.dtpFromDt.TabIndex = 10
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Black
        Me.lblDate.Location = New System.Drawing.Point(91, 75)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(39, 16)
        Me.lblDate.TabIndex = 5
        Me.lblDate.Text = "Date"
        '
        'btnEnquiryClose
        '
        Me.btnEnquiryClose.AutoSize = True
        Me.btnEnquiryClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryClose.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryClose.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryClose.Location = New System.Drawing.Point(95, 530)
        Me.btnEnquiryClose.Name = "btnEnquiryClose"
        Me.btnEnquiryClose.Size = New System.Drawing.Size(76, 28)
        Me.btnEnquiryClose.TabIndex = 2
        Me.btnEnquiryClose.Text = "&Close"
        Me.ttSemdMail.SetToolTip(Me.btnEnquiryClose, "To exit from Send Mail wizard")
        Me.btnEnquiryClose.UseVisualStyleBackColor = False
        '
        'btnEnquiryNext
        '
        Me.btnEnquiryNext.AutoSize = True
        Me.btnEnquiryNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryNext.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryNext.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryNext.Location = New System.Drawing.Point(524, 530)
        Me.btnEnquiryNext.Name = "btnEnquiryNext"
        Me.btnEnquiryNext.Size = New System.Drawing.Size(76, 28)
        Me.btnEnquiryNext.TabIndex = 0
        Me.btnEnquiryNext.Text = "&Next >"
        Me.ttSemdMail.SetToolTip(Me.btnEnquiryNext, "Next")
        Me.btnEnquiryNext.UseVisualStyleBackColor = False
        '
        'btnEnquiryPrevious
        '
        Me.btnEnquiryPrevious.AutoSize = True
        Me.btnEnquiryPrevious.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEnquiryPrevious.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryPrevious.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEnquiryPrevious.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEnquiryPrevious.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEnquiryPrevious.ForeColor = System.Drawing.Color.White
        Me.btnEnquiryPrevious.Location = New System.Drawing.Point(438, 530)
        Me.btnEnquiryPrevious.Name = "btnEnquiryPrevious"
        Me.btnEnquiryPrevious.Size = New System.Drawing.Size(83, 28)
        Me.btnEnquiryPrevious.TabIndex = 1
        Me.btnEnquiryPrevious.Text = "< &Previous"
        Me.ttSemdMail.SetToolTip(Me.btnEnquiryPrevious, "Back")
        Me.btnEnquiryPrevious.UseVisualStyleBackColor = False
        '
        'tabcontrolMail
        '
        Me.tabcontrolMail.Controls.Add(Me.tabpageIntro)
        Me.tabcontrolMail.Controls.Add(Me.tabpageEnqiryDetails)
        Me.tabcontrolMail.Controls.Add(Me.tabpageCustomerDetails)
        Me.tabcontrolMail.Controls.Add(Me.tabpageProductDetails)
        Me.tabcontrolMail.Controls.Add(Me.tabpageTypeText)
        Me.tabcontrolMail.Controls.Add(Me.tabpageMailCustList)
        Me.tabcontrolMail.Controls.Add(Me.tabpageMail)
        Me.tabcontrolMail.Location = New System.Drawing.Point(12, 12)
        Me.tabcontrolMail.Name = "tabcontrolMail"
        Me.tabcontrolMail.SelectedIndex = 0
        Me.tabcontrolMail.Size = New System.Drawing.Size(706, 641)
        Me.tabcontrolMail.TabIndex = 34
        '
        'tabpageIntro
        '
        Me.tabpageIntro.BackColor = System.Drawing.Color.White
        Me.tabpageIntro.BackgroundImage = My.Resources.Resources.Email_2018_b
        Me.tabpageIntro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageIntro.Controls.Add(Me.btnEmailNext)
        Me.tabpageIntro.Controls.Add(Me.picContinue)
        Me.tabpageIntro.Location = New System.Drawing.Point(4, 22)
        Me.tabpageIntro.Name = "tabpageIntro"
        Me.tabpageIntro.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageIntro.Size = New System.Drawing.Size(698, 615)
        Me.tabpageIntro.TabIndex = 0
        Me.tabpageIntro.Text = " "
        '
        'btnEmailNext
        '
        Me.btnEmailNext.AutoSize = True
        Me.btnEmailNext.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnEmailNext.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEmailNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(31, Byte), Integer), CType(CType(92, Byte), Integer), CType(CType(122, Byte), Integer))
        Me.btnEmailNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmailNext.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmailNext.ForeColor = System.Drawing.Color.White
        Me.btnEmailNext.Location = New System.Drawing.Point(530, 530)
        Me.btnEmailNext.Name = "btnEmailNext"
        Me.btnEmailNext.Size = New System.Drawing.Size(76, 28)
        Me.btnEmailNext.TabIndex = 3
        Me.btnEmailNext.Text = "Next"
        Me.btnEmailNext.UseVisualStyleBackColor = False
        '
        'picContinue
        '
        Me.picContinue.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picContinue.Location = New System.Drawing.Point(490, 515)
        Me.picContinue.Name = "picContinue"
        Me.picContinue.Size = New System.Drawing.Size(184, 53)
        Me.picContinue.TabIndex = 2
        Me.picContinue.TabStop = False
        Me.ttSemdMail.SetToolTip(Me.picContinue, "Click to continue")
        Me.picContinue.Visible = False
        '
        'tabpageCustomerDetails
        '
        Me.tabpageCustomerDetails.BackColor = System.Drawing.Color.White
        Me.tabpageCustomerDetails.BackgroundImage = My.Resources.Resources.watermark_mail
        Me.tabpageCustomerDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tabpageCustomerDetails.Controls.Add(Me.lblTypeAndRegion)
        Me.tabpageCustomerDetails.Controls.Add(Me.chkboxAllRegion)
        Me.tabpageCustomerDetails.Controls.Add(Me.lblTitle)
        Me.tabpageCustomerDetails.Controls.Add(Me.chkboxAllCustType)
        Me.tabpageCustomerDetails.Controls.Add(Me.panelCustRegion)
        Me.tabpageCustomerDetails.Controls.Add(Me.panelCustType)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustclose)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustNext)
        Me.tabpageCustomerDetails.Controls.Add(Me.btnCustPrevious)
        Me.tabpageCustomerDetails.Location = New System.Drawing.Point(4, 22)
        Me.tabpageCustomerDetails.Name = "tabpageCustomerDetails"
        Me.tabpageCustomerDetails.Size = New System.Drawing.Size(698, 615)
        Me.tabpageCustomerDetails.TabIndex = 2
        Me.tabpageCustomerDetails.Text = "Customer Details"
        '
        'lblTypeAndRegion
        '
        Me.lblTypeAndRegion.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblTypeAndRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblTypeAndRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTypeAndRegion.ForeColor = System.Drawing.Color.White
        Me.lblTypeAndRegion.Location = New System.Drawing.Point(-3, 27)
        Me.lblTypeAndRegion.Name = "lblTypeAndRegion"
        Me.lblTypeAndRegion.Size = New System.Drawing.Size(702, 28)
        Me.lblTypeAndRegion.TabIndex = 41
        Me.lblTypeAndRegion.Text = "Please select customer type && region"
        Me.lblTypeAndRegion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkboxAllRegion
        '
        Me.chkboxAllRegion.AutoSize = True
        Me.chkboxAllRegion.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllRegion.Location = New System.Drawing.Point(97, 316)
        Me.chkboxAllRegion.Name = "chkboxAllRegion"
        Me.chkboxAllRegion.Size = New System.Drawing.Size(87, 20)
        Me.chkboxAllRegion.TabIndex = 40
        Me.chkboxAllRegion.Text = "All Region"
        Me.chkboxAllRegion.UseVisualStyleBackColor = True
        '
        'lblTitle
        '
        Me.lblTitle.BackColor = System.Drawing.Color.Turquoise
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 9.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Black
        Me.lblTitle.Location = New System.Drawing.Point(0, 582)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(697, 32)
        Me.lblTitle.TabIndex = 35
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTitle.Visible = False
        '
        'chkboxAllCustType
        '
        Me.chkboxAllCustType.AutoSize = True
        Me.chkboxAllCustType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.chkboxAllCustType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkboxAllCustType.Location = New System.Drawing.Point(98, 90)
        Me.chkboxAllCustType.Name = "chkboxAllCustType"
        Me.chkboxAllCustType.Size = New System.Drawing.Size(144, 20)
        Me.chkboxAllCustType.TabIndex = 38
        Me.chkboxAllCustType.Text = "All Customer Type"
        Me.chkboxAllCustType.UseVisualStyleBackColor = True
        '
        'panelCustRegion
        '
        Me.panelCustRegion.Controls.Add(Me.lstboxRegionFrom)
        Me.panelCustRegion.Controls.Add(Me.btnAdd_ALL_RegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnAddRegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnRemove_ALL_RegionTo)
        Me.panelCustRegion.Controls.Add(Me.btnRemoveRegionTo)
        Me.panelCustRegion.Controls.Add(Me.lstboxRegionTo)
        Me.panelCustRegion.Location = New System.Drawing.Point(79, 320)
        Me.panelCustRegion.Name = "panelCustRegion"
        Me.panelCustRegion.Size = New System.Drawing.Size(539, 191)
        Me.panelCustRegion.TabIndex = 39
        '
        'btnAdd_ALL_RegionTo
        '
        Me.btnAdd_ALL_RegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_ALL_RegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_ALL_RegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_ALL_RegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_ALL_RegionTo.Location = New System.Drawing.Point(252, 64)
        Me.btnAdd_ALL_RegionTo.Name = "btnAdd_ALL_RegionTo"
        Me.btnAdd_ALL_RegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_ALL_RegionTo.TabIndex = 37
        Me.btnAdd_ALL_RegionTo.Text = ">>"
        Me.ttSemdMail.SetToolTip(Me.btnAdd_ALL_RegionTo, "Click to add all items from left")
        Me.btnAdd_ALL_RegionTo.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_RegionTo
        '
        Me.btnRemove_ALL_RegionTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_RegionTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_RegionTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_RegionTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_RegionTo.Location = New System.Drawing.Point(252, 115)
        Me.btnRemove_ALL_RegionTo.Name = "btnRemove_ALL_RegionTo"
        Me.btnRemove_ALL_RegionTo.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_RegionTo.TabIndex = 36
        Me.btnRemove_ALL_RegionTo.Text = "<<"
        Me.ttSemdMail.SetToolTip(Me.btnRemove_ALL_RegionTo, "Click to add all items from right")
        Me.btnRemove_ALL_RegionTo.UseVisualStyleBackColor = True
        '
        'lstboxRegionTo
        '
        Me.lstboxRegionTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxRegionTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxRegionTo.FormattingEnabled = True
        Me.lstboxRegionTo.ItemHeight = 16
        Me.lstboxRegionTo.Location = New System.Drawing.Point(334, 16)
        Me.lstboxRegionTo.Name = "lstboxRegionTo"
        Me.lstboxRegionTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxRegionTo.TabIndex = 22
        '
        'panelCustType
        '
        Me.panelCustType.Controls.Add(Me.lstboxCustTypeFrom)
        Me.panelCustType.Controls.Add(Me.btnAdd_All_CusttypeTo)
        Me.panelCustType.Controls.Add(Me.btnRemoveCusttypeto)
        Me.panelCustType.Controls.Add(Me.btnAddCusttypeTo)
        Me.panelCustType.Controls.Add(Me.btnRemove_ALL_Custtypeto)
        Me.panelCustType.Controls.Add(Me.lstboxCustTypeTo)
        Me.panelCustType.Location = New System.Drawing.Point(79, 95)
        Me.panelCustType.Name = "panelCustType"
        Me.panelCustType.Size = New System.Drawing.Size(539, 184)
        Me.panelCustType.TabIndex = 38
        '
        'lstboxCustTypeFrom
        '
        Me.lstboxCustTypeFrom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxCustTypeFrom.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxCustTypeFrom.FormattingEnabled = True
        Me.lstboxCustTypeFrom.ItemHeight = 16
        Me.lstboxCustTypeFrom.Location = New System.Drawing.Point(19, 16)
        Me.lstboxCustTypeFrom.Name = "lstboxCustTypeFrom"
        Me.lstboxCustTypeFrom.Size = New System.Drawing.Size(192, 162)
        Me.lstboxCustTypeFrom.TabIndex = 20
        '
        'btnAdd_All_CusttypeTo
        '
        Me.btnAdd_All_CusttypeTo.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAdd_All_CusttypeTo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAdd_All_CusttypeTo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd_All_CusttypeTo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd_All_CusttypeTo.Location = New System.Drawing.Point(252, 61)
        Me.btnAdd_All_CusttypeTo.Name = "btnAdd_All_CusttypeTo"
        Me.btnAdd_All_CusttypeTo.Size = New System.Drawing.Size(39, 21)
        Me.btnAdd_All_CusttypeTo.TabIndex = 35
        Me.btnAdd_All_CusttypeTo.Text = ">>"
        Me.ttSemdMail.SetToolTip(Me.btnAdd_All_CusttypeTo, "Click to add all items from left")
        Me.btnAdd_All_CusttypeTo.UseVisualStyleBackColor = True
        '
        'btnRemoveCusttypeto
        '
        Me.btnRemoveCusttypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemoveCusttypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemoveCusttypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemoveCusttypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemoveCusttypeto.Location = New System.Drawing.Point(252, 143)
        Me.btnRemoveCusttypeto.Name = "btnRemoveCusttypeto"
        Me.btnRemoveCusttypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemoveCusttypeto.TabIndex = 26
        Me.btnRemoveCusttypeto.Text = "<"
        Me.ttSemdMail.SetToolTip(Me.btnRemoveCusttypeto, "Click to add one item from right")
        Me.btnRemoveCusttypeto.UseVisualStyleBackColor = True
        '
        'btnRemove_ALL_Custtypeto
        '
        Me.btnRemove_ALL_Custtypeto.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRemove_ALL_Custtypeto.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRemove_ALL_Custtypeto.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRemove_ALL_Custtypeto.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRemove_ALL_Custtypeto.Location = New System.Drawing.Point(252, 118)
        Me.btnRemove_ALL_Custtypeto.Name = "btnRemove_ALL_Custtypeto"
        Me.btnRemove_ALL_Custtypeto.Size = New System.Drawing.Size(39, 21)
        Me.btnRemove_ALL_Custtypeto.TabIndex = 34
        Me.btnRemove_ALL_Custtypeto.Text = "<<"
        Me.ttSemdMail.SetToolTip(Me.btnRemove_ALL_Custtypeto, "Click to add all items from right")
        Me.btnRemove_ALL_Custtypeto.UseVisualStyleBackColor = True
        '
        'lstboxCustTypeTo
        '
        Me.lstboxCustTypeTo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lstboxCustTypeTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstboxCustTypeTo.FormattingEnabled = True
        Me.lstboxCustTypeTo.ItemHeight = 16
        Me.lstboxCustTypeTo.Location = New System.Drawing.Point(334, 16)
        Me.lstboxCustTypeTo.Name = "lstboxCustTypeTo"
        Me.lstboxCustTypeTo.Size = New System.Drawing.Size(192, 162)
        Me.lstboxCustTypeTo.TabIndex = 21
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(179, 229)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 199)
        Me.ListBox1.TabIndex = 17
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(351, 346)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(39, 30)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "<<"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(351, 276)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(39, 30)
        Me.Button2.TabIndex = 15
        Me.Button2.Text = ">>"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(351, 80)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(39, 30)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "<<"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(351, 44)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(39, 30)
        Me.Button4.TabIndex = 13
        Me.Button4.Text = ">>"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(359, 459)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 16)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "To"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(451, 452)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.ShowCheckBox = True
        Me.DateTimePicker1.Size = New System.Drawing.Size(119, 20)
        Me.DateTimePicker1.TabIndex = 11
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dd/MM/yyyy"
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(179, 452)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.ShowCheckBox = True
        Me.DateTimePicker2.Size = New System.Drawing.Size(120, 20)
        Me.DateTimePicker2.TabIndex = 10
        '
        'ListBox2
        '
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.Location = New System.Drawing.Point(451, 229)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(120, 199)
        Me.ListBox2.TabIndex = 9
        '
        'ListBox3
        '
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.Location = New System.Drawing.Point(450, 24)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(120, 173)
        Me.ListBox3.TabIndex = 7
        '
        'ListBox4
        '
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.Location = New System.Drawing.Point(178, 24)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(120, 173)
        Me.ListBox4.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(78, 459)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(37, 16)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Date"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(78, 229)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 16)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Source"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(75, 24)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 16)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Type"
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(438, 505)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(75, 32)
        Me.Button5.TabIndex = 2
        Me.Button5.Text = "Close"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(332, 505)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(75, 32)
        Me.Button6.TabIndex = 1
        Me.Button6.Text = "Next"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(226, 505)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(75, 32)
        Me.Button7.TabIndex = 0
        Me.Button7.Text = "Previous"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'frmSendMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(695, 596)
        Me.Controls.Add(Me.tabcontrolMail)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmSendMail"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Mail"
        Me.tabpageProductDetails.ResumeLayout(False)
        Me.tabpageProductDetails.PerformLayout()
        Me.panelProduct.ResumeLayout(False)
        Me.tabpageTypeText.ResumeLayout(False)
        Me.tabpageTypeText.PerformLayout()
        Me.tabpageMail.ResumeLayout(False)
        Me.tabpageMail.PerformLayout()
        CType(Me.grdSendMailCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageMailCustList.ResumeLayout(False)
        Me.tabpageMailCustList.PerformLayout()
        CType(Me.uegbExcel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdCustomerList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageEnqiryDetails.ResumeLayout(False)
        Me.tabpageEnqiryDetails.PerformLayout()
        Me.panelEnqSource.ResumeLayout(False)
        Me.panelEnqType.ResumeLayout(False)
        Me.tabcontrolMail.ResumeLayout(False)
        Me.tabpageIntro.ResumeLayout(False)
        Me.tabpageIntro.PerformLayout()
        CType(Me.picContinue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabpageCustomerDetails.ResumeLayout(False)
        Me.tabpageCustomerDetails.PerformLayout()
        Me.panelCustRegion.ResumeLayout(False)
        Me.panelCustType.ResumeLayout(False)
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
