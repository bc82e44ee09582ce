<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileRights
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grdProfileName = New System.Windows.Forms.DataGridView()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.txtProfile = New System.Windows.Forms.TextBox()
        Me.chkView = New System.Windows.Forms.CheckBox()
        Me.chkAdd = New System.Windows.Forms.CheckBox()
        Me.chkModify = New System.Windows.Forms.CheckBox()
        Me.chkDelete = New System.Windows.Forms.CheckBox()
        Me.chkPrint = New System.Windows.Forms.CheckBox()
        Me.chkCanCancel = New System.Windows.Forms.CheckBox()
        Me.grdProfileDetails = New System.Windows.Forms.DataGridView()
        Me.tooltipProfRights = New System.Windows.Forms.ToolTip(Me.components)
        Me.chkcanExport = New System.Windows.Forms.CheckBox()
        Me.errProfile = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsddbMore = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiCreateCopy = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.grdProfileName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.grdProfileDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.errProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdProfileName
        '
        Me.grdProfileName.AllowUserToAddRows = False
        Me.grdProfileName.AllowUserToDeleteRows = False
        Me.grdProfileName.AllowUserToResizeColumns = False
        Me.grdProfileName.AllowUserToResizeRows = False
        Me.grdProfileName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProfileName.BackgroundColor = System.Drawing.Color.White
        Me.grdProfileName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProfileName.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProfileName.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProfileName.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProfileName.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProfileName.EnableHeadersVisualStyles = False
        Me.grdProfileName.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProfileName.Location = New System.Drawing.Point(33, 69)
        Me.grdProfileName.MultiSelect = False
        Me.grdProfileName.Name = "grdProfileName"
        Me.grdProfileName.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProfileName.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProfileName.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProfileName.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdProfileName.RowTemplate.Height = 20
        Me.grdProfileName.Size = New System.Drawing.Size(975, 112)
        Me.grdProfileName.TabIndex = 0
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.btnSave, Me.btnDelete, Me.btnClose, Me.tsptitle, Me.tsddbMore})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 53)
        Me.TlStrip.TabIndex = 23
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = Global.SalesTracker.My.Resources.Resources.New2018
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 43)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.ToolTipText = "New (Ctrl N)"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.Image = Global.SalesTracker.My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 41)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDelete.Image = Global.SalesTracker.My.Resources.Resources.Delete2018
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 41)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 41)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(96, 41)
        Me.tsptitle.Text = "Profile"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(30, 232)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(813, 23)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "Profile Rights"
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.BackColor = System.Drawing.Color.Transparent
        Me.lblProfileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileName.Location = New System.Drawing.Point(30, 197)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(93, 16)
        Me.lblProfileName.TabIndex = 27
        Me.lblProfileName.Text = "Profile Name *"
        '
        'txtProfile
        '
        Me.txtProfile.BackColor = System.Drawing.Color.White
        Me.txtProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfile.ForeColor = System.Drawing.Color.Black
        Me.txtProfile.Location = New System.Drawing.Point(122, 193)
        Me.txtProfile.MaxLength = 15
        Me.txtProfile.Name = "txtProfile"
        Me.txtProfile.Size = New System.Drawing.Size(162, 23)
        Me.txtProfile.TabIndex = 1
        Me.tooltipProfRights.SetToolTip(Me.txtProfile, "Enter Profile Name")
        '
        'chkView
        '
        Me.chkView.BackColor = System.Drawing.Color.Transparent
        Me.chkView.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkView.Location = New System.Drawing.Point(284, 232)
        Me.chkView.Name = "chkView"
        Me.chkView.Size = New System.Drawing.Size(83, 18)
        Me.chkView.TabIndex = 32
        Me.chkView.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkView, "Select / Unselect All")
        Me.chkView.UseVisualStyleBackColor = False
        '
        'chkAdd
        '
        Me.chkAdd.BackColor = System.Drawing.Color.Transparent
        Me.chkAdd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdd.Location = New System.Drawing.Point(386, 232)
        Me.chkAdd.Name = "chkAdd"
        Me.chkAdd.Size = New System.Drawing.Size(82, 18)
        Me.chkAdd.TabIndex = 33
        Me.chkAdd.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkAdd, "Select / Unselect All")
        Me.chkAdd.UseVisualStyleBackColor = False
        '
        'chkModify
        '
        Me.chkModify.BackColor = System.Drawing.Color.Transparent
        Me.chkModify.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkModify.Location = New System.Drawing.Point(481, 232)
        Me.chkModify.Name = "chkModify"
        Me.chkModify.Size = New System.Drawing.Size(94, 18)
        Me.chkModify.TabIndex = 34
        Me.chkModify.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkModify, "Select / Unselect All")
        Me.chkModify.UseVisualStyleBackColor = False
        '
        'chkDelete
        '
        Me.chkDelete.BackColor = System.Drawing.Color.Transparent
        Me.chkDelete.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDelete.Location = New System.Drawing.Point(581, 232)
        Me.chkDelete.Name = "chkDelete"
        Me.chkDelete.Size = New System.Drawing.Size(100, 18)
        Me.chkDelete.TabIndex = 29
        Me.chkDelete.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkDelete, "Select / Unselect All")
        Me.chkDelete.UseVisualStyleBackColor = False
        '
        'chkPrint
        '
        Me.chkPrint.BackColor = System.Drawing.Color.Transparent
        Me.chkPrint.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrint.Location = New System.Drawing.Point(685, 232)
        Me.chkPrint.Name = "chkPrint"
        Me.chkPrint.Size = New System.Drawing.Size(88, 18)
        Me.chkPrint.TabIndex = 30
        Me.chkPrint.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkPrint, "Select / Unselect All")
        Me.chkPrint.UseVisualStyleBackColor = False
        '
        'chkCanCancel
        '
        Me.chkCanCancel.BackColor = System.Drawing.Color.Transparent
        Me.chkCanCancel.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCanCancel.Location = New System.Drawing.Point(710, 187)
        Me.chkCanCancel.Name = "chkCanCancel"
        Me.chkCanCancel.Size = New System.Drawing.Size(98, 18)
        Me.chkCanCancel.TabIndex = 31
        Me.chkCanCancel.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkCanCancel, "Select / Unselect All")
        Me.chkCanCancel.UseVisualStyleBackColor = False
        Me.chkCanCancel.Visible = False
        '
        'grdProfileDetails
        '
        Me.grdProfileDetails.AllowUserToAddRows = False
        Me.grdProfileDetails.AllowUserToDeleteRows = False
        Me.grdProfileDetails.AllowUserToResizeColumns = False
        Me.grdProfileDetails.AllowUserToResizeRows = False
        Me.grdProfileDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProfileDetails.BackgroundColor = System.Drawing.Color.White
        Me.grdProfileDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProfileDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProfileDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProfileDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdProfileDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProfileDetails.EnableHeadersVisualStyles = False
        Me.grdProfileDetails.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProfileDetails.Location = New System.Drawing.Point(33, 255)
        Me.grdProfileDetails.MultiSelect = False
        Me.grdProfileDetails.Name = "grdProfileDetails"
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProfileDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdProfileDetails.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProfileDetails.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdProfileDetails.RowTemplate.Height = 20
        Me.grdProfileDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProfileDetails.Size = New System.Drawing.Size(975, 300)
        Me.grdProfileDetails.TabIndex = 35
        '
        'tooltipProfRights
        '
        Me.tooltipProfRights.ForeColor = System.Drawing.Color.Black
        '
        'chkcanExport
        '
        Me.chkcanExport.BackColor = System.Drawing.Color.Transparent
        Me.chkcanExport.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcanExport.Location = New System.Drawing.Point(782, 232)
        Me.chkcanExport.Name = "chkcanExport"
        Me.chkcanExport.Size = New System.Drawing.Size(88, 18)
        Me.chkcanExport.TabIndex = 36
        Me.chkcanExport.Text = "Select All"
        Me.tooltipProfRights.SetToolTip(Me.chkcanExport, "Select / Unselect All")
        Me.chkcanExport.UseVisualStyleBackColor = False
        '
        'errProfile
        '
        Me.errProfile.ContainerControl = Me
        '
        'tsddbMore
        '
        Me.tsddbMore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCreateCopy})
        Me.tsddbMore.Image = Global.SalesTracker.My.Resources.Resources.options2018
        Me.tsddbMore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbMore.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddbMore.Name = "tsddbMore"
        Me.tsddbMore.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddbMore.ShowDropDownArrow = False
        Me.tsddbMore.Size = New System.Drawing.Size(59, 41)
        Me.tsddbMore.Text = "More"
        Me.tsddbMore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiCreateCopy
        '
        Me.tsmiCreateCopy.BackColor = System.Drawing.Color.White
        Me.tsmiCreateCopy.ForeColor = System.Drawing.Color.Black
        Me.tsmiCreateCopy.Name = "tsmiCreateCopy"
        Me.tsmiCreateCopy.Size = New System.Drawing.Size(152, 22)
        Me.tsmiCreateCopy.Text = "Create Copy"
        Me.tsmiCreateCopy.ToolTipText = "create copy"
        '
        'frmProfileRights
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 578)
        Me.Controls.Add(Me.chkcanExport)
        Me.Controls.Add(Me.grdProfileDetails)
        Me.Controls.Add(Me.chkView)
        Me.Controls.Add(Me.chkAdd)
        Me.Controls.Add(Me.chkModify)
        Me.Controls.Add(Me.chkDelete)
        Me.Controls.Add(Me.chkPrint)
        Me.Controls.Add(Me.chkCanCancel)
        Me.Controls.Add(Me.txtProfile)
        Me.Controls.Add(Me.lblProfileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdProfileName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmProfileRights"
        Me.Text = "Profile Rights"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdProfileName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.grdProfileDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.errProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdProfileName As System.Windows.Forms.DataGridView
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblProfileName As System.Windows.Forms.Label
    Friend WithEvents txtProfile As System.Windows.Forms.TextBox
    Friend WithEvents chkView As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdd As System.Windows.Forms.CheckBox
    Friend WithEvents chkModify As System.Windows.Forms.CheckBox
    Friend WithEvents chkDelete As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkCanCancel As System.Windows.Forms.CheckBox
    Friend WithEvents grdProfileDetails As System.Windows.Forms.DataGridView
    Friend WithEvents tooltipProfRights As System.Windows.Forms.ToolTip
    Friend WithEvents chkcanExport As System.Windows.Forms.CheckBox
    Friend WithEvents errProfile As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsddbMore As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiCreateCopy As System.Windows.Forms.ToolStripMenuItem
End Class
