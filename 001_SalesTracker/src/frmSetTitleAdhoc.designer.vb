<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetTitleAdhoc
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
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnOk = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.cboByTeam = New System.Windows.Forms.ComboBox
        Me.lblByTeam = New System.Windows.Forms.Label
        Me.cboByTeamEmployee = New System.Windows.Forms.ComboBox
        Me.lblByTeamEmployee = New System.Windows.Forms.Label
        Me.rbByTeam = New System.Windows.Forms.RadioButton
        Me.rbByEmployee = New System.Windows.Forms.RadioButton
        Me.cboByEmployee = New System.Windows.Forms.ComboBox
        Me.lblByEmployee = New System.Windows.Forms.Label
        Me.errSetAdhoc = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip.SuspendLayout()
        CType(Me.errSetAdhoc, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOk, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(857, 50)
        Me.TlStrip.TabIndex = 116
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Ok2018
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(46, 40)
        Me.btnOk.Text = "Ok"
        Me.btnOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnOk.ToolTipText = "Ok (Ctrl O)"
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
        'cboByTeam
        '
        Me.cboByTeam.BackColor = System.Drawing.Color.White
        Me.cboByTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboByTeam.ForeColor = System.Drawing.Color.Black
        Me.cboByTeam.FormattingEnabled = True
        Me.cboByTeam.Location = New System.Drawing.Point(116, 117)
        Me.cboByTeam.Name = "cboByTeam"
        Me.cboByTeam.Size = New System.Drawing.Size(266, 24)
        Me.cboByTeam.TabIndex = 133
        '
        'lblByTeam
        '
        Me.lblByTeam.AutoSize = True
        Me.lblByTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblByTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByTeam.Location = New System.Drawing.Point(47, 121)
        Me.lblByTeam.Name = "lblByTeam"
        Me.lblByTeam.Size = New System.Drawing.Size(53, 16)
        Me.lblByTeam.TabIndex = 136
        Me.lblByTeam.Text = "Team *"
        '
        'cboByTeamEmployee
        '
        Me.cboByTeamEmployee.BackColor = System.Drawing.Color.White
        Me.cboByTeamEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboByTeamEmployee.ForeColor = System.Drawing.Color.Black
        Me.cboByTeamEmployee.FormattingEnabled = True
        Me.cboByTeamEmployee.Location = New System.Drawing.Point(115, 155)
        Me.cboByTeamEmployee.Name = "cboByTeamEmployee"
        Me.cboByTeamEmployee.Size = New System.Drawing.Size(266, 24)
        Me.cboByTeamEmployee.TabIndex = 134
        '
        'lblByTeamEmployee
        '
        Me.lblByTeamEmployee.AutoSize = True
        Me.lblByTeamEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblByTeamEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByTeamEmployee.Location = New System.Drawing.Point(46, 159)
        Me.lblByTeamEmployee.Name = "lblByTeamEmployee"
        Me.lblByTeamEmployee.Size = New System.Drawing.Size(63, 16)
        Me.lblByTeamEmployee.TabIndex = 135
        Me.lblByTeamEmployee.Text = "Employee"
        '
        'rbByTeam
        '
        Me.rbByTeam.AutoSize = True
        Me.rbByTeam.Checked = True
        Me.rbByTeam.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByTeam.Location = New System.Drawing.Point(32, 77)
        Me.rbByTeam.Name = "rbByTeam"
        Me.rbByTeam.Size = New System.Drawing.Size(76, 18)
        Me.rbByTeam.TabIndex = 137
        Me.rbByTeam.TabStop = True
        Me.rbByTeam.Text = "By Team"
        Me.rbByTeam.UseVisualStyleBackColor = True
        '
        'rbByEmployee
        '
        Me.rbByEmployee.AutoSize = True
        Me.rbByEmployee.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbByEmployee.Location = New System.Drawing.Point(454, 77)
        Me.rbByEmployee.Name = "rbByEmployee"
        Me.rbByEmployee.Size = New System.Drawing.Size(102, 18)
        Me.rbByEmployee.TabIndex = 138
        Me.rbByEmployee.Text = "By Employee"
        Me.rbByEmployee.UseVisualStyleBackColor = True
        '
        'cboByEmployee
        '
        Me.cboByEmployee.BackColor = System.Drawing.Color.White
        Me.cboByEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboByEmployee.ForeColor = System.Drawing.Color.Black
        Me.cboByEmployee.FormattingEnabled = True
        Me.cboByEmployee.Location = New System.Drawing.Point(553, 117)
        Me.cboByEmployee.Name = "cboByEmployee"
        Me.cboByEmployee.Size = New System.Drawing.Size(266, 24)
        Me.cboByEmployee.TabIndex = 139
        '
        'lblByEmployee
        '
        Me.lblByEmployee.AutoSize = True
        Me.lblByEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblByEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblByEmployee.Location = New System.Drawing.Point(471, 121)
        Me.lblByEmployee.Name = "lblByEmployee"
        Me.lblByEmployee.Size = New System.Drawing.Size(75, 16)
        Me.lblByEmployee.TabIndex = 140
        Me.lblByEmployee.Text = "Employee *"
        '
        'errSetAdhoc
        '
        Me.errSetAdhoc.ContainerControl = Me
        '
        'frmSetTitleAdhoc
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(857, 230)
        Me.Controls.Add(Me.cboByEmployee)
        Me.Controls.Add(Me.lblByEmployee)
        Me.Controls.Add(Me.rbByEmployee)
        Me.Controls.Add(Me.rbByTeam)
        Me.Controls.Add(Me.cboByTeam)
        Me.Controls.Add(Me.lblByTeam)
        Me.Controls.Add(Me.cboByTeamEmployee)
        Me.Controls.Add(Me.lblByTeamEmployee)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetTitleAdhoc"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter By"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errSetAdhoc, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboByTeam As System.Windows.Forms.ComboBox
    Friend WithEvents lblByTeam As System.Windows.Forms.Label
    Friend WithEvents cboByTeamEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents lblByTeamEmployee As System.Windows.Forms.Label
    Friend WithEvents rbByTeam As System.Windows.Forms.RadioButton
    Friend WithEvents rbByEmployee As System.Windows.Forms.RadioButton
    Friend WithEvents cboByEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents lblByEmployee As System.Windows.Forms.Label
    Friend WithEvents errSetAdhoc As System.Windows.Forms.ErrorProvider
End Class
