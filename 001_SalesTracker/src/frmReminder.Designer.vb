<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.grdReminder = New System.Windows.Forms.DataGridView
        Me.ContextMenuReminder = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmGoTo = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmFollowup = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmEnquiry = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSnooze = New System.Windows.Forms.ToolStripMenuItem
        Me.tsm5min = New System.Windows.Forms.ToolStripMenuItem
        Me.tsm10Min = New System.Windows.Forms.ToolStripMenuItem
        Me.tsm30Min = New System.Windows.Forms.ToolStripMenuItem
        Me.tsm1hour = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmTomorrow = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDonotRemind = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRefresh = New System.Windows.Forms.ToolStripMenuItem
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.btnDoNotRemindAll = New System.Windows.Forms.Button
        Me.cmbSnooze = New System.Windows.Forms.ComboBox
        Me.btnSnoozeAll = New System.Windows.Forms.Button
        Me.errProvider = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipReminder = New System.Windows.Forms.ToolTip(Me.components)
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.lblWarning = New System.Windows.Forms.Label
        CType(Me.grdReminder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuReminder.SuspendLayout()
        Me.TlStrip.SuspendLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdReminder
        '
        Me.grdReminder.AllowUserToAddRows = False
        Me.grdReminder.AllowUserToDeleteRows = False
        Me.grdReminder.AllowUserToOrderColumns = True
        Me.grdReminder.AllowUserToResizeRows = False
        Me.grdReminder.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdReminder.BackgroundColor = System.Drawing.Color.White
        Me.grdReminder.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdReminder.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdReminder.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdReminder.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdReminder.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReminder.ContextMenuStrip = Me.ContextMenuReminder
        Me.grdReminder.EnableHeadersVisualStyles = False
        Me.grdReminder.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdReminder.Location = New System.Drawing.Point(16, 72)
        Me.grdReminder.MultiSelect = False
        Me.grdReminder.Name = "grdReminder"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdReminder.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdReminder.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(237, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdReminder.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdReminder.RowTemplate.Height = 20
        Me.grdReminder.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReminder.Size = New System.Drawing.Size(756, 359)
        Me.grdReminder.TabIndex = 0
        '
        'ContextMenuReminder
        '
        Me.ContextMenuReminder.BackColor = System.Drawing.Color.White
        Me.ContextMenuReminder.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ContextMenuReminder.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmGoTo, Me.tsmSnooze, Me.tsmDonotRemind, Me.tsmRefresh})
        Me.ContextMenuReminder.Name = "ContextMenuReminder"
        Me.ContextMenuReminder.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ContextMenuReminder.Size = New System.Drawing.Size(134, 92)
        '
        'tsmGoTo
        '
        Me.tsmGoTo.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmFollowup, Me.tsmEnquiry})
        Me.tsmGoTo.ForeColor = System.Drawing.Color.Black
        Me.tsmGoTo.Name = "tsmGoTo"
        Me.tsmGoTo.Size = New System.Drawing.Size(133, 22)
        Me.tsmGoTo.Text = "GoTo"
        '
        'tsmFollowup
        '
        Me.tsmFollowup.Name = "tsmFollowup"
        Me.tsmFollowup.Size = New System.Drawing.Size(140, 22)
        Me.tsmFollowup.Text = "Followup"
        '
        'tsmEnquiry
        '
        Me.tsmEnquiry.Name = "tsmEnquiry"
        Me.tsmEnquiry.Size = New System.Drawing.Size(140, 22)
        Me.tsmEnquiry.Text = "Lead"
        '
        'tsmSnooze
        '
        Me.tsmSnooze.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsm5min, Me.tsm10Min, Me.tsm30Min, Me.tsm1hour, Me.tsmTomorrow})
        Me.tsmSnooze.ForeColor = System.Drawing.Color.Black
        Me.tsmSnooze.Name = "tsmSnooze"
        Me.tsmSnooze.Size = New System.Drawing.Size(133, 22)
        Me.tsmSnooze.Text = "Snooze"
        '
        'tsm5min
        '
        Me.tsm5min.Name = "tsm5min"
        Me.tsm5min.Size = New System.Drawing.Size(151, 22)
        Me.tsm5min.Text = "5 Minutes"
        '
        'tsm10Min
        '
        Me.tsm10Min.Name = "tsm10Min"
        Me.tsm10Min.Size = New System.Drawing.Size(151, 22)
        Me.tsm10Min.Text = "10 Minutes"
        '
        'tsm30Min
        '
        Me.tsm30Min.Name = "tsm30Min"
        Me.tsm30Min.Size = New System.Drawing.Size(151, 22)
        Me.tsm30Min.Text = "30 Minutes"
        '
        'tsm1hour
        '
        Me.tsm1hour.Name = "tsm1hour"
        Me.tsm1hour.Size = New System.Drawing.Size(151, 22)
        Me.tsm1hour.Text = "1 Hour"
        '
        'tsmTomorrow
        '
        Me.tsmTomorrow.Name = "tsmTomorrow"
        Me.tsmTomorrow.Size = New System.Drawing.Size(151, 22)
        Me.tsmTomorrow.Text = "Tomorrow"
        '
        'tsmDonotRemind
        '
        Me.tsmDonotRemind.ForeColor = System.Drawing.Color.Black
        Me.tsmDonotRemind.Name = "tsmDonotRemind"
        Me.tsmDonotRemind.Size = New System.Drawing.Size(133, 22)
        Me.tsmDonotRemind.Text = "Dismiss"
        '
        'tsmRefresh
        '
        Me.tsmRefresh.ForeColor = System.Drawing.Color.Black
        Me.tsmRefresh.Name = "tsmRefresh"
        Me.tsmRefresh.Size = New System.Drawing.Size(133, 22)
        Me.tsmRefresh.Text = "Refresh"
        Me.tsmRefresh.Visible = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(804, 55)
        Me.TlStrip.TabIndex = 24
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Verdana", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.ToolStripLabel1.Image = My.Resources.Resources.rReminder2018b
        Me.ToolStripLabel1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Padding = New System.Windows.Forms.Padding(60, 10, 0, 0)
        Me.ToolStripLabel1.Size = New System.Drawing.Size(332, 42)
        Me.ToolStripLabel1.Text = " Follow-up Reminder"
        '
        'btnDoNotRemindAll
        '
        Me.btnDoNotRemindAll.AutoSize = True
        Me.btnDoNotRemindAll.BackColor = System.Drawing.Color.White
        Me.btnDoNotRemindAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnDoNotRemindAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDoNotRemindAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDoNotRemindAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoNotRemindAll.ForeColor = System.Drawing.Color.Black
        Me.btnDoNotRemindAll.Location = New System.Drawing.Point(675, 451)
        Me.btnDoNotRemindAll.Name = "btnDoNotRemindAll"
        Me.btnDoNotRemindAll.Size = New System.Drawing.Size(97, 28)
        Me.btnDoNotRemindAll.TabIndex = 29
        Me.btnDoNotRemindAll.Text = "Dismiss All"
        Me.tooltipReminder.SetToolTip(Me.btnDoNotRemindAll, "Do not remind all reminder.")
        Me.btnDoNotRemindAll.UseVisualStyleBackColor = False
        '
        'cmbSnooze
        '
        Me.cmbSnooze.BackColor = System.Drawing.Color.White
        Me.cmbSnooze.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbSnooze.ForeColor = System.Drawing.Color.Black
        Me.cmbSnooze.FormattingEnabled = True
        Me.cmbSnooze.Items.AddRange(New Object() {"5 Minutes", "10 Minutes", "30 Minutes", "1 Hour", "Tomorrow"})
        Me.cmbSnooze.Location = New System.Drawing.Point(16, 451)
        Me.cmbSnooze.Name = "cmbSnooze"
        Me.cmbSnooze.Size = New System.Drawing.Size(301, 24)
        Me.cmbSnooze.TabIndex = 28
        Me.tooltipReminder.SetToolTip(Me.cmbSnooze, "Select Snooze value")
        '
        'btnSnoozeAll
        '
        Me.btnSnoozeAll.AutoSize = True
        Me.btnSnoozeAll.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSnoozeAll.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSnoozeAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnSnoozeAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSnoozeAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSnoozeAll.ForeColor = System.Drawing.Color.White
        Me.btnSnoozeAll.Location = New System.Drawing.Point(325, 451)
        Me.btnSnoozeAll.Name = "btnSnoozeAll"
        Me.btnSnoozeAll.Size = New System.Drawing.Size(80, 28)
        Me.btnSnoozeAll.TabIndex = 27
        Me.btnSnoozeAll.Text = "Snooze All"
        Me.tooltipReminder.SetToolTip(Me.btnSnoozeAll, "Snooze All Remider")
        Me.btnSnoozeAll.UseVisualStyleBackColor = False
        '
        'errProvider
        '
        Me.errProvider.ContainerControl = Me
        '
        'tooltipReminder
        '
        Me.tooltipReminder.ForeColor = System.Drawing.Color.Black
        '
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Red
        Me.btnRefresh.Location = New System.Drawing.Point(621, 43)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(109, 23)
        Me.btnRefresh.TabIndex = 103
        Me.btnRefresh.Text = "Refresh"
        Me.tooltipReminder.SetToolTip(Me.btnRefresh, "Do not remind all reminder.")
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Visible = False
        '
        'lblWarning
        '
        Me.lblWarning.AutoSize = True
        Me.lblWarning.BackColor = System.Drawing.Color.Transparent
        Me.lblWarning.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWarning.ForeColor = System.Drawing.Color.Black
        Me.lblWarning.Location = New System.Drawing.Point(445, 22)
        Me.lblWarning.Name = "lblWarning"
        Me.lblWarning.Size = New System.Drawing.Size(169, 16)
        Me.lblWarning.TabIndex = 102
        Me.lblWarning.Text = "Pending for follow-up list"
        Me.lblWarning.Visible = False
        '
        'frmReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(804, 490)
        Me.Controls.Add(Me.btnSnoozeAll)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnDoNotRemindAll)
        Me.Controls.Add(Me.lblWarning)
        Me.Controls.Add(Me.cmbSnooze)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdReminder)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReminder"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.tooltipReminder.SetToolTip(Me, "Close (Esc)")
        Me.TopMost = True
        CType(Me.grdReminder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuReminder.ResumeLayout(False)
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.errProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdReminder As System.Windows.Forms.DataGridView
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents ContextMenuReminder As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmGoTo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmFollowup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSnooze As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDonotRemind As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmEnquiry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm5min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm10Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm30Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsm1hour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmTomorrow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDoNotRemindAll As System.Windows.Forms.Button
    Friend WithEvents cmbSnooze As System.Windows.Forms.ComboBox
    Friend WithEvents btnSnoozeAll As System.Windows.Forms.Button
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents tooltipReminder As System.Windows.Forms.ToolTip
    Friend WithEvents lblWarning As System.Windows.Forms.Label
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents tsmRefresh As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
End Class
