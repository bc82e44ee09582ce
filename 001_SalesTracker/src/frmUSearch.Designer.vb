<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUSearch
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUSearch))
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab8 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab9 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.utpcLead = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdLead = New System.Windows.Forms.DataGridView()
        Me.lblLead = New System.Windows.Forms.Label()
        Me.utpcLeadContact = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdLeadContact = New System.Windows.Forms.DataGridView()
        Me.lblLeadcontact = New System.Windows.Forms.Label()
        Me.utpcCustomer = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdCustomer = New System.Windows.Forms.DataGridView()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.utpcCustomerContact = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.grdCustomerContact = New System.Windows.Forms.DataGridView()
        Me.lblCustomerContact = New System.Windows.Forms.Label()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.tsbClear = New System.Windows.Forms.ToolStripButton()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel()
        Me.tsbSearch = New System.Windows.Forms.ToolStripButton()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.cboRegion = New System.Windows.Forms.ComboBox()
        Me.txtEmailID = New System.Windows.Forms.TextBox()
        Me.lblRegion = New System.Windows.Forms.Label()
        Me.lblEmail = New System.Windows.Forms.Label()
        Me.txtMobileno = New System.Windows.Forms.TextBox()
        Me.lblMobileNo = New System.Windows.Forms.Label()
        Me.txtTelephoneNo = New System.Windows.Forms.TextBox()
        Me.lblTelephoneNo = New System.Windows.Forms.Label()
        Me.lblSearchResult = New System.Windows.Forms.Label()
        Me.utcSearch = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.epSearch = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ttUsearch = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.utpcLead.SuspendLayout()
        CType(Me.grdLead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcLeadContact.SuspendLayout()
        CType(Me.grdLeadContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcCustomer.SuspendLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcCustomerContact.SuspendLayout()
        CType(Me.grdCustomerContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcSearch.SuspendLayout()
        CType(Me.epSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'utpcLead
        '
        Me.utpcLead.AutoScroll = True
        Me.utpcLead.Controls.Add(Me.grdLead)
        Me.utpcLead.Controls.Add(Me.lblLead)
        Me.utpcLead.Location = New System.Drawing.Point(1, 22)
        Me.utpcLead.Name = "utpcLead"
        Me.utpcLead.Size = New System.Drawing.Size(956, 403)
        '
        'grdLead
        '
        Me.grdLead.AllowUserToAddRows = False
        Me.grdLead.AllowUserToDeleteRows = False
        Me.grdLead.AllowUserToOrderColumns = True
        Me.grdLead.AllowUserToResizeRows = False
        Me.grdLead.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLead.BackgroundColor = System.Drawing.Color.White
        Me.grdLead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLead.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLead.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLead.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdLead.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLead.EnableHeadersVisualStyles = False
        Me.grdLead.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLead.Location = New System.Drawing.Point(26, 42)
        Me.grdLead.MultiSelect = False
        Me.grdLead.Name = "grdLead"
        Me.grdLead.ReadOnly = True
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdLead.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdLead.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLead.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.grdLead.RowTemplate.Height = 20
        Me.grdLead.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLead.Size = New System.Drawing.Size(907, 335)
        Me.grdLead.TabIndex = 48
        '
        'lblLead
        '
        Me.lblLead.AutoSize = True
        Me.lblLead.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLead.Location = New System.Drawing.Point(26, 19)
        Me.lblLead.Name = "lblLead"
        Me.lblLead.Size = New System.Drawing.Size(39, 16)
        Me.lblLead.TabIndex = 49
        Me.lblLead.Text = "Lead"
        '
        'utpcLeadContact
        '
        Me.utpcLeadContact.AutoScroll = True
        Me.utpcLeadContact.Controls.Add(Me.grdLeadContact)
        Me.utpcLeadContact.Controls.Add(Me.lblLeadcontact)
        Me.utpcLeadContact.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcLeadContact.Name = "utpcLeadContact"
        Me.utpcLeadContact.Size = New System.Drawing.Size(956, 403)
        '
        'grdLeadContact
        '
        Me.grdLeadContact.AllowUserToAddRows = False
        Me.grdLeadContact.AllowUserToDeleteRows = False
        Me.grdLeadContact.AllowUserToOrderColumns = True
        Me.grdLeadContact.AllowUserToResizeRows = False
        Me.grdLeadContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLeadContact.BackgroundColor = System.Drawing.Color.White
        Me.grdLeadContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLeadContact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLeadContact.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLeadContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdLeadContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLeadContact.EnableHeadersVisualStyles = False
        Me.grdLeadContact.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLeadContact.Location = New System.Drawing.Point(25, 42)
        Me.grdLeadContact.MultiSelect = False
        Me.grdLeadContact.Name = "grdLeadContact"
        Me.grdLeadContact.ReadOnly = True
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdLeadContact.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdLeadContact.RowHeadersVisible = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeadContact.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdLeadContact.RowTemplate.Height = 20
        Me.grdLeadContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLeadContact.Size = New System.Drawing.Size(907, 335)
        Me.grdLeadContact.TabIndex = 50
        '
        'lblLeadcontact
        '
        Me.lblLeadcontact.AutoSize = True
        Me.lblLeadcontact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeadcontact.Location = New System.Drawing.Point(25, 19)
        Me.lblLeadcontact.Name = "lblLeadcontact"
        Me.lblLeadcontact.Size = New System.Drawing.Size(94, 16)
        Me.lblLeadcontact.TabIndex = 51
        Me.lblLeadcontact.Text = "Lead Contact"
        '
        'utpcCustomer
        '
        Me.utpcCustomer.AutoScroll = True
        Me.utpcCustomer.Controls.Add(Me.grdCustomer)
        Me.utpcCustomer.Controls.Add(Me.lblCustomer)
        Me.utpcCustomer.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcCustomer.Name = "utpcCustomer"
        Me.utpcCustomer.Size = New System.Drawing.Size(956, 403)
        '
        'grdCustomer
        '
        Me.grdCustomer.AllowUserToAddRows = False
        Me.grdCustomer.AllowUserToDeleteRows = False
        Me.grdCustomer.AllowUserToOrderColumns = True
        Me.grdCustomer.AllowUserToResizeRows = False
        Me.grdCustomer.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCustomer.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomer.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomer.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomer.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomer.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCustomer.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomer.EnableHeadersVisualStyles = False
        Me.grdCustomer.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomer.Location = New System.Drawing.Point(25, 42)
        Me.grdCustomer.MultiSelect = False
        Me.grdCustomer.Name = "grdCustomer"
        Me.grdCustomer.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdCustomer.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdCustomer.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomer.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdCustomer.RowTemplate.Height = 20
        Me.grdCustomer.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomer.Size = New System.Drawing.Size(907, 335)
        Me.grdCustomer.TabIndex = 50
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.Location = New System.Drawing.Point(25, 19)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(70, 16)
        Me.lblCustomer.TabIndex = 51
        Me.lblCustomer.Text = "Customer"
        '
        'utpcCustomerContact
        '
        Me.utpcCustomerContact.AutoScroll = True
        Me.utpcCustomerContact.Controls.Add(Me.grdCustomerContact)
        Me.utpcCustomerContact.Controls.Add(Me.lblCustomerContact)
        Me.utpcCustomerContact.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcCustomerContact.Name = "utpcCustomerContact"
        Me.utpcCustomerContact.Size = New System.Drawing.Size(956, 403)
        '
        'grdCustomerContact
        '
        Me.grdCustomerContact.AllowUserToAddRows = False
        Me.grdCustomerContact.AllowUserToDeleteRows = False
        Me.grdCustomerContact.AllowUserToOrderColumns = True
        Me.grdCustomerContact.AllowUserToResizeRows = False
        Me.grdCustomerContact.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdCustomerContact.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomerContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomerContact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomerContact.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomerContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdCustomerContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomerContact.EnableHeadersVisualStyles = False
        Me.grdCustomerContact.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomerContact.Location = New System.Drawing.Point(25, 42)
        Me.grdCustomerContact.MultiSelect = False
        Me.grdCustomerContact.Name = "grdCustomerContact"
        Me.grdCustomerContact.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdCustomerContact.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdCustomerContact.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomerContact.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdCustomerContact.RowTemplate.Height = 20
        Me.grdCustomerContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomerContact.Size = New System.Drawing.Size(907, 335)
        Me.grdCustomerContact.TabIndex = 50
        '
        'lblCustomerContact
        '
        Me.lblCustomerContact.AutoSize = True
        Me.lblCustomerContact.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomerContact.Location = New System.Drawing.Point(25, 19)
        Me.lblCustomerContact.Name = "lblCustomerContact"
        Me.lblCustomerContact.Size = New System.Drawing.Size(125, 16)
        Me.lblCustomerContact.TabIndex = 51
        Me.lblCustomerContact.Text = "Customer Contact"
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClear, Me.tsbClose, Me.tsptitle, Me.tspIcon, Me.tsbSearch})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 53)
        Me.TlStrip.TabIndex = 1
        '
        'tsbClear
        '
        Me.tsbClear.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbClear.Image = My.Resources.Resources.clear2019
        Me.tsbClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClear.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbClear.Name = "tsbClear"
        Me.tsbClear.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClear.Size = New System.Drawing.Size(57, 43)
        Me.tsbClear.Text = "Clear"
        Me.tsbClear.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClear.ToolTipText = "Clear (Ctrl N)"
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 41)
        Me.tsbClose.Text = "r"
        Me.tsbClose.ToolTipText = "Close (Esc)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(218, 41)
        Me.tsptitle.Text = "Universal Search"
        '
        'tspIcon
        '
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspIcon.Image = My.Resources.Resources.OrgMenu2018a
        Me.tspIcon.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tspIcon.Name = "tspIcon"
        Me.tspIcon.Size = New System.Drawing.Size(22, 41)
        '
        'tsbSearch
        '
        Me.tsbSearch.Image = My.Resources.Resources.USearch2022_png
        Me.tsbSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearch.Name = "tsbSearch"
        Me.tsbSearch.Size = New System.Drawing.Size(48, 40)
        Me.tsbSearch.Text = "Search"
        Me.tsbSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSearch.ToolTipText = "Search (Ctrl S)"
        '
        'btnSearch
        '
        Me.btnSearch.AutoSize = True
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(471, 177)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(162, 42)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        Me.btnSearch.Visible = False
        '
        'cboRegion
        '
        Me.cboRegion.BackColor = System.Drawing.Color.White
        Me.cboRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRegion.ForeColor = System.Drawing.Color.Black
        Me.cboRegion.FormattingEnabled = True
        Me.cboRegion.Location = New System.Drawing.Point(131, 207)
        Me.cboRegion.Name = "cboRegion"
        Me.cboRegion.Size = New System.Drawing.Size(301, 24)
        Me.cboRegion.TabIndex = 4
        '
        'txtEmailID
        '
        Me.txtEmailID.BackColor = System.Drawing.Color.White
        Me.txtEmailID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailID.ForeColor = System.Drawing.Color.Black
        Me.txtEmailID.Location = New System.Drawing.Point(131, 106)
        Me.txtEmailID.Name = "txtEmailID"
        Me.txtEmailID.Size = New System.Drawing.Size(301, 23)
        Me.txtEmailID.TabIndex = 1
        '
        'lblRegion
        '
        Me.lblRegion.AutoSize = True
        Me.lblRegion.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegion.Location = New System.Drawing.Point(44, 211)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(47, 16)
        Me.lblRegion.TabIndex = 19
        Me.lblRegion.Text = "Region"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.Location = New System.Drawing.Point(44, 109)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(39, 16)
        Me.lblEmail.TabIndex = 14
        Me.lblEmail.Text = "Email"
        '
        'txtMobileno
        '
        Me.txtMobileno.BackColor = System.Drawing.Color.White
        Me.txtMobileno.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileno.ForeColor = System.Drawing.Color.Black
        Me.txtMobileno.Location = New System.Drawing.Point(131, 140)
        Me.txtMobileno.Name = "txtMobileno"
        Me.txtMobileno.Size = New System.Drawing.Size(301, 23)
        Me.txtMobileno.TabIndex = 2
        '
        'lblMobileNo
        '
        Me.lblMobileNo.AutoSize = True
        Me.lblMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.Location = New System.Drawing.Point(44, 143)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(64, 16)
        Me.lblMobileNo.TabIndex = 27
        Me.lblMobileNo.Text = "Mobile No"
        '
        'txtTelephoneNo
        '
        Me.txtTelephoneNo.BackColor = System.Drawing.Color.White
        Me.txtTelephoneNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTelephoneNo.ForeColor = System.Drawing.Color.Black
        Me.txtTelephoneNo.Location = New System.Drawing.Point(131, 173)
        Me.txtTelephoneNo.Name = "txtTelephoneNo"
        Me.txtTelephoneNo.Size = New System.Drawing.Size(301, 23)
        Me.txtTelephoneNo.TabIndex = 3
        '
        'lblTelephoneNo
        '
        Me.lblTelephoneNo.AutoSize = True
        Me.lblTelephoneNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephoneNo.Location = New System.Drawing.Point(44, 176)
        Me.lblTelephoneNo.Name = "lblTelephoneNo"
        Me.lblTelephoneNo.Size = New System.Drawing.Size(87, 16)
        Me.lblTelephoneNo.TabIndex = 29
        Me.lblTelephoneNo.Text = "Telephone No"
        '
        'lblSearchResult
        '
        Me.lblSearchResult.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchResult.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblSearchResult.Location = New System.Drawing.Point(43, 261)
        Me.lblSearchResult.Name = "lblSearchResult"
        Me.lblSearchResult.Size = New System.Drawing.Size(852, 19)
        Me.lblSearchResult.TabIndex = 51
        Me.lblSearchResult.Text = "Search Result"
        '
        'utcSearch
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance30.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.utcSearch.ActiveTabAppearance = Appearance30
        Me.utcSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance31.FontData.BoldAsString = "False"
        Appearance31.FontData.SizeInPoints = 10.0!
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.utcSearch.Appearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.White
        Me.utcSearch.ClientAreaAppearance = Appearance32
        Me.utcSearch.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcSearch.Controls.Add(Me.utpcLead)
        Me.utcSearch.Controls.Add(Me.utpcCustomer)
        Me.utcSearch.Controls.Add(Me.utpcLeadContact)
        Me.utcSearch.Controls.Add(Me.utpcCustomerContact)
        Appearance33.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcSearch.HotTrackAppearance = Appearance33
        Me.utcSearch.Location = New System.Drawing.Point(47, 308)
        Me.utcSearch.Name = "utcSearch"
        Appearance34.FontData.BoldAsString = "False"
        Appearance34.ForeColor = System.Drawing.Color.Black
        Me.utcSearch.SelectedTabAppearance = Appearance34
        Me.utcSearch.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcSearch.Size = New System.Drawing.Size(958, 426)
        Me.utcSearch.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Wizard
        Appearance35.BackColor = System.Drawing.Color.White
        Me.utcSearch.TabHeaderAreaAppearance = Appearance35
        Me.utcSearch.TabIndex = 6
        Me.utcSearch.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        UltraTab6.FixedWidth = 125
        UltraTab6.Key = "Lead"
        UltraTab6.TabPage = Me.utpcLead
        UltraTab6.Text = "Lead"
        UltraTab7.FixedWidth = 125
        UltraTab7.Key = "LeadContact"
        UltraTab7.TabPage = Me.utpcLeadContact
        UltraTab7.Text = "Lead Contact"
        UltraTab8.FixedWidth = 125
        UltraTab8.Key = "Customer"
        UltraTab8.TabPage = Me.utpcCustomer
        UltraTab8.Text = "Customer"
        UltraTab9.FixedWidth = 150
        UltraTab9.Key = "CustomerContact"
        UltraTab9.TabPage = Me.utpcCustomerContact
        UltraTab9.Text = "Customer Contact"
        Me.utcSearch.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab6, UltraTab7, UltraTab8, UltraTab9})
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(956, 403)
        '
        'epSearch
        '
        Me.epSearch.ContainerControl = Me
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.ForeColor = System.Drawing.Color.Black
        Me.txtName.Location = New System.Drawing.Point(131, 72)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(301, 23)
        Me.txtName.TabIndex = 0
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(44, 75)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(41, 16)
        Me.lblName.TabIndex = 53
        Me.lblName.Text = "Name"
        '
        'frmUSearch
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.utcSearch)
        Me.Controls.Add(Me.lblSearchResult)
        Me.Controls.Add(Me.txtTelephoneNo)
        Me.Controls.Add(Me.lblTelephoneNo)
        Me.Controls.Add(Me.txtMobileno)
        Me.Controls.Add(Me.lblMobileNo)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.cboRegion)
        Me.Controls.Add(Me.txtEmailID)
        Me.Controls.Add(Me.lblRegion)
        Me.Controls.Add(Me.lblEmail)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmUSearch"
        Me.Text = "Search"
        Me.utpcLead.ResumeLayout(False)
        Me.utpcLead.PerformLayout()
        CType(Me.grdLead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcLeadContact.ResumeLayout(False)
        Me.utpcLeadContact.PerformLayout()
        CType(Me.grdLeadContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcCustomer.ResumeLayout(False)
        Me.utpcCustomer.PerformLayout()
        CType(Me.grdCustomer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcCustomerContact.ResumeLayout(False)
        Me.utpcCustomerContact.PerformLayout()
        CType(Me.grdCustomerContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcSearch.ResumeLayout(False)
        CType(Me.epSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tspIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboRegion As System.Windows.Forms.ComboBox
    Friend WithEvents txtEmailID As System.Windows.Forms.TextBox
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtMobileno As System.Windows.Forms.TextBox
    Friend WithEvents lblMobileNo As System.Windows.Forms.Label
    Friend WithEvents txtTelephoneNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTelephoneNo As System.Windows.Forms.Label
    Friend WithEvents lblSearchResult As System.Windows.Forms.Label
    Friend WithEvents utcSearch As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcLead As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcCustomer As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcLeadContact As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcCustomerContact As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdLead As System.Windows.Forms.DataGridView
    Friend WithEvents lblLead As System.Windows.Forms.Label
    Friend WithEvents grdLeadContact As System.Windows.Forms.DataGridView
    Friend WithEvents lblLeadcontact As System.Windows.Forms.Label
    Friend WithEvents grdCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents grdCustomerContact As System.Windows.Forms.DataGridView
    Friend WithEvents lblCustomerContact As System.Windows.Forms.Label
    Friend WithEvents epSearch As System.Windows.Forms.ErrorProvider
    Friend WithEvents ttUsearch As System.Windows.Forms.ToolTip
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label

    Friend WithEvents tsbSearch As System.Windows.Forms.ToolStripButton
End Class
