<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCustomerContact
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
        Me.components = New System.ComponentModel.Container
        Me.TStripCusContact = New System.Windows.Forms.ToolStrip
        Me.btnCusOk = New System.Windows.Forms.ToolStripButton
        Me.btnCusClose = New System.Windows.Forms.ToolStripButton
        Me.txtCusConAddress = New System.Windows.Forms.TextBox
        Me.txtCusConEmailID = New System.Windows.Forms.TextBox
        Me.txtCusConTelephone = New System.Windows.Forms.TextBox
        Me.txtCusConMobile = New System.Windows.Forms.TextBox
        Me.txtCusConDesig = New System.Windows.Forms.TextBox
        Me.lblConAddress = New System.Windows.Forms.Label
        Me.lblConEmailID = New System.Windows.Forms.Label
        Me.lblConTelephone = New System.Windows.Forms.Label
        Me.lblConMobile = New System.Windows.Forms.Label
        Me.lblConDesignation = New System.Windows.Forms.Label
        Me.txtCusConName = New System.Windows.Forms.TextBox
        Me.lblConName = New System.Windows.Forms.Label
        Me.errCustomerCon = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ttCustomerContact = New System.Windows.Forms.ToolTip(Me.components)
        Me.TStripCusContact.SuspendLayout()
        CType(Me.errCustomerCon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TStripCusContact
        '
        Me.TStripCusContact.BackColor = System.Drawing.Color.White
        Me.TStripCusContact.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TStripCusContact.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TStripCusContact.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TStripCusContact.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TStripCusContact.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCusOk, Me.btnCusClose})
        Me.TStripCusContact.Location = New System.Drawing.Point(0, 0)
        Me.TStripCusContact.Name = "TStripCusContact"
        Me.TStripCusContact.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TStripCusContact.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TStripCusContact.Size = New System.Drawing.Size(459, 50)
        Me.TStripCusContact.TabIndex = 0
        '
        'btnCusOk
        '
        Me.btnCusOk.Image = Global.SalesTracker.My.Resources.Resources.Ok2018
        Me.btnCusOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCusOk.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCusOk.Name = "btnCusOk"
        Me.btnCusOk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnCusOk.Size = New System.Drawing.Size(47, 40)
        Me.btnCusOk.Text = "OK"
        Me.btnCusOk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCusOk.ToolTipText = "Click OK (Ctrl O)"
        '
        'btnCusClose
        '
        Me.btnCusClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCusClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnCusClose.Font = New System.Drawing.Font("Webdings", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnCusClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCusClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnCusClose.Name = "btnCusClose"
        Me.btnCusClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnCusClose.Size = New System.Drawing.Size(53, 38)
        Me.btnCusClose.Text = "r"
        Me.btnCusClose.ToolTipText = "Close (Esc)"
        '
        'txtCusConAddress
        '
        Me.txtCusConAddress.BackColor = System.Drawing.Color.White
        Me.txtCusConAddress.ForeColor = System.Drawing.Color.Black
        Me.txtCusConAddress.Location = New System.Drawing.Point(125, 201)
        Me.txtCusConAddress.MaxLength = 255
        Me.txtCusConAddress.Multiline = True
        Me.txtCusConAddress.Name = "txtCusConAddress"
        Me.txtCusConAddress.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtCusConAddress.Size = New System.Drawing.Size(301, 66)
        Me.txtCusConAddress.TabIndex = 24
        Me.ttCustomerContact.SetToolTip(Me.txtCusConAddress, "Enter Address")
        '
        'txtCusConEmailID
        '
        Me.txtCusConEmailID.BackColor = System.Drawing.Color.White
        Me.txtCusConEmailID.ForeColor = System.Drawing.Color.Black
        Me.txtCusConEmailID.Location = New System.Drawing.Point(125, 172)
        Me.txtCusConEmailID.MaxLength = 50
        Me.txtCusConEmailID.Name = "txtCusConEmailID"
        Me.txtCusConEmailID.Size = New System.Drawing.Size(301, 23)
        Me.txtCusConEmailID.TabIndex = 23
        Me.ttCustomerContact.SetToolTip(Me.txtCusConEmailID, "Enter Email ID")
        '
        'txtCusConTelephone
        '
        Me.txtCusConTelephone.BackColor = System.Drawing.Color.White
        Me.txtCusConTelephone.ForeColor = System.Drawing.Color.Black
        Me.txtCusConTelephone.Location = New System.Drawing.Point(125, 144)
        Me.txtCusConTelephone.MaxLength = 50
        Me.txtCusConTelephone.Name = "txtCusConTelephone"
        Me.txtCusConTelephone.Size = New System.Drawing.Size(301, 23)
        Me.txtCusConTelephone.TabIndex = 22
        Me.ttCustomerContact.SetToolTip(Me.txtCusConTelephone, "Enter Telephone Number")
        '
        'txtCusConMobile
        '
        Me.txtCusConMobile.BackColor = System.Drawing.Color.White
        Me.txtCusConMobile.ForeColor = System.Drawing.Color.Black
        Me.txtCusConMobile.Location = New System.Drawing.Point(125, 116)
        Me.txtCusConMobile.MaxLength = 50
        Me.txtCusConMobile.Name = "txtCusConMobile"
        Me.txtCusConMobile.Size = New System.Drawing.Size(301, 23)
        Me.txtCusConMobile.TabIndex = 21
        Me.ttCustomerContact.SetToolTip(Me.txtCusConMobile, "Enter Mobile Number")
        '
        'txtCusConDesig
        '
        Me.txtCusConDesig.BackColor = System.Drawing.Color.White
        Me.txtCusConDesig.ForeColor = System.Drawing.Color.Black
        Me.txtCusConDesig.Location = New System.Drawing.Point(125, 88)
        Me.txtCusConDesig.MaxLength = 50
        Me.txtCusConDesig.Name = "txtCusConDesig"
        Me.txtCusConDesig.Size = New System.Drawing.Size(301, 23)
        Me.txtCusConDesig.TabIndex = 20
        Me.ttCustomerContact.SetToolTip(Me.txtCusConDesig, "Enter Designation")
        '
        'lblConAddress
        '
        Me.lblConAddress.AutoSize = True
        Me.lblConAddress.Location = New System.Drawing.Point(31, 204)
        Me.lblConAddress.Name = "lblConAddress"
        Me.lblConAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblConAddress.TabIndex = 19
        Me.lblConAddress.Text = "Address"
        '
        'lblConEmailID
        '
        Me.lblConEmailID.AutoSize = True
        Me.lblConEmailID.Location = New System.Drawing.Point(31, 174)
        Me.lblConEmailID.Name = "lblConEmailID"
        Me.lblConEmailID.Size = New System.Drawing.Size(55, 16)
        Me.lblConEmailID.TabIndex = 18
        Me.lblConEmailID.Text = "Email ID"
        '
        'lblConTelephone
        '
        Me.lblConTelephone.AutoSize = True
        Me.lblConTelephone.Location = New System.Drawing.Point(31, 147)
        Me.lblConTelephone.Name = "lblConTelephone"
        Me.lblConTelephone.Size = New System.Drawing.Size(87, 16)
        Me.lblConTelephone.TabIndex = 17
        Me.lblConTelephone.Text = "Telephone No"
        '
        'lblConMobile
        '
        Me.lblConMobile.AutoSize = True
        Me.lblConMobile.Location = New System.Drawing.Point(31, 118)
        Me.lblConMobile.Name = "lblConMobile"
        Me.lblConMobile.Size = New System.Drawing.Size(45, 16)
        Me.lblConMobile.TabIndex = 16
        Me.lblConMobile.Text = "Mobile"
        '
        'lblConDesignation
        '
        Me.lblConDesignation.AutoSize = True
        Me.lblConDesignation.Location = New System.Drawing.Point(31, 90)
        Me.lblConDesignation.Name = "lblConDesignation"
        Me.lblConDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblConDesignation.TabIndex = 15
        Me.lblConDesignation.Text = "Designation"
        '
        'txtCusConName
        '
        Me.txtCusConName.BackColor = System.Drawing.Color.White
        Me.txtCusConName.ForeColor = System.Drawing.Color.Black
        Me.txtCusConName.Location = New System.Drawing.Point(125, 60)
        Me.txtCusConName.MaxLength = 50
        Me.txtCusConName.Name = "txtCusConName"
        Me.txtCusConName.Size = New System.Drawing.Size(301, 23)
        Me.txtCusConName.TabIndex = 14
        Me.ttCustomerContact.SetToolTip(Me.txtCusConName, "Enter Name")
        '
        'lblConName
        '
        Me.lblConName.AutoSize = True
        Me.lblConName.Location = New System.Drawing.Point(31, 63)
        Me.lblConName.Name = "lblConName"
        Me.lblConName.Size = New System.Drawing.Size(53, 16)
        Me.lblConName.TabIndex = 13
        Me.lblConName.Text = "Name *"
        '
        'errCustomerCon
        '
        Me.errCustomerCon.ContainerControl = Me
        '
        'frmCustomerContact
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(459, 295)
        Me.Controls.Add(Me.txtCusConAddress)
        Me.Controls.Add(Me.txtCusConEmailID)
        Me.Controls.Add(Me.txtCusConTelephone)
        Me.Controls.Add(Me.txtCusConMobile)
        Me.Controls.Add(Me.txtCusConDesig)
        Me.Controls.Add(Me.lblConAddress)
        Me.Controls.Add(Me.lblConEmailID)
        Me.Controls.Add(Me.lblConTelephone)
        Me.Controls.Add(Me.lblConMobile)
        Me.Controls.Add(Me.lblConDesignation)
        Me.Controls.Add(Me.txtCusConName)
        Me.Controls.Add(Me.lblConName)
        Me.Controls.Add(Me.TStripCusContact)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCustomerContact"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Contact"
        Me.TStripCusContact.ResumeLayout(False)
        Me.TStripCusContact.PerformLayout()
        CType(Me.errCustomerCon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TStripCusContact As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCusOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCusClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtCusConAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCusConEmailID As System.Windows.Forms.TextBox
    Friend WithEvents txtCusConTelephone As System.Windows.Forms.TextBox
    Friend WithEvents txtCusConMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtCusConDesig As System.Windows.Forms.TextBox
    Friend WithEvents lblConAddress As System.Windows.Forms.Label
    Friend WithEvents lblConEmailID As System.Windows.Forms.Label
    Friend WithEvents lblConTelephone As System.Windows.Forms.Label
    Friend WithEvents lblConMobile As System.Windows.Forms.Label
    Friend WithEvents lblConDesignation As System.Windows.Forms.Label
    Friend WithEvents txtCusConName As System.Windows.Forms.TextBox
    Friend WithEvents lblConName As System.Windows.Forms.Label
    Friend WithEvents errCustomerCon As System.Windows.Forms.ErrorProvider
    Friend WithEvents ttCustomerContact As System.Windows.Forms.ToolTip
End Class
