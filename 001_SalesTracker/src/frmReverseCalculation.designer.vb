<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReverseCalculation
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReverseCalculation))
        Me.TlStripRC = New System.Windows.Forms.ToolStrip
        Me.tsbClose = New System.Windows.Forms.ToolStripButton
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtTax = New System.Windows.Forms.TextBox
        Me.lblTaxPercentage = New System.Windows.Forms.Label
        Me.txtFinalAmount = New System.Windows.Forms.TextBox
        Me.lblFinalAmount = New System.Windows.Forms.Label
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStripRC.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStripRC
        '
        Me.TlStripRC.BackColor = System.Drawing.Color.White
        Me.TlStripRC.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStripRC.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStripRC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStripRC.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStripRC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClose, Me.tsbCopy})
        Me.TlStripRC.Location = New System.Drawing.Point(0, 0)
        Me.TlStripRC.Name = "TlStripRC"
        Me.TlStripRC.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStripRC.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStripRC.Size = New System.Drawing.Size(403, 52)
        Me.TlStripRC.TabIndex = 2
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.tsbClose.ForeColor = System.Drawing.Color.Black
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 42)
        Me.tsbClose.Text = "r"
        Me.tsbClose.ToolTipText = "Close (Esc)"
        '
        'tsbCopy
        '
        Me.tsbCopy.Image = My.Resources.Resources.copy2026a
        Me.tsbCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCopy.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbCopy.Name = "tsbCopy"
        Me.tsbCopy.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbCopy.Size = New System.Drawing.Size(58, 40)
        Me.tsbCopy.Text = "Copy"
        Me.tsbCopy.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbCopy.ToolTipText = "Copy (Ctrl C)"
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.White
        Me.txtAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.ForeColor = System.Drawing.Color.Black
        Me.txtAmount.Location = New System.Drawing.Point(127, 70)
        Me.txtAmount.MaxLength = 10
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(248, 23)
        Me.txtAmount.TabIndex = 1
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.Black
        Me.lblAmount.Location = New System.Drawing.Point(30, 73)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(64, 16)
        Me.lblAmount.TabIndex = 1027
        Me.lblAmount.Text = "Amount *"
        '
        'txtTax
        '
        Me.txtTax.BackColor = System.Drawing.Color.White
        Me.txtTax.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTax.ForeColor = System.Drawing.Color.Black
        Me.txtTax.Location = New System.Drawing.Point(127, 102)
        Me.txtTax.MaxLength = 10
        Me.txtTax.Name = "txtTax"
        Me.txtTax.Size = New System.Drawing.Size(248, 23)
        Me.txtTax.TabIndex = 2
        '
        'lblTaxPercentage
        '
        Me.lblTaxPercentage.AutoSize = True
        Me.lblTaxPercentage.BackColor = System.Drawing.Color.Transparent
        Me.lblTaxPercentage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxPercentage.ForeColor = System.Drawing.Color.Black
        Me.lblTaxPercentage.Location = New System.Drawing.Point(30, 105)
        Me.lblTaxPercentage.Name = "lblTaxPercentage"
        Me.lblTaxPercentage.Size = New System.Drawing.Size(57, 16)
        Me.lblTaxPercentage.TabIndex = 1029
        Me.lblTaxPercentage.Text = "Tax % *"
        '
        'txtFinalAmount
        '
        Me.txtFinalAmount.BackColor = System.Drawing.Color.White
        Me.txtFinalAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinalAmount.ForeColor = System.Drawing.Color.Black
        Me.txtFinalAmount.Location = New System.Drawing.Point(127, 135)
        Me.txtFinalAmount.MaxLength = 10
        Me.txtFinalAmount.Name = "txtFinalAmount"
        Me.txtFinalAmount.Size = New System.Drawing.Size(248, 23)
        Me.txtFinalAmount.TabIndex = 3
        '
        'lblFinalAmount
        '
        Me.lblFinalAmount.AutoSize = True
        Me.lblFinalAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblFinalAmount.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinalAmount.ForeColor = System.Drawing.Color.Black
        Me.lblFinalAmount.Location = New System.Drawing.Point(30, 138)
        Me.lblFinalAmount.Name = "lblFinalAmount"
        Me.lblFinalAmount.Size = New System.Drawing.Size(52, 16)
        Me.lblFinalAmount.TabIndex = 1031
        Me.lblFinalAmount.Text = "Pre Tax"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmReverseCalculation
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(403, 187)
        Me.Controls.Add(Me.txtFinalAmount)
        Me.Controls.Add(Me.lblFinalAmount)
        Me.Controls.Add(Me.txtTax)
        Me.Controls.Add(Me.lblTaxPercentage)
        Me.Controls.Add(Me.txtAmount)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.TlStripRC)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReverseCalculation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reverse Calculator"
        Me.TlStripRC.ResumeLayout(False)
        Me.TlStripRC.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStripRC As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents lblTaxPercentage As System.Windows.Forms.Label
    Friend WithEvents txtFinalAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblFinalAmount As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
End Class
