Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by Windows Form Designer
    'It can be modified using Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart2()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        '
        'Button11
        '
        Me.Button11.Location = New System.Drawing.Point(-5, 520)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(102, 30)
        Me.Button11.TabIndex = 28
        Me.Button11.Text = "Skip"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button11, "Skip Wizard")
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button12.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(584, 520)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(97, 30)
        Me.Button12.TabIndex = 27
        Me.Button12.Text = "Next"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button12, "Next")
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button17.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(584, 520)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(97, 30)
        Me.Button17.TabIndex = 670
        Me.Button17.Text = "Next"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button17, "Next")
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button20.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button20.Location = New System.Drawing.Point(427, 520)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(151, 30)
        Me.Button20.TabIndex = 669
        Me.Button20.Text = "Previous"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button20, "Previous")
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Transparent
        Me.Button21.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button21.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button21.FlatAppearance.BorderSize = 0
        Me.Button21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button21.Location = New System.Drawing.Point(-5, 520)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(102, 30)
        Me.Button21.TabIndex = 668
        Me.Button21.Text = "Skip"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button21, "Skip Wizard")
        Me.Button21.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Transparent
        Me.Button24.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button24.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button24.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button24.Location = New System.Drawing.Point(584, 520)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(97, 30)
        Me.Button24.TabIndex = 673
        Me.Button24.Text = "Next"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button24, "Next")
        Me.Button24.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Transparent
        Me.Button25.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button25.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button25.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button25.FlatAppearance.BorderSize = 0
        Me.Button25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button25.Location = New System.Drawing.Point(427, 520)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(151, 30)
        Me.Button25.TabIndex = 672
        Me.Button25.Text = "Previous"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button25, "Previous")
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Transparent
        Me.Button26.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button26.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button26.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button26.FlatAppearance.BorderSize = 0
        Me.Button26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button26.Location = New System.Drawing.Point(-5, 520)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(102, 30)
        Me.Button26.TabIndex = 671
        Me.Button26.Text = "Skip"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button26, "Skip Wizard")
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button29
        '
        Me.Button29.BackColor = System.Drawing.Color.Transparent
        Me.Button29.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button29.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button29.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button29.FlatAppearance.BorderSize = 0
        Me.Button29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button29.Location = New System.Drawing.Point(584, 520)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(97, 30)
        Me.Button29.TabIndex = 673
        Me.Button29.Text = "Next"
        Me.Button29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button29, "Next")
        Me.Button29.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.Transparent
        Me.Button30.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button30.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button30.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button30.FlatAppearance.BorderSize = 0
        Me.Button30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button30.Location = New System.Drawing.Point(427, 520)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(151, 30)
        Me.Button30.TabIndex = 672
        Me.Button30.Text = "Previous"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button30, "Previous")
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.Transparent
        Me.Button31.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button31.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button31.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button31.FlatAppearance.BorderSize = 0
        Me.Button31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.Location = New System.Drawing.Point(-5, 520)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(102, 30)
        Me.Button31.TabIndex = 671
        Me.Button31.Text = "Skip"
        Me.Button31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button31, "Skip")
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Transparent
        Me.Button34.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button34.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button34.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button34.FlatAppearance.BorderSize = 0
        Me.Button34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button34.Location = New System.Drawing.Point(584, 520)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(97, 30)
        Me.Button34.TabIndex = 676
        Me.Button34.Text = "Next"
        Me.Button34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button34, "Next")
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.Transparent
        Me.Button35.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button35.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button35.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button35.FlatAppearance.BorderSize = 0
        Me.Button35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.Location = New System.Drawing.Point(427, 520)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(151, 30)
        Me.Button35.TabIndex = 675
        Me.Button35.Text = "Previous"
        Me.Button35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button35, "Previous")
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.Transparent
        Me.Button36.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button36.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button36.FlatAppearance.BorderSize = 0
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(-5, 520)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(102, 30)
        Me.Button36.TabIndex = 674
        Me.Button36.Text = "Skip"
        Me.Button36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button36, "Skip Wizard")
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.Transparent
        Me.Button39.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button39.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button39.FlatAppearance.BorderSize = 0
        Me.Button39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(584, 520)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(97, 30)
        Me.Button39.TabIndex = 679
        Me.Button39.Text = "Next"
        Me.Button39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button39, "Next")
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.Transparent
        Me.Button40.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button40.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button40.FlatAppearance.BorderSize = 0
        Me.Button40.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button40.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(427, 520)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(151, 30)
        Me.Button40.TabIndex = 678
        Me.Button40.Text = "Previous"
        Me.Button40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button40, "Previous")
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Transparent
        Me.Button41.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button41.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button41.FlatAppearance.BorderSize = 0
        Me.Button41.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button41.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(-5, 520)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(102, 30)
        Me.Button41.TabIndex = 677
        Me.Button41.Text = "Skip"
        Me.Button41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button41, "Skip Wizard")
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.Transparent
        Me.Button44.BackgroundImage = My.Resources.Resources.next_gray
        Me.Button44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button44.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button44.FlatAppearance.BorderSize = 0
        Me.Button44.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button44.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(584, 520)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(97, 30)
        Me.Button44.TabIndex = 679
        Me.Button44.Text = "Next"
        Me.Button44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.Button44, "Next")
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.Transparent
        Me.Button45.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button45.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button45.FlatAppearance.BorderSize = 0
        Me.Button45.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button45.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.Location = New System.Drawing.Point(427, 520)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(151, 30)
        Me.Button45.TabIndex = 678
        Me.Button45.Text = "Previous"
        Me.Button45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button45, "Previous")
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button46
        '
        Me.Button46.BackColor = System.Drawing.Color.Transparent
        Me.Button46.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button46.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button46.FlatAppearance.BorderSize = 0
        Me.Button46.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button46.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button46.Location = New System.Drawing.Point(-5, 520)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(102, 30)
        Me.Button46.TabIndex = 677
        Me.Button46.Text = "Skip"
        Me.Button46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button46, "Skip Wizard")
        Me.Button46.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.Transparent
        Me.Button47.BackgroundImage = My.Resources.Resources.previous_gray
        Me.Button47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button47.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button47.FlatAppearance.BorderSize = 0
        Me.Button47.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button47.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.Location = New System.Drawing.Point(427, 520)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(151, 30)
        Me.Button47.TabIndex = 682
        Me.Button47.Text = "Previous"
        Me.Button47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button47, "Previous")
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.Transparent
        Me.Button48.BackgroundImage = My.Resources.Resources.skip_gray
        Me.Button48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button48.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.Button48.FlatAppearance.BorderSize = 0
        Me.Button48.FlatAppearance.MouseDownBackColor = System.Drawing.Color.Transparent
        Me.Button48.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Transparent
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.Location = New System.Drawing.Point(-5, 520)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(102, 30)
        Me.Button48.TabIndex = 680
        Me.Button48.Text = "Skip"
        Me.Button48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.Button48, "Skip Wizard")
        Me.Button48.UseVisualStyleBackColor = False
        '
        'cboBusiness
        '
        Me.cboBusiness.BackColor = System.Drawing.Color.White
        Me.cboBusiness.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBusiness.ForeColor = System.Drawing.Color.Black
        Me.cboBusiness.FormattingEnabled = True
        Me.cboBusiness.Items.AddRange(New Object() {"Air-Conditioner", "Cable & Internet Services", "CCTV & Security System", "Electronics & Home Appliances", "Elevators", "IT & Networking", "Machinery & Equipment", "Medical Equipment", "Mobiles", "Office Automation", "Pest Control", "Rental & Refills", "Software", "Solar & Renewable Energy", "Water Purifiers", "Weighing Machines", "Others"})
        Me.cboBusiness.Location = New System.Drawing.Point(41, 145)
        Me.cboBusiness.Name = "cboBusiness"
        Me.cboBusiness.Size = New System.Drawing.Size(403, 26)
        Me.cboBusiness.TabIndex = 679
        Me.ttWizard.SetToolTip(Me.cboBusiness, "Select Business Type")
        '
        'pnlWizard
        '
        Me.pnlWizard.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pnlWizard.BackColor = System.Drawing.Color.White
        Me.pnlWizard.Controls.Add(Me.btnNextMain)
        Me.pnlWizard.Controls.Add(Me.btnPreviousMain)
        Me.pnlWizard.Controls.Add(Me.btnSkipMain)
        Me.pnlWizard.Controls.Add(Me.btnFinish)
        Me.pnlWizard.Location = New System.Drawing.Point(15, 559)
        Me.pnlWizard.Name = "pnlWizard"
        Me.pnlWizard.Size = New System.Drawing.Size(895, 116)
        Me.pnlWizard.TabIndex = 1
        '
        'tpFinish
        '
        Me.tpFinish.BackgroundImage = My.Resources.Resources.wizard_finish_2024
        Me.tpFinish.Controls.Add(Me.lblThankyou2)
        Me.tpFinish.Controls.Add(Me.lblThankYou)
        Me.tpFinish.Controls.Add(Me.btnPrevStatus)
        Me.tpFinish.Controls.Add(Me.btnSkip)
        Me.tpFinish.Location = New System.Drawing.Point(4, 22)
        Me.tpFinish.Name = "tpFinish"
        Me.tpFinish.Size = New System.Drawing.Size(887, 475)
        Me.tpFinish.TabIndex = 7
        Me.tpFinish.Text = "Finish"
        Me.tpFinish.UseVisualStyleBackColor = True
        '
        'lblThankyou2
        '
        Me.lblThankyou2.BackColor = System.Drawing.Color.Transparent
        Me.lblThankyou2.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblThankyou2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThankyou2.Location = New System.Drawing.Point(156, 349)
        Me.lblThankyou2.Name = "lblThankyou2"
        Me.lblThankyou2.Size = New System.Drawing.Size(590, 19)
        Me.lblThankyou2.TabIndex = 684
        Me.lblThankyou2.Text = "After you click on finish the selected data would get generated into the system"
        Me.lblThankyou2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblThankYou
        '
        Me.lblThankYou.BackColor = System.Drawing.Color.Transparent
        Me.lblThankYou.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThankYou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThankYou.Location = New System.Drawing.Point(153, 314)
        Me.lblThankYou.Name = "lblThankYou"
        Me.lblThankYou.Size = New System.Drawing.Size(593, 32)
        Me.lblThankYou.TabIndex = 683
        Me.lblThankYou.Text = "For free support during trial period you can mail us at  sales@vendor.example"
        Me.lblThankYou.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tpStatus
        '
        Me.tpStatus.BackColor = System.Drawing.Color.White
        Me.tpStatus.Controls.Add(Me.picStatusCancel)
        Me.tpStatus.Controls.Add(Me.picStatusLost)
        Me.tpStatus.Controls.Add(Me.picStatusWon)
        Me.tpStatus.Controls.Add(Me.ugbStsDet)
        Me.tpStatus.Controls.Add(Me.ufteStatus)
        Me.tpStatus.Controls.Add(Me.txtCancel)
        Me.tpStatus.Controls.Add(Me.txtLost)
        Me.tpStatus.Controls.Add(Me.txtBooked)
        Me.tpStatus.Controls.Add(Me.lblCancel)
        Me.tpStatus.Controls.Add(Me.lblLost)
        Me.tpStatus.Controls.Add(Me.lblBooked)
        Me.tpStatus.Controls.Add(Me.btnNxtFinish)
        Me.tpStatus.Controls.Add(Me.btnPrevFT)
        Me.tpStatus.Controls.Add(Me.btnSkipStatus)
        Me.tpStatus.Location = New System.Drawing.Point(4, 22)
        Me.tpStatus.Name = "tpStatus"
        Me.tpStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tpStatus.Size = New System.Drawing.Size(887, 475)
        Me.tpStatus.TabIndex = 6
        Me.tpStatus.Text = "Status"
        Me.tpStatus.UseVisualStyleBackColor = True
        '
        'picStatusCancel
        '
        Me.picStatusCancel.Image = My.Resources.Resources.wCanel2018
        Me.picStatusCancel.Location = New System.Drawing.Point(42, 359)
        Me.picStatusCancel.Name = "picStatusCancel"
        Me.picStatusCancel.Size = New System.Drawing.Size(50, 50)
        Me.picStatusCancel.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusCancel.TabIndex = 691
        Me.picStatusCancel.TabStop = False
        '
        'picStatusLost
        '
        Me.picStatusLost.Image = My.Resources.Resources.wLost2018
        Me.picStatusLost.Location = New System.Drawing.Point(42, 235)
        Me.picStatusLost.Name = "picStatusLost"
        Me.picStatusLost.Size = New System.Drawing.Size(50, 50)
        Me.picStatusLost.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusLost.TabIndex = 690
        Me.picStatusLost.TabStop = False
        '
        'picStatusWon
        '
        Me.picStatusWon.Image = My.Resources.Resources.wWon2018
        Me.picStatusWon.Location = New System.Drawing.Point(37, 117)
        Me.picStatusWon.Name = "picStatusWon"
        Me.picStatusWon.Size = New System.Drawing.Size(50, 50)
        Me.picStatusWon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatusWon.TabIndex = 689
        Me.picStatusWon.TabStop = False
        '
        'ugbStsDet
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbStsDet.Appearance = Appearance1
        Me.ugbStsDet.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbStsDet.Controls.Add(Me.pbStatus)
        Me.ugbStsDet.Controls.Add(Me.Label10)
        Me.ugbStsDet.Controls.Add(Me.lblStReason)
        Me.ugbStsDet.Controls.Add(Me.Label13)
        Me.ugbStsDet.Controls.Add(Me.Button9)
        Me.ugbStsDet.Controls.Add(Me.lblSt)
        Me.ugbStsDet.Controls.Add(Me.Button10)
        Me.ugbStsDet.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbStsDet.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbStsDet.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbStsDet.Location = New System.Drawing.Point(3, 3)
        Me.ugbStsDet.Name = "ugbStsDet"
        Me.ugbStsDet.Size = New System.Drawing.Size(881, 58)
        Me.ugbStsDet.TabIndex = 688
        '
        'pbStatus
        '
        Me.pbStatus.BackColor = System.Drawing.Color.Transparent
        Me.pbStatus.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbStatus.Image = My.Resources.Resources.Status_2018
        Me.pbStatus.Location = New System.Drawing.Point(823, 10)
        Me.pbStatus.Name = "pbStatus"
        Me.pbStatus.Size = New System.Drawing.Size(40, 40)
        Me.pbStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbStatus.TabIndex = 675
        Me.pbStatus.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(757, 28)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(133, 18)
        Me.Label10.TabIndex = 671
        Me.Label10.Text = "Sample User"
        Me.Label10.Visible = False
        '
        'lblStReason
        '
        Me.lblStReason.AutoSize = True
        Me.lblStReason.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStReason.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblStReason.Location = New System.Drawing.Point(231, 11)
        Me.lblStReason.Name = "lblStReason"
        Me.lblStReason.Size = New System.Drawing.Size(107, 32)
        Me.lblStReason.TabIndex = 670
        Me.lblStReason.Text = "Details"
        Me.lblStReason.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label13.Location = New System.Drawing.Point(811, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(0, 18)
        Me.Label13.TabIndex = 663
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(950, 20)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(30, 26)
        Me.Button9.TabIndex = 657
        Me.Button9.UseVisualStyleBackColor = False
        Me.Button9.Visible = False
        '
        'lblSt
        '
        Me.lblSt.AutoSize = True
        Me.lblSt.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSt.ForeColor = System.Drawing.Color.White
        Me.lblSt.Location = New System.Drawing.Point(27, 11)
        Me.lblSt.Name = "lblSt"
        Me.lblSt.Size = New System.Drawing.Size(209, 32)
        Me.lblSt.TabIndex = 664
        Me.lblSt.Text = "Status Reason"
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(776, 20)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 26)
        Me.Button10.TabIndex = 658
        Me.Button10.UseVisualStyleBackColor = False
        Me.Button10.Visible = False
        '
        'ufteStatus
        '
        Me.ufteStatus.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.Color.LightGray
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.FontData.ItalicAsString = "False"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.FontData.StrikeoutAsString = "False"
        Appearance4.FontData.UnderlineAsString = "False"
        Me.ufteStatus.Appearance = Appearance4
        Me.ufteStatus.Location = New System.Drawing.Point(481, 85)
        Me.ufteStatus.Name = "ufteStatus"
        Me.ufteStatus.ReadOnly = True
        Me.ufteStatus.Size = New System.Drawing.Size(385, 364)
        Me.ufteStatus.TabIndex = 687
        Me.ufteStatus.Value = resources.GetString("ufteStatus.Value")
        '
        'txtCancel
        '
        Me.txtCancel.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCancel.ForeColor = System.Drawing.Color.Black
        Me.txtCancel.Location = New System.Drawing.Point(115, 349)
        Me.txtCancel.Multiline = True
        Me.txtCancel.Name = "txtCancel"
        Me.txtCancel.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtCancel.Size = New System.Drawing.Size(305, 100)
        Me.txtCancel.TabIndex = 685
        Me.txtCancel.Text = "Dropped Requirement" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Interested" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Requirement on hold" &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Wrong Entry" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'txtLost
        '
        Me.txtLost.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLost.ForeColor = System.Drawing.Color.Black
        Me.txtLost.Location = New System.Drawing.Point(115, 226)
        Me.txtLost.Multiline = True
        Me.txtLost.Name = "txtLost"
        Me.txtLost.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLost.Size = New System.Drawing.Size(305, 100)
        Me.txtLost.TabIndex = 683
        Me.txtLost.Text = "High Price" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Product in segment" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "No Service Center"
        '
        'txtBooked
        '
        Me.txtBooked.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBooked.ForeColor = System.Drawing.Color.Black
        Me.txtBooked.Location = New System.Drawing.Point(115, 104)
        Me.txtBooked.Multiline = True
        Me.txtBooked.Name = "txtBooked"
        Me.txtBooked.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBooked.Size = New System.Drawing.Size(305, 100)
        Me.txtBooked.TabIndex = 680
        Me.txtBooked.Text = "Discount" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Existing Customer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Good Price" &
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Special Offer" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblCancel
        '
        Me.lblCancel.AutoSize = True
        Me.lblCancel.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.lblCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblCancel.Location = New System.Drawing.Point(32, 412)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(73, 23)
        Me.lblCancel.TabIndex = 684
        Me.lblCancel.Text = "Cancel"
        '
        'lblLost
        '
        Me.lblLost.AutoSize = True
        Me.lblLost.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.lblLost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblLost.Location = New System.Drawing.Point(42, 288)
        Me.lblLost.Name = "lblLost"
        Me.lblLost.Size = New System.Drawing.Size(50, 23)
        Me.lblLost.TabIndex = 682
        Me.lblLost.Text = "Lost"
        '
        'lblBooked
        '
        Me.lblBooked.AutoSize = True
        Me.lblBooked.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.lblBooked.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblBooked.Location = New System.Drawing.Point(37, 170)
        Me.lblBooked.Name = "lblBooked"
        Me.lblBooked.Size = New System.Drawing.Size(52, 23)
        Me.lblBooked.TabIndex = 681
        Me.lblBooked.Text = "Won"
        '
        'tpFollowup
        '
        Me.tpFollowup.BackColor = System.Drawing.Color.White
        Me.tpFollowup.Controls.Add(Me.lblFUComment)
        Me.tpFollowup.Controls.Add(Me.ugbFollowup)
        Me.tpFollowup.Controls.Add(Me.ufteFT)
        Me.tpFollowup.Controls.Add(Me.lblFollouwpType)
        Me.tpFollowup.Controls.Add(Me.txtFollowupType)
        Me.tpFollowup.Controls.Add(Me.btnNxtStatus)
        Me.tpFollowup.Controls.Add(Me.btnPrevRegion)
        Me.tpFollowup.Controls.Add(Me.btnSkipFT)
        Me.tpFollowup.Location = New System.Drawing.Point(4, 22)
        Me.tpFollowup.Name = "tpFollowup"
        Me.tpFollowup.Padding = New System.Windows.Forms.Padding(3)
        Me.tpFollowup.Size = New System.Drawing.Size(887, 475)
        Me.tpFollowup.TabIndex = 5
        Me.tpFollowup.Text = "Followup Type"
        Me.tpFollowup.UseVisualStyleBackColor = True
        '
        'lblFUComment
        '
        Me.lblFUComment.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFUComment.AutoSize = True
        Me.lblFUComment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblFUComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblFUComment.Location = New System.Drawing.Point(222, 452)
        Me.lblFUComment.Name = "lblFUComment"
        Me.lblFUComment.Size = New System.Drawing.Size(235, 13)
        Me.lblFUComment.TabIndex = 684
        Me.lblFUComment.Text = "* Enter each followup type in a new line"
        '
        'ugbFollowup
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbFollowup.Appearance = Appearance2
        Me.ugbFollowup.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbFollowup.Controls.Add(Me.pbFollowup)
        Me.ugbFollowup.Controls.Add(Me.Label8)
        Me.ugbFollowup.Controls.Add(Me.lblFTDet)
        Me.ugbFollowup.Controls.Add(Me.Label11)
        Me.ugbFollowup.Controls.Add(Me.Button7)
        Me.ugbFollowup.Controls.Add(Me.lblFollowupType)
        Me.ugbFollowup.Controls.Add(Me.Button8)
        Me.ugbFollowup.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbFollowup.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbFollowup.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbFollowup.Location = New System.Drawing.Point(3, 3)
        Me.ugbFollowup.Name = "ugbFollowup"
        Me.ugbFollowup.Size = New System.Drawing.Size(881, 58)
        Me.ugbFollowup.TabIndex = 683
        '
        'pbFollowup
        '
        Me.pbFollowup.BackColor = System.Drawing.Color.Transparent
        Me.pbFollowup.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbFollowup.Image = My.Resources.Resources.Followup_2018
        Me.pbFollowup.Location = New System.Drawing.Point(823, 10)
        Me.pbFollowup.Name = "pbFollowup"
        Me.pbFollowup.Size = New System.Drawing.Size(40, 40)
        Me.pbFollowup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbFollowup.TabIndex = 675
        Me.pbFollowup.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(757, 28)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(133, 18)
        Me.Label8.TabIndex = 671
        Me.Label8.Text = "Sample User"
        Me.Label8.Visible = False
        '
        'lblFTDet
        '
        Me.lblFTDet.AutoSize = True
        Me.lblFTDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFTDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(176, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.lblFTDet.Location = New System.Drawing.Point(231, 11)
        Me.lblFTDet.Name = "lblFTDet"
        Me.lblFTDet.Size = New System.Drawing.Size(107, 32)
        Me.lblFTDet.TabIndex = 670
        Me.lblFTDet.Text = "Details"
        Me.lblFTDet.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label11.Location = New System.Drawing.Point(811, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(0, 18)
        Me.Label11.TabIndex = 663
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(950, 20)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 26)
        Me.Button7.TabIndex = 657
        Me.Button7.UseVisualStyleBackColor = False
        Me.Button7.Visible = False
        '
        'lblFollowupType
        '
        Me.lblFollowupType.AutoSize = True
        Me.lblFollowupType.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFollowupType.ForeColor = System.Drawing.Color.White
        Me.lblFollowupType.Location = New System.Drawing.Point(27, 11)
        Me.lblFollowupType.Name = "lblFollowupType"
        Me.lblFollowupType.Size = New System.Drawing.Size(205, 32)
        Me.lblFollowupType.TabIndex = 664
        Me.lblFollowupType.Text = "Followup Type"
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(776, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 26)
        Me.Button8.TabIndex = 658
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'ufteFT
        '
        Me.ufteFT.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.LightGray
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.FontData.StrikeoutAsString = "False"
        Appearance3.FontData.UnderlineAsString = "False"
        Me.ufteFT.Appearance = Appearance3
        Me.ufteFT.Location = New System.Drawing.Point(481, 85)
        Me.ufteFT.Name = "ufteFT"
        Me.ufteFT.ReadOnly = True
        Me.ufteFT.Size = New System.Drawing.Size(385, 364)
        Me.ufteFT.TabIndex = 681
        Me.ufteFT.Value = resources.GetString("ufteFT.Value")
        '
        'lblFollouwpType
        '
        Me.lblFollouwpType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblFollouwpType.AutoSize = True
        Me.lblFollouwpType.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblFollouwpType.Location = New System.Drawing.Point(37, 63)
        Me.lblFollouwpType.Name = "lblFollouwpType"
        Me.lblFollouwpType.Size = New System.Drawing.Size(210, 18)
        Me.lblFollouwpType.TabIndex = 14
        Me.lblFollouwpType.Text = "Please enter Followup Type"
        '
        'txtFollowupType
        '
        Me.txtFollowupType.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtFollowupType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFollowupType.ForeColor = System.Drawing.Color.Black
        Me.txtFollowupType.Location = New System.Drawing.Point(38, 85)
        Me.txtFollowupType.Multiline = True
        Me.txtFollowupType.Name = "txtFollowupType"
        Me.txtFollowupType.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFollowupType.Size = New System.Drawing.Size(422, 364)
        Me.txtFollowupType.TabIndex = 13
        Me.txtFollowupType.Text = "Mail" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Personal Visit" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Phone" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
            "WhatsApp"
        '
        'tpRegion
        '
        Me.tpRegion.BackColor = System.Drawing.Color.White
        Me.tpRegion.Controls.Add(Me.lblRComment)
        Me.tpRegion.Controls.Add(Me.ugbRegion)
        Me.tpRegion.Controls.Add(Me.ufteRegion)
        Me.tpRegion.Controls.Add(Me.lblRegion)
        Me.tpRegion.Controls.Add(Me.txtRegion)
        Me.tpRegion.Controls.Add(Me.btnNxtFollwup)
    End Sub

End Class
