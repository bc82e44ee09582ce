<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSQLSettings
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
        Me.components = New System.ComponentModel.Container
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtdbname = New System.Windows.Forms.TextBox
        Me.txtuserid = New System.Windows.Forms.TextBox
        Me.txtpwd = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.btnVerify = New System.Windows.Forms.Button
        Me.lblDMSPath = New System.Windows.Forms.Label
        Me.txtdmspath = New System.Windows.Forms.TextBox
        Me.TstripSettings = New System.Windows.Forms.ToolStrip
        Me.tsbVerify = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tsddbOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiImport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSTOS = New System.Windows.Forms.ToolStripMenuItem
        Me.btnImport = New System.Windows.Forms.ToolStripButton
        Me.btnExport = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnChangeDMSPath = New System.Windows.Forms.Button
        Me.tabSetting = New System.Windows.Forms.TabControl
        Me.tabpageDatabaseSetting = New System.Windows.Forms.TabPage
        Me.btnOfflineSettings = New System.Windows.Forms.Button
        Me.tabpageSMSSetting = New System.Windows.Forms.TabPage
        Me.btnTestSMS = New System.Windows.Forms.Button
        Me.txtSenderName = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.txtUrl = New System.Windows.Forms.TextBox
        Me.lblSendername = New System.Windows.Forms.Label
        Me.lblPwd = New System.Windows.Forms.Label
        Me.lblusername = New System.Windows.Forms.Label
        Me.lblUrl = New System.Windows.Forms.Label
        Me.tabpageFTP = New System.Windows.Forms.TabPage
        Me.txtFtpUserID = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFTPDwnload = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtFTPUploadPath = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtFTPPwd = New System.Windows.Forms.TextBox
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TstripSettings.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.tabpageDatabaseSetting.SuspendLayout()
        Me.tabpageSMSSetting.SuspendLayout()
        Me.tabpageFTP.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtServer
        '
        Me.txtServer.BackColor = System.Drawing.Color.White
        Me.txtServer.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtServer.ForeColor = System.Drawing.Color.Black
        Me.txtServer.Location = New System.Drawing.Point(128, 79)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(281, 23)
        Me.txtServer.TabIndex = 0
        '
        'txtdbname
        '
        Me.txtdbname.BackColor = System.Drawing.Color.White
        Me.txtdbname.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdbname.ForeColor = System.Drawing.Color.Black
        Me.txtdbname.Location = New System.Drawing.Point(128, 117)
        Me.txtdbname.Name = "txtdbname"
        Me.txtdbname.Size = New System.Drawing.Size(281, 23)
        Me.txtdbname.TabIndex = 1
        '
        'txtuserid
        '
        Me.txtuserid.BackColor = System.Drawing.Color.White
        Me.txtuserid.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtuserid.ForeColor = System.Drawing.Color.Black
        Me.txtuserid.Location = New System.Drawing.Point(128, 155)
        Me.txtuserid.Name = "txtuserid"
        Me.txtuserid.Size = New System.Drawing.Size(281, 23)
        Me.txtuserid.TabIndex = 2
        '
        'txtpwd
        '
        Me.txtpwd.BackColor = System.Drawing.Color.White
        Me.txtpwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpwd.ForeColor = System.Drawing.Color.Black
        Me.txtpwd.Location = New System.Drawing.Point(128, 193)
        Me.txtpwd.Name = "txtpwd"
        Me.txtpwd.Size = New System.Drawing.Size(281, 23)
        Me.txtpwd.TabIndex = 3
        Me.txtpwd.UseSystemPasswordChar = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(12, 82)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(95, 16)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Server Name *"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(12, 120)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 16)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Database Name *"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(12, 158)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "User ID *"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 196)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 16)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Password *"
        '
        'btnVerify
        '
        Me.btnVerify.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerify.Location = New System.Drawing.Point(128, 235)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 23)
        Me.btnVerify.TabIndex = 4
        Me.btnVerify.Text = "Verify"
        Me.btnVerify.UseVisualStyleBackColor = True
        Me.btnVerify.Visible = False
        '
        'lblDMSPath
        '
        Me.lblDMSPath.AutoSize = True
        Me.lblDMSPath.BackColor = System.Drawing.Color.Transparent
        Me.lblDMSPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDMSPath.ForeColor = System.Drawing.Color.Black
        Me.lblDMSPath.Location = New System.Drawing.Point(19, 184)
        Me.lblDMSPath.Name = "lblDMSPath"
        Me.lblDMSPath.Size = New System.Drawing.Size(75, 16)
        Me.lblDMSPath.TabIndex = 10
        Me.lblDMSPath.Text = "DMS Path *"
        '
        'txtdmspath
        '
        Me.txtdmspath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdmspath.ForeColor = System.Drawing.Color.Black
        Me.txtdmspath.Location = New System.Drawing.Point(135, 186)
        Me.txtdmspath.Name = "txtdmspath"
        Me.txtdmspath.Size = New System.Drawing.Size(281, 23)
        Me.txtdmspath.TabIndex = 9
        '
        'TstripSettings
        '
        Me.TstripSettings.BackColor = System.Drawing.Color.White
        Me.TstripSettings.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TstripSettings.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TstripSettings.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TstripSettings.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TstripSettings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbVerify, Me.btnSave, Me.tsddbOptions, Me.btnImport, Me.btnExport, Me.btnClose})
        Me.TstripSettings.Location = New System.Drawing.Point(0, 0)
        Me.TstripSettings.Name = "TstripSettings"
        Me.TstripSettings.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.TstripSettings.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TstripSettings.Size = New System.Drawing.Size(510, 42)
        Me.TstripSettings.TabIndex = 11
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
        Me.btnSave.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 42)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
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
        Me.tsmiImport.Size = New System.Drawing.Size(223, 22)
        Me.tsmiImport.Text = "Import"
        '
        'tsmiExport
        '
        Me.tsmiExport.BackColor = System.Drawing.Color.White
        Me.tsmiExport.ForeColor = System.Drawing.Color.Black
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.Size = New System.Drawing.Size(223, 22)
        Me.tsmiExport.Text = "Export"
        '
        'tsmiSTOS
        '
        Me.tsmiSTOS.BackColor = System.Drawing.Color.White
        Me.tsmiSTOS.ForeColor = System.Drawing.Color.Black
        Me.tsmiSTOS.Name = "tsmiSTOS"
        Me.tsmiSTOS.Size = New System.Drawing.Size(223, 22)
        Me.tsmiSTOS.Text = "Switch to offline settings"
        '
        'btnImport
        '
        Me.btnImport.Image = My.Resources.Resources.Import2018
        Me.btnImport.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnImport.ImageTransparentColor = System.Drawing.Color.Transparent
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
        Me.btnExport.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnExport.ImageTransparentColor = System.Drawing.Color.Transparent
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
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Transparent
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnChangeDMSPath
        '
        Me.btnChangeDMSPath.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnChangeDMSPath.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnChangeDMSPath.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnChangeDMSPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnChangeDMSPath.Location = New System.Drawing.Point(434, 186)
        Me.btnChangeDMSPath.Name = "btnChangeDMSPath"
        Me.btnChangeDMSPath.Size = New System.Drawing.Size(32, 23)
        Me.btnChangeDMSPath.TabIndex = 4
        Me.btnChangeDMSPath.Text = "..."
        Me.btnChangeDMSPath.UseVisualStyleBackColor = True
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.tabpageDatabaseSetting)
        Me.tabSetting.Controls.Add(Me.tabpageSMSSetting)
        Me.tabSetting.Controls.Add(Me.tabpageFTP)
        Me.tabSetting.Location = New System.Drawing.Point(365, 235)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.SelectedIndex = 0
        Me.tabSetting.Size = New System.Drawing.Size(512, 310)
        Me.tabSetting.TabIndex = 6
        Me.tabSetting.Visible = False
        '
        'tabpageDatabaseSetting
        '
        Me.tabpageDatabaseSetting.BackColor = System.Drawing.Color.White
        Me.tabpageDatabaseSetting.Controls.Add(Me.btnOfflineSettings)
        Me.tabpageDatabaseSetting.Controls.Add(Me.btnChangeDMSPath)
        Me.tabpageDatabaseSetting.Controls.Add(Me.lblDMSPath)
        Me.tabpageDatabaseSetting.Controls.Add(Me.txtdmspath)
        Me.tabpageDatabaseSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabpageDatabaseSetting.Name = "tabpageDatabaseSetting"
        Me.tabpageDatabaseSetting.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageDatabaseSetting.Size = New System.Drawing.Size(504, 284)
        Me.tabpageDatabaseSetting.TabIndex = 0
        Me.tabpageDatabaseSetting.Text = "Database Setting"
        '
        'btnOfflineSettings
        '
        Me.btnOfflineSettings.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOfflineSettings.Location = New System.Drawing.Point(319, 229)
        Me.btnOfflineSettings.Name = "btnOfflineSettings"
        Me.btnOfflineSettings.Size = New System.Drawing.Size(97, 22)
        Me.btnOfflineSettings.TabIndex = 21
        Me.btnOfflineSettings.Text = "Offline Settings"
        Me.btnOfflineSettings.UseVisualStyleBackColor = True
        Me.btnOfflineSettings.Visible = False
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
        Me.tabpageSMSSetting.Size = New System.Drawing.Size(504, 284)
        Me.tabpageSMSSetting.TabIndex = 1
        Me.tabpageSMSSetting.Text = "SMS Setting"
        '
        'btnTestSMS
        '
        Me.btnTestSMS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTestSMS.Location = New System.Drawing.Point(114, 170)
        Me.btnTestSMS.Name = "btnTestSMS"
        Me.btnTestSMS.Size = New System.Drawing.Size(75, 23)
        Me.btnTestSMS.TabIndex = 11
        Me.btnTestSMS.Text = "Test SMS"
        Me.btnTestSMS.UseVisualStyleBackColor = True
        '
        'txtSenderName
        '
        Me.txtSenderName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSenderName.ForeColor = System.Drawing.Color.Black
        Me.txtSenderName.Location = New System.Drawing.Point(114, 129)
        Me.txtSenderName.Name = "txtSenderName"
        Me.txtSenderName.Size = New System.Drawing.Size(360, 23)
        Me.txtSenderName.TabIndex = 10
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(114, 98)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(360, 23)
        Me.txtPassword.TabIndex = 9
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtUserName
        '
        Me.txtUserName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.Color.Black
        Me.txtUserName.Location = New System.Drawing.Point(114, 64)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(360, 23)
        Me.txtUserName.TabIndex = 8
        '
        'txtUrl
        '
        Me.txtUrl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUrl.ForeColor = System.Drawing.Color.Black
        Me.txtUrl.Location = New System.Drawing.Point(114, 30)
        Me.txtUrl.Name = "txtUrl"
        Me.txtUrl.Size = New System.Drawing.Size(360, 23)
        Me.txtUrl.TabIndex = 7
        '
        'lblSendername
        '
        Me.lblSendername.AutoSize = True
        Me.lblSendername.BackColor = System.Drawing.Color.Transparent
        Me.lblSendername.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSendername.ForeColor = System.Drawing.Color.Black
        Me.lblSendername.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblSendername.Location = New System.Drawing.Point(18, 129)
        Me.lblSendername.Name = "lblSendername"
        Me.lblSendername.Size = New System.Drawing.Size(86, 16)
        Me.lblSendername.TabIndex = 24
        Me.lblSendername.Text = "Sender Name"
        '
        'lblPwd
        '
        Me.lblPwd.AutoSize = True
        Me.lblPwd.BackColor = System.Drawing.Color.Transparent
        Me.lblPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPwd.ForeColor = System.Drawing.Color.Black
        Me.lblPwd.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblPwd.Location = New System.Drawing.Point(18, 98)
        Me.lblPwd.Name = "lblPwd"
        Me.lblPwd.Size = New System.Drawing.Size(63, 16)
        Me.lblPwd.TabIndex = 23
        Me.lblPwd.Text = "Password"
        '
        'lblusername
        '
        Me.lblusername.AutoSize = True
        Me.lblusername.BackColor = System.Drawing.Color.Transparent
        Me.lblusername.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblusername.ForeColor = System.Drawing.Color.Black
        Me.lblusername.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblusername.Location = New System.Drawing.Point(18, 64)
        Me.lblusername.Name = "lblusername"
        Me.lblusername.Size = New System.Drawing.Size(71, 16)
        Me.lblusername.TabIndex = 22
        Me.lblusername.Text = "User Name"
        '
        'lblUrl
        '
        Me.lblUrl.AutoSize = True
        Me.lblUrl.BackColor = System.Drawing.Color.Transparent
        Me.lblUrl.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUrl.ForeColor = System.Drawing.Color.Black
        Me.lblUrl.ImageAlign = System.Drawing.ContentAlignment.BottomRight
        Me.lblUrl.Location = New System.Drawing.Point(18, 33)
        Me.lblUrl.Name = "lblUrl"
        Me.lblUrl.Size = New System.Drawing.Size(30, 16)
        Me.lblUrl.TabIndex = 21
        Me.lblUrl.Text = "URL"
        '
        'tabpageFTP
        '
        Me.tabpageFTP.BackColor = System.Drawing.Color.White
        Me.tabpageFTP.Controls.Add(Me.txtFtpUserID)
        Me.tabpageFTP.Controls.Add(Me.Label6)
        Me.tabpageFTP.Controls.Add(Me.Label7)
        Me.tabpageFTP.Controls.Add(Me.txtFTPDwnload)
        Me.tabpageFTP.Controls.Add(Me.Label8)
        Me.tabpageFTP.Controls.Add(Me.txtFTPUploadPath)
        Me.tabpageFTP.Controls.Add(Me.Label9)
        Me.tabpageFTP.Controls.Add(Me.txtFTPPwd)
        Me.tabpageFTP.Location = New System.Drawing.Point(4, 22)
        Me.tabpageFTP.Name = "tabpageFTP"
        Me.tabpageFTP.Padding = New System.Windows.Forms.Padding(3)
        Me.tabpageFTP.Size = New System.Drawing.Size(504, 284)
        Me.tabpageFTP.TabIndex = 2
        Me.tabpageFTP.Text = "FTP"
        '
        'txtFtpUserID
        '
        Me.txtFtpUserID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFtpUserID.ForeColor = System.Drawing.Color.Black
        Me.txtFtpUserID.Location = New System.Drawing.Point(122, 29)
        Me.txtFtpUserID.Name = "txtFtpUserID"
        Me.txtFtpUserID.Size = New System.Drawing.Size(250, 23)
        Me.txtFtpUserID.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(23, 155)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 16)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Download Path"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(23, 38)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 16)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "User ID"
        '
        'txtFTPDwnload
        '
        Me.txtFTPDwnload.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPDwnload.ForeColor = System.Drawing.Color.Black
        Me.txtFTPDwnload.Location = New System.Drawing.Point(122, 152)
        Me.txtFTPDwnload.Name = "txtFTPDwnload"
        Me.txtFTPDwnload.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtFTPDwnload.Size = New System.Drawing.Size(358, 23)
        Me.txtFTPDwnload.TabIndex = 28
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(23, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(63, 16)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Password"
        '
        'txtFTPUploadPath
        '
        Me.txtFTPUploadPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPUploadPath.ForeColor = System.Drawing.Color.Black
        Me.txtFTPUploadPath.Location = New System.Drawing.Point(122, 111)
        Me.txtFTPUploadPath.Name = "txtFTPUploadPath"
        Me.txtFTPUploadPath.ScrollBars = System.Windows.Forms.ScrollBars.Horizontal
        Me.txtFTPUploadPath.Size = New System.Drawing.Size(358, 23)
        Me.txtFTPUploadPath.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(23, 116)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(76, 16)
        Me.Label9.TabIndex = 31
        Me.Label9.Text = "Upload Path"
        '
        'txtFTPPwd
        '
        Me.txtFTPPwd.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFTPPwd.ForeColor = System.Drawing.Color.Black
        Me.txtFTPPwd.Location = New System.Drawing.Point(122, 70)
        Me.txtFTPPwd.Name = "txtFTPPwd"
        Me.txtFTPPwd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFTPPwd.Size = New System.Drawing.Size(250, 23)
        Me.txtFTPPwd.TabIndex = 26
        Me.txtFTPPwd.UseSystemPasswordChar = True
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmSQLSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(510, 350)
        Me.Controls.Add(Me.tabSetting)
        Me.Controls.Add(Me.txtuserid)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.TstripSettings)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtdbname)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtpwd)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSQLSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DB Settings"
        Me.TopMost = True
        Me.TstripSettings.ResumeLayout(False)
        Me.TstripSettings.PerformLayout()
        Me.tabSetting.ResumeLayout(False)
        Me.tabpageDatabaseSetting.ResumeLayout(False)
        Me.tabpageDatabaseSetting.PerformLayout()
        Me.tabpageSMSSetting.ResumeLayout(False)
        Me.tabpageSMSSetting.PerformLayout()
        Me.tabpageFTP.ResumeLayout(False)
        Me.tabpageFTP.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtdbname As System.Windows.Forms.TextBox
    Friend WithEvents txtuserid As System.Windows.Forms.TextBox
    Friend WithEvents txtpwd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents lblDMSPath As System.Windows.Forms.Label
    Friend WithEvents txtdmspath As System.Windows.Forms.TextBox
    Friend WithEvents TstripSettings As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnChangeDMSPath As System.Windows.Forms.Button
    Friend WithEvents tabSetting As System.Windows.Forms.TabControl
    Friend WithEvents tabpageDatabaseSetting As System.Windows.Forms.TabPage
    Friend WithEvents tabpageSMSSetting As System.Windows.Forms.TabPage
    Friend WithEvents btnTestSMS As System.Windows.Forms.Button
    Friend WithEvents txtSenderName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtUrl As System.Windows.Forms.TextBox
    Friend WithEvents lblSendername As System.Windows.Forms.Label
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents lblusername As System.Windows.Forms.Label
    Friend WithEvents lblUrl As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents tabpageFTP As System.Windows.Forms.TabPage
    Friend WithEvents txtFtpUserID As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtFTPDwnload As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFTPUploadPath As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtFTPPwd As System.Windows.Forms.TextBox
    Friend WithEvents btnOfflineSettings As System.Windows.Forms.Button
    Friend WithEvents tsddbOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiSTOS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbVerify As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmiImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
End Class
