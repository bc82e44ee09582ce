Partial Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.Button43.Size = New System.Drawing.Size(30, 26)
        Me.Button43.TabIndex = 658
        Me.Button43.UseVisualStyleBackColor = False
        Me.Button43.Visible = False
        Me.UltraFormattedTextEditor7.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance28.BorderColor = System.Drawing.Color.LightGray
        Appearance28.FontData.BoldAsString = "False"
        Appearance28.FontData.ItalicAsString = "False"
        Appearance28.FontData.Name = "Tahoma"
        Appearance28.FontData.SizeInPoints = 8.25!
        Appearance28.FontData.StrikeoutAsString = "False"
        Appearance28.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor7.Appearance = Appearance28
        Me.UltraFormattedTextEditor7.Location = New System.Drawing.Point(481, 85)
        Me.UltraFormattedTextEditor7.Name = "UltraFormattedTextEditor7"
        Me.UltraFormattedTextEditor7.ReadOnly = True
        Me.UltraFormattedTextEditor7.Size = New System.Drawing.Size(385, 364)
        Me.UltraFormattedTextEditor7.TabIndex = 687
        Me.UltraFormattedTextEditor7.Value = resources.GetString("UltraFormattedTextEditor7.Value")
        Me.TextBox9.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.ForeColor = System.Drawing.Color.Black
        Me.TextBox9.Location = New System.Drawing.Point(115, 349)
        Me.TextBox9.Multiline = True
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox9.Size = New System.Drawing.Size(305, 100)
        Me.TextBox9.TabIndex = 685
        Me.TextBox9.Text = "Requirement on hold" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Dropped Requirement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wrong Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Interested"
        Me.TextBox10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.ForeColor = System.Drawing.Color.Black
        Me.TextBox10.Location = New System.Drawing.Point(115, 226)
        Me.TextBox10.Multiline = True
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox10.Size = New System.Drawing.Size(305, 100)
        Me.TextBox10.TabIndex = 683
        Me.TextBox10.Text = "No Product in segment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "High Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Service Center"
        Me.TextBox11.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox11.ForeColor = System.Drawing.Color.Black
        Me.TextBox11.Location = New System.Drawing.Point(115, 104)
        Me.TextBox11.Multiline = True
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox11.Size = New System.Drawing.Size(305, 100)
        Me.TextBox11.TabIndex = 680
        Me.TextBox11.Text = "Existing Customer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Good Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Special Offer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Discount"
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.Label56.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label56.Location = New System.Drawing.Point(32, 412)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(73, 23)
        Me.Label56.TabIndex = 684
        Me.Label56.Text = "Cancel"
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.Label57.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label57.Location = New System.Drawing.Point(42, 288)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(50, 23)
        Me.Label57.TabIndex = 682
        Me.Label57.Text = "Lost"
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.Label58.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.Label58.Location = New System.Drawing.Point(37, 170)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(52, 23)
        Me.Label58.TabIndex = 681
        Me.Label58.Text = "Won"
        Me.TabPage9.BackgroundImage = My.Resources.Resources.wizard_finish_2018_a
        Me.TabPage9.Controls.Add(Me.Label59)
        Me.TabPage9.Controls.Add(Me.Label60)
        Me.TabPage9.Controls.Add(Me.Button47)
        Me.TabPage9.Controls.Add(Me.Button48)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(887, 475)
        Me.TabPage9.TabIndex = 7
        Me.TabPage9.Text = "Finish"
        Me.TabPage9.UseVisualStyleBackColor = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.Label59.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label59.Location = New System.Drawing.Point(156, 349)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(590, 19)
        Me.Label59.TabIndex = 684
        Me.Label59.Text = "After you click on finish the selected data would get generated into the system"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label60.Location = New System.Drawing.Point(153, 314)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(593, 32)
        Me.Label60.TabIndex = 683
        Me.Label60.Text = "For free support during trial period you can mail us at  trial@vendor.example"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.epWizard.ContainerControl = Me
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(925, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.tcWizard)
        Me.Controls.Add(Me.pnlWizard)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlWizard.ResumeLayout(False)
        Me.tpFinish.ResumeLayout(False)
        Me.tpStatus.ResumeLayout(False)
        Me.tpStatus.PerformLayout()
        CType(Me.picStatusCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStatusLost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStatusWon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbStsDet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbStsDet.ResumeLayout(False)
        Me.ugbStsDet.PerformLayout()
        CType(Me.pbStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpFollowup.ResumeLayout(False)
        Me.tpFollowup.PerformLayout()
        CType(Me.ugbFollowup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbFollowup.ResumeLayout(False)
        Me.ugbFollowup.PerformLayout()
        CType(Me.pbFollowup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpRegion.ResumeLayout(False)
        Me.tpRegion.PerformLayout()
        CType(Me.ugbRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbRegion.ResumeLayout(False)
        Me.ugbRegion.PerformLayout()
        CType(Me.pbRegion, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProduct.ResumeLayout(False)
        Me.tpProduct.PerformLayout()
        CType(Me.ugbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbProduct.ResumeLayout(False)
        Me.ugbProduct.PerformLayout()
        CType(Me.pbProduct, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTeam.ResumeLayout(False)
        Me.tpTeam.PerformLayout()
        CType(Me.ugbTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbTeam.ResumeLayout(False)
        Me.ugbTeam.PerformLayout()
        CType(Me.pbTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEmployee.ResumeLayout(False)
        Me.tpEmployee.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLoginDetails.ResumeLayout(False)
        Me.tpLoginDetails.PerformLayout()
        CType(Me.ugbLoginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbLoginDetails.ResumeLayout(False)
        Me.ugbLoginDetails.PerformLayout()
        CType(Me.pbLoginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpIntro.ResumeLayout(False)
        Me.tpIntro.PerformLayout()
        Me.tcWizard.ResumeLayout(False)
        Me.tpBusinessType.ResumeLayout(False)
        Me.tpBusinessType.PerformLayout()
        CType(Me.pbBusiness, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbBusinessType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBusinessType.ResumeLayout(False)
        Me.ugbBusinessType.PerformLayout()
        Me.tpBrand.ResumeLayout(False)
        Me.tpBrand.PerformLayout()
        CType(Me.ugbBrand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBrand.ResumeLayout(False)
        Me.ugbBrand.PerformLayout()
        CType(Me.picBrand, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpReportTitle.ResumeLayout(False)
        Me.tpReportTitle.PerformLayout()
        CType(Me.ugbReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbReportTitle.ResumeLayout(False)
        Me.ugbReportTitle.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.UltraGroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox3.ResumeLayout(False)
        Me.UltraGroupBox3.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox4.ResumeLayout(False)
        Me.UltraGroupBox4.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox5.ResumeLayout(False)
        Me.UltraGroupBox5.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox6.ResumeLayout(False)
        Me.UltraGroupBox6.PerformLayout()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox7.ResumeLayout(False)
        Me.UltraGroupBox7.PerformLayout()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        CType(Me.epWizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
