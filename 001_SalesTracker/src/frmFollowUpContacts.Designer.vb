<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFollowUpContacts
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
        Me.TStripContact = New System.Windows.Forms.ToolStrip()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.txtConAddress = New System.Windows.Forms.TextBox()
        Me.txtConEmailID = New System.Windows.Forms.TextBox()
        Me.txtConTelephone = New System.Windows.Forms.TextBox()
        Me.txtConMobile = New System.Windows.Forms.TextBox()
        Me.txtConDesignation = New System.Windows.Forms.TextBox()
        Me.lblConAddress = New System.Windows.Forms.Label()
        Me.lblCusEmailID = New System.Windows.Forms.Label()
        Me.lblConTelephone = New System.Windows.Forms.Label()
        Me.lblConMobile = New System.Windows.Forms.Label()
        Me.lblConDesignation = New System.Windows.Forms.Label()
        Me.txtConName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.errContact = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tooltipContact = New System.Windows.Forms.ToolTip(Me.components)
        Me.TStripContact.SuspendLayout()
        CType(Me.errContact, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TStripContact
        '
        Me.TStripContact.BackColor = System.Drawing.Color.White
        Me.TStripContact.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TStripContact.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TStripContact.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripContact.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TStripContact.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnClose})
        Me.TStripContact.Location = New System.Drawing.Point(0, 0)
        Me.TStripContact.Name = "TStripContact"
        Me.TStripContact.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TStripContact.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TStripContact.Size = New System.Drawing.Size(459, 50)
        Me.TStripContact.TabIndex = 1
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2018
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.ToolTipText = "OK (Ctrl  O)"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(53, 38)
        Me.btnClose.Text = "r"
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'txtConAddress
        '
        Me.txtConAddress.BackColor = System.Drawing.Color.White
        Me.txtConAddress.ForeColor = System.Drawing.Color.Black
        Me.txtConAddress.Location = New System.Drawing.Point(122, 225)
        Me.txtConAddress.MaxLength = 255
        Me.txtConAddress.Multiline = True
        Me.txtConAddress.Name = "txtConAddress"
        Me.txtConAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtConAddress.Size = New System.Drawing.Size(301, 95)
        Me.txtConAddress.TabIndex = 24
        Me.tooltipContact.SetToolTip(Me.txtConAddress, "Enter Address")
        '
        'txtConEmailID
        '
        Me.txtConEmailID.BackColor = System.Drawing.Color.White
        Me.txtConEmailID.ForeColor = System.Drawing.Color.Black
        Me.txtConEmailID.Location = New System.Drawing.Point(122, 194)
        Me.txtConEmailID.MaxLength = 50
        Me.txtConEmailID.Name = "txtConEmailID"
        Me.txtConEmailID.Size = New System.Drawing.Size(301, 23)
        Me.txtConEmailID.TabIndex = 23
        Me.tooltipContact.SetToolTip(Me.txtConEmailID, "Enter Email")
        '
        'txtConTelephone
        '
        Me.txtConTelephone.BackColor = System.Drawing.Color.White
        Me.txtConTelephone.ForeColor = System.Drawing.Color.Black
        Me.txtConTelephone.Location = New System.Drawing.Point(122, 164)
        Me.txtConTelephone.MaxLength = 50
        Me.txtConTelephone.Name = "txtConTelephone"
        Me.txtConTelephone.Size = New System.Drawing.Size(301, 23)
        Me.txtConTelephone.TabIndex = 22
        Me.tooltipContact.SetToolTip(Me.txtConTelephone, "Enter Telephone No")
        '
        'txtConMobile
        '
        Me.txtConMobile.BackColor = System.Drawing.Color.White
        Me.txtConMobile.ForeColor = System.Drawing.Color.Black
        Me.txtConMobile.Location = New System.Drawing.Point(122, 134)
        Me.txtConMobile.MaxLength = 50
        Me.txtConMobile.Name = "txtConMobile"
        Me.txtConMobile.Size = New System.Drawing.Size(301, 23)
        Me.txtConMobile.TabIndex = 21
        Me.tooltipContact.SetToolTip(Me.txtConMobile, "Enter Mobile")
        '
        'txtConDesignation
        '
        Me.txtConDesignation.BackColor = System.Drawing.Color.White
        Me.txtConDesignation.ForeColor = System.Drawing.Color.Black
        Me.txtConDesignation.Location = New System.Drawing.Point(122, 104)
        Me.txtConDesignation.MaxLength = 50
        Me.txtConDesignation.Name = "txtConDesignation"
        Me.txtConDesignation.Size = New System.Drawing.Size(301, 23)
        Me.txtConDesignation.TabIndex = 20
        Me.tooltipContact.SetToolTip(Me.txtConDesignation, "Enter Designation")
        '
        'lblConAddress
        '
        Me.lblConAddress.AutoSize = True
        Me.lblConAddress.Location = New System.Drawing.Point(28, 234)
        Me.lblConAddress.Name = "lblConAddress"
        Me.lblConAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblConAddress.TabIndex = 19
        Me.lblConAddress.Text = "Address"
        '
        'lblCusEmailID
        '
        Me.lblCusEmailID.AutoSize = True
        Me.lblCusEmailID.Location = New System.Drawing.Point(28, 197)
        Me.lblCusEmailID.Name = "lblCusEmailID"
        Me.lblCusEmailID.Size = New System.Drawing.Size(39, 16)
        Me.lblCusEmailID.TabIndex = 18
        Me.lblCusEmailID.Text = "Email"
        '
        'lblConTelephone
        '
        Me.lblConTelephone.AutoSize = True
        Me.lblConTelephone.Location = New System.Drawing.Point(28, 167)
        Me.lblConTelephone.Name = "lblConTelephone"
        Me.lblConTelephone.Size = New System.Drawing.Size(87, 16)
        Me.lblConTelephone.TabIndex = 17
        Me.lblConTelephone.Text = "Telephone No"
        '
        'lblConMobile
        '
        Me.lblConMobile.AutoSize = True
        Me.lblConMobile.Location = New System.Drawing.Point(28, 137)
        Me.lblConMobile.Name = "lblConMobile"
        Me.lblConMobile.Size = New System.Drawing.Size(45, 16)
        Me.lblConMobile.TabIndex = 16
        Me.lblConMobile.Text = "Mobile"
        '
        'lblConDesignation
        '
        Me.lblConDesignation.AutoSize = True
        Me.lblConDesignation.Location = New System.Drawing.Point(28, 107)
        Me.lblConDesignation.Name = "lblConDesignation"
        Me.lblConDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblConDesignation.TabIndex = 15
        Me.lblConDesignation.Text = "Designation"
        '
        'txtConName
        '
        Me.txtConName.BackColor = System.Drawing.Color.White
        Me.txtConName.ForeColor = System.Drawing.Color.Black
        Me.txtConName.Location = New System.Drawing.Point(122, 74)
        Me.txtConName.MaxLength = 50
        Me.txtConName.Name = "txtConName"
        Me.txtConName.Size = New System.Drawing.Size(301, 23)
        Me.txtConName.TabIndex = 14
        Me.tooltipContact.SetToolTip(Me.txtConName, "Enter Name")
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(28, 77)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 16)
        Me.lblName.TabIndex = 13
        Me.lblName.Text = "Name *"
        '
        'errContact
        '
        Me.errContact.ContainerControl = Me
        '
        'frmFollowUpContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(459, 339)
        Me.Controls.Add(Me.txtConAddress)
        Me.Controls.Add(Me.txtConEmailID)
        Me.Controls.Add(Me.txtConTelephone)
        Me.Controls.Add(Me.txtConMobile)
        Me.Controls.Add(Me.txtConDesignation)
        Me.Controls.Add(Me.lblConAddress)
        Me.Controls.Add(Me.lblCusEmailID)
        Me.Controls.Add(Me.lblConTelephone)
        Me.Controls.Add(Me.lblConMobile)
        Me.Controls.Add(Me.lblConDesignation)
        Me.Controls.Add(Me.txtConName)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.TStripContact)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFollowUpContacts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Contact Details"
        Me.TStripContact.ResumeLayout(False)
        Me.TStripContact.PerformLayout()
        CType(Me.errContact, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TStripContact As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtConAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtConEmailID As System.Windows.Forms.TextBox
    Friend WithEvents txtConTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtConMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtConDesignation As System.Windows.Forms.TextBox
    Friend WithEvents lblConAddress As System.Windows.Forms.Label
    Friend WithEvents lblCusEmailID As System.Windows.Forms.Label
    Friend WithEvents lblConTelephone As System.Windows.Forms.Label
    Friend WithEvents lblConMobile As System.Windows.Forms.Label
    Friend WithEvents lblConDesignation As System.Windows.Forms.Label
    Friend WithEvents txtConName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents errContact As System.Windows.Forms.ErrorProvider
    Friend WithEvents tooltipContact As System.Windows.Forms.ToolTip
End Class
