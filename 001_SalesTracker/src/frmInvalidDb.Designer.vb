<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvalidDb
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
        Me.picInvalidDb = New System.Windows.Forms.PictureBox
        Me.lblInvalidDb3 = New System.Windows.Forms.Label
        Me.lblInvalidDb2 = New System.Windows.Forms.Label
        Me.lblInvalidDb1 = New System.Windows.Forms.Label
        Me.btnOk = New System.Windows.Forms.Button
        CType(Me.picInvalidDb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'picInvalidDb
        '
        Me.picInvalidDb.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.picInvalidDb.BackColor = System.Drawing.Color.White
        Me.picInvalidDb.Image = My.Resources.Resources.DBVersion_2024
        Me.picInvalidDb.Location = New System.Drawing.Point(104, 151)
        Me.picInvalidDb.Name = "picInvalidDb"
        Me.picInvalidDb.Size = New System.Drawing.Size(700, 425)
        Me.picInvalidDb.TabIndex = 0
        Me.picInvalidDb.TabStop = False
        '
        'lblInvalidDb3
        '
        Me.lblInvalidDb3.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInvalidDb3.AutoSize = True
        Me.lblInvalidDb3.BackColor = System.Drawing.Color.White
        Me.lblInvalidDb3.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblInvalidDb3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblInvalidDb3.Location = New System.Drawing.Point(188, 404)
        Me.lblInvalidDb3.Name = "lblInvalidDb3"
        Me.lblInvalidDb3.Size = New System.Drawing.Size(413, 18)
        Me.lblInvalidDb3.TabIndex = 15
        Me.lblInvalidDb3.Text = "For more information, kindly contact info@vendor.example"
        '
        'lblInvalidDb2
        '
        Me.lblInvalidDb2.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInvalidDb2.AutoSize = True
        Me.lblInvalidDb2.BackColor = System.Drawing.Color.White
        Me.lblInvalidDb2.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblInvalidDb2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblInvalidDb2.Location = New System.Drawing.Point(188, 358)
        Me.lblInvalidDb2.Name = "lblInvalidDb2"
        Me.lblInvalidDb2.Size = New System.Drawing.Size(533, 36)
        Me.lblInvalidDb2.TabIndex = 14
        Me.lblInvalidDb2.Text = "You may have restored backup that is not compatible with this version" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "of SalesTracker"
        '
        'lblInvalidDb1
        '
        Me.lblInvalidDb1.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblInvalidDb1.AutoSize = True
        Me.lblInvalidDb1.BackColor = System.Drawing.Color.White
        Me.lblInvalidDb1.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Bold)
        Me.lblInvalidDb1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblInvalidDb1.Location = New System.Drawing.Point(187, 313)
        Me.lblInvalidDb1.Name = "lblInvalidDb1"
        Me.lblInvalidDb1.Size = New System.Drawing.Size(149, 23)
        Me.lblInvalidDb1.TabIndex = 13
        Me.lblInvalidDb1.Text = "SalesTracker"
        '
        'btnOk
        '
        Me.btnOk.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnOk.FlatAppearance.BorderSize = 0
        Me.btnOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOk.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnOk.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.btnOk.Location = New System.Drawing.Point(190, 480)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(165, 33)
        Me.btnOk.TabIndex = 12
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = False
        '
        'frmInvalidDb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(909, 727)
        Me.Controls.Add(Me.lblInvalidDb3)
        Me.Controls.Add(Me.lblInvalidDb2)
        Me.Controls.Add(Me.lblInvalidDb1)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.picInvalidDb)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "frmInvalidDb"
        Me.ShowInTaskbar = False
        Me.Text = "Invalid Db"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picInvalidDb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picInvalidDb As System.Windows.Forms.PictureBox
    Friend WithEvents lblInvalidDb3 As System.Windows.Forms.Label
    Friend WithEvents lblInvalidDb2 As System.Windows.Forms.Label
    Friend WithEvents lblInvalidDb1 As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
