<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class frmSetTitleMy
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnOk = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsddOptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiMoreNoTeam = New System.Windows.Forms.ToolStripMenuItem
        Me.cboMyTeam = New System.Windows.Forms.ComboBox
        Me.lblMyTeam = New System.Windows.Forms.Label
        Me.errSetMyTeam = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip.SuspendLayout()
        CType(Me.errSetMyTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOk, Me.btnClose, Me.tsddOptions})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(402, 52)
        Me.TlStrip.TabIndex = 115
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Ok2018
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOk.Size = New System.Drawing.Size(46, 42)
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
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'tsddOptions
        '
        Me.tsddOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMoreNoTeam})
        Me.tsddOptions.Image = My.Resources.Resources.options2018
        Me.tsddOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddOptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddOptions.Name = "tsddOptions"
        Me.tsddOptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddOptions.Size = New System.Drawing.Size(67, 40)
        Me.tsddOptions.Text = "More"
        Me.tsddOptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddOptions.ToolTipText = "More (Ctrl M)"
        Me.tsddOptions.Visible = False
        '
        'tsmiMoreNoTeam
        '
        Me.tsmiMoreNoTeam.ForeColor = System.Drawing.Color.Black
        Me.tsmiMoreNoTeam.Name = "tsmiMoreNoTeam"
        Me.tsmiMoreNoTeam.Size = New System.Drawing.Size(152, 22)
        Me.tsmiMoreNoTeam.Text = " - NO TEAM - "
        '
        'cboMyTeam
        '
        Me.cboMyTeam.BackColor = System.Drawing.Color.White
        Me.cboMyTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMyTeam.ForeColor = System.Drawing.Color.Black
        Me.cboMyTeam.FormattingEnabled = True
        Me.cboMyTeam.Location = New System.Drawing.Point(92, 79)
        Me.cboMyTeam.Name = "cboMyTeam"
        Me.cboMyTeam.Size = New System.Drawing.Size(275, 24)
        Me.cboMyTeam.TabIndex = 129
        '
        'lblMyTeam
        '
        Me.lblMyTeam.AutoSize = True
        Me.lblMyTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblMyTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyTeam.Location = New System.Drawing.Point(31, 82)
        Me.lblMyTeam.Name = "lblMyTeam"
        Me.lblMyTeam.Size = New System.Drawing.Size(49, 16)
        Me.lblMyTeam.TabIndex = 130
        Me.lblMyTeam.Text = "Team*"
        '
        'errSetMyTeam
        '
        Me.errSetMyTeam.ContainerControl = Me
        '
        'frmSetTitleMy
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(402, 140)
        Me.Controls.Add(Me.cboMyTeam)
        Me.Controls.Add(Me.lblMyTeam)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSetTitleMy"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Filter by"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errSetMyTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents cboMyTeam As System.Windows.Forms.ComboBox
    Friend WithEvents lblMyTeam As System.Windows.Forms.Label
    Friend WithEvents errSetMyTeam As System.Windows.Forms.ErrorProvider
    Friend WithEvents tsddOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiMoreNoTeam As System.Windows.Forms.ToolStripMenuItem
End Class
