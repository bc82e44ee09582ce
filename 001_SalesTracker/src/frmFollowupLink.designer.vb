<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFollowupLink
    Inherits System.Windows.Forms.Form

    'Form overrides Dispose to clean up the component list.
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
        Me.txtAttachRemarks = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.dtpAttchement = New System.Windows.Forms.DateTimePicker
        Me.lbldate = New System.Windows.Forms.Label
        Me.lblAttcombo = New System.Windows.Forms.Label
        Me.btnOpenDialogBox = New System.Windows.Forms.Button
        Me.cboAttachmentType = New System.Windows.Forms.ComboBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnRefreshLinkType = New System.Windows.Forms.Button
        Me.btnAddLinkType = New System.Windows.Forms.Button
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tooltipFollowupLink = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtAttachRemarks
        '
        Me.txtAttachRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtAttachRemarks.Location = New System.Drawing.Point(105, 140)
        Me.txtAttachRemarks.MaxLength = 255
        Me.txtAttachRemarks.Multiline = True
        Me.txtAttachRemarks.Name = "txtAttachRemarks"
        Me.txtAttachRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtAttachRemarks.Size = New System.Drawing.Size(185, 86)
        Me.txtAttachRemarks.TabIndex = 7
        Me.tooltipFollowupLink.SetToolTip(Me.txtAttachRemarks, "Enter Link Remarks")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(17, 117)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "File Name*"
        '
        'dtpAttchement
        '
        Me.dtpAttchement.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpAttchement.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpAttchement.Location = New System.Drawing.Point(105, 60)
        Me.dtpAttchement.Name = "dtpAttchement"
        Me.dtpAttchement.Size = New System.Drawing.Size(88, 21)
        Me.dtpAttchement.TabIndex = 1
        Me.tooltipFollowupLink.SetToolTip(Me.dtpAttchement, "Enter Link Date")
        '
        'lbldate
        '
        Me.lbldate.AutoSize = True
        Me.lbldate.ForeColor = System.Drawing.Color.Black
        Me.lbldate.Location = New System.Drawing.Point(17, 62)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(30, 13)
        Me.lbldate.TabIndex = 39
        Me.lbldate.Text = "Date"
        '
        'lblAttcombo
        '
        Me.lblAttcombo.AutoSize = True
        Me.lblAttcombo.ForeColor = System.Drawing.Color.Black
        Me.lblAttcombo.Location = New System.Drawing.Point(17, 90)
        Me.lblAttcombo.Name = "lblAttcombo"
        Me.lblAttcombo.Size = New System.Drawing.Size(85, 13)
        Me.lblAttcombo.TabIndex = 40
        Me.lblAttcombo.Text = "Document Type "
        '
        'btnOpenDialogBox
        '
        Me.btnOpenDialogBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDialogBox.ForeColor = System.Drawing.Color.Black
        Me.btnOpenDialogBox.Location = New System.Drawing.Point(310, 111)
        Me.btnOpenDialogBox.Name = "btnOpenDialogBox"
        Me.btnOpenDialogBox.Size = New System.Drawing.Size(31, 23)
        Me.btnOpenDialogBox.TabIndex = 6
        Me.btnOpenDialogBox.Text = "..."
        Me.tooltipFollowupLink.SetToolTip(Me.btnOpenDialogBox, "Browse File")
        Me.btnOpenDialogBox.UseVisualStyleBackColor = True
        '
        'cboAttachmentType
        '
        Me.cboAttachmentType.ForeColor = System.Drawing.Color.Black
        Me.cboAttachmentType.FormattingEnabled = True
        Me.cboAttachmentType.Location = New System.Drawing.Point(105, 86)
        Me.cboAttachmentType.Name = "cboAttachmentType"
        Me.cboAttachmentType.Size = New System.Drawing.Size(185, 21)
        Me.cboAttachmentType.TabIndex = 2
        Me.tooltipFollowupLink.SetToolTip(Me.cboAttachmentType, "Enter Document Type")
        '
        'txtFileName
        '
        Me.txtFileName.ForeColor = System.Drawing.Color.Black
        Me.txtFileName.Location = New System.Drawing.Point(105, 113)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(185, 21)
        Me.txtFileName.TabIndex = 5
        Me.tooltipFollowupLink.SetToolTip(Me.txtFileName, "Enter File Name")
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Location = New System.Drawing.Point(17, 151)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 41
        Me.lblRemarks.Text = "Remarks"
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'btnRefreshLinkType
        '
        Me.btnRefreshLinkType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLinkType.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshLinkType.Location = New System.Drawing.Point(346, 85)
        Me.btnRefreshLinkType.Name = "btnRefreshLinkType"
        Me.btnRefreshLinkType.Size = New System.Drawing.Size(30, 22)
        Me.btnRefreshLinkType.TabIndex = 4
        Me.btnRefreshLinkType.Text = "R"
        Me.tooltipFollowupLink.SetToolTip(Me.btnRefreshLinkType, "Refresh Document Type List")
        Me.btnRefreshLinkType.UseVisualStyleBackColor = True
        '
        'btnAddLinkType
        '
        Me.btnAddLinkType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddLinkType.ForeColor = System.Drawing.Color.Black
        Me.btnAddLinkType.Location = New System.Drawing.Point(310, 85)
        Me.btnAddLinkType.Name = "btnAddLinkType"
        Me.btnAddLinkType.Size = New System.Drawing.Size(30, 22)
        Me.btnAddLinkType.TabIndex = 3
        Me.btnAddLinkType.Text = "+"
        Me.tooltipFollowupLink.SetToolTip(Me.btnAddLinkType, "Add Documnet Type")
        Me.btnAddLinkType.UseVisualStyleBackColor = True
        '
        'TlStrip
        '
        Me.TlStrip.AutoSize = False
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.ToolStripSeparator1, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Size = New System.Drawing.Size(384, 38)
        Me.TlStrip.TabIndex = 118
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(35, 35)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 38)
        Me.ToolStripSeparator1.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Image = My.Resources.Resources.close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 35)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tooltipFollowupLink
        '
        Me.tooltipFollowupLink.ForeColor = System.Drawing.Color.Black
        '
        'frmFollowupLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(384, 242)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.cboAttachmentType)
        Me.Controls.Add(Me.btnRefreshLinkType)
        Me.Controls.Add(Me.btnAddLinkType)
        Me.Controls.Add(Me.txtAttachRemarks)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.dtpAttchement)
        Me.Controls.Add(Me.lbldate)
        Me.Controls.Add(Me.lblAttcombo)
        Me.Controls.Add(Me.btnOpenDialogBox)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblRemarks)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFollowupLink"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Followup Link"
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtAttachRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents dtpAttchement As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldate As System.Windows.Forms.Label
    Friend WithEvents lblAttcombo As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialogBox As System.Windows.Forms.Button
    Friend WithEvents cboAttachmentType As System.Windows.Forms.ComboBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnRefreshLinkType As System.Windows.Forms.Button
    Friend WithEvents btnAddLinkType As System.Windows.Forms.Button
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tooltipFollowupLink As System.Windows.Forms.ToolTip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
End Class
