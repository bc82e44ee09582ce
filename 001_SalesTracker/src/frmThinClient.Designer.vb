<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmThinClient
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
        Me.picThinClient = New System.Windows.Forms.PictureBox
        Me.lblThinClient1 = New System.Windows.Forms.Label
        Me.lblThinClient2 = New System.Windows.Forms.Label
        Me.lblThinClient3 = New System.Windows.Forms.Label
        Me.lblThinClient4 = New System.Windows.Forms.Label
        Me.lblThinClient5 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        CType(Me.picThinClient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picThinClient
        '
        Me.picThinClient.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picThinClient.BackColor = System.Drawing.Color.Transparent
        Me.picThinClient.BackgroundImage = My.Resources.Resources.ThinClient_2024
        Me.picThinClient.Location = New System.Drawing.Point(105, 151)
        Me.picThinClient.Name = "picThinClient"
        Me.picThinClient.Size = New System.Drawing.Size(700, 425)
        Me.picThinClient.TabIndex = 0
        Me.picThinClient.TabStop = False
        '
        'lblThinClient1
        '
        Me.lblThinClient1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblThinClient1.AutoSize = True
        Me.lblThinClient1.BackColor = System.Drawing.Color.White
        Me.lblThinClient1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblThinClient1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThinClient1.Location = New System.Drawing.Point(161, 295)
        Me.lblThinClient1.Name = "lblThinClient1"
        Me.lblThinClient1.Size = New System.Drawing.Size(233, 23)
        Me.lblThinClient1.TabIndex = 1
        Me.lblThinClient1.Text = "Thin Client Detected"
        '
        'lblThinClient2
        '
        Me.lblThinClient2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblThinClient2.AutoSize = True
        Me.lblThinClient2.BackColor = System.Drawing.Color.White
        Me.lblThinClient2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblThinClient2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThinClient2.Location = New System.Drawing.Point(162, 340)
        Me.lblThinClient2.Name = "lblThinClient2"
        Me.lblThinClient2.Size = New System.Drawing.Size(307, 18)
        Me.lblThinClient2.TabIndex = 2
        Me.lblThinClient2.Text = "Lite Edition does not support Thin Client."
        '
        'lblThinClient3
        '
        Me.lblThinClient3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblThinClient3.AutoSize = True
        Me.lblThinClient3.BackColor = System.Drawing.Color.White
        Me.lblThinClient3.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblThinClient3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThinClient3.Location = New System.Drawing.Point(162, 370)
        Me.lblThinClient3.Name = "lblThinClient3"
        Me.lblThinClient3.Size = New System.Drawing.Size(306, 18)
        Me.lblThinClient3.TabIndex = 3
        Me.lblThinClient3.Text = "Thin Client is supported in higher edition."
        '
        'lblThinClient4
        '
        Me.lblThinClient4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblThinClient4.AutoSize = True
        Me.lblThinClient4.BackColor = System.Drawing.Color.White
        Me.lblThinClient4.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblThinClient4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThinClient4.Location = New System.Drawing.Point(162, 400)
        Me.lblThinClient4.Name = "lblThinClient4"
        Me.lblThinClient4.Size = New System.Drawing.Size(502, 18)
        Me.lblThinClient4.TabIndex = 4
        Me.lblThinClient4.Text = "If you wish to upgrade to higher edition or need more information."
        '
        'lblThinClient5
        '
        Me.lblThinClient5.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblThinClient5.AutoSize = True
        Me.lblThinClient5.BackColor = System.Drawing.Color.White
        Me.lblThinClient5.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblThinClient5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThinClient5.Location = New System.Drawing.Point(162, 430)
        Me.lblThinClient5.Name = "lblThinClient5"
        Me.lblThinClient5.Size = New System.Drawing.Size(253, 18)
        Me.lblThinClient5.TabIndex = 5
        Me.lblThinClient5.Text = "kindly contact sales@vendor.example"
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOk.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnOk.FlatAppearance.BorderSize = 0
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnOk.Location = New System.Drawing.Point(165, 484)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(165, 33)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'frmThinClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(909, 727)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.lblThinClient5)
        Me.Controls.Add(Me.lblThinClient4)
        Me.Controls.Add(Me.lblThinClient3)
        Me.Controls.Add(Me.lblThinClient2)
        Me.Controls.Add(Me.lblThinClient1)
        Me.Controls.Add(Me.picThinClient)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmThinClient"
        Me.ShowInTaskbar = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picThinClient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picThinClient As PictureBox
    Friend WithEvents lblThinClient1 As Label
    Friend WithEvents lblThinClient2 As Label
    Friend WithEvents lblThinClient3 As Label
    Friend WithEvents lblThinClient4 As Label
    Friend WithEvents lblThinClient5 As Label
    Friend WithEvents btnOk As Button
End Class
