<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProductOffer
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
        Me.lblOfferDate = New System.Windows.Forms.Label()
        Me.dtpOfferDate = New System.Windows.Forms.DateTimePicker()
        Me.lblOfferName = New System.Windows.Forms.Label()
        Me.lblOfferPrice = New System.Windows.Forms.Label()
        Me.txtOffName = New System.Windows.Forms.TextBox()
        Me.txtOffPrice = New System.Windows.Forms.TextBox()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dtpValidDate = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblOfferDate
        '
        Me.lblOfferDate.AutoSize = True
        Me.lblOfferDate.Location = New System.Drawing.Point(24, 31)
        Me.lblOfferDate.Name = "lblOfferDate"
        Me.lblOfferDate.Size = New System.Drawing.Size(59, 13)
        Me.lblOfferDate.TabIndex = 31
        Me.lblOfferDate.Text = "Offer Date"
        '
        'dtpOfferDate
        '
        Me.dtpOfferDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpOfferDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOfferDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOfferDate.Location = New System.Drawing.Point(105, 27)
        Me.dtpOfferDate.Name = "dtpOfferDate"
        Me.dtpOfferDate.Size = New System.Drawing.Size(104, 21)
        Me.dtpOfferDate.TabIndex = 32
        '
        'lblOfferName
        '
        Me.lblOfferName.AutoSize = True
        Me.lblOfferName.Location = New System.Drawing.Point(24, 98)
        Me.lblOfferName.Name = "lblOfferName"
        Me.lblOfferName.Size = New System.Drawing.Size(63, 13)
        Me.lblOfferName.TabIndex = 33
        Me.lblOfferName.Text = "Offer Name"
        '
        'lblOfferPrice
        '
        Me.lblOfferPrice.AutoSize = True
        Me.lblOfferPrice.Location = New System.Drawing.Point(24, 133)
        Me.lblOfferPrice.Name = "lblOfferPrice"
        Me.lblOfferPrice.Size = New System.Drawing.Size(59, 13)
        Me.lblOfferPrice.TabIndex = 34
        Me.lblOfferPrice.Text = "Offer Price"
        '
        'txtOffName
        '
        Me.txtOffName.Location = New System.Drawing.Point(105, 95)
        Me.txtOffName.Name = "txtOffName"
        Me.txtOffName.Size = New System.Drawing.Size(149, 21)
        Me.txtOffName.TabIndex = 35
        '
        'txtOffPrice
        '
        Me.txtOffPrice.Location = New System.Drawing.Point(105, 130)
        Me.txtOffPrice.Name = "txtOffPrice"
        Me.txtOffPrice.Size = New System.Drawing.Size(149, 21)
        Me.txtOffPrice.TabIndex = 36
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(27, 179)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(78, 27)
        Me.btnOk.TabIndex = 37
        Me.btnOk.Text = "Ok"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(155, 179)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(78, 27)
        Me.btnCancel.TabIndex = 38
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dtpValidDate
        '
        Me.dtpValidDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpValidDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpValidDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpValidDate.Location = New System.Drawing.Point(105, 60)
        Me.dtpValidDate.Name = "dtpValidDate"
        Me.dtpValidDate.Size = New System.Drawing.Size(104, 21)
        Me.dtpValidDate.TabIndex = 40
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 39
        Me.Label1.Text = "Valid Date"
        '
        'frmProductOffer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(266, 233)
        Me.Controls.Add(Me.dtpValidDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtOffPrice)
        Me.Controls.Add(Me.txtOffName)
        Me.Controls.Add(Me.lblOfferPrice)
        Me.Controls.Add(Me.lblOfferName)
        Me.Controls.Add(Me.dtpOfferDate)
        Me.Controls.Add(Me.lblOfferDate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmProductOffer"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Product Offer"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblOfferDate As System.Windows.Forms.Label
    Friend WithEvents dtpOfferDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblOfferName As System.Windows.Forms.Label
    Friend WithEvents lblOfferPrice As System.Windows.Forms.Label
    Friend WithEvents txtOffName As System.Windows.Forms.TextBox
    Friend WithEvents txtOffPrice As System.Windows.Forms.TextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dtpValidDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
