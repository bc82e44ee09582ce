<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEnqLink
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
        Me.cboDocumentType = New System.Windows.Forms.ComboBox()
        Me.btnRefreshLinkType = New System.Windows.Forms.Button()
        Me.btnAddLinkType = New System.Windows.Forms.Button()
        Me.txtLnkRemarks = New System.Windows.Forms.TextBox()
        Me.lblFileName = New System.Windows.Forms.Label()
        Me.dtpLink = New System.Windows.Forms.DateTimePicker()
        Me.lbldate = New System.Windows.Forms.Label()
        Me.lblLnkDocType = New System.Windows.Forms.Label()
        Me.btnOpenDialogBox = New System.Windows.Forms.Button()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnOK = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.epEnqLink = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip.SuspendLayout()
        CType(Me.epEnqLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboDocumentType
        '
        Me.cboDocumentType.ForeColor = System.Drawing.Color.Black
        Me.cboDocumentType.FormattingEnabled = True
        Me.cboDocumentType.Location = New System.Drawing.Point(97, 87)
        Me.cboDocumentType.Name = "cboDocumentType"
        Me.cboDocumentType.Size = New System.Drawing.Size(185, 21)
        Me.cboDocumentType.TabIndex = 2
        '
        'btnRefreshLinkType
        '
        Me.btnRefreshLinkType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshLinkType.ForeColor = System.Drawing.Color.Black
        Me.btnRefreshLinkType.Location = New System.Drawing.Point(338, 86)
        Me.btnRefreshLinkType.Name = "btnRefreshLinkType"
        Me.btnRefreshLinkType.Size = New System.Drawing.Size(30, 22)
        Me.btnRefreshLinkType.TabIndex = 4
        Me.btnRefreshLinkType.Text = "R"
        Me.btnRefreshLinkType.UseVisualStyleBackColor = True
        '
        'btnAddLinkType
        '
        Me.btnAddLinkType.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddLinkType.ForeColor = System.Drawing.Color.Black
        Me.btnAddLinkType.Location = New System.Drawing.Point(302, 86)
        Me.btnAddLinkType.Name = "btnAddLinkType"
        Me.btnAddLinkType.Size = New System.Drawing.Size(30, 22)
        Me.btnAddLinkType.TabIndex = 3
        Me.btnAddLinkType.Text = "+"
        Me.btnAddLinkType.UseVisualStyleBackColor = True
        '
        'txtLnkRemarks
        '
        Me.txtLnkRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtLnkRemarks.Location = New System.Drawing.Point(97, 141)
        Me.txtLnkRemarks.MaxLength = 255
        Me.txtLnkRemarks.Multiline = True
        Me.txtLnkRemarks.Name = "txtLnkRemarks"
        Me.txtLnkRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLnkRemarks.Size = New System.Drawing.Size(185, 86)
        Me.txtLnkRemarks.TabIndex = 7
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.ForeColor = System.Drawing.Color.Black
        Me.lblFileName.Location = New System.Drawing.Point(9, 118)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(59, 13)
        Me.lblFileName.TabIndex = 126
        Me.lblFileName.Text = "File Name*"
        '
        'dtpLink
        '
        Me.dtpLink.CalendarForeColor = System.Drawing.Color.Black
        Me.dtpLink.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpLink.Location = New System.Drawing.Point(97, 61)
        Me.dtpLink.Name = "dtpLink"
        Me.dtpLink.Size = New System.Drawing.Size(88, 21)
        Me.dtpLink.TabIndex = 1
        '
        'lbldate
        '
        Me.lbldate.AutoSize = True
        Me.lbldate.ForeColor = System.Drawing.Color.Black
        Me.lbldate.Location = New System.Drawing.Point(9, 63)
        Me.lbldate.Name = "lbldate"
        Me.lbldate.Size = New System.Drawing.Size(30, 13)
        Me.lbldate.TabIndex = 123
        Me.lbldate.Text = "Date"
        '
        'lblLnkDocType
        '
        Me.lblLnkDocType.AutoSize = True
        Me.lblLnkDocType.ForeColor = System.Drawing.Color.Black
        Me.lblLnkDocType.Location = New System.Drawing.Point(9, 91)
        Me.lblLnkDocType.Name = "lblLnkDocType"
        Me.lblLnkDocType.Size = New System.Drawing.Size(85, 13)
        Me.lblLnkDocType.TabIndex = 124
        Me.lblLnkDocType.Text = "Document Type "
        '
        'btnOpenDialogBox
        '
        Me.btnOpenDialogBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDialogBox.ForeColor = System.Drawing.Color.Black
        Me.btnOpenDialogBox.Location = New System.Drawing.Point(302, 112)
        Me.btnOpenDialogBox.Name = "btnOpenDialogBox"
        Me.btnOpenDialogBox.Size = New System.Drawing.Size(31, 23)
        Me.btnOpenDialogBox.TabIndex = 6
        Me.btnOpenDialogBox.Text = "..."
        Me.btnOpenDialogBox.UseVisualStyleBackColor = True
        '
        'txtFileName
        '
        Me.txtFileName.ForeColor = System.Drawing.Color.Black
        Me.txtFileName.Location = New System.Drawing.Point(97, 114)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(185, 21)
        Me.txtFileName.TabIndex = 5
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Location = New System.Drawing.Point(9, 152)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 125
        Me.lblRemarks.Text = "Remarks"
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOK, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(374, 50)
        Me.TlStrip.TabIndex = 129
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnOK
        '
        Me.btnOK.ForeColor = System.Drawing.Color.Black
        Me.btnOK.Image = My.Resources.Resources.Ok2018
        Me.btnOK.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOK.Margin = New System.Windows.Forms.Padding(0)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOK.Size = New System.Drawing.Size(47, 40)
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.btnClose.ToolTipText = "close"
        '
        'epEnqLink
        '
        Me.epEnqLink.ContainerControl = Me
        '
        'frmEnqLink
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(374, 243)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.cboDocumentType)
        Me.Controls.Add(Me.btnRefreshLinkType)
        Me.Controls.Add(Me.btnAddLinkType)
        Me.Controls.Add(Me.txtLnkRemarks)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.dtpLink)
        Me.Controls.Add(Me.lbldate)
        Me.Controls.Add(Me.lblLnkDocType)
        Me.Controls.Add(Me.btnOpenDialogBox)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblRemarks)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEnqLink"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Enquiry Link"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.epEnqLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboDocumentType As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshLinkType As System.Windows.Forms.Button
    Friend WithEvents btnAddLinkType As System.Windows.Forms.Button
    Friend WithEvents txtLnkRemarks As System.Windows.Forms.TextBox
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents dtpLink As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbldate As System.Windows.Forms.Label
    Friend WithEvents lblLnkDocType As System.Windows.Forms.Label
    Friend WithEvents btnOpenDialogBox As System.Windows.Forms.Button
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents epEnqLink As System.Windows.Forms.ErrorProvider
End Class
