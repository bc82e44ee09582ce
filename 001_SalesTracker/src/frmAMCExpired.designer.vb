<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAMCExpired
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
        Me.lblAMC = New System.Windows.Forms.Label
        Me.btnIagree = New System.Windows.Forms.Button
        Me.btnContactUs = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.tmAMC = New System.Windows.Forms.Timer(Me.components)
        Me.Piceqms = New System.Windows.Forms.PictureBox
        Me.picspinso = New System.Windows.Forms.PictureBox
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.picSExpiry = New System.Windows.Forms.PictureBox
        Me.btnLoginExit = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        CType(Me.Piceqms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSExpiry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblAMC
        '
        Me.lblAMC.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblAMC.BackColor = System.Drawing.Color.White
        Me.lblAMC.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblAMC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblAMC.Location = New System.Drawing.Point(176, 282)
        Me.lblAMC.Name = "lblAMC"
        Me.lblAMC.Size = New System.Drawing.Size(501, 99)
        Me.lblAMC.TabIndex = 9
        Me.lblAMC.Text = "You would not be entitled for free support " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "To renew your su" & _
            "bscription contact support@vendor.example"
        '
        'btnIagree
        '
        Me.btnIagree.BackColor = System.Drawing.Color.Transparent
        Me.btnIagree.Enabled = False
        Me.btnIagree.FlatAppearance.BorderSize = 0
        Me.btnIagree.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnIagree.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnIagree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIagree.ForeColor = System.Drawing.Color.Black
        Me.btnIagree.Location = New System.Drawing.Point(472, 550)
        Me.btnIagree.Name = "btnIagree"
        Me.btnIagree.Size = New System.Drawing.Size(78, 29)
        Me.btnIagree.TabIndex = 10
        Me.btnIagree.UseVisualStyleBackColor = False
        Me.btnIagree.Visible = False
        '
        'btnContactUs
        '
        Me.btnContactUs.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnContactUs.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnContactUs.FlatAppearance.BorderSize = 0
        Me.btnContactUs.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.btnContactUs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.btnContactUs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnContactUs.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnContactUs.ForeColor = System.Drawing.Color.White
        Me.btnContactUs.Location = New System.Drawing.Point(179, 395)
        Me.btnContactUs.Name = "btnContactUs"
        Me.btnContactUs.Size = New System.Drawing.Size(109, 40)
        Me.btnContactUs.TabIndex = 11
        Me.btnContactUs.Text = "Contact Us"
        Me.btnContactUs.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(174, 232)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(503, 37)
        Me.lblTitle.TabIndex = 12
        Me.lblTitle.Text = "AMC Expired"
        '
        'tmAMC
        '
        Me.tmAMC.Interval = 1000
        '
        'Piceqms
        '
        Me.Piceqms.BackColor = System.Drawing.Color.Transparent
        Me.Piceqms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Piceqms.Location = New System.Drawing.Point(17, 13)
        Me.Piceqms.Name = "Piceqms"
        Me.Piceqms.Size = New System.Drawing.Size(101, 30)
        Me.Piceqms.TabIndex = 43
        Me.Piceqms.TabStop = False
        Me.Piceqms.Visible = False
        '
        'picspinso
        '
        Me.picspinso.BackColor = System.Drawing.Color.Transparent
        Me.picspinso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picspinso.Location = New System.Drawing.Point(402, 14)
        Me.picspinso.Name = "picspinso"
        Me.picspinso.Size = New System.Drawing.Size(80, 24)
        Me.picspinso.TabIndex = 42
        Me.picspinso.TabStop = False
        Me.picspinso.Visible = False
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.Location = New System.Drawing.Point(485, 13)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(22, 23)
        Me.picExit.TabIndex = 41
        Me.picExit.TabStop = False
        Me.picExit.Visible = False
        '
        'picSExpiry
        '
        Me.picSExpiry.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picSExpiry.BackColor = System.Drawing.Color.Transparent
        Me.picSExpiry.BackgroundImage = My.Resources.Resources.Expired_2024
        Me.picSExpiry.Location = New System.Drawing.Point(82, 94)
        Me.picSExpiry.Name = "picSExpiry"
        Me.picSExpiry.Size = New System.Drawing.Size(699, 429)
        Me.picSExpiry.TabIndex = 44
        Me.picSExpiry.TabStop = False
        '
        'btnLoginExit
        '
        Me.btnLoginExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoginExit.FlatAppearance.BorderSize = 0
        Me.btnLoginExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnLoginExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoginExit.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnLoginExit.ForeColor = System.Drawing.Color.White
        Me.btnLoginExit.Location = New System.Drawing.Point(837, 0)
        Me.btnLoginExit.Name = "btnLoginExit"
        Me.btnLoginExit.Size = New System.Drawing.Size(25, 25)
        Me.btnLoginExit.TabIndex = 45
        Me.btnLoginExit.Text = "r"
        Me.btnLoginExit.UseVisualStyleBackColor = False
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnOk.FlatAppearance.BorderSize = 0
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOk.ForeColor = System.Drawing.Color.White
        Me.btnOk.Location = New System.Drawing.Point(294, 395)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(329, 40)
        Me.btnOk.TabIndex = 46
        Me.btnOk.Text = "Continue"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'frmAMCExpired
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(862, 591)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnLoginExit)
        Me.Controls.Add(Me.Piceqms)
        Me.Controls.Add(Me.picspinso)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnContactUs)
        Me.Controls.Add(Me.btnIagree)
        Me.Controls.Add(Me.lblAMC)
        Me.Controls.Add(Me.picSExpiry)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(520, 420)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAMCExpired"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Warning !!"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.Piceqms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSExpiry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblAMC As System.Windows.Forms.Label
    Friend WithEvents btnIagree As System.Windows.Forms.Button
    Friend WithEvents btnContactUs As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tmAMC As System.Windows.Forms.Timer
    Friend WithEvents Piceqms As System.Windows.Forms.PictureBox
    Friend WithEvents picspinso As System.Windows.Forms.PictureBox
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picSExpiry As System.Windows.Forms.PictureBox
    Friend WithEvents btnLoginExit As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
