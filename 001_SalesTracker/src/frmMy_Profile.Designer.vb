<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMy_Profile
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
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.txtDefaultTeam = New System.Windows.Forms.TextBox
        Me.lblDefaultTeam = New System.Windows.Forms.Label
        Me.txtCoordinatorName = New System.Windows.Forms.TextBox
        Me.txtEmpMobileNo = New System.Windows.Forms.TextBox
        Me.txtEmpEmailID = New System.Windows.Forms.TextBox
        Me.txtEmpName = New System.Windows.Forms.TextBox
        Me.lblCoordinator = New System.Windows.Forms.Label
        Me.lblMobile = New System.Windows.Forms.Label
        Me.lblEmailID = New System.Windows.Forms.Label
        Me.lblEmp = New System.Windows.Forms.Label
        Me.utpcTeam = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstTeamList = New System.Windows.Forms.ListBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstbCoordinatorFor = New System.Windows.Forms.ListBox
        Me.lblCoordinatorName = New System.Windows.Forms.Label
        Me.lblEmpMobileNo = New System.Windows.Forms.Label
        Me.lblEmpEmailID = New System.Windows.Forms.Label
        Me.lblEmpName = New System.Windows.Forms.Label
        Me.tsMyProfile = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.utcMyProfile = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.lblTitleName = New System.Windows.Forms.Label
        Me.utpcGeneral.SuspendLayout()
        Me.utpcTeam.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.tsMyProfile.SuspendLayout()
        CType(Me.utcMyProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcMyProfile.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.Controls.Add(Me.txtDefaultTeam)
        Me.utpcGeneral.Controls.Add(Me.lblDefaultTeam)
        Me.utpcGeneral.Controls.Add(Me.txtCoordinatorName)
        Me.utpcGeneral.Controls.Add(Me.txtEmpMobileNo)
        Me.utpcGeneral.Controls.Add(Me.txtEmpEmailID)
        Me.utpcGeneral.Controls.Add(Me.txtEmpName)
        Me.utpcGeneral.Controls.Add(Me.lblCoordinator)
        Me.utpcGeneral.Controls.Add(Me.lblMobile)
        Me.utpcGeneral.Controls.Add(Me.lblEmailID)
        Me.utpcGeneral.Controls.Add(Me.lblEmp)
        Me.utpcGeneral.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.utpcGeneral.Location = New System.Drawing.Point(1, 26)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(533, 249)
        '
        'txtDefaultTeam
        '
        Me.txtDefaultTeam.BackColor = System.Drawing.Color.White
        Me.txtDefaultTeam.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDefaultTeam.ForeColor = System.Drawing.Color.Black
        Me.txtDefaultTeam.Location = New System.Drawing.Point(132, 198)
        Me.txtDefaultTeam.Name = "txtDefaultTeam"
        Me.txtDefaultTeam.ReadOnly = True
        Me.txtDefaultTeam.Size = New System.Drawing.Size(318, 23)
        Me.txtDefaultTeam.TabIndex = 15
        '
        'lblDefaultTeam
        '
        Me.lblDefaultTeam.AutoSize = True
        Me.lblDefaultTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblDefaultTeam.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDefaultTeam.Location = New System.Drawing.Point(26, 200)
        Me.lblDefaultTeam.Name = "lblDefaultTeam"
        Me.lblDefaultTeam.Size = New System.Drawing.Size(98, 18)
        Me.lblDefaultTeam.TabIndex = 14
        Me.lblDefaultTeam.Text = "Default Team"
        '
        'txtCoordinatorName
        '
        Me.txtCoordinatorName.BackColor = System.Drawing.Color.White
        Me.txtCoordinatorName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoordinatorName.ForeColor = System.Drawing.Color.Black
        Me.txtCoordinatorName.Location = New System.Drawing.Point(132, 159)
        Me.txtCoordinatorName.Name = "txtCoordinatorName"
        Me.txtCoordinatorName.ReadOnly = True
        Me.txtCoordinatorName.Size = New System.Drawing.Size(318, 23)
        Me.txtCoordinatorName.TabIndex = 13
        '
        'txtEmpMobileNo
        '
        Me.txtEmpMobileNo.BackColor = System.Drawing.Color.White
        Me.txtEmpMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtEmpMobileNo.Location = New System.Drawing.Point(132, 118)
        Me.txtEmpMobileNo.Name = "txtEmpMobileNo"
        Me.txtEmpMobileNo.ReadOnly = True
        Me.txtEmpMobileNo.Size = New System.Drawing.Size(318, 23)
        Me.txtEmpMobileNo.TabIndex = 12
        '
        'txtEmpEmailID
        '
        Me.txtEmpEmailID.BackColor = System.Drawing.Color.White
        Me.txtEmpEmailID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpEmailID.ForeColor = System.Drawing.Color.Black
        Me.txtEmpEmailID.Location = New System.Drawing.Point(132, 77)
        Me.txtEmpEmailID.Name = "txtEmpEmailID"
        Me.txtEmpEmailID.ReadOnly = True
        Me.txtEmpEmailID.Size = New System.Drawing.Size(318, 23)
        Me.txtEmpEmailID.TabIndex = 11
        '
        'txtEmpName
        '
        Me.txtEmpName.BackColor = System.Drawing.Color.White
        Me.txtEmpName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpName.Location = New System.Drawing.Point(132, 36)
        Me.txtEmpName.Name = "txtEmpName"
        Me.txtEmpName.ReadOnly = True
        Me.txtEmpName.Size = New System.Drawing.Size(318, 23)
        Me.txtEmpName.TabIndex = 0
        '
        'lblCoordinator
        '
        Me.lblCoordinator.AutoSize = True
        Me.lblCoordinator.BackColor = System.Drawing.Color.Transparent
        Me.lblCoordinator.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoordinator.Location = New System.Drawing.Point(26, 161)
        Me.lblCoordinator.Name = "lblCoordinator"
        Me.lblCoordinator.Size = New System.Drawing.Size(82, 18)
        Me.lblCoordinator.TabIndex = 10
        Me.lblCoordinator.Text = "Coordinator"
        '
        'lblMobile
        '
        Me.lblMobile.AutoSize = True
        Me.lblMobile.BackColor = System.Drawing.Color.Transparent
        Me.lblMobile.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobile.Location = New System.Drawing.Point(26, 120)
        Me.lblMobile.Name = "lblMobile"
        Me.lblMobile.Size = New System.Drawing.Size(76, 18)
        Me.lblMobile.TabIndex = 6
        Me.lblMobile.Text = "Mobile No."
        '
        'lblEmailID
        '
        Me.lblEmailID.AutoSize = True
        Me.lblEmailID.BackColor = System.Drawing.Color.Transparent
        Me.lblEmailID.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailID.Location = New System.Drawing.Point(26, 79)
        Me.lblEmailID.Name = "lblEmailID"
        Me.lblEmailID.Size = New System.Drawing.Size(41, 18)
        Me.lblEmailID.TabIndex = 5
        Me.lblEmailID.Text = "Email"
        '
        'lblEmp
        '
        Me.lblEmp.AutoSize = True
        Me.lblEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblEmp.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.Location = New System.Drawing.Point(26, 38)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(71, 18)
        Me.lblEmp.TabIndex = 4
        Me.lblEmp.Text = "Employee"
        '
        'utpcTeam
        '
        Me.utpcTeam.Controls.Add(Me.lstTeamList)
        Me.utpcTeam.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcTeam.Name = "utpcTeam"
        Me.utpcTeam.Size = New System.Drawing.Size(533, 249)
        '
        'lstTeamList
        '
        Me.lstTeamList.BackColor = System.Drawing.Color.White
        Me.lstTeamList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTeamList.FormattingEnabled = True
        Me.lstTeamList.ItemHeight = 16
        Me.lstTeamList.Location = New System.Drawing.Point(20, 27)
        Me.lstTeamList.Name = "lstTeamList"
        Me.lstTeamList.Size = New System.Drawing.Size(497, 164)
        Me.lstTeamList.TabIndex = 1
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.lstbCoordinatorFor)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(533, 249)
        '
        'lstbCoordinatorFor
        '
        Me.lstbCoordinatorFor.BackColor = System.Drawing.Color.White
        Me.lstbCoordinatorFor.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstbCoordinatorFor.FormattingEnabled = True
        Me.lstbCoordinatorFor.ItemHeight = 16
        Me.lstbCoordinatorFor.Location = New System.Drawing.Point(20, 27)
        Me.lstbCoordinatorFor.Name = "lstbCoordinatorFor"
        Me.lstbCoordinatorFor.Size = New System.Drawing.Size(497, 164)
        Me.lstbCoordinatorFor.TabIndex = 2
        '
        'lblCoordinatorName
        '
        Me.lblCoordinatorName.AutoSize = True
        Me.lblCoordinatorName.BackColor = System.Drawing.Color.Transparent
        Me.lblCoordinatorName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCoordinatorName.Location = New System.Drawing.Point(446, 45)
        Me.lblCoordinatorName.Name = "lblCoordinatorName"
        Me.lblCoordinatorName.Size = New System.Drawing.Size(112, 16)
        Me.lblCoordinatorName.TabIndex = 11
        Me.lblCoordinatorName.Text = "Coordinator Name"
        Me.lblCoordinatorName.Visible = False
        '
        'lblEmpMobileNo
        '
        Me.lblEmpMobileNo.AutoSize = True
        Me.lblEmpMobileNo.BackColor = System.Drawing.Color.Transparent
        Me.lblEmpMobileNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpMobileNo.Location = New System.Drawing.Point(395, 45)
        Me.lblEmpMobileNo.Name = "lblEmpMobileNo"
        Me.lblEmpMobileNo.Size = New System.Drawing.Size(45, 16)
        Me.lblEmpMobileNo.TabIndex = 9
        Me.lblEmpMobileNo.Text = "Mobile"
        Me.lblEmpMobileNo.Visible = False
        '
        'lblEmpEmailID
        '
        Me.lblEmpEmailID.AutoSize = True
        Me.lblEmpEmailID.BackColor = System.Drawing.Color.Transparent
        Me.lblEmpEmailID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpEmailID.Location = New System.Drawing.Point(338, 45)
        Me.lblEmpEmailID.Name = "lblEmpEmailID"
        Me.lblEmpEmailID.Size = New System.Drawing.Size(51, 16)
        Me.lblEmpEmailID.TabIndex = 8
        Me.lblEmpEmailID.Text = "EmailID"
        Me.lblEmpEmailID.Visible = False
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.BackColor = System.Drawing.Color.Transparent
        Me.lblEmpName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpName.Location = New System.Drawing.Point(291, 44)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(41, 16)
        Me.lblEmpName.TabIndex = 7
        Me.lblEmpName.Text = "Name"
        Me.lblEmpName.Visible = False
        '
        'tsMyProfile
        '
        Me.tsMyProfile.BackColor = System.Drawing.Color.White
        Me.tsMyProfile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMyProfile.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMyProfile.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMyProfile.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsMyProfile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.tsMyProfile.Location = New System.Drawing.Point(0, 0)
        Me.tsMyProfile.Name = "tsMyProfile"
        Me.tsMyProfile.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsMyProfile.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMyProfile.Size = New System.Drawing.Size(591, 35)
        Me.tsMyProfile.TabIndex = 17
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'utcMyProfile
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.utcMyProfile.ActiveTabAppearance = Appearance8
        Me.utcMyProfile.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.SizeInPoints = 10.0!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.utcMyProfile.Appearance = Appearance1
        Appearance9.BackColor = System.Drawing.Color.White
        Me.utcMyProfile.ClientAreaAppearance = Appearance9
        Me.utcMyProfile.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcMyProfile.Controls.Add(Me.utpcGeneral)
        Me.utcMyProfile.Controls.Add(Me.utpcTeam)
        Me.utcMyProfile.Controls.Add(Me.UltraTabPageControl1)
        Appearance10.ForeColor = System.Drawing.Color.Gainsboro
        Me.utcMyProfile.HotTrackAppearance = Appearance10
        Me.utcMyProfile.Location = New System.Drawing.Point(23, 104)
        Me.utcMyProfile.Name = "utcMyProfile"
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.utcMyProfile.SelectedTabAppearance = Appearance11
        Me.utcMyProfile.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcMyProfile.Size = New System.Drawing.Size(535, 276)
        Me.utcMyProfile.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance12.BackColor = System.Drawing.Color.White
        Me.utcMyProfile.TabHeaderAreaAppearance = Appearance12
        Me.utcMyProfile.TabIndex = 18
        Me.utcMyProfile.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcMyProfile.TabPadding = New System.Drawing.Size(10, 3)
        UltraTab1.FixedWidth = 125
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 125
        UltraTab2.Key = "Team"
        UltraTab2.TabPage = Me.utpcTeam
        UltraTab2.Text = "Team"
        UltraTab3.Key = "Coordinatorfor"
        UltraTab3.TabPage = Me.UltraTabPageControl1
        UltraTab3.Text = "Coordinator for"
        Me.utcMyProfile.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(533, 249)
        '
        'lblTitleName
        '
        Me.lblTitleName.BackColor = System.Drawing.Color.Transparent
        Me.lblTitleName.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleName.Location = New System.Drawing.Point(23, 61)
        Me.lblTitleName.Name = "lblTitleName"
        Me.lblTitleName.Size = New System.Drawing.Size(535, 30)
        Me.lblTitleName.TabIndex = 513
        Me.lblTitleName.Text = "Name"
        '
        'frmMy_Profile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(591, 392)
        Me.Controls.Add(Me.lblCoordinatorName)
        Me.Controls.Add(Me.lblTitleName)
        Me.Controls.Add(Me.lblEmpMobileNo)
        Me.Controls.Add(Me.utcMyProfile)
        Me.Controls.Add(Me.lblEmpEmailID)
        Me.Controls.Add(Me.tsMyProfile)
        Me.Controls.Add(Me.lblEmpName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMy_Profile"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Profile"
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.utpcTeam.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.tsMyProfile.ResumeLayout(False)
        Me.tsMyProfile.PerformLayout()
        CType(Me.utcMyProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcMyProfile.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMyProfile As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents utcMyProfile As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTeam As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblMobile As System.Windows.Forms.Label
    Friend WithEvents lblEmailID As System.Windows.Forms.Label
    Friend WithEvents lblEmp As System.Windows.Forms.Label
    Friend WithEvents lblEmpMobileNo As System.Windows.Forms.Label
    Friend WithEvents lblEmpEmailID As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents lstTeamList As System.Windows.Forms.ListBox
    Friend WithEvents lblTitleName As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblCoordinator As System.Windows.Forms.Label
    Friend WithEvents lstbCoordinatorFor As System.Windows.Forms.ListBox
    Friend WithEvents lblCoordinatorName As System.Windows.Forms.Label
    Friend WithEvents txtEmpName As System.Windows.Forms.TextBox
    Friend WithEvents txtEmpMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtEmpEmailID As System.Windows.Forms.TextBox
    Friend WithEvents txtCoordinatorName As System.Windows.Forms.TextBox
    Friend WithEvents txtDefaultTeam As System.Windows.Forms.TextBox
    Friend WithEvents lblDefaultTeam As System.Windows.Forms.Label
End Class
