<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplash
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
        Me.components = New System.ComponentModel.Container
        Me.btnIagree = New System.Windows.Forms.Button
        Me.picExit = New System.Windows.Forms.PictureBox
        Me.picIagree = New System.Windows.Forms.PictureBox
        Me.lblGalbetia = New System.Windows.Forms.LinkLabel
        Me.lblText = New System.Windows.Forms.Label
        Me.picREgister = New System.Windows.Forms.PictureBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Piceqms = New System.Windows.Forms.PictureBox
        Me.picspinso = New System.Windows.Forms.PictureBox
        Me.ttsplash = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnvideo = New System.Windows.Forms.Button
        Me.btnIAgreeNew = New System.Windows.Forms.Button
        Me.btnLoginExit = New System.Windows.Forms.Button
        Me.picFreeTrial = New System.Windows.Forms.PictureBox
        Me.btnDontAgree = New System.Windows.Forms.Button
        Me.lblTitle = New System.Windows.Forms.Label
        Me.lblMsg1 = New System.Windows.Forms.Label
        Me.lblMsg2 = New System.Windows.Forms.Label
        Me.lblMsg3 = New System.Windows.Forms.Label
        Me.lblMsg4 = New System.Windows.Forms.Label
        Me.lblTrialCount = New System.Windows.Forms.Label
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Piceqms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFreeTrial, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnIagree
        '
        Me.btnIagree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIagree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnIagree.ForeColor = System.Drawing.Color.Maroon
        Me.btnIagree.Location = New System.Drawing.Point(431, 100)
        Me.btnIagree.Name = "btnIagree"
        Me.btnIagree.Size = New System.Drawing.Size(75, 23)
        Me.btnIagree.TabIndex = 0
        Me.btnIagree.Text = "I Agree"
        Me.btnIagree.UseVisualStyleBackColor = True
        Me.btnIagree.Visible = False
        '
        'picExit
        '
        Me.picExit.BackColor = System.Drawing.Color.Transparent
        Me.picExit.Location = New System.Drawing.Point(341, 50)
        Me.picExit.Name = "picExit"
        Me.picExit.Size = New System.Drawing.Size(23, 22)
        Me.picExit.TabIndex = 17
        Me.picExit.TabStop = False
        Me.picExit.Visible = False
        '
        'picIagree
        '
        Me.picIagree.BackColor = System.Drawing.Color.Transparent
        Me.picIagree.Location = New System.Drawing.Point(248, 14)
        Me.picIagree.Name = "picIagree"
        Me.picIagree.Size = New System.Drawing.Size(78, 28)
        Me.picIagree.TabIndex = 18
        Me.picIagree.TabStop = False
        Me.picIagree.Visible = False
        '
        'lblGalbetia
        '
        Me.lblGalbetia.AutoSize = True
        Me.lblGalbetia.BackColor = System.Drawing.Color.Transparent
        Me.lblGalbetia.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGalbetia.ForeColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lblGalbetia.LinkBehavior = System.Windows.Forms.LinkBehavior.HoverUnderline
        Me.lblGalbetia.LinkColor = System.Drawing.Color.FromArgb(CType(CType(148, Byte), Integer), CType(CType(52, Byte), Integer), CType(CType(109, Byte), Integer))
        Me.lblGalbetia.Location = New System.Drawing.Point(12, 136)
        Me.lblGalbetia.Name = "lblGalbetia"
        Me.lblGalbetia.Size = New System.Drawing.Size(106, 16)
        Me.lblGalbetia.TabIndex = 19
        Me.lblGalbetia.TabStop = True
        Me.lblGalbetia.Text = "www.vendor.example"
        Me.lblGalbetia.Visible = False
        '
        'lblText
        '
        Me.lblText.BackColor = System.Drawing.Color.Transparent
        Me.lblText.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.Gray
        Me.lblText.Location = New System.Drawing.Point(128, 635)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(198, 17)
        Me.lblText.TabIndex = 20
        Me.lblText.Text = "a software product company"
        Me.lblText.Visible = False
        '
        'picREgister
        '
        Me.picREgister.BackColor = System.Drawing.Color.Transparent
        Me.picREgister.Location = New System.Drawing.Point(599, 95)
        Me.picREgister.Name = "picREgister"
        Me.picREgister.Size = New System.Drawing.Size(136, 28)
        Me.picREgister.TabIndex = 21
        Me.picREgister.TabStop = False
        Me.picREgister.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(23, 100)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 23)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Test -2"
        Me.Label2.Visible = False
        '
        'Piceqms
        '
        Me.Piceqms.BackColor = System.Drawing.Color.Transparent
        Me.Piceqms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Piceqms.Location = New System.Drawing.Point(12, 14)
        Me.Piceqms.Name = "Piceqms"
        Me.Piceqms.Size = New System.Drawing.Size(109, 45)
        Me.Piceqms.TabIndex = 44
        Me.Piceqms.TabStop = False
        Me.ttsplash.SetToolTip(Me.Piceqms, "Visit Eqms page")
        Me.Piceqms.Visible = False
        '
        'picspinso
        '
        Me.picspinso.BackColor = System.Drawing.Color.Transparent
        Me.picspinso.Cursor = System.Windows.Forms.Cursors.Hand
        Me.picspinso.Location = New System.Drawing.Point(377, 35)
        Me.picspinso.Name = "picspinso"
        Me.picspinso.Size = New System.Drawing.Size(80, 24)
        Me.picspinso.TabIndex = 45
        Me.picspinso.TabStop = False
        Me.ttsplash.SetToolTip(Me.picspinso, "Visit vendor.example")
        Me.picspinso.Visible = False
        '
        'btnvideo
        '
        Me.btnvideo.BackColor = System.Drawing.Color.Black
        Me.btnvideo.FlatAppearance.BorderColor = System.Drawing.Color.DodgerBlue
        Me.btnvideo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnvideo.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnvideo.ForeColor = System.Drawing.Color.White
        Me.btnvideo.Location = New System.Drawing.Point(167, 97)
        Me.btnvideo.Name = "btnvideo"
        Me.btnvideo.Size = New System.Drawing.Size(107, 28)
        Me.btnvideo.TabIndex = 46
        Me.btnvideo.Text = "Watch video"
        Me.btnvideo.UseVisualStyleBackColor = False
        Me.btnvideo.Visible = False
        '
        'btnIAgreeNew
        '
        Me.btnIAgreeNew.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIAgreeNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnIAgreeNew.FlatAppearance.BorderSize = 0
        Me.btnIAgreeNew.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIAgreeNew.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnIAgreeNew.ForeColor = System.Drawing.Color.White
        Me.btnIAgreeNew.Location = New System.Drawing.Point(307, 474)
        Me.btnIAgreeNew.Name = "btnIAgreeNew"
        Me.btnIAgreeNew.Size = New System.Drawing.Size(329, 40)
        Me.btnIAgreeNew.TabIndex = 47
        Me.btnIAgreeNew.Text = "I Agree"
        Me.btnIAgreeNew.UseVisualStyleBackColor = False
        '
        'btnLoginExit
        '
        Me.btnLoginExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLoginExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnLoginExit.FlatAppearance.BorderSize = 0
        Me.btnLoginExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnLoginExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLoginExit.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnLoginExit.ForeColor = System.Drawing.Color.White
        Me.btnLoginExit.Location = New System.Drawing.Point(882, 0)
        Me.btnLoginExit.Name = "btnLoginExit"
        Me.btnLoginExit.Size = New System.Drawing.Size(25, 25)
        Me.btnLoginExit.TabIndex = 53
        Me.btnLoginExit.Text = "r"
        Me.btnLoginExit.UseVisualStyleBackColor = False
        '
        'picFreeTrial
        '
        Me.picFreeTrial.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picFreeTrial.BackColor = System.Drawing.Color.Transparent
        Me.picFreeTrial.BackgroundImage = Global.SalesTracker.My.Resources.Resources.I_Agree_2024
        Me.picFreeTrial.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picFreeTrial.Location = New System.Drawing.Point(105, 151)
        Me.picFreeTrial.Name = "picFreeTrial"
        Me.picFreeTrial.Size = New System.Drawing.Size(698, 425)
        Me.picFreeTrial.TabIndex = 54
        Me.picFreeTrial.TabStop = False
        '
        'btnDontAgree
        '
        Me.btnDontAgree.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnDontAgree.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.btnDontAgree.FlatAppearance.BorderColor = System.Drawing.Color.LightGray
        Me.btnDontAgree.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDontAgree.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnDontAgree.ForeColor = System.Drawing.Color.White
        Me.btnDontAgree.Location = New System.Drawing.Point(177, 474)
        Me.btnDontAgree.Name = "btnDontAgree"
        Me.btnDontAgree.Size = New System.Drawing.Size(126, 40)
        Me.btnDontAgree.TabIndex = 55
        Me.btnDontAgree.Text = "I Don't"
        Me.btnDontAgree.UseVisualStyleBackColor = False
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.White
        Me.lblTitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.lblTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblTitle.Location = New System.Drawing.Point(172, 277)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(468, 29)
        Me.lblTitle.TabIndex = 56
        Me.lblTitle.Text = "Thank you for evaluating SalesTracker"
        '
        'lblMsg1
        '
        Me.lblMsg1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg1.AutoSize = True
        Me.lblMsg1.BackColor = System.Drawing.Color.White
        Me.lblMsg1.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg1.Location = New System.Drawing.Point(177, 330)
        Me.lblMsg1.Name = "lblMsg1"
        Me.lblMsg1.Size = New System.Drawing.Size(454, 18)
        Me.lblMsg1.TabIndex = 57
        Me.lblMsg1.Text = "SalesTracker Trial version should be used for evaluation only"
        '
        'lblMsg2
        '
        Me.lblMsg2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg2.AutoSize = True
        Me.lblMsg2.BackColor = System.Drawing.Color.White
        Me.lblMsg2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg2.Location = New System.Drawing.Point(177, 359)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.Size = New System.Drawing.Size(265, 18)
        Me.lblMsg2.TabIndex = 58
        Me.lblMsg2.Text = "Trial version has cap of few entries"
        '
        'lblMsg3
        '
        Me.lblMsg3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg3.AutoSize = True
        Me.lblMsg3.BackColor = System.Drawing.Color.White
        Me.lblMsg3.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg3.Location = New System.Drawing.Point(177, 388)
        Me.lblMsg3.Name = "lblMsg3"
        Me.lblMsg3.Size = New System.Drawing.Size(483, 18)
        Me.lblMsg3.TabIndex = 59
        Me.lblMsg3.Text = "For free support during Trial period mail us at sales@vendor.example"
        '
        'lblMsg4
        '
        Me.lblMsg4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMsg4.AutoSize = True
        Me.lblMsg4.BackColor = System.Drawing.Color.White
        Me.lblMsg4.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblMsg4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblMsg4.Location = New System.Drawing.Point(177, 418)
        Me.lblMsg4.Name = "lblMsg4"
        Me.lblMsg4.Size = New System.Drawing.Size(424, 18)
        Me.lblMsg4.TabIndex = 60
        Me.lblMsg4.Text = "Click ""I Agree"" if you agree to above terms && conditions"
        '
        'lblTrialCount
        '
        Me.lblTrialCount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblTrialCount.AutoSize = True
        Me.lblTrialCount.BackColor = System.Drawing.Color.White
        Me.lblTrialCount.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTrialCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblTrialCount.Location = New System.Drawing.Point(397, 455)
        Me.lblTrialCount.Name = "lblTrialCount"
        Me.lblTrialCount.Size = New System.Drawing.Size(125, 16)
        Me.lblTrialCount.TabIndex = 69
        Me.lblTrialCount.Text = "Lead Trial : 20/25"
        '
        'frmSplash
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(909, 727)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblTrialCount)
        Me.Controls.Add(Me.lblMsg4)
        Me.Controls.Add(Me.lblMsg3)
        Me.Controls.Add(Me.lblMsg2)
        Me.Controls.Add(Me.lblMsg1)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.btnDontAgree)
        Me.Controls.Add(Me.btnLoginExit)
        Me.Controls.Add(Me.btnIAgreeNew)
        Me.Controls.Add(Me.btnvideo)
        Me.Controls.Add(Me.picspinso)
        Me.Controls.Add(Me.Piceqms)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.picREgister)
        Me.Controls.Add(Me.lblText)
        Me.Controls.Add(Me.lblGalbetia)
        Me.Controls.Add(Me.picIagree)
        Me.Controls.Add(Me.picExit)
        Me.Controls.Add(Me.btnIagree)
        Me.Controls.Add(Me.picFreeTrial)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmSplash"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picIagree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picREgister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Piceqms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picspinso, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFreeTrial, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnIagree As System.Windows.Forms.Button
    Friend WithEvents picExit As System.Windows.Forms.PictureBox
    Friend WithEvents picIagree As System.Windows.Forms.PictureBox
    Friend WithEvents lblGalbetia As System.Windows.Forms.LinkLabel
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents picREgister As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Piceqms As System.Windows.Forms.PictureBox
    Friend WithEvents picspinso As System.Windows.Forms.PictureBox
    Friend WithEvents ttsplash As System.Windows.Forms.ToolTip
    Friend WithEvents btnvideo As System.Windows.Forms.Button
    Friend WithEvents btnIAgreeNew As System.Windows.Forms.Button
    Friend WithEvents btnLoginExit As System.Windows.Forms.Button
    Friend WithEvents picFreeTrial As System.Windows.Forms.PictureBox
    Friend WithEvents btnDontAgree As System.Windows.Forms.Button
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblMsg1 As System.Windows.Forms.Label
    Friend WithEvents lblMsg2 As System.Windows.Forms.Label
    Friend WithEvents lblMsg3 As System.Windows.Forms.Label
    Friend WithEvents lblMsg4 As System.Windows.Forms.Label
    Friend WithEvents lblTrialCount As System.Windows.Forms.Label
End Class
