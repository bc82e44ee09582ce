Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        '
        'tpRegion
        '
        Me.tpRegion.Controls.Add(Me.btnPrevProduct)
        Me.tpRegion.Controls.Add(Me.btnSkipRegion)
        Me.tpRegion.Location = New System.Drawing.Point(4, 22)
        Me.tpRegion.Name = "tpRegion"
        Me.tpRegion.Padding = New System.Windows.Forms.Padding(3)
        Me.tpRegion.Size = New System.Drawing.Size(887, 475)
        Me.tpRegion.TabIndex = 4
        Me.tpRegion.Text = "Region"
        Me.tpRegion.UseVisualStyleBackColor = True
        '
        'lblRComment
        '
        Me.lblRComment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRComment.AutoSize = True
        Me.lblRComment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblRComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRComment.Location = New System.Drawing.Point(258, 453)
        Me.lblRComment.Name = "lblRComment"
        Me.lblRComment.Size = New System.Drawing.Size(195, 13)
        Me.lblRComment.TabIndex = 683
        Me.lblRComment.Text = "* Enter each region in a new line"
        '
        'ugbRegion
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbRegion.Appearance = Appearance3
        Me.ugbRegion.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbRegion.Controls.Add(Me.pbRegion)
        Me.ugbRegion.Controls.Add(Me.Label5)
        Me.ugbRegion.Controls.Add(Me.lblRegDet)
        Me.ugbRegion.Controls.Add(Me.Label9)
        Me.ugbRegion.Controls.Add(Me.Button5)
        Me.ugbRegion.Controls.Add(Me.lblReg)
        Me.ugbRegion.Controls.Add(Me.Button6)
        Me.ugbRegion.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbRegion.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbRegion.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbRegion.Location = New System.Drawing.Point(3, 3)
        Me.ugbRegion.Name = "ugbRegion"
        Me.ugbRegion.Size = New System.Drawing.Size(881, 58)
        Me.ugbRegion.TabIndex = 682
        '
        'pbRegion
        '
        Me.pbRegion.BackColor = System.Drawing.Color.Transparent
        Me.pbRegion.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbRegion.Image = My.Resources.Resources.Region_2018
        Me.pbRegion.Location = New System.Drawing.Point(823, 10)
        Me.pbRegion.Name = "pbRegion"
        Me.pbRegion.Size = New System.Drawing.Size(40, 40)
        Me.pbRegion.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRegion.TabIndex = 675
        Me.pbRegion.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(757, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(133, 18)
        Me.Label5.TabIndex = 671
        Me.Label5.Text = "Sam Carter"
        Me.Label5.Visible = False
        '
        'lblRegDet
        '
        Me.lblRegDet.AutoSize = True
        Me.lblRegDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblRegDet.Location = New System.Drawing.Point(126, 11)
        Me.lblRegDet.Name = "lblRegDet"
        Me.lblRegDet.Size = New System.Drawing.Size(107, 32)
        Me.lblRegDet.TabIndex = 670
        Me.lblRegDet.Text = "Details"
        Me.lblRegDet.Visible = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label9.Location = New System.Drawing.Point(811, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 18)
        Me.Label9.TabIndex = 663
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(950, 20)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 26)
        Me.Button5.TabIndex = 657
        Me.Button5.UseVisualStyleBackColor = False
        Me.Button5.Visible = False
        '
        'lblReg
        '
        Me.lblReg.AutoSize = True
        Me.lblReg.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReg.ForeColor = System.Drawing.Color.White
        Me.lblReg.Location = New System.Drawing.Point(27, 11)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(106, 32)
        Me.lblReg.TabIndex = 664
        Me.lblReg.Text = "Region"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(776, 20)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 26)
        Me.Button6.TabIndex = 658
        Me.Button6.UseVisualStyleBackColor = False
        Me.Button6.Visible = False
        '
        'ufteRegion
        '
        Me.ufteRegion.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.LightGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.FontData.StrikeoutAsString = "False"
        Appearance4.FontData.UnderlineAsString = "False"
        Me.ufteRegion.Appearance = Appearance4
        Me.ufteRegion.Location = New System.Drawing.Point(481, 85)
        Me.ufteRegion.Name = "ufteRegion"
        Me.ufteRegion.ReadOnly = True
        Me.ufteRegion.Size = New System.Drawing.Size(385, 364)
        Me.ufteRegion.TabIndex = 678
        Me.ufteRegion.Value = resources.GetString("ufteRegion.Value")
        '
        'lblRegion
        '
        Me.lblRegion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblRegion.AutoSize = True
        Me.lblRegion.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblRegion.Location = New System.Drawing.Point(37, 63)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.Size = New System.Drawing.Size(203, 18)
        Me.lblRegion.TabIndex = 12
        Me.lblRegion.Text = "Please Enter Region Name"
        '
        'txtRegion
        '
        Me.txtRegion.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtRegion.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegion.ForeColor = System.Drawing.Color.Black
        Me.txtRegion.Location = New System.Drawing.Point(38, 85)
        Me.txtRegion.Multiline = True
        Me.txtRegion.Name = "txtRegion"
        Me.txtRegion.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRegion.Size = New System.Drawing.Size(422, 364)
        Me.txtRegion.TabIndex = 11
        '
        'tpProduct
        '
        Me.tpProduct.BackColor = System.Drawing.Color.White
        Me.tpProduct.Controls.Add(Me.lblPComment)
        Me.tpProduct.Controls.Add(Me.ugbProduct)
        Me.tpProduct.Controls.Add(Me.ufteProduct)
        Me.tpProduct.Controls.Add(Me.lblProduct)
        Me.tpProduct.Controls.Add(Me.txtProduct)
        Me.tpProduct.Controls.Add(Me.btnNxtRegion)
        Me.tpProduct.Controls.Add(Me.btnPrevTeam)
        Me.tpProduct.Controls.Add(Me.btnSkipProduct)
        Me.tpProduct.Location = New System.Drawing.Point(4, 22)
        Me.tpProduct.Name = "tpProduct"
        Me.tpProduct.Padding = New System.Windows.Forms.Padding(3)
        Me.tpProduct.Size = New System.Drawing.Size(887, 475)
        Me.tpProduct.TabIndex = 3
        Me.tpProduct.Text = "Product"
        Me.tpProduct.UseVisualStyleBackColor = True
        '
        'lblPComment
        '
        Me.lblPComment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblPComment.AutoSize = True
        Me.lblPComment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblPComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPComment.Location = New System.Drawing.Point(251, 453)
        Me.lblPComment.Name = "lblPComment"
        Me.lblPComment.Size = New System.Drawing.Size(202, 13)
        Me.lblPComment.TabIndex = 682
        Me.lblPComment.Text = "* Enter each product in a new line"
        '
        'ugbProduct
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbProduct.Appearance = Appearance6
        Me.ugbProduct.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbProduct.Controls.Add(Me.pbProduct)
        Me.ugbProduct.Controls.Add(Me.Label4)
        Me.ugbProduct.Controls.Add(Me.lblDetPro)
        Me.ugbProduct.Controls.Add(Me.Label7)
        Me.ugbProduct.Controls.Add(Me.Button3)
        Me.ugbProduct.Controls.Add(Me.lblProductH)
        Me.ugbProduct.Controls.Add(Me.Button4)
        Me.ugbProduct.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbProduct.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbProduct.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbProduct.Location = New System.Drawing.Point(3, 3)
        Me.ugbProduct.Name = "ugbProduct"
        Me.ugbProduct.Size = New System.Drawing.Size(881, 58)
        Me.ugbProduct.TabIndex = 681
        '
        'pbProduct
        '
        Me.pbProduct.BackColor = System.Drawing.Color.Transparent
        Me.pbProduct.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProduct.Image = My.Resources.Resources.Product_2018
        Me.pbProduct.Location = New System.Drawing.Point(823, 10)
        Me.pbProduct.Name = "pbProduct"
        Me.pbProduct.Size = New System.Drawing.Size(40, 40)
        Me.pbProduct.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProduct.TabIndex = 675
        Me.pbProduct.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(757, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(133, 18)
        Me.Label4.TabIndex = 671
        Me.Label4.Text = "Sam Carter"
        Me.Label4.Visible = False
        '
        'lblDetPro
        '
        Me.lblDetPro.AutoSize = True
        Me.lblDetPro.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetPro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblDetPro.Location = New System.Drawing.Point(137, 11)
        Me.lblDetPro.Name = "lblDetPro"
        Me.lblDetPro.Size = New System.Drawing.Size(107, 32)
        Me.lblDetPro.TabIndex = 670
        Me.lblDetPro.Text = "Details"
        Me.lblDetPro.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label7.Location = New System.Drawing.Point(811, 25)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(0, 18)
        Me.Label7.TabIndex = 663
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(950, 20)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 26)
        Me.Button3.TabIndex = 657
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'lblProductH
        '
        Me.lblProductH.AutoSize = True
        Me.lblProductH.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductH.ForeColor = System.Drawing.Color.White
        Me.lblProductH.Location = New System.Drawing.Point(27, 11)
        Me.lblProductH.Name = "lblProductH"
        Me.lblProductH.Size = New System.Drawing.Size(118, 32)
        Me.lblProductH.TabIndex = 664
        Me.lblProductH.Text = "Product"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(776, 20)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(30, 26)
        Me.Button4.TabIndex = 658
        Me.Button4.UseVisualStyleBackColor = False
        Me.Button4.Visible = False
        '
        'ufteProduct
        '
        Me.ufteProduct.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance8.BorderColor = System.Drawing.Color.LightGray
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.FontData.ItalicAsString = "False"
        Appearance8.FontData.Name = "Tahoma"
        Appearance8.FontData.SizeInPoints = 8.25!
        Appearance8.FontData.StrikeoutAsString = "False"
        Appearance8.FontData.UnderlineAsString = "False"
        Me.ufteProduct.Appearance = Appearance8
        Me.ufteProduct.Location = New System.Drawing.Point(481, 85)
        Me.ufteProduct.Name = "ufteProduct"
        Me.ufteProduct.ReadOnly = True
        Me.ufteProduct.Size = New System.Drawing.Size(385, 364)
        Me.ufteProduct.TabIndex = 675
        Me.ufteProduct.Value = resources.GetString("ufteProduct.Value")
        '
        'lblProduct
        '
        Me.lblProduct.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblProduct.AutoSize = True
        Me.lblProduct.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblProduct.Location = New System.Drawing.Point(37, 63)
        Me.lblProduct.Name = "lblProduct"
        Me.lblProduct.Size = New System.Drawing.Size(210, 18)
        Me.lblProduct.TabIndex = 10
        Me.lblProduct.Text = "Please Enter Product Name"
        '
        'txtProduct
        '
        Me.txtProduct.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtProduct.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.ForeColor = System.Drawing.Color.Black
        Me.txtProduct.Location = New System.Drawing.Point(38, 85)
        Me.txtProduct.Multiline = True
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProduct.Size = New System.Drawing.Size(422, 364)
        Me.txtProduct.TabIndex = 9
        '
        'tpTeam
        '
        Me.tpTeam.BackColor = System.Drawing.Color.White
        Me.tpTeam.Controls.Add(Me.rbTeam)
        Me.tpTeam.Controls.Add(Me.rbNoteam)
        Me.tpTeam.Controls.Add(Me.ugbTeam)
        Me.tpTeam.Controls.Add(Me.ufteTeam)
        Me.tpTeam.Controls.Add(Me.lblOwner)
        Me.tpTeam.Controls.Add(Me.lblTeam)
        Me.tpTeam.Controls.Add(Me.cboTM)
        Me.tpTeam.Controls.Add(Me.txtTeam)
        Me.tpTeam.Controls.Add(Me.btnNxtProduct)
        Me.tpTeam.Controls.Add(Me.btnPrevEmp)
        Me.tpTeam.Controls.Add(Me.btnSkipTeam)
        Me.tpTeam.Location = New System.Drawing.Point(4, 22)
        Me.tpTeam.Name = "tpTeam"
        Me.tpTeam.Padding = New System.Windows.Forms.Padding(3)
        Me.tpTeam.Size = New System.Drawing.Size(887, 475)
        Me.tpTeam.TabIndex = 2
        Me.tpTeam.Text = "Team"
        Me.tpTeam.UseVisualStyleBackColor = True
        '
        'rbTeam
        '
        Me.rbTeam.AutoSize = True
        Me.rbTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTeam.Location = New System.Drawing.Point(99, 118)
        Me.rbTeam.Name = "rbTeam"
        Me.rbTeam.Size = New System.Drawing.Size(107, 20)
        Me.rbTeam.TabIndex = 682
        Me.rbTeam.Text = "Define Team"
        Me.rbTeam.UseVisualStyleBackColor = True
        '
        'rbNoteam
        '
        Me.rbNoteam.AutoSize = True
        Me.rbNoteam.Checked = True
        Me.rbNoteam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNoteam.Location = New System.Drawing.Point(99, 89)
        Me.rbNoteam.Name = "rbNoteam"
        Me.rbNoteam.Size = New System.Drawing.Size(83, 20)
        Me.rbNoteam.TabIndex = 681
        Me.rbNoteam.TabStop = True
        Me.rbNoteam.Text = "No Team"
        Me.rbNoteam.UseVisualStyleBackColor = True
        '
        'ugbTeam
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbTeam.Appearance = Appearance9
        Me.ugbTeam.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbTeam.Controls.Add(Me.pbTeam)
        Me.ugbTeam.Controls.Add(Me.Label1)
        Me.ugbTeam.Controls.Add(Me.lblDetailsT)
        Me.ugbTeam.Controls.Add(Me.Label6)
        Me.ugbTeam.Controls.Add(Me.Button1)
        Me.ugbTeam.Controls.Add(Me.lblTeamH)
        Me.ugbTeam.Controls.Add(Me.Button2)
        Me.ugbTeam.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbTeam.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbTeam.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbTeam.Location = New System.Drawing.Point(3, 3)
        Me.ugbTeam.Name = "ugbTeam"
        Me.ugbTeam.Size = New System.Drawing.Size(881, 58)
        Me.ugbTeam.TabIndex = 680
        '
        'pbTeam
        '
        Me.pbTeam.BackColor = System.Drawing.Color.Transparent
        Me.pbTeam.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbTeam.Image = My.Resources.Resources.Team_2018
        Me.pbTeam.Location = New System.Drawing.Point(823, 10)
        Me.pbTeam.Name = "pbTeam"
        Me.pbTeam.Size = New System.Drawing.Size(40, 40)
        Me.pbTeam.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbTeam.TabIndex = 675
        Me.pbTeam.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(757, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 18)
        Me.Label1.TabIndex = 671
        Me.Label1.Text = "Sam Carter"
        Me.Label1.Visible = False
        '
        'lblDetailsT
        '
        Me.lblDetailsT.AutoSize = True
        Me.lblDetailsT.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDetailsT.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblDetailsT.Location = New System.Drawing.Point(108, 11)
        Me.lblDetailsT.Name = "lblDetailsT"
        Me.lblDetailsT.Size = New System.Drawing.Size(107, 32)
        Me.lblDetailsT.TabIndex = 670
        Me.lblDetailsT.Text = "Details"
        Me.lblDetailsT.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label6.Location = New System.Drawing.Point(811, 25)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 18)
        Me.Label6.TabIndex = 663
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(950, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 26)
        Me.Button1.TabIndex = 657
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'lblTeamH
        '
        Me.lblTeamH.AutoSize = True
        Me.lblTeamH.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeamH.ForeColor = System.Drawing.Color.White
        Me.lblTeamH.Location = New System.Drawing.Point(27, 11)
        Me.lblTeamH.Name = "lblTeamH"
        Me.lblTeamH.Size = New System.Drawing.Size(87, 32)
        Me.lblTeamH.TabIndex = 664
        Me.lblTeamH.Text = "Team"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(776, 20)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 26)
        Me.Button2.TabIndex = 658
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'ufteTeam
        '
        Me.ufteTeam.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance10.BorderColor = System.Drawing.Color.LightGray
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.ItalicAsString = "False"
        Appearance10.FontData.Name = "Tahoma"
        Appearance10.FontData.SizeInPoints = 8.25!
        Appearance10.FontData.StrikeoutAsString = "False"
        Appearance10.FontData.UnderlineAsString = "False"
        Me.ufteTeam.Appearance = Appearance10
        Me.ufteTeam.Location = New System.Drawing.Point(481, 85)
        Me.ufteTeam.Name = "ufteTeam"
        Me.ufteTeam.ReadOnly = True
        Me.ufteTeam.Size = New System.Drawing.Size(385, 364)
        Me.ufteTeam.TabIndex = 679
        Me.ufteTeam.Value = resources.GetString("ufteTeam.Value")
        '
        'lblOwner
        '
        Me.lblOwner.AutoSize = True
        Me.lblOwner.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwner.Location = New System.Drawing.Point(96, 214)
        Me.lblOwner.Name = "lblOwner"
        Me.lblOwner.Size = New System.Drawing.Size(50, 16)
        Me.lblOwner.TabIndex = 677
        Me.lblOwner.Text = "Owner"
        '
        'lblTeam
        '
        Me.lblTeam.AutoSize = True
        Me.lblTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(95, 174)
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.Size = New System.Drawing.Size(43, 16)
        Me.lblTeam.TabIndex = 676
        Me.lblTeam.Text = "Team"
        '
        'cboTM
        '
        Me.cboTM.Enabled = False
        Me.cboTM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTM.FormattingEnabled = True
        Me.cboTM.Location = New System.Drawing.Point(194, 211)
        Me.cboTM.Name = "cboTM"
        Me.cboTM.Size = New System.Drawing.Size(210, 24)
        Me.cboTM.TabIndex = 675
        '
        'txtTeam
        '
        Me.txtTeam.BackColor = System.Drawing.Color.White
        Me.txtTeam.Enabled = False
        Me.txtTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTeam.ForeColor = System.Drawing.Color.Black
        Me.txtTeam.Location = New System.Drawing.Point(194, 171)
        Me.txtTeam.MaxLength = 50
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.Size = New System.Drawing.Size(210, 23)
        Me.txtTeam.TabIndex = 674
        '
        'tpEmployee
        '
        Me.tpEmployee.BackColor = System.Drawing.Color.White
        Me.tpEmployee.Controls.Add(Me.lblEcomment)
        Me.tpEmployee.Controls.Add(Me.ugbDetails)
        Me.tpEmployee.Controls.Add(Me.btnNextTeam)
        Me.tpEmployee.Controls.Add(Me.btnIntro)
        Me.tpEmployee.Controls.Add(Me.btnSkipEmp)
        Me.tpEmployee.Controls.Add(Me.ufteEmp)
        Me.tpEmployee.Controls.Add(Me.lblEmployee)
        Me.tpEmployee.Controls.Add(Me.txtEmployee)
        Me.tpEmployee.Location = New System.Drawing.Point(4, 22)
        Me.tpEmployee.Name = "tpEmployee"
        Me.tpEmployee.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEmployee.Size = New System.Drawing.Size(887, 475)
        Me.tpEmployee.TabIndex = 1
        Me.tpEmployee.Text = "Employee"
        Me.tpEmployee.UseVisualStyleBackColor = True
        '
        'lblEcomment
        '
        Me.lblEcomment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblEcomment.AutoSize = True
        Me.lblEcomment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblEcomment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEcomment.Location = New System.Drawing.Point(243, 453)
        Me.lblEcomment.Name = "lblEcomment"
        Me.lblEcomment.Size = New System.Drawing.Size(215, 13)
        Me.lblEcomment.TabIndex = 673
        Me.lblEcomment.Text = "* Enter each employee in a new line"
        '
        'ugbDetails
        '
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance11
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.pbEmp)
        Me.ugbDetails.Controls.Add(Me.lblDet)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.Label3)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblEmo)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(3, 3)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(881, 58)
        Me.ugbDetails.TabIndex = 672
        '
        'pbEmp
        '
        Me.pbEmp.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbEmp.BackColor = System.Drawing.Color.Transparent
        Me.pbEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbEmp.Image = My.Resources.Resources.Employee_2018
        Me.pbEmp.Location = New System.Drawing.Point(823, 10)
        Me.pbEmp.Name = "pbEmp"
        Me.pbEmp.Size = New System.Drawing.Size(40, 40)
        Me.pbEmp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEmp.TabIndex = 674
        Me.pbEmp.TabStop = False
        '
        'lblDet
        '
        Me.lblDet.AutoSize = True
        Me.lblDet.Font = New System.Drawing.Font("Verdana", 15.75!)
        Me.lblDet.ForeColor = System.Drawing.Color.White
        Me.lblDet.Location = New System.Drawing.Point(170, 16)
        Me.lblDet.Name = "lblDet"
        Me.lblDet.Size = New System.Drawing.Size(89, 25)
        Me.lblDet.TabIndex = 670
        Me.lblDet.Text = "(users)"
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(281, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(811, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(0, 18)
        Me.Label3.TabIndex = 663
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(950, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblEmo
        '
        Me.lblEmo.BackColor = System.Drawing.Color.Transparent
        Me.lblEmo.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmo.ForeColor = System.Drawing.Color.White
        Me.lblEmo.Location = New System.Drawing.Point(32, 12)
        Me.lblEmo.Name = "lblEmo"
        Me.lblEmo.Size = New System.Drawing.Size(146, 32)
        Me.lblEmo.TabIndex = 664
        Me.lblEmo.Text = "Employee"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(776, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(30, 26)
        Me.btnPrev.TabIndex = 658
        Me.btnPrev.UseVisualStyleBackColor = False
        Me.btnPrev.Visible = False
        '
        'ufteEmp
        '
        Me.ufteEmp.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.LightGray
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.25!
        Appearance12.FontData.StrikeoutAsString = "False"
        Appearance12.FontData.UnderlineAsString = "False"
        Me.ufteEmp.Appearance = Appearance12
        Me.ufteEmp.Location = New System.Drawing.Point(481, 85)
        Me.ufteEmp.Name = "ufteEmp"
        Me.ufteEmp.ReadOnly = True
        Me.ufteEmp.Size = New System.Drawing.Size(385, 364)
        Me.ufteEmp.TabIndex = 667
        Me.ufteEmp.Value = resources.GetString("ufteEmp.Value")
        '
        'lblEmployee
        '
        Me.lblEmployee.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblEmployee.Location = New System.Drawing.Point(37, 63)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(226, 18)
        Me.lblEmployee.TabIndex = 8
        Me.lblEmployee.Text = "Please enter Employee Name"
        '
        'txtEmployee
        '
        Me.txtEmployee.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtEmployee.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployee.ForeColor = System.Drawing.Color.Black
        Me.txtEmployee.Location = New System.Drawing.Point(38, 85)
        Me.txtEmployee.Multiline = True
        Me.txtEmployee.Name = "txtEmployee"
        Me.txtEmployee.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmployee.Size = New System.Drawing.Size(422, 364)
        Me.txtEmployee.TabIndex = 7
        '
        'tpLoginDetails
        '
        Me.tpLoginDetails.BackColor = System.Drawing.Color.White
        Me.tpLoginDetails.Controls.Add(Me.ufteLoginDetails)
        Me.tpLoginDetails.Controls.Add(Me.txtReEnterPassword)
        Me.tpLoginDetails.Controls.Add(Me.txtPassword)
        Me.tpLoginDetails.Controls.Add(Me.txtLoginName)
        Me.tpLoginDetails.Controls.Add(Me.lblReEnterPassword)
        Me.tpLoginDetails.Controls.Add(Me.lblLoginPassword)
        Me.tpLoginDetails.Controls.Add(Me.lblLoginName)
        Me.tpLoginDetails.Controls.Add(Me.ugbLoginDetails)
        Me.tpLoginDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpLoginDetails.Name = "tpLoginDetails"
        Me.tpLoginDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLoginDetails.Size = New System.Drawing.Size(887, 475)
        Me.tpLoginDetails.TabIndex = 8
        Me.tpLoginDetails.Text = "Login Details"
        Me.tpLoginDetails.UseVisualStyleBackColor = True
        '
        'ufteLoginDetails
        '
        Me.ufteLoginDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.Color.Gainsboro
        Appearance7.FontData.BoldAsString = "False"
        Appearance7.FontData.ItalicAsString = "False"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.FontData.StrikeoutAsString = "False"
        Appearance7.FontData.UnderlineAsString = "False"
        Me.ufteLoginDetails.Appearance = Appearance7
        Me.ufteLoginDetails.Location = New System.Drawing.Point(481, 92)
        Me.ufteLoginDetails.Name = "ufteLoginDetails"
        Me.ufteLoginDetails.ReadOnly = True
        Me.ufteLoginDetails.Size = New System.Drawing.Size(385, 364)
        Me.ufteLoginDetails.TabIndex = 697
        Me.ufteLoginDetails.Value = resources.GetString("ufteLoginDetails.Value")
        '
        'txtReEnterPassword
        '
        Me.txtReEnterPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtReEnterPassword.BackColor = System.Drawing.Color.White
        Me.txtReEnterPassword.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReEnterPassword.ForeColor = System.Drawing.Color.Black
        Me.txtReEnterPassword.Location = New System.Drawing.Point(211, 285)
        Me.txtReEnterPassword.MaxLength = 15
        Me.txtReEnterPassword.Name = "txtReEnterPassword"
        Me.txtReEnterPassword.Size = New System.Drawing.Size(213, 23)
        Me.txtReEnterPassword.TabIndex = 692
        Me.txtReEnterPassword.UseSystemPasswordChar = True
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(211, 248)
        Me.txtPassword.MaxLength = 15
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(213, 23)
        Me.txtPassword.TabIndex = 691
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtLoginName
        '
        Me.txtLoginName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtLoginName.BackColor = System.Drawing.Color.White
        Me.txtLoginName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoginName.ForeColor = System.Drawing.Color.Black
        Me.txtLoginName.Location = New System.Drawing.Point(211, 212)
        Me.txtLoginName.MaxLength = 25
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(213, 23)
        Me.txtLoginName.TabIndex = 690
        Me.txtLoginName.Text = "Admin"
        '
        'lblReEnterPassword
        '
        Me.lblReEnterPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblReEnterPassword.AutoSize = True
        Me.lblReEnterPassword.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReEnterPassword.Location = New System.Drawing.Point(52, 290)
        Me.lblReEnterPassword.Name = "lblReEnterPassword"
        Me.lblReEnterPassword.Size = New System.Drawing.Size(144, 18)
        Me.lblReEnterPassword.TabIndex = 696
        Me.lblReEnterPassword.Text = "Confirm Password"
        '
        'lblLoginPassword
        '
        Me.lblLoginPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLoginPassword.AutoSize = True
        Me.lblLoginPassword.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginPassword.Location = New System.Drawing.Point(52, 249)
        Me.lblLoginPassword.Name = "lblLoginPassword"
        Me.lblLoginPassword.Size = New System.Drawing.Size(80, 18)
        Me.lblLoginPassword.TabIndex = 695
        Me.lblLoginPassword.Text = "Password"
        '
        'lblLoginName
        '
        Me.lblLoginName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLoginName.AutoSize = True
        Me.lblLoginName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginName.Location = New System.Drawing.Point(52, 212)
        Me.lblLoginName.Name = "lblLoginName"
        Me.lblLoginName.Size = New System.Drawing.Size(96, 18)
        Me.lblLoginName.TabIndex = 694
        Me.lblLoginName.Text = "Login Name"
        '
        'ugbLoginDetails
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbLoginDetails.Appearance = Appearance5
        Me.ugbLoginDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbLoginDetails.Controls.Add(Me.pbLoginDetails)
        Me.ugbLoginDetails.Controls.Add(Me.Label18)
        Me.ugbLoginDetails.Controls.Add(Me.Label29)
        Me.ugbLoginDetails.Controls.Add(Me.Button18)
        Me.ugbLoginDetails.Controls.Add(Me.lblLoginDetails)
        Me.ugbLoginDetails.Controls.Add(Me.Button19)
        Me.ugbLoginDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbLoginDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbLoginDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbLoginDetails.Location = New System.Drawing.Point(3, 3)
        Me.ugbLoginDetails.Name = "ugbLoginDetails"
        Me.ugbLoginDetails.Size = New System.Drawing.Size(881, 58)
        Me.ugbLoginDetails.TabIndex = 693
        '
        'pbLoginDetails
        '
        Me.pbLoginDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbLoginDetails.BackColor = System.Drawing.Color.Transparent
        Me.pbLoginDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLoginDetails.Image = My.Resources.Resources.w2020_Admin
        Me.pbLoginDetails.Location = New System.Drawing.Point(823, 10)
        Me.pbLoginDetails.Name = "pbLoginDetails"
        Me.pbLoginDetails.Size = New System.Drawing.Size(40, 40)
        Me.pbLoginDetails.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLoginDetails.TabIndex = 674
        Me.pbLoginDetails.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(281, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 32)
        Me.Label18.TabIndex = 669
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.Location = New System.Drawing.Point(811, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 18)
        Me.Label29.TabIndex = 663
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(950, 20)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(30, 26)
        Me.Button18.TabIndex = 657
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button18.Visible = False
        '
        'lblLoginDetails
        '
        Me.lblLoginDetails.AutoSize = True
        Me.lblLoginDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginDetails.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginDetails.ForeColor = System.Drawing.Color.White
        Me.lblLoginDetails.Location = New System.Drawing.Point(32, 12)
        Me.lblLoginDetails.Name = "lblLoginDetails"
        Me.lblLoginDetails.Size = New System.Drawing.Size(272, 32)
        Me.lblLoginDetails.TabIndex = 664
        Me.lblLoginDetails.Text = "Admin login details"
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Location = New System.Drawing.Point(776, 20)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(30, 26)
        Me.Button19.TabIndex = 658
        Me.Button19.UseVisualStyleBackColor = False
        Me.Button19.Visible = False
        '
        'tpIntro
        '
        Me.tpIntro.BackColor = System.Drawing.Color.White
        Me.tpIntro.BackgroundImage = My.Resources.Resources.wizard_main_2024
        Me.tpIntro.Controls.Add(Me.lblIntro2)
        Me.tpIntro.Controls.Add(Me.lblIntro)
        Me.tpIntro.Controls.Add(Me.btnIntroClose)
        Me.tpIntro.Controls.Add(Me.btnNxtEmployee)
        Me.tpIntro.Location = New System.Drawing.Point(4, 22)
        Me.tpIntro.Name = "tpIntro"
        Me.tpIntro.Padding = New System.Windows.Forms.Padding(3)
    End Sub
End Class
