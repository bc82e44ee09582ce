<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCusImportantDate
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
        Me.txtImpDtRemarks = New System.Windows.Forms.TextBox()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.cmbImpDtReason = New System.Windows.Forms.ComboBox()
        Me.lblReason = New System.Windows.Forms.Label()
        Me.dptImportantDates = New System.Windows.Forms.DateTimePicker()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtImpDtRemarks
        '
        Me.txtImpDtRemarks.Location = New System.Drawing.Point(99, 95)
        Me.txtImpDtRemarks.Multiline = True
        Me.txtImpDtRemarks.Name = "txtImpDtRemarks"
        Me.txtImpDtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtImpDtRemarks.Size = New System.Drawing.Size(232, 74)
        Me.txtImpDtRemarks.TabIndex = 52
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Location = New System.Drawing.Point(39, 98)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(48, 13)
        Me.lblRemarks.TabIndex = 51
        Me.lblRemarks.Text = "Remarks"
        '
        'cmbImpDtReason
        '
        Me.cmbImpDtReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbImpDtReason.FormattingEnabled = True
        Me.cmbImpDtReason.Location = New System.Drawing.Point(99, 58)
        Me.cmbImpDtReason.Name = "cmbImpDtReason"
        Me.cmbImpDtReason.Size = New System.Drawing.Size(232, 21)
        Me.cmbImpDtReason.TabIndex = 50
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Location = New System.Drawing.Point(39, 61)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(43, 13)
        Me.lblReason.TabIndex = 49
        Me.lblReason.Text = "Reason"
        '
        'dptImportantDates
        '
        Me.dptImportantDates.CustomFormat = "dd/MM/yyyy"
        Me.dptImportantDates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dptImportantDates.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dptImportantDates.Location = New System.Drawing.Point(99, 24)
        Me.dptImportantDates.Name = "dptImportantDates"
        Me.dptImportantDates.Size = New System.Drawing.Size(87, 21)
        Me.dptImportantDates.TabIndex = 48
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Location = New System.Drawing.Point(39, 28)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(30, 13)
        Me.lblDate.TabIndex = 47
        Me.lblDate.Text = "Date"
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(107, 190)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 23)
        Me.btnOk.TabIndex = 53
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(238, 190)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 54
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'frmCusImportantDate
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(353, 244)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtImpDtRemarks)
        Me.Controls.Add(Me.lblRemarks)
        Me.Controls.Add(Me.cmbImpDtReason)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.dptImportantDates)
        Me.Controls.Add(Me.lblDate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCusImportantDate"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Important Dates"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtImpDtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents cmbImpDtReason As System.Windows.Forms.ComboBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents dptImportantDates As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
