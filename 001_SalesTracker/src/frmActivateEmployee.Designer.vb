<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivateEmployee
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
        Me.tsCancelDC = New System.Windows.Forms.ToolStrip
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.tsbClose = New System.Windows.Forms.ToolStripButton
        Me.clbEmployee = New System.Windows.Forms.CheckedListBox
        Me.lblEmployee = New System.Windows.Forms.Label
        Me.tsCancelDC.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsCancelDC
        '
        Me.tsCancelDC.BackColor = System.Drawing.Color.White
        Me.tsCancelDC.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsCancelDC.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsCancelDC.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsCancelDC.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsCancelDC.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbClose})
        Me.tsCancelDC.Location = New System.Drawing.Point(0, 0)
        Me.tsCancelDC.Name = "tsCancelDC"
        Me.tsCancelDC.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsCancelDC.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsCancelDC.Size = New System.Drawing.Size(431, 52)
        Me.tsCancelDC.TabIndex = 1
        '
        'tsbSave
        '
        Me.tsbSave.ForeColor = System.Drawing.Color.Black
        Me.tsbSave.Image = Global.SalesTracker.My.Resources.Resources.Save2018
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbSave.Size = New System.Drawing.Size(57, 40)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSave.ToolTipText = "Save (Ctrl S)"
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.tsbClose.ForeColor = System.Drawing.Color.Black
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 40)
        Me.tsbClose.Text = "r"
        Me.tsbClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClose.ToolTipText = "Close (Esc)"
        '
        'clbEmployee
        '
        Me.clbEmployee.CheckOnClick = True
        Me.clbEmployee.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEmployee.ForeColor = System.Drawing.Color.Black
        Me.clbEmployee.FormattingEnabled = True
        Me.clbEmployee.Location = New System.Drawing.Point(30, 73)
        Me.clbEmployee.Name = "clbEmployee"
        Me.clbEmployee.ScrollAlwaysVisible = True
        Me.clbEmployee.Size = New System.Drawing.Size(374, 224)
        Me.clbEmployee.TabIndex = 0
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblEmployee.Location = New System.Drawing.Point(27, 54)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(155, 16)
        Me.lblEmployee.TabIndex = 32
        Me.lblEmployee.Text = "List of Inactive Employees"
        '
        'frmActivateEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(431, 329)
        Me.Controls.Add(Me.lblEmployee)
        Me.Controls.Add(Me.clbEmployee)
        Me.Controls.Add(Me.tsCancelDC)
        Me.KeyPreview = True
        Me.Name = "frmActivateEmployee"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activate Employee"
        Me.tsCancelDC.ResumeLayout(False)
        Me.tsCancelDC.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsCancelDC As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents clbEmployee As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
End Class
