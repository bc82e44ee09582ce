<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdmin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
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
        Me.btnChangeDMSPath = New System.Windows.Forms.Button()
        Me.txtDMSPath = New System.Windows.Forms.TextBox()
        Me.lblDMS = New System.Windows.Forms.Label()
        Me.txtBkpPath = New System.Windows.Forms.TextBox()
        Me.lblBackupPath = New System.Windows.Forms.Label()
        Me.btnChangeBackupPath = New System.Windows.Forms.Button()
        Me.btnDBPath = New System.Windows.Forms.Button()
        Me.txtDbPath = New System.Windows.Forms.TextBox()
        Me.lblDB = New System.Windows.Forms.Label()
        Me.btnVerify = New System.Windows.Forms.Button()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.tsbVerify = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnImport = New System.Windows.Forms.ToolStripButton()
        Me.btnExport = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsddbOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiImport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSTOS = New System.Windows.Forms.ToolStripMenuItem()
        Me.tooltipAssign = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnTestSMS = New System.Windows.Forms.Button()
        Me.tabSettings = New System.Windows.Forms.TabControl()
        Me.tabpageDBSetting = New System.Windows.Forms.TabPage()
        Me.btnOnlineSettings = New System.Windows.Forms.Button()
        Me.tabpageSMSSetting = New System.Windows.Forms.TabPage()
        Me.txtSenderName = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtUrl = New System.Windows.Forms.TextBox()
        Me.lblSendername = New System.Windows.Forms.Label()
        Me.lblPwd = New System.Windows.Forms.Label()
        Me.lblusername = New System.Windows.Forms.Label()
        Me.lblUrl = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip.SuspendLayout()
        Me.tabSettings.SuspendLayout()
        Me.tabpageDBSetting.SuspendLayout()
        Me.tabpageSMSSetting.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnChangeDMSPath
        '
        Me.btnChangeDMSPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChangeDMSPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnChangeDMSPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnChangeDMSPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeDMSPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeDMSPath.ForeColor = System.Drawing.Color.Black
        Me.btnChangeDMSPath.Location = New System.Drawing.Point(521, 77)
        Me.btnChangeDMSPath.Name = "btnChangeDMSPath"
        Me.btnChangeDMSPath.Size = New System.Drawing.Size(30, 23)
        Me.btnChangeDMSPath.TabIndex = 5
        Me.btnChangeDMSPath.Text = "..."
        Me.tooltipAssign.SetToolTip(Me.btnChangeDMSPath, "Browse DMS Path")
        Me.btnChangeDMSPath.UseVisualStyleBackColor = False
        '
        'txtDMSPath
        '
        Me.txtDMSPath.BackColor = System.Drawing.Color.White
        Me.txtDMSPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDMSPath.ForeColor = System.Drawing.Color.Black
        Me.txtDMSPath.Location = New System.Drawing.Point(108, 77)
        Me.txtDMSPath.Name = "txtDMSPath"
        Me.txtDMSPath.Size = New System.Drawing.Size(404, 23)
        Me.txtDMSPath.TabIndex = 4
        Me.txtDMSPath.TabStop = False
        Me.tooltipAssign.SetToolTip(Me.txtDMSPath, "Enter DMS Path")
        '
        'lblDMS
        '
        Me.lblDMS.AutoSize = True
        Me.lblDMS.BackColor = System.Drawing.Color.Transparent
        Me.lblDMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDMS.ForeColor = System.Drawing.Color.Black
        Me.lblDMS.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblDMS.Location = New System.Drawing.Point(17, 79)
        Me.lblDMS.Name = "lblDMS"
        Me.lblDMS.Size = New System.Drawing.Size(75, 16)
        Me.lblDMS.TabIndex = 9
        Me.lblDMS.Text = "DMS Path *"
        '
        'txtBkpPath
        '
        Me.txtBkpPath.BackColor = System.Drawing.Color.White
        Me.txtBkpPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBkpPath.ForeColor = System.Drawing.Color.Black
        Me.txtBkpPath.Location = New System.Drawing.Point(109, 48)
        Me.txtBkpPath.Name = "txtBkpPath"
        Me.txtBkpPath.Size = New System.Drawing.Size(404, 23)
        Me.txtBkpPath.TabIndex = 0
        Me.txtBkpPath.TabStop = False
        Me.tooltipAssign.SetToolTip(Me.txtBkpPath, "Enter Backup Path ")
        '
        'lblBackupPath
        '
        Me.lblBackupPath.AutoSize = True
        Me.lblBackupPath.BackColor = System.Drawing.Color.Transparent
        Me.lblBackupPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupPath.ForeColor = System.Drawing.Color.Black
        Me.lblBackupPath.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblBackupPath.Location = New System.Drawing.Point(17, 50)
        Me.lblBackupPath.Name = "lblBackupPath"
        Me.lblBackupPath.Size = New System.Drawing.Size(89, 16)
        Me.lblBackupPath.TabIndex = 10
        Me.lblBackupPath.Text = "Backup Path *"
        '
        'btnChangeBackupPath
        '
        Me.btnChangeBackupPath.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnChangeBackupPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnChangeBackupPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnChangeBackupPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeBackupPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeBackupPath.ForeColor = System.Drawing.Color.Black
        Me.btnChangeBackupPath.Location = New System.Drawing.Point(521, 48)
        Me.btnChangeBackupPath.Name = "btnChangeBackupPath"
        Me.btnChangeBackupPath.Size = New System.Drawing.Size(30, 23)
        Me.btnChangeBackupPath.TabIndex = 1
        Me.btnChangeBackupPath.Text = "..."
        Me.tooltipAssign.SetToolTip(Me.btnChangeBackupPath, "Browse Backup Path")
        Me.btnChangeBackupPath.UseVisualStyleBackColor = False
        '
        'btnDBPath
        '
        Me.btnDBPath.AutoSize = True
        Me.btnDBPath.BackColor = System.Drawing.Color.White
        Me.btnDBPath.BackgroundImage = My.Resources.Resources.bFolder2018
        Me.btnDBPath.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDBPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDBPath.FlatAppearance.BorderSize = 0
        Me.btnDBPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDBPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDBPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDBPath.ForeColor = System.Drawing.Color.Black
        Me.btnDBPath.Location = New System.Drawing.Point(526, 84)
        Me.btnDBPath.Name = "btnDBPath"
        Me.btnDBPath.Size = New System.Drawing.Size(20, 20)
        Me.btnDBPath.TabIndex = 3
        Me.tooltipAssign.SetToolTip(Me.btnDBPath, "Browse Db Path")
        Me.btnDBPath.UseVisualStyleBackColor = False
        Me.btnDBPath.Visible = False
        '
        'txtDbPath
        '
        Me.txtDbPath.BackColor = System.Drawing.Color.White
        Me.txtDbPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDbPath.ForeColor = System.Drawing.Color.Black
        Me.txtDbPath.Location = New System.Drawing.Point(111, 83)
        Me.txtDbPath.Name = "txtDbPath"
        Me.txtDbPath.Size = New System.Drawing.Size(404, 23)
        Me.txtDbPath.TabIndex = 1
        Me.txtDbPath.TabStop = False
        Me.tooltipAssign.SetToolTip(Me.txtDbPath, "Enter Db Path")
        Me.txtDbPath.Visible = False
        '
        'lblDB
        '
        Me.lblDB.AutoSize = True
        Me.lblDB.BackColor = System.Drawing.Color.Transparent
        Me.lblDB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDB.ForeColor = System.Drawing.Color.Black
        Me.lblDB.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblDB.Location = New System.Drawing.Point(41, 83)
        Me.lblDB.Name = "lblDB"
        Me.lblDB.Size = New System.Drawing.Size(64, 16)
        Me.lblDB.TabIndex = 19
        Me.lblDB.Text = "Db Path *"
        Me.lblDB.Visible = False
        '
        'btnVerify
        '
        Me.btnVerify.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnVerify.Location = New System.Drawing.Point(111, 124)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 23)
        Me.btnVerify.TabIndex = 6
        Me.btnVerify.Text = "Verify"
        Me.tooltipAssign.SetToolTip(Me.btnVerify, "To Verify All Paths")
        Me.btnVerify.UseVisualStyleBackColor = True
        Me.btnVerify.Visible = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbVerify, Me.btnSave, Me.btnImport, Me.btnExport, Me.btnClose, Me.tsddbOptions})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(573, 52)
        Me.TlStrip.TabIndex = 115
        '
        'tsbVerify
        '
        Me.tsbVerify.Image = My.Resources.Resources.Verify2018
        Me.tsbVerify.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbVerify.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbVerify.Name = "tsbVerify"
        Me.tsbVerify.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbVerify.Size = New System.Drawing.Size(62, 42)
        Me.tsbVerify.Text = "Verify"
        Me.tsbVerify.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbVerify.ToolTipText = "Verify (Ctrl E)"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 42)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnImport
        '
        Me.btnImport.Image = My.Resources.Resources.Import2018
        Me.btnImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImport.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnImport.Size = New System.Drawing.Size(68, 40)
        Me.btnImport.Text = "Import"
        Me.btnImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnImport.Visible = False
        '
        'btnExport
        '
        Me.btnExport.Image = My.Resources.Resources.Export2018
        Me.btnExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExport.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnExport.Size = New System.Drawing.Size(67, 40)
        Me.btnExport.Text = "Export"
        Me.btnExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnExport.Visible = False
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
        'tsddbOptions
        '
        Me.tsddbOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiImport, Me.tsmiExport, Me.tsmiSTOS})
        Me.tsddbOptions.Image = My.Resources.Resources.options2018
        Me.tsddbOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddbOptions.Name = "tsddbOptions"
        Me.tsddbOptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddbOptions.Size = New System.Drawing.Size(67, 40)
        Me.tsddbOptions.Text = "More"
        Me.tsddbOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddbOptions.ToolTipText = "More (Ctrl M)"
        '
        'tsmiImport
        '
        Me.tsmiImport.BackColor = System.Drawing.Color.White
        Me.tsmiImport.ForeColor = System.Drawing.Color.Black
        Me.tsmiImport.Name = "tsmiImport"
        Me.tsmiImport.Size = New System.Drawing.Size(222, 22)
        Me.tsmiImport.Text = "Import"
        '
        'tsmiExport
        '
        Me.tsmiExport.BackColor = System.Drawing.Color.White
        Me.tsmiExport.ForeColor = System.Drawing.Color.Black
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.Size = New System.Drawing.Size(222, 22)
        Me.tsmiExport.Text = "Export"
        '
        'tsmiSTOS
        '
        Me.tsmiSTOS.BackColor = System.Drawing.Color.White
        Me.tsmiSTOS.ForeColor = System.Drawing.Color.Black
        Me.tsmiSTOS.Name = "tsmiSTOS"
        Me.tsmiSTOS.Size = New System.Drawing.Size(222, 22)
        Me.tsmiSTOS.Text = "Switch to online settings"
        '
        'tooltipAssign
        '
        Me.tooltipAssign.ForeColor = System.Drawing.Color.Black
        '
        'btnTestSMS
        '
        Me.btnTestSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestSMS.Location = New System.Drawing.Point(116, 150)
        Me.btnTestSMS.Name = "btnTestSMS"
        Me.btnTestSMS.Size = New System.Drawing.Size(75, 23)
        Me.btnTestSMS.TabIndex = 20
        Me.btnTestSMS.Text = "Test SMS"
        Me.tooltipAssign.SetToolTip(Me.btnTestSMS, "Test SMS")
        Me.btnTestSMS.UseVisualStyleBackColor = True
        '
        'tabSettings
        '
        Me.tabSettings.Controls.Add(Me.tabpageDBSetting)
        Me.tabSettings.Controls.Add(Me.tabpageSMSSetting)
        Me.tabSettings.Location = New System.Drawing.Point(415, 145)
        Me.tabSettings.Name = "tabSettings"
        Me.tabSettings.SelectedIndex = 0
        Me.tabSettings.Size = New System.Drawing.Size(573, 213)
        Me.tabSettings.TabIndex = 116
        Me.tabSettings.Visible = False
        '
        'tabpageDBSetting
        '
        Me.tabpageDBSetting.BackColor = System.Drawing.Color.White
        Me.tabpageDBSetting.Controls.Add(Me.btnOnlineSettings)
        Me.tabpageDBSetting.Controls.Add(Me.txtBkpPath)
        Me.tabpageDBSetting.Controls.Add(Me.btnChangeBackupPath)
        Me.tabpageDBSetting.Controls.Add(Me.lblBackupPath)
        Me.tabpageDBSetting.Controls.Add(Me.lblDMS)
        Me.tabpageDBSetting.Controls.Add(Me.txtDMSPath)
        Me.tabpageDBSetting.Controls.Add(Me.btnChangeDMSPath)
        Me.tabpageDBSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabpageDBSetting.Name = "tabpageDBSetting"
        Me.tabpageDBSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageDBSetting.Size = New System.Drawing.Size(565, 187)
        Me.tabpageDBSetting.TabIndex = 0
        Me.tabpageDBSetting.Text = "Database Settings"
        '
        'btnOnlineSettings
        '
        Me.btnOnlineSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOnlineSettings.Location = New System.Drawing.Point(416, 112)
        Me.btnOnlineSettings.Name = "btnOnlineSettings"
        Me.btnOnlineSettings.Size = New System.Drawing.Size(97, 22)
        Me.btnOnlineSettings.TabIndex = 20
        Me.btnOnlineSettings.Text = "Online Settings"
        Me.btnOnlineSettings.UseVisualStyleBackColor = True
        Me.btnOnlineSettings.Visible = False
        '
        'tabpageSMSSetting
        '
        Me.tabpageSMSSetting.BackColor = System.Drawing.Color.White
        Me.tabpageSMSSetting.Controls.Add(Me.btnTestSMS)
        Me.tabpageSMSSetting.Controls.Add(Me.txtSenderName)
        Me.tabpageSMSSetting.Controls.Add(Me.txtPassword)
        Me.tabpageSMSSetting.Controls.Add(Me.txtUserName)
        Me.tabpageSMSSetting.Controls.Add(Me.txtUrl)
        Me.tabpageSMSSetting.Controls.Add(Me.lblSendername)
        Me.tabpageSMSSetting.Controls.Add(Me.lblPwd)
        Me.tabpageSMSSetting.Controls.Add(Me.lblusername)
        Me.tabpageSMSSetting.Controls.Add(Me.lblUrl)
        Me.tabpageSMSSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabpageSMSSetting.Name = "tabpageSMSSetting"
        Me.tabpageSMSSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageSMSSetting.Size = New System.Drawing.Size(565, 187)
        Me.tabpageSMSSetting.TabIndex = 1
        Me.tabpageSMSSetting.Text = "SMS Settings"
        '
        'txtSenderName
        '
        Me.txtSenderName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenderName.Location = New System.Drawing.Point(116, 117)
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.Size = New System.Drawing.Size(421, 23)
        Me.txtSenderName.TabIndex = 19
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(116, 86)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(421, 23)
        Me.txtPassword.TabIndex = 18
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(116, 52)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(421, 23)
        Me.txtUserName.TabIndex = 17
        '
        'txtUrl
        '
        Me.txtUrl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrl.Location = New System.Drawing.Point(116, 18)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(421, 23)
        Me.txtUrl.TabIndex = 16
        '
        'lblSendername
        '
        Me.lblSendername.AutoSize = True
        Me.lblSendername.BackColor = System.Drawing.Color.Transparent
        Me.lblSendername.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendername.ForeColor = System.Drawing.Color.Black
        Me.lblSendername.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblSendername.Location = New System.Drawing.Point(20, 117)
        Me.lblSendername.Name = "lblSendername"
        Me.lblSendername.Size = New System.Drawing.Size(86, 16)
        Me.lblSendername.TabIndex = 14
        Me.lblSendername.Text = "Sender Name"
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.BackColor = System.Drawing.Color.Transparent
        Me.lblPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwd.ForeColor = System.Drawing.Color.Black
        Me.lblPwd.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPwd.Location = New System.Drawing.Point(20, 86)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(63, 16)
        Me.lblPwd.TabIndex = 13
        Me.lblPwd.Text = "Password"
        '
        'lblusername
        '
        Me.lblusername.AutoSize = True
        Me.lblusername.BackColor = System.Drawing.Color.Transparent
        Me.lblusername.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblusername.ForeColor = System.Drawing.Color.Black
        Me.lblusername.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblusername.Location = New System.Drawing.Point(20, 52)
        Me.lblusername.Name = "lblusername"
        Me.lblusername.Size = New System.Drawing.Size(71, 16)
        Me.lblusername.TabIndex = 12
        Me.lblusername.Text = "User Name"
        '
        'lblUrl
        '
        Me.lblUrl.AutoSize = True
        Me.lblUrl.BackColor = System.Drawing.Color.Transparent
        Me.lblUrl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUrl.ForeColor = System.Drawing.Color.Black
        Me.lblUrl.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUrl.Location = New System.Drawing.Point(20, 21)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(30, 16)
        Me.lblUrl.TabIndex = 11
        Me.lblUrl.Text = "URL"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(573, 191)
        Me.Controls.Add(Me.tabSettings)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.lblDB)
        Me.Controls.Add(Me.btnDBPath)
        Me.Controls.Add(Me.txtDbPath)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAdmin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DB Settings"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.tabSettings.ResumeLayout(False)
        Me.tabpageDBSetting.ResumeLayout(False)
        Me.tabpageDBSetting.PerformLayout()
        Me.tabpageSMSSetting.ResumeLayout(False)
        Me.tabpageSMSSetting.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnChangeDMSPath As System.Windows.Forms.Button
    Friend WithEvents txtDMSPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDMS As System.Windows.Forms.Label
    Friend WithEvents txtBkpPath As System.Windows.Forms.TextBox
    Friend WithEvents lblBackupPath As System.Windows.Forms.Label
    Friend WithEvents btnChangeBackupPath As System.Windows.Forms.Button
    Friend WithEvents btnDBPath As System.Windows.Forms.Button
    Friend WithEvents txtDbPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDB As System.Windows.Forms.Label
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tooltipAssign As System.Windows.Forms.ToolTip
    Friend WithEvents tabSettings As System.Windows.Forms.TabControl
    Friend WithEvents tabpageDBSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabpageSMSSetting As System.Windows.Forms.TabPage
    Friend WithEvents txtSenderName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents lblSendername As System.Windows.Forms.Label
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents lblusername As System.Windows.Forms.Label
    Friend WithEvents lblUrl As System.Windows.Forms.Label
    Friend WithEvents btnTestSMS As System.Windows.Forms.Button
    Friend WithEvents btnImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnOnlineSettings As System.Windows.Forms.Button
    Friend WithEvents tsddbOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiSTOS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbVerify As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem

End Class
