<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWhatsApp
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWhatsApp))
        Me.TlStripWhatsApp = New System.Windows.Forms.ToolStrip
        Me.tsbSendWhatsApp = New System.Windows.Forms.ToolStripButton
        Me.tsbWhatsAppClose = New System.Windows.Forms.ToolStripButton
        Me.tsbCopy = New System.Windows.Forms.ToolStripButton
        Me.txtNote = New System.Windows.Forms.TextBox
        Me.lblNote = New System.Windows.Forms.Label
        Me.txtWhatsAppMessage = New System.Windows.Forms.TextBox
        Me.txtWhatsAppTo = New System.Windows.Forms.TextBox
        Me.lblWhatsAppMsg = New System.Windows.Forms.Label
        Me.lblWhatsAppTo = New System.Windows.Forms.Label
        Me.TlStripWhatsApp.SuspendLayout()
        Me.SuspendLayout()
        '
        'TlStripWhatsApp
        '
        Me.TlStripWhatsApp.BackColor = System.Drawing.Color.White
        Me.TlStripWhatsApp.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStripWhatsApp.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStripWhatsApp.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStripWhatsApp.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStripWhatsApp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSendWhatsApp, Me.tsbWhatsAppClose, Me.tsbCopy})
        Me.TlStripWhatsApp.Location = New System.Drawing.Point(0, 0)
        Me.TlStripWhatsApp.Name = "TlStripWhatsApp"
        Me.TlStripWhatsApp.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.TlStripWhatsApp.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStripWhatsApp.Size = New System.Drawing.Size(501, 54)
        Me.TlStripWhatsApp.TabIndex = 3
        '
        'tsbSendWhatsApp
        '
        Me.tsbSendWhatsApp.Image = My.Resources.Resources.whatsApp2022
        Me.tsbSendWhatsApp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSendWhatsApp.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbSendWhatsApp.Name = "tsbSendWhatsApp"
        Me.tsbSendWhatsApp.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbSendWhatsApp.Size = New System.Drawing.Size(88, 42)
        Me.tsbSendWhatsApp.Text = "WhatsApp"
        Me.tsbSendWhatsApp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbSendWhatsApp.ToolTipText = "Click to Send WhatsApp (Ctrl S)"
        '
        'tsbWhatsAppClose
        '
        Me.tsbWhatsAppClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbWhatsAppClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbWhatsAppClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.tsbWhatsAppClose.ForeColor = System.Drawing.Color.Black
        Me.tsbWhatsAppClose.Image = CType(resources.GetObject("tsbWhatsAppClose.Image"), System.Drawing.Image)
        Me.tsbWhatsAppClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbWhatsAppClose.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbWhatsAppClose.Name = "tsbWhatsAppClose"
        Me.tsbWhatsAppClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbWhatsAppClose.Size = New System.Drawing.Size(49, 42)
        Me.tsbWhatsAppClose.Text = "r"
        Me.tsbWhatsAppClose.ToolTipText = "Close (Esc)"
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
        Me.tsbCopy.ToolTipText = "Copy (Ctrl O)"
        '
        'txtNote
        '
        Me.txtNote.BackColor = System.Drawing.Color.White
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.ForeColor = System.Drawing.Color.Black
        Me.txtNote.Location = New System.Drawing.Point(100, 381)
        Me.txtNote.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtNote.MaxLength = 100
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNote.Size = New System.Drawing.Size(377, 77)
        Me.txtNote.TabIndex = 52
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(20, 384)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(34, 16)
        Me.lblNote.TabIndex = 51
        Me.lblNote.Text = "Note"
        '
        'txtWhatsAppMessage
        '
        Me.txtWhatsAppMessage.BackColor = System.Drawing.Color.White
        Me.txtWhatsAppMessage.ForeColor = System.Drawing.Color.Black
        Me.txtWhatsAppMessage.Location = New System.Drawing.Point(100, 93)
        Me.txtWhatsAppMessage.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatsAppMessage.MaxLength = 2000
        Me.txtWhatsAppMessage.Multiline = True
        Me.txtWhatsAppMessage.Name = "txtWhatsAppMessage"
        Me.txtWhatsAppMessage.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtWhatsAppMessage.Size = New System.Drawing.Size(377, 277)
        Me.txtWhatsAppMessage.TabIndex = 50
        '
        'txtWhatsAppTo
        '
        Me.txtWhatsAppTo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWhatsAppTo.ForeColor = System.Drawing.Color.Black
        Me.txtWhatsAppTo.Location = New System.Drawing.Point(100, 61)
        Me.txtWhatsAppTo.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtWhatsAppTo.Name = "txtWhatsAppTo"
        Me.txtWhatsAppTo.ReadOnly = True
        Me.txtWhatsAppTo.Size = New System.Drawing.Size(377, 23)
        Me.txtWhatsAppTo.TabIndex = 49
        '
        'lblWhatsAppMsg
        '
        Me.lblWhatsAppMsg.AutoSize = True
        Me.lblWhatsAppMsg.Location = New System.Drawing.Point(20, 102)
        Me.lblWhatsAppMsg.Name = "lblWhatsAppMsg"
        Me.lblWhatsAppMsg.Size = New System.Drawing.Size(58, 16)
        Me.lblWhatsAppMsg.TabIndex = 48
        Me.lblWhatsAppMsg.Text = "Message"
        '
        'lblWhatsAppTo
        '
        Me.lblWhatsAppTo.AutoSize = True
        Me.lblWhatsAppTo.Location = New System.Drawing.Point(20, 64)
        Me.lblWhatsAppTo.Name = "lblWhatsAppTo"
        Me.lblWhatsAppTo.Size = New System.Drawing.Size(23, 16)
        Me.lblWhatsAppTo.TabIndex = 47
        Me.lblWhatsAppTo.Text = "To"
        '
        'frmWhatsApp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(501, 480)
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.txtWhatsAppMessage)
        Me.Controls.Add(Me.txtWhatsAppTo)
        Me.Controls.Add(Me.lblWhatsAppMsg)
        Me.Controls.Add(Me.lblWhatsAppTo)
        Me.Controls.Add(Me.TlStripWhatsApp)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "frmWhatsApp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "WhatsApp"
        Me.TlStripWhatsApp.ResumeLayout(False)
        Me.TlStripWhatsApp.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStripWhatsApp As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSendWhatsApp As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbWhatsAppClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents txtWhatsAppMessage As System.Windows.Forms.TextBox
    Friend WithEvents txtWhatsAppTo As System.Windows.Forms.TextBox
    Friend WithEvents lblWhatsAppMsg As System.Windows.Forms.Label
    Friend WithEvents lblWhatsAppTo As System.Windows.Forms.Label
End Class
