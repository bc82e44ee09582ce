<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeadStage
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
        Me.components = New System.ComponentModel.Container()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnRefreshStage = New System.Windows.Forms.Button()
        Me.btnAddStage = New System.Windows.Forms.Button()
        Me.txtcurStage = New System.Windows.Forms.TextBox()
        Me.cboStage = New System.Windows.Forms.ComboBox()
        Me.lblNewStage = New System.Windows.Forms.Label()
        Me.lblCurrentstage = New System.Windows.Forms.Label()
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.Ttipstage = New System.Windows.Forms.ToolTip(Me.components)
        Me.TlStrip.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(403, 50)
        Me.TlStrip.TabIndex = 121
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = Global.SalesTracker.My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "Save (Ctrl S)"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 38)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnRefreshStage
        '
        Me.btnRefreshStage.BackgroundImage = Global.SalesTracker.My.Resources.Resources.bRefresh2018
        Me.btnRefreshStage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshStage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshStage.FlatAppearance.BorderSize = 0
        Me.btnRefreshStage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnRefreshStage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshStage.Font = New System.Drawing.Font("Wingdings 3", 12.0!)
        Me.btnRefreshStage.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshStage.Location = New System.Drawing.Point(357, 101)
        Me.btnRefreshStage.Name = "btnRefreshStage"
        Me.btnRefreshStage.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshStage.TabIndex = 120
        Me.Ttipstage.SetToolTip(Me.btnRefreshStage, "Refresh Lead Stage")
        Me.btnRefreshStage.UseVisualStyleBackColor = True
        '
        'btnAddStage
        '
        Me.btnAddStage.BackgroundImage = Global.SalesTracker.My.Resources.Resources.bAdd2018
        Me.btnAddStage.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddStage.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddStage.FlatAppearance.BorderSize = 0
        Me.btnAddStage.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnAddStage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddStage.Font = New System.Drawing.Font("Wingdings 2", 12.0!)
        Me.btnAddStage.ForeColor = System.Drawing.Color.Black
        Me.btnAddStage.Location = New System.Drawing.Point(329, 101)
        Me.btnAddStage.Name = "btnAddStage"
        Me.btnAddStage.Size = New System.Drawing.Size(16, 16)
        Me.btnAddStage.TabIndex = 119
        Me.Ttipstage.SetToolTip(Me.btnAddStage, "Add Lead Stage")
        Me.btnAddStage.UseVisualStyleBackColor = True
        '
        'txtcurStage
        '
        Me.txtcurStage.BackColor = System.Drawing.Color.Gainsboro
        Me.txtcurStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcurStage.ForeColor = System.Drawing.Color.Black
        Me.txtcurStage.Location = New System.Drawing.Point(78, 60)
        Me.txtcurStage.Name = "txtcurStage"
        Me.txtcurStage.ReadOnly = True
        Me.txtcurStage.Size = New System.Drawing.Size(301, 23)
        Me.txtcurStage.TabIndex = 118
        '
        'cboStage
        '
        Me.cboStage.BackColor = System.Drawing.Color.White
        Me.cboStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStage.ForeColor = System.Drawing.Color.Black
        Me.cboStage.FormattingEnabled = True
        Me.cboStage.Location = New System.Drawing.Point(78, 97)
        Me.cboStage.Name = "cboStage"
        Me.cboStage.Size = New System.Drawing.Size(241, 24)
        Me.cboStage.TabIndex = 117
        Me.Ttipstage.SetToolTip(Me.cboStage, "Select Lead stage")
        '
        'lblNewStage
        '
        Me.lblNewStage.AutoSize = True
        Me.lblNewStage.BackColor = System.Drawing.Color.Transparent
        Me.lblNewStage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewStage.ForeColor = System.Drawing.Color.Black
        Me.lblNewStage.Location = New System.Drawing.Point(12, 100)
        Me.lblNewStage.Name = "lblNewStage"
        Me.lblNewStage.Size = New System.Drawing.Size(45, 16)
        Me.lblNewStage.TabIndex = 116
        Me.lblNewStage.Text = "New *"
        '
        'lblCurrentstage
        '
        Me.lblCurrentstage.AutoSize = True
        Me.lblCurrentstage.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentstage.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentstage.ForeColor = System.Drawing.Color.Black
        Me.lblCurrentstage.Location = New System.Drawing.Point(12, 63)
        Me.lblCurrentstage.Name = "lblCurrentstage"
        Me.lblCurrentstage.Size = New System.Drawing.Size(51, 16)
        Me.lblCurrentstage.TabIndex = 115
        Me.lblCurrentstage.Text = "Current"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'frmLeadStage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(403, 144)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.btnRefreshStage)
        Me.Controls.Add(Me.btnAddStage)
        Me.Controls.Add(Me.txtcurStage)
        Me.Controls.Add(Me.cboStage)
        Me.Controls.Add(Me.lblNewStage)
        Me.Controls.Add(Me.lblCurrentstage)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLeadStage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stage"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefreshStage As System.Windows.Forms.Button
    Friend WithEvents btnAddStage As System.Windows.Forms.Button
    Friend WithEvents txtcurStage As System.Windows.Forms.TextBox
    Friend WithEvents cboStage As System.Windows.Forms.ComboBox
    Friend WithEvents lblNewStage As System.Windows.Forms.Label
    Friend WithEvents lblCurrentstage As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents Ttipstage As System.Windows.Forms.ToolTip
End Class
