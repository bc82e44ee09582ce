<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmColdCallFollowUpDetail
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblFupDate = New System.Windows.Forms.Label
        Me.dtpFupDate = New System.Windows.Forms.DateTimePicker
        Me.dtpFupTime = New System.Windows.Forms.DateTimePicker
        Me.lblFupType = New System.Windows.Forms.Label
        Me.cboFupType = New System.Windows.Forms.ComboBox
        Me.lblNextFupDate = New System.Windows.Forms.Label
        Me.dtpNextFupDate = New System.Windows.Forms.DateTimePicker
        Me.dtpNextFupTime = New System.Windows.Forms.DateTimePicker
        Me.lblNextRemarks = New System.Windows.Forms.Label
        Me.txtNextRemarks = New System.Windows.Forms.TextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblFupDate
        '
        Me.lblFupDate.AutoSize = True
        Me.lblFupDate.Location = New System.Drawing.Point(16, 20)
        Me.lblFupDate.Name = "lblFupDate"
        Me.lblFupDate.Text = "Date / Time"
        '
        'dtpFupDate
        '
        Me.dtpFupDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFupDate.Location = New System.Drawing.Point(130, 16)
        Me.dtpFupDate.Name = "dtpFupDate"
        Me.dtpFupDate.Size = New System.Drawing.Size(106, 23)
        Me.dtpFupDate.TabIndex = 0
        '
        'dtpFupTime
        '
        Me.dtpFupTime.CustomFormat = "hh:mm tt"
        Me.dtpFupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFupTime.Location = New System.Drawing.Point(246, 16)
        Me.dtpFupTime.Name = "dtpFupTime"
        Me.dtpFupTime.ShowUpDown = True
        Me.dtpFupTime.Size = New System.Drawing.Size(90, 23)
        Me.dtpFupTime.TabIndex = 1
        '
        'lblFupType
        '
        Me.lblFupType.AutoSize = True
        Me.lblFupType.Location = New System.Drawing.Point(16, 52)
        Me.lblFupType.Name = "lblFupType"
        Me.lblFupType.Text = "Follow Up Type"
        '
        'cboFupType
        '
        Me.cboFupType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFupType.Location = New System.Drawing.Point(130, 48)
        Me.cboFupType.Name = "cboFupType"
        Me.cboFupType.Size = New System.Drawing.Size(206, 24)
        Me.cboFupType.TabIndex = 2
        '
        'lblNextFupDate
        '
        Me.lblNextFupDate.AutoSize = True
        Me.lblNextFupDate.Location = New System.Drawing.Point(16, 86)
        Me.lblNextFupDate.Name = "lblNextFupDate"
        Me.lblNextFupDate.Text = "Next Follow Up"
        '
        'dtpNextFupDate
        '
        Me.dtpNextFupDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpNextFupDate.Location = New System.Drawing.Point(130, 82)
        Me.dtpNextFupDate.Name = "dtpNextFupDate"
        Me.dtpNextFupDate.Size = New System.Drawing.Size(106, 23)
        Me.dtpNextFupDate.TabIndex = 3
        '
        'dtpNextFupTime
        '
        Me.dtpNextFupTime.CustomFormat = "hh:mm tt"
        Me.dtpNextFupTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextFupTime.Location = New System.Drawing.Point(246, 82)
        Me.dtpNextFupTime.Name = "dtpNextFupTime"
        Me.dtpNextFupTime.ShowUpDown = True
        Me.dtpNextFupTime.Size = New System.Drawing.Size(90, 23)
        Me.dtpNextFupTime.TabIndex = 4
        '
        'lblNextRemarks
        '
        Me.lblNextRemarks.AutoSize = True
        Me.lblNextRemarks.Location = New System.Drawing.Point(16, 118)
        Me.lblNextRemarks.Name = "lblNextRemarks"
        Me.lblNextRemarks.Text = "Next Remarks"
        '
        'txtNextRemarks
        '
        Me.txtNextRemarks.Location = New System.Drawing.Point(130, 114)
        Me.txtNextRemarks.MaxLength = 255
        Me.txtNextRemarks.Multiline = True
        Me.txtNextRemarks.Name = "txtNextRemarks"
        Me.txtNextRemarks.Size = New System.Drawing.Size(206, 60)
        Me.txtNextRemarks.TabIndex = 5
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(170, 188)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 28)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(256, 188)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 28)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        '
        'frmColdCallFollowUpDetail
        '
        Me.AcceptButton = Me.btnOk
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(356, 230)
        Me.Controls.Add(Me.lblFupDate)
        Me.Controls.Add(Me.dtpFupDate)
        Me.Controls.Add(Me.dtpFupTime)
        Me.Controls.Add(Me.lblFupType)
        Me.Controls.Add(Me.cboFupType)
        Me.Controls.Add(Me.lblNextFupDate)
        Me.Controls.Add(Me.dtpNextFupDate)
        Me.Controls.Add(Me.dtpNextFupTime)
        Me.Controls.Add(Me.lblNextRemarks)
        Me.Controls.Add(Me.txtNextRemarks)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmColdCallFollowUpDetail"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cold Call Follow Up"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFupDate As System.Windows.Forms.Label
    Friend WithEvents dtpFupDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFupTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFupType As System.Windows.Forms.Label
    Friend WithEvents cboFupType As System.Windows.Forms.ComboBox
    Friend WithEvents lblNextFupDate As System.Windows.Forms.Label
    Friend WithEvents dtpNextFupDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpNextFupTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblNextRemarks As System.Windows.Forms.Label
    Friend WithEvents txtNextRemarks As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
