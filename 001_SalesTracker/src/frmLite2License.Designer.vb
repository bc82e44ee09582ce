<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLite2License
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
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnLicenceBrowse = New System.Windows.Forms.Button
        Me.btnLiteBrowse = New System.Windows.Forms.Button
        Me.lblLicensePath = New System.Windows.Forms.Label
        Me.txtLiteDBPath = New System.Windows.Forms.TextBox
        Me.lblLiteDatabasepath = New System.Windows.Forms.Label
        Me.btnMigrate = New System.Windows.Forms.Button
        Me.btnVerify = New System.Windows.Forms.Button
        Me.LblLitePath = New System.Windows.Forms.Label
        Me.txtLicenceDBpath = New System.Windows.Forms.TextBox
        Me.lblLicenceDBpath = New System.Windows.Forms.Label
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(480, 35)
        Me.TlStrip.TabIndex = 602
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'btnLicenceBrowse
        '
        Me.btnLicenceBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnLicenceBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnLicenceBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLicenceBrowse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLicenceBrowse.Location = New System.Drawing.Point(432, 149)
        Me.btnLicenceBrowse.Name = "btnLicenceBrowse"
        Me.btnLicenceBrowse.Size = New System.Drawing.Size(41, 23)
        Me.btnLicenceBrowse.TabIndex = 1035
        Me.btnLicenceBrowse.Text = "..."
        Me.btnLicenceBrowse.UseVisualStyleBackColor = True
        '
        'btnLiteBrowse
        '
        Me.btnLiteBrowse.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnLiteBrowse.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnLiteBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLiteBrowse.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLiteBrowse.Location = New System.Drawing.Point(432, 71)
        Me.btnLiteBrowse.Name = "btnLiteBrowse"
        Me.btnLiteBrowse.Size = New System.Drawing.Size(41, 23)
        Me.btnLiteBrowse.TabIndex = 1034
        Me.btnLiteBrowse.Text = "..."
        Me.btnLiteBrowse.UseVisualStyleBackColor = True
        '
        'lblLicensePath
        '
        Me.lblLicensePath.AutoSize = True
        Me.lblLicensePath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicensePath.Location = New System.Drawing.Point(36, 117)
        Me.lblLicensePath.Name = "lblLicensePath"
        Me.lblLicensePath.Size = New System.Drawing.Size(56, 16)
        Me.lblLicensePath.TabIndex = 1033
        Me.lblLicensePath.Text = "Licence"
        '
        'txtLiteDBPath
        '
        Me.txtLiteDBPath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLiteDBPath.ForeColor = System.Drawing.Color.Black
        Me.txtLiteDBPath.Location = New System.Drawing.Point(145, 71)
        Me.txtLiteDBPath.Name = "txtLiteDBPath"
        Me.txtLiteDBPath.Size = New System.Drawing.Size(281, 23)
        Me.txtLiteDBPath.TabIndex = 1032
        '
        'lblLiteDatabasepath
        '
        Me.lblLiteDatabasepath.AutoSize = True
        Me.lblLiteDatabasepath.BackColor = System.Drawing.Color.Transparent
        Me.lblLiteDatabasepath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLiteDatabasepath.ForeColor = System.Drawing.Color.Black
        Me.lblLiteDatabasepath.Location = New System.Drawing.Point(36, 79)
        Me.lblLiteDatabasepath.Name = "lblLiteDatabasepath"
        Me.lblLiteDatabasepath.Size = New System.Drawing.Size(102, 16)
        Me.lblLiteDatabasepath.TabIndex = 1031
        Me.lblLiteDatabasepath.Text = "Database Path *"
        '
        'btnMigrate
        '
        Me.btnMigrate.AutoSize = True
        Me.btnMigrate.Enabled = False
        Me.btnMigrate.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnMigrate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMigrate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMigrate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMigrate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnMigrate.Location = New System.Drawing.Point(284, 192)
        Me.btnMigrate.Name = "btnMigrate"
        Me.btnMigrate.Size = New System.Drawing.Size(77, 28)
        Me.btnMigrate.TabIndex = 1030
        Me.btnMigrate.Text = "Migrate"
        Me.btnMigrate.UseVisualStyleBackColor = True
        '
        'btnVerify
        '
        Me.btnVerify.AutoSize = True
        Me.btnVerify.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerify.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnVerify.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnVerify.Location = New System.Drawing.Point(185, 192)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(77, 28)
        Me.btnVerify.TabIndex = 1029
        Me.btnVerify.Text = "Verify"
        Me.btnVerify.UseVisualStyleBackColor = True
        '
        'LblLitePath
        '
        Me.LblLitePath.AutoSize = True
        Me.LblLitePath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblLitePath.Location = New System.Drawing.Point(36, 50)
        Me.LblLitePath.Name = "LblLitePath"
        Me.LblLitePath.Size = New System.Drawing.Size(32, 16)
        Me.LblLitePath.TabIndex = 1026
        Me.LblLitePath.Text = "Lite"
        '
        'txtLicenceDBpath
        '
        Me.txtLicenceDBpath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLicenceDBpath.ForeColor = System.Drawing.Color.Black
        Me.txtLicenceDBpath.Location = New System.Drawing.Point(145, 149)
        Me.txtLicenceDBpath.Name = "txtLicenceDBpath"
        Me.txtLicenceDBpath.Size = New System.Drawing.Size(281, 23)
        Me.txtLicenceDBpath.TabIndex = 1027
        '
        'lblLicenceDBpath
        '
        Me.lblLicenceDBpath.AutoSize = True
        Me.lblLicenceDBpath.BackColor = System.Drawing.Color.Transparent
        Me.lblLicenceDBpath.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicenceDBpath.ForeColor = System.Drawing.Color.Black
        Me.lblLicenceDBpath.Location = New System.Drawing.Point(36, 152)
        Me.lblLicenceDBpath.Name = "lblLicenceDBpath"
        Me.lblLicenceDBpath.Size = New System.Drawing.Size(94, 16)
        Me.lblLicenceDBpath.TabIndex = 1028
        Me.lblLicenceDBpath.Text = "DatabasePath*"
        '
        'frmLite2License
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(480, 271)
        Me.Controls.Add(Me.btnLicenceBrowse)
        Me.Controls.Add(Me.btnLiteBrowse)
        Me.Controls.Add(Me.lblLicensePath)
        Me.Controls.Add(Me.txtLiteDBPath)
        Me.Controls.Add(Me.lblLiteDatabasepath)
        Me.Controls.Add(Me.btnMigrate)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.LblLitePath)
        Me.Controls.Add(Me.txtLicenceDBpath)
        Me.Controls.Add(Me.lblLicenceDBpath)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmLite2License"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lite2License"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLicenceBrowse As System.Windows.Forms.Button
    Friend WithEvents btnLiteBrowse As System.Windows.Forms.Button
    Friend WithEvents lblLicensePath As System.Windows.Forms.Label
    Friend WithEvents txtLiteDBPath As System.Windows.Forms.TextBox
    Friend WithEvents lblLiteDatabasepath As System.Windows.Forms.Label
    Friend WithEvents btnMigrate As System.Windows.Forms.Button
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents LblLitePath As System.Windows.Forms.Label
    Friend WithEvents txtLicenceDBpath As System.Windows.Forms.TextBox
    Friend WithEvents lblLicenceDBpath As System.Windows.Forms.Label
End Class
