<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiteCError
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
        Me.picLitCError = New System.Windows.Forms.PictureBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.lblLiteError5 = New System.Windows.Forms.Label
        Me.lblLiteError4 = New System.Windows.Forms.Label
        Me.lblLiteError3 = New System.Windows.Forms.Label
        Me.lblLiteError2 = New System.Windows.Forms.Label
        Me.lblLiteError1 = New System.Windows.Forms.Label
        CType(Me.picLitCError, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picLitCError
        '
        Me.picLitCError.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picLitCError.BackColor = System.Drawing.Color.White
        Me.picLitCError.Image = My.Resources.Resources.Lite_Non_C_Drive_2024
        Me.picLitCError.Location = New System.Drawing.Point(105, 151)
        Me.picLitCError.Name = "picLitCError"
        Me.picLitCError.Size = New System.Drawing.Size(700, 425)
        Me.picLitCError.TabIndex = 0
        Me.picLitCError.TabStop = False
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnOk.FlatAppearance.BorderSize = 0
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnOk.Location = New System.Drawing.Point(173, 475)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(165, 33)
        Me.btnOk.TabIndex = 12
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'lblLiteError5
        '
        Me.lblLiteError5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLiteError5.AutoSize = True
        Me.lblLiteError5.BackColor = System.Drawing.Color.White
        Me.lblLiteError5.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblLiteError5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLiteError5.Location = New System.Drawing.Point(170, 421)
        Me.lblLiteError5.Name = "lblLiteError5"
        Me.lblLiteError5.Size = New System.Drawing.Size(253, 18)
        Me.lblLiteError5.TabIndex = 11
        Me.lblLiteError5.Text = "kindly contact sales@vendor.example"
        '
        'lblLiteError4
        '
        Me.lblLiteError4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLiteError4.AutoSize = True
        Me.lblLiteError4.BackColor = System.Drawing.Color.White
        Me.lblLiteError4.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblLiteError4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLiteError4.Location = New System.Drawing.Point(170, 391)
        Me.lblLiteError4.Name = "lblLiteError4"
        Me.lblLiteError4.Size = New System.Drawing.Size(502, 18)
        Me.lblLiteError4.TabIndex = 10
        Me.lblLiteError4.Text = "If you wish to upgrade to higher edition or need more information,"
        '
        'lblLiteError3
        '
        Me.lblLiteError3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLiteError3.AutoSize = True
        Me.lblLiteError3.BackColor = System.Drawing.Color.White
        Me.lblLiteError3.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblLiteError3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLiteError3.Location = New System.Drawing.Point(170, 361)
        Me.lblLiteError3.Name = "lblLiteError3"
        Me.lblLiteError3.Size = New System.Drawing.Size(487, 18)
        Me.lblLiteError3.TabIndex = 9
        Me.lblLiteError3.Text = "Kindly uninstall the current application and re-install it in C: Drive."
        '
        'lblLiteError2
        '
        Me.lblLiteError2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLiteError2.AutoSize = True
        Me.lblLiteError2.BackColor = System.Drawing.Color.White
        Me.lblLiteError2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblLiteError2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLiteError2.Location = New System.Drawing.Point(170, 331)
        Me.lblLiteError2.Name = "lblLiteError2"
        Me.lblLiteError2.Size = New System.Drawing.Size(502, 18)
        Me.lblLiteError2.TabIndex = 8
        Me.lblLiteError2.Text = "SalesTracker Lite (Free Edition) should be installed in C: Drive only."
        '
        'lblLiteError1
        '
        Me.lblLiteError1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLiteError1.AutoSize = True
        Me.lblLiteError1.BackColor = System.Drawing.Color.White
        Me.lblLiteError1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblLiteError1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblLiteError1.Location = New System.Drawing.Point(169, 286)
        Me.lblLiteError1.Name = "lblLiteError1"
        Me.lblLiteError1.Size = New System.Drawing.Size(197, 23)
        Me.lblLiteError1.TabIndex = 7
        Me.lblLiteError1.Text = "SalesTracker Lite"
        '
        'frmLiteCError
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(909, 727)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblLiteError5)
        Me.Controls.Add(Me.lblLiteError4)
        Me.Controls.Add(Me.lblLiteError3)
        Me.Controls.Add(Me.lblLiteError2)
        Me.Controls.Add(Me.lblLiteError1)
        Me.Controls.Add(Me.picLitCError)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmLiteCError"
        Me.ShowInTaskbar = False
        Me.Text = "LiteCError"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picLitCError, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picLitCError As System.Windows.Forms.PictureBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents lblLiteError5 As System.Windows.Forms.Label
    Friend WithEvents lblLiteError4 As System.Windows.Forms.Label
    Friend WithEvents lblLiteError3 As System.Windows.Forms.Label
    Friend WithEvents lblLiteError2 As System.Windows.Forms.Label
    Friend WithEvents lblLiteError1 As System.Windows.Forms.Label
End Class
