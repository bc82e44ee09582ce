Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'UltraFormattedTextEditor2
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance5.BorderColor = System.Drawing.Color.LightGray
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.FontData.StrikeoutAsString = "False"
        Appearance5.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor2.Appearance = Appearance5
        Me.UltraFormattedTextEditor2.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor2.Name = "UltraFormattedTextEditor2"
        Me.UltraFormattedTextEditor2.ReadOnly = True
        Me.UltraFormattedTextEditor2.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor2.TabIndex = 667
        Me.UltraFormattedTextEditor2.Value = resources.GetString("UltraFormattedTextEditor2.Value")
        '
        'Label26
        '
        Me.Label26.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Label26.Location = New System.Drawing.Point(37, 63)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(226, 18)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Please enter Employee Name"
        '
        'TextBox4
        '
        Me.TextBox4.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox4.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.ForeColor = System.Drawing.Color.Black
        Me.TextBox4.Location = New System.Drawing.Point(38, 85)
        Me.TextBox4.Multiline = True
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox4.Size = New System.Drawing.Size(422, 364)
        Me.TextBox4.TabIndex = 7
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.Color.White
        Me.TabPage4.Controls.Add(Me.RadioButton1)
        Me.TabPage4.Controls.Add(Me.RadioButton2)
        Me.TabPage4.Controls.Add(Me.UltraGroupBox3)
        Me.TabPage4.Controls.Add(Me.UltraFormattedTextEditor3)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.ComboBox1)
        Me.TabPage4.Controls.Add(Me.TextBox5)
        Me.TabPage4.Controls.Add(Me.Button24)
        Me.TabPage4.Controls.Add(Me.Button25)
        Me.TabPage4.Controls.Add(Me.Button26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(887, 475)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Text = "Team"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton1.Location = New System.Drawing.Point(99, 118)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(107, 20)
        Me.RadioButton1.TabIndex = 682
        Me.RadioButton1.Text = "Define Team"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Checked = True
        Me.RadioButton2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButton2.Location = New System.Drawing.Point(99, 89)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(83, 20)
        Me.RadioButton2.TabIndex = 681
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "No Team"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'UltraGroupBox3
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox3.Appearance = Appearance6
        Me.UltraGroupBox3.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox3.Controls.Add(Me.PictureBox3)
        Me.UltraGroupBox3.Controls.Add(Me.Label27)
        Me.UltraGroupBox3.Controls.Add(Me.Label28)
        Me.UltraGroupBox3.Controls.Add(Me.Label30)
        Me.UltraGroupBox3.Controls.Add(Me.Button22)
        Me.UltraGroupBox3.Controls.Add(Me.Label31)
        Me.UltraGroupBox3.Controls.Add(Me.Button23)
        Me.UltraGroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox3.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox3.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox3.Name = "UltraGroupBox3"
        Me.UltraGroupBox3.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox3.TabIndex = 680
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox3.Image = My.Resources.Resources.Team_2018
        Me.PictureBox3.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 675
        Me.PictureBox3.TabStop = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(757, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(133, 18)
        Me.Label27.TabIndex = 671
        Me.Label27.Text = "Jane Doe"
        Me.Label27.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label28.Location = New System.Drawing.Point(108, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 32)
        Me.Label28.TabIndex = 670
        Me.Label28.Text = "Details"
        Me.Label28.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label30.Location = New System.Drawing.Point(811, 25)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(0, 18)
        Me.Label30.TabIndex = 663
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Transparent
        Me.Button22.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Location = New System.Drawing.Point(950, 20)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(30, 26)
        Me.Button22.TabIndex = 657
        Me.Button22.UseVisualStyleBackColor = False
        Me.Button22.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(27, 11)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(87, 32)
        Me.Label31.TabIndex = 664
        Me.Label31.Text = "Team"
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Transparent
        Me.Button23.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button23.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button23.FlatAppearance.BorderSize = 0
        Me.Button23.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Location = New System.Drawing.Point(776, 20)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(30, 26)
        Me.Button23.TabIndex = 658
        Me.Button23.UseVisualStyleBackColor = False
        Me.Button23.Visible = False
        '
        'UltraFormattedTextEditor3
        '
        Me.UltraFormattedTextEditor3.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance11.BorderColor = System.Drawing.Color.LightGray
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.ItalicAsString = "False"
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 8.25!
        Appearance11.FontData.StrikeoutAsString = "False"
        Appearance11.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor3.Appearance = Appearance11
        Me.UltraFormattedTextEditor3.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor3.Name = "UltraFormattedTextEditor3"
        Me.UltraFormattedTextEditor3.ReadOnly = True
        Me.UltraFormattedTextEditor3.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor3.TabIndex = 679
        Me.UltraFormattedTextEditor3.Value = resources.GetString("UltraFormattedTextEditor3.Value")
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(96, 214)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 16)
        Me.Label32.TabIndex = 677
        Me.Label32.Text = "Owner"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(95, 174)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 16)
        Me.Label33.TabIndex = 676
        Me.Label33.Text = "Team"
        '
        'ComboBox1
        '
        Me.ComboBox1.Enabled = False
        Me.ComboBox1.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(194, 211)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(210, 24)
        Me.ComboBox1.TabIndex = 675
        '
        'TextBox5
        '
        Me.TextBox5.BackColor = System.Drawing.Color.White
        Me.TextBox5.Enabled = False
        Me.TextBox5.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.ForeColor = System.Drawing.Color.Black
        Me.TextBox5.Location = New System.Drawing.Point(194, 171)
        Me.TextBox5.MaxLength = 50
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(210, 23)
        Me.TextBox5.TabIndex = 674
        '
        'TabPage5
        '
        Me.TabPage5.BackColor = System.Drawing.Color.White
        Me.TabPage5.Controls.Add(Me.Label34)
        Me.TabPage5.Controls.Add(Me.UltraGroupBox4)
        Me.TabPage5.Controls.Add(Me.UltraFormattedTextEditor4)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.TextBox6)
        Me.TabPage5.Controls.Add(Me.Button29)
        Me.TabPage5.Controls.Add(Me.Button30)
        Me.TabPage5.Controls.Add(Me.Button31)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(887, 475)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "Product"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label34
        '
        Me.Label34.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label34.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label34.Location = New System.Drawing.Point(251, 453)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(202, 13)
        Me.Label34.TabIndex = 682
        Me.Label34.Text = "* Enter each product in a new line"
        '
        'UltraGroupBox4
        '
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox4.Appearance = Appearance12
        Me.UltraGroupBox4.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox4.Controls.Add(Me.PictureBox4)
        Me.UltraGroupBox4.Controls.Add(Me.Label35)
        Me.UltraGroupBox4.Controls.Add(Me.Label36)
        Me.UltraGroupBox4.Controls.Add(Me.Label37)
        Me.UltraGroupBox4.Controls.Add(Me.Button27)
        Me.UltraGroupBox4.Controls.Add(Me.Label38)
        Me.UltraGroupBox4.Controls.Add(Me.Button28)
        Me.UltraGroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox4.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox4.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox4.Name = "UltraGroupBox4"
        Me.UltraGroupBox4.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox4.TabIndex = 681
        '
        'PictureBox4
        '
        Me.PictureBox4.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox4.Image = My.Resources.Resources.Product_2018
        Me.PictureBox4.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 675
        Me.PictureBox4.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(757, 28)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(133, 18)
        Me.Label35.TabIndex = 671
        Me.Label35.Text = "Jane Doe"
        Me.Label35.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label36.Location = New System.Drawing.Point(137, 11)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(107, 32)
        Me.Label36.TabIndex = 670
        Me.Label36.Text = "Details"
        Me.Label36.Visible = False
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label37.Location = New System.Drawing.Point(811, 25)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(0, 18)
        Me.Label37.TabIndex = 663
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Transparent
        Me.Button27.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button27.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button27.FlatAppearance.BorderSize = 0
        Me.Button27.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Location = New System.Drawing.Point(950, 20)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(30, 26)
        Me.Button27.TabIndex = 657
        Me.Button27.UseVisualStyleBackColor = False
        Me.Button27.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(27, 11)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(118, 32)
        Me.Label38.TabIndex = 664
        Me.Label38.Text = "Product"
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.Transparent
        Me.Button28.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button28.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button28.FlatAppearance.BorderSize = 0
        Me.Button28.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.Location = New System.Drawing.Point(776, 20)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(30, 26)
        Me.Button28.TabIndex = 658
        Me.Button28.UseVisualStyleBackColor = False
        Me.Button28.Visible = False
        '
        'UltraFormattedTextEditor4
        '
        Me.UltraFormattedTextEditor4.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance14.BorderColor = System.Drawing.Color.LightGray
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.FontData.ItalicAsString = "False"
        Appearance14.FontData.Name = "Tahoma"
        Appearance14.FontData.SizeInPoints = 8.25!
        Appearance14.FontData.StrikeoutAsString = "False"
        Appearance14.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor4.Appearance = Appearance14
        Me.UltraFormattedTextEditor4.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor4.Name = "UltraFormattedTextEditor4"
        Me.UltraFormattedTextEditor4.ReadOnly = True
        Me.UltraFormattedTextEditor4.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor4.TabIndex = 675
        Me.UltraFormattedTextEditor4.Value = resources.GetString("UltraFormattedTextEditor4.Value")
        '
        'Label39
        '
        Me.Label39.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Label39.Location = New System.Drawing.Point(37, 63)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(210, 18)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "Please Enter Product Name"
        '
        'TextBox6
        '
        Me.TextBox6.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox6.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.ForeColor = System.Drawing.Color.Black
        Me.TextBox6.Location = New System.Drawing.Point(38, 85)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(422, 364)
        Me.TextBox6.TabIndex = 9
        '
        'TabPage6
        '
        Me.TabPage6.BackColor = System.Drawing.Color.White
        Me.TabPage6.Controls.Add(Me.Label40)
        Me.TabPage6.Controls.Add(Me.UltraGroupBox5)
        Me.TabPage6.Controls.Add(Me.UltraFormattedTextEditor5)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.TextBox7)
        Me.TabPage6.Controls.Add(Me.Button34)
        Me.TabPage6.Controls.Add(Me.Button35)
        Me.TabPage6.Controls.Add(Me.Button36)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(887, 475)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Region"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label40.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label40.Location = New System.Drawing.Point(258, 453)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(195, 13)
        Me.Label40.TabIndex = 683
        Me.Label40.Text = "* Enter each region in a new line"
        '
        'UltraGroupBox5
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox5.Appearance = Appearance15
        Me.UltraGroupBox5.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox5.Controls.Add(Me.PictureBox5)
        Me.UltraGroupBox5.Controls.Add(Me.Label41)
        Me.UltraGroupBox5.Controls.Add(Me.Label42)
        Me.UltraGroupBox5.Controls.Add(Me.Label43)
        Me.UltraGroupBox5.Controls.Add(Me.Button32)
        Me.UltraGroupBox5.Controls.Add(Me.Label44)
        Me.UltraGroupBox5.Controls.Add(Me.Button33)
        Me.UltraGroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox5.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox5.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox5.Name = "UltraGroupBox5"
        Me.UltraGroupBox5.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox5.TabIndex = 682
        '
        'PictureBox5
        '
        Me.PictureBox5.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox5.Image = My.Resources.Resources.Region_2018
        Me.PictureBox5.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 675
        Me.PictureBox5.TabStop = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(757, 28)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(133, 18)
        Me.Label41.TabIndex = 671
        Me.Label41.Text = "Jane Doe"
        Me.Label41.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label42.Location = New System.Drawing.Point(126, 11)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(107, 32)
        Me.Label42.TabIndex = 670
        Me.Label42.Text = "Details"
        Me.Label42.Visible = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label43.Location = New System.Drawing.Point(811, 25)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(0, 18)
        Me.Label43.TabIndex = 663
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Transparent
        Me.Button32.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button32.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button32.FlatAppearance.BorderSize = 0
        Me.Button32.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Location = New System.Drawing.Point(950, 20)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(30, 26)
        Me.Button32.TabIndex = 657
        Me.Button32.UseVisualStyleBackColor = False
        Me.Button32.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.White
        Me.Label44.Location = New System.Drawing.Point(27, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(106, 32)
        Me.Label44.TabIndex = 664
        Me.Label44.Text = "Region"
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.Transparent
        Me.Button33.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.BorderSize = 0
        Me.Button33.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Location = New System.Drawing.Point(776, 20)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(30, 26)
        Me.Button33.TabIndex = 658
        Me.Button33.UseVisualStyleBackColor = False
        Me.Button33.Visible = False
        '
        'UltraFormattedTextEditor5
        '
        Me.UltraFormattedTextEditor5.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance16.BorderColor = System.Drawing.Color.LightGray
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.FontData.ItalicAsString = "False"
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.FontData.SizeInPoints = 8.25!
        Appearance16.FontData.StrikeoutAsString = "False"
        Appearance16.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor5.Appearance = Appearance16
        Me.UltraFormattedTextEditor5.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor5.Name = "UltraFormattedTextEditor5"
        Me.UltraFormattedTextEditor5.ReadOnly = True
        Me.UltraFormattedTextEditor5.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor5.TabIndex = 678
        Me.UltraFormattedTextEditor5.Value = resources.GetString("UltraFormattedTextEditor5.Value")
        '
        'Label45
        '
        Me.Label45.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Label45.Location = New System.Drawing.Point(37, 63)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(203, 18)
        Me.Label45.TabIndex = 12
        Me.Label45.Text = "Please Enter Region Name"
        '
        'TextBox7
        '
        Me.TextBox7.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox7.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.ForeColor = System.Drawing.Color.Black
        Me.TextBox7.Location = New System.Drawing.Point(38, 85)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Size = New System.Drawing.Size(422, 364)
        Me.TextBox7.TabIndex = 11
        '
        'TabPage7
        '
        Me.TabPage7.BackColor = System.Drawing.Color.White
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.UltraGroupBox6)
        Me.TabPage7.Controls.Add(Me.UltraFormattedTextEditor6)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.TextBox8)
        Me.TabPage7.Controls.Add(Me.Button39)
        Me.TabPage7.Controls.Add(Me.Button40)
        Me.TabPage7.Controls.Add(Me.Button41)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(887, 475)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "Followup Type"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.Label46.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label46.Location = New System.Drawing.Point(222, 452)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(235, 13)
        Me.Label46.TabIndex = 684
        Me.Label46.Text = "* Enter each followup type in a new line"
        '
        'UltraGroupBox6
        '
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox6.Appearance = Appearance17
        Me.UltraGroupBox6.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox6.Controls.Add(Me.PictureBox6)
        Me.UltraGroupBox6.Controls.Add(Me.Label47)
        Me.UltraGroupBox6.Controls.Add(Me.Label48)
        Me.UltraGroupBox6.Controls.Add(Me.Label49)
        Me.UltraGroupBox6.Controls.Add(Me.Button37)
        Me.UltraGroupBox6.Controls.Add(Me.Label50)
        Me.UltraGroupBox6.Controls.Add(Me.Button38)
        Me.UltraGroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox6.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox6.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox6.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox6.Name = "UltraGroupBox6"
        Me.UltraGroupBox6.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox6.TabIndex = 683
        '
        'PictureBox6
        '
        Me.PictureBox6.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox6.Image = My.Resources.Resources.Followup_2018
        Me.PictureBox6.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 675
        Me.PictureBox6.TabStop = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(757, 28)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(133, 18)
        Me.Label47.TabIndex = 671
        Me.Label47.Text = "Jane Doe"
        Me.Label47.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label48.Location = New System.Drawing.Point(231, 11)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(107, 32)
        Me.Label48.TabIndex = 670
        Me.Label48.Text = "Details"
        Me.Label48.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label49.Location = New System.Drawing.Point(811, 25)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(0, 18)
        Me.Label49.TabIndex = 663
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Transparent
        Me.Button37.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button37.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button37.FlatAppearance.BorderSize = 0
        Me.Button37.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button37.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Location = New System.Drawing.Point(950, 20)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(30, 26)
        Me.Button37.TabIndex = 657
        Me.Button37.UseVisualStyleBackColor = False
        Me.Button37.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.White
        Me.Label50.Location = New System.Drawing.Point(27, 11)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(205, 32)
        Me.Label50.TabIndex = 664
        Me.Label50.Text = "Followup Type"
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.Transparent
        Me.Button38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button38.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button38.FlatAppearance.BorderSize = 0
        Me.Button38.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Location = New System.Drawing.Point(776, 20)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(30, 26)
        Me.Button38.TabIndex = 658
        Me.Button38.UseVisualStyleBackColor = False
        Me.Button38.Visible = False
        '
        'UltraFormattedTextEditor6
        '
        Me.UltraFormattedTextEditor6.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance18.BorderColor = System.Drawing.Color.LightGray
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.FontData.ItalicAsString = "False"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.FontData.SizeInPoints = 8.25!
        Appearance18.FontData.StrikeoutAsString = "False"
        Appearance18.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor6.Appearance = Appearance18
        Me.UltraFormattedTextEditor6.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor6.Name = "UltraFormattedTextEditor6"
        Me.UltraFormattedTextEditor6.ReadOnly = True
        Me.UltraFormattedTextEditor6.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor6.TabIndex = 681
        Me.UltraFormattedTextEditor6.Value = resources.GetString("UltraFormattedTextEditor6.Value")
        '
        'Label51
        '
        Me.Label51.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.Label51.Location = New System.Drawing.Point(37, 63)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(210, 18)
        Me.Label51.TabIndex = 14
        Me.Label51.Text = "Please enter Followup Type"
        '
        'TextBox8
        '
        Me.TextBox8.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.TextBox8.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.Color.Black
        Me.TextBox8.Location = New System.Drawing.Point(38, 85)
        Me.TextBox8.Multiline = True
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox8.Size = New System.Drawing.Size(422, 364)
        Me.TextBox8.TabIndex = 13
        Me.TextBox8.Text = "Phone" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Mail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Personal Visit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Fax"
        '
        'TabPage8
        '
        Me.TabPage8.BackColor = System.Drawing.Color.White
        Me.TabPage8.Controls.Add(Me.PictureBox7)
        Me.TabPage8.Controls.Add(Me.PictureBox8)
        Me.TabPage8.Controls.Add(Me.PictureBox9)
        Me.TabPage8.Controls.Add(Me.UltraGroupBox7)
        Me.TabPage8.Controls.Add(Me.UltraFormattedTextEditor7)
        Me.TabPage8.Controls.Add(Me.TextBox9)
        Me.TabPage8.Controls.Add(Me.TextBox10)
        Me.TabPage8.Controls.Add(Me.TextBox11)
        Me.TabPage8.Controls.Add(Me.Label56)
        Me.TabPage8.Controls.Add(Me.Label57)
        Me.TabPage8.Controls.Add(Me.Label58)
        Me.TabPage8.Controls.Add(Me.Button44)
        Me.TabPage8.Controls.Add(Me.Button45)
        Me.TabPage8.Controls.Add(Me.Button46)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(887, 475)
        Me.TabPage8.TabIndex = 6
        Me.TabPage8.Text = "Status"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = My.Resources.Resources.wCanel2018
        Me.PictureBox7.Location = New System.Drawing.Point(42, 359)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 691
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = My.Resources.Resources.wLost2018
        Me.PictureBox8.Location = New System.Drawing.Point(42, 235)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 690
        Me.PictureBox8.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = My.Resources.Resources.wWon2018
        Me.PictureBox9.Location = New System.Drawing.Point(37, 117)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 689
        Me.PictureBox9.TabStop = False
        '
        'UltraGroupBox7
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.UltraGroupBox7.Appearance = Appearance19
        Me.UltraGroupBox7.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.UltraGroupBox7.Controls.Add(Me.PictureBox10)
        Me.UltraGroupBox7.Controls.Add(Me.Label52)
        Me.UltraGroupBox7.Controls.Add(Me.Label53)
        Me.UltraGroupBox7.Controls.Add(Me.Label54)
        Me.UltraGroupBox7.Controls.Add(Me.Button42)
        Me.UltraGroupBox7.Controls.Add(Me.Label55)
        Me.UltraGroupBox7.Controls.Add(Me.Button43)
        Me.UltraGroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.UltraGroupBox7.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UltraGroupBox7.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.UltraGroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.UltraGroupBox7.Name = "UltraGroupBox7"
        Me.UltraGroupBox7.Size = New System.Drawing.Size(881, 58)
        Me.UltraGroupBox7.TabIndex = 688
        '
        'PictureBox10
        '
        Me.PictureBox10.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox10.Image = My.Resources.Resources.Status_2018
        Me.PictureBox10.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 675
        Me.PictureBox10.TabStop = False
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(757, 28)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(133, 18)
        Me.Label52.TabIndex = 671
        Me.Label52.Text = "Jane Doe"
        Me.Label52.Visible = False
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.Label53.Location = New System.Drawing.Point(231, 11)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(107, 32)
        Me.Label53.TabIndex = 670
        Me.Label53.Text = "Details"
        Me.Label53.Visible = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label54.Location = New System.Drawing.Point(811, 25)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(0, 18)
        Me.Label54.TabIndex = 663
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.Transparent
        Me.Button42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button42.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button42.FlatAppearance.BorderSize = 0
        Me.Button42.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button42.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button42.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Location = New System.Drawing.Point(950, 20)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(30, 26)
        Me.Button42.TabIndex = 657
        Me.Button42.UseVisualStyleBackColor = False
        Me.Button42.Visible = False
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.White
        Me.Label55.Location = New System.Drawing.Point(27, 11)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(209, 32)
        Me.Label55.TabIndex = 664
        Me.Label55.Text = "Status Reason"
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.Transparent
        Me.Button43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button43.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button43.FlatAppearance.BorderSize = 0
        Me.Button43.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button43.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button43.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Location = New System.Drawing.Point(776, 20)
        Me.Button43.Name = "Button43"
    End Sub

End Class
