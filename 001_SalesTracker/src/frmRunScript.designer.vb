<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRunScript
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ultraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim ultraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.utpcDetails = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtRunScript = New System.Windows.Forms.TextBox()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.utpcContacts = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblData = New System.Windows.Forms.Label()
        Me.grdCustomerContact = New System.Windows.Forms.DataGridView()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnRunScript = New System.Windows.Forms.Button()
        Me.utcRunScript = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.chkShowData = New System.Windows.Forms.CheckBox()
        Me.utpcDetails.SuspendLayout()
        Me.utpcContacts.SuspendLayout()
        CType(Me.grdCustomerContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcRunScript, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcRunScript.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcDetails
        '
        Me.utpcDetails.AutoScroll = True
        Me.utpcDetails.Controls.Add(Me.txtRunScript)
        Me.utpcDetails.Controls.Add(Me.lblTitle)
        Me.utpcDetails.Location = New System.Drawing.Point(1, 25)
        Me.utpcDetails.Name = "utpcDetails"
        Me.utpcDetails.Size = New System.Drawing.Size(956, 482)
        '
        'txtRunScript
        '
        Me.txtRunScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtRunScript.BackColor = System.Drawing.Color.White
        Me.txtRunScript.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRunScript.ForeColor = System.Drawing.Color.Black
        Me.txtRunScript.Location = New System.Drawing.Point(21, 45)
        Me.txtRunScript.MaxLength = 0
        Me.txtRunScript.Multiline = True
        Me.txtRunScript.Name = "txtRunScript"
        Me.txtRunScript.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtRunScript.Size = New System.Drawing.Size(910, 414)
        Me.txtRunScript.TabIndex = 1097
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.Location = New System.Drawing.Point(18, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(110, 14)
        Me.lblTitle.TabIndex = 1099
        Me.lblTitle.Text = "Please Enter Script"
        '
        'utpcContacts
        '
        Me.utpcContacts.AutoScroll = True
        Me.utpcContacts.Controls.Add(Me.lblData)
        Me.utpcContacts.Controls.Add(Me.grdCustomerContact)
        Me.utpcContacts.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcContacts.Name = "utpcContacts"
        Me.utpcContacts.Size = New System.Drawing.Size(956, 482)
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.Color.Transparent
        Me.lblData.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblData.ForeColor = System.Drawing.Color.Black
        Me.lblData.Location = New System.Drawing.Point(40, 26)
        Me.lblData.Name = "lblData"
        Me.lblData.Size = New System.Drawing.Size(103, 18)
        Me.lblData.TabIndex = 606
        Me.lblData.Text = "Data"
        '
        'grdCustomerContact
        '
        Me.grdCustomerContact.AllowUserToAddRows = False
        Me.grdCustomerContact.AllowUserToDeleteRows = False
        Me.grdCustomerContact.AllowUserToOrderColumns = True
        Me.grdCustomerContact.AllowUserToResizeRows = False
        Me.grdCustomerContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdCustomerContact.BackgroundColor = System.Drawing.Color.White
        Me.grdCustomerContact.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdCustomerContact.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdCustomerContact.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdCustomerContact.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdCustomerContact.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdCustomerContact.EnableHeadersVisualStyles = False
        Me.grdCustomerContact.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdCustomerContact.Location = New System.Drawing.Point(41, 49)
        Me.grdCustomerContact.MultiSelect = False
        Me.grdCustomerContact.Name = "grdCustomerContact"
        Me.grdCustomerContact.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdCustomerContact.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdCustomerContact.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdCustomerContact.Size = New System.Drawing.Size(881, 400)
        Me.grdCustomerContact.TabIndex = 605
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.btnNew})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 52)
        Me.TlStrip.TabIndex = 34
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
        'btnNew
        '
        Me.btnNew.Image = Global.SalesTracker.My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.ToolTipText = "New (Ctrl N)"
        '
        'btnRunScript
        '
        Me.btnRunScript.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnRunScript.AutoSize = True
        Me.btnRunScript.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnRunScript.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRunScript.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRunScript.ForeColor = System.Drawing.Color.White
        Me.btnRunScript.Location = New System.Drawing.Point(387, 670)
        Me.btnRunScript.Name = "btnRunScript"
        Me.btnRunScript.Size = New System.Drawing.Size(286, 31)
        Me.btnRunScript.TabIndex = 1098
        Me.btnRunScript.Text = "Run Script"
        Me.btnRunScript.UseVisualStyleBackColor = False
        '
        'utcRunScript
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcRunScript.ActiveTabAppearance = Appearance1
        Me.utcRunScript.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.utcRunScript.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Me.utcRunScript.ClientAreaAppearance = Appearance3
        Me.utcRunScript.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcRunScript.Controls.Add(Me.utpcDetails)
        Me.utcRunScript.Controls.Add(Me.utpcContacts)
        Appearance4.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcRunScript.HotTrackAppearance = Appearance4
        Me.utcRunScript.Location = New System.Drawing.Point(32, 99)
        Me.utcRunScript.Name = "utcRunScript"
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.utcRunScript.SelectedTabAppearance = Appearance5
        Me.utcRunScript.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcRunScript.Size = New System.Drawing.Size(958, 508)
        Me.utcRunScript.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio
        Appearance6.BackColor = System.Drawing.Color.White
        Me.utcRunScript.TabHeaderAreaAppearance = Appearance6
        Me.utcRunScript.TabIndex = 1100
        Me.utcRunScript.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcRunScript.TabPadding = New System.Drawing.Size(3, 3)
        ultraTab1.FixedWidth = 125
        ultraTab1.Key = "Script"
        ultraTab1.TabPage = Me.utpcDetails
        ultraTab1.Text = "Script"
        ultraTab2.FixedWidth = 125
        ultraTab2.Key = "Data"
        ultraTab2.TabPage = Me.utpcContacts
        ultraTab2.Text = "Data"
        Me.utcRunScript.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {ultraTab1, ultraTab2})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(956, 482)
        '
        'chkShowData
        '
        Me.chkShowData.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.chkShowData.AutoSize = True
        Me.chkShowData.BackColor = System.Drawing.Color.Transparent
        Me.chkShowData.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowData.ForeColor = System.Drawing.Color.Red
        Me.chkShowData.Location = New System.Drawing.Point(490, 639)
        Me.chkShowData.Name = "chkShowData"
        Me.chkShowData.Size = New System.Drawing.Size(89, 20)
        Me.chkShowData.TabIndex = 1101
        Me.chkShowData.Text = "Show Data"
        Me.chkShowData.UseVisualStyleBackColor = False
        Me.chkShowData.Visible = False
        '
        'frmRunScript
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.chkShowData)
        Me.Controls.Add(Me.utcRunScript)
        Me.Controls.Add(Me.btnRunScript)
        Me.Controls.Add(Me.TlStrip)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmRunScript"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Run Script"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcDetails.ResumeLayout(False)
        Me.utpcDetails.PerformLayout()
        Me.utpcContacts.ResumeLayout(False)
        CType(Me.grdCustomerContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcRunScript, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcRunScript.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtRunScript As System.Windows.Forms.TextBox
    Friend WithEvents btnRunScript As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents utcRunScript As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcDetails As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcContacts As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblData As System.Windows.Forms.Label
    Friend WithEvents grdCustomerContact As System.Windows.Forms.DataGridView
    Friend WithEvents chkShowData As System.Windows.Forms.CheckBox
End Class
