<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSystemCheck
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.pnlSystemCheck = New System.Windows.Forms.Panel()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblCurrMonth = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.ugbTotal = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTotalCountValue = New System.Windows.Forms.Label()
        Me.lblTotalCount = New System.Windows.Forms.Label()
        Me.ugbRenewal = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblCustomer = New System.Windows.Forms.Label()
        Me.lblValueCustomers = New System.Windows.Forms.Label()
        Me.ugbFollowUps = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblFollowUps = New System.Windows.Forms.Label()
        Me.lblValueFollowUps = New System.Windows.Forms.Label()
        Me.ugbClosure = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblClosure = New System.Windows.Forms.Label()
        Me.lblValueClosures = New System.Windows.Forms.Label()
        Me.ugbQuotation = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblQuotation = New System.Windows.Forms.Label()
        Me.lblValueQuotation = New System.Windows.Forms.Label()
        Me.ugbLeads = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblLeads = New System.Windows.Forms.Label()
        Me.lblValueLeads = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblValueEmployee = New System.Windows.Forms.Label()
        Me.ucTotalCount = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lblEmployeeUsers = New System.Windows.Forms.Label()
        Me.ugbEmployee = New Infragistics.Win.Misc.UltraGroupBox()
        Me.pnlSystemCheck.SuspendLayout()
        CType(Me.ugbTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbTotal.SuspendLayout()
        CType(Me.ugbRenewal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbRenewal.SuspendLayout()
        CType(Me.ugbFollowUps, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbFollowUps.SuspendLayout()
        CType(Me.ugbClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbClosure.SuspendLayout()
        CType(Me.ugbQuotation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbQuotation.SuspendLayout()
        CType(Me.ugbLeads, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbLeads.SuspendLayout()
        CType(Me.ucTotalCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbEmployee.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSystemCheck
        '
        Me.pnlSystemCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.pnlSystemCheck.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSystemCheck.Controls.Add(Me.lblName)
        Me.pnlSystemCheck.Controls.Add(Me.lblCurrMonth)
        Me.pnlSystemCheck.Controls.Add(Me.lblTitle)
        Me.pnlSystemCheck.Controls.Add(Me.btnClose)
        Me.pnlSystemCheck.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSystemCheck.Location = New System.Drawing.Point(0, 0)
        Me.pnlSystemCheck.Name = "pnlSystemCheck"
        Me.pnlSystemCheck.Size = New System.Drawing.Size(1093, 52)
        Me.pnlSystemCheck.TabIndex = 1149
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Gray
        Me.lblName.Location = New System.Drawing.Point(19, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(57, 27)
        Me.lblName.TabIndex = 84
        Me.lblName.Text = "Trial"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurrMonth
        '
        Me.lblCurrMonth.AutoSize = True
        Me.lblCurrMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrMonth.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrMonth.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrMonth.Location = New System.Drawing.Point(416, 13)
        Me.lblCurrMonth.Name = "lblCurrMonth"
        Me.lblCurrMonth.Size = New System.Drawing.Size(146, 27)
        Me.lblCurrMonth.TabIndex = 83
        Me.lblCurrMonth.Text = "20 Feb 2019"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTitle
        '
        Me.lblTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Gray
        Me.lblTitle.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTitle.Location = New System.Drawing.Point(736, 14)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(297, 24)
        Me.lblTitle.TabIndex = 82
        Me.lblTitle.Text = "System Check ( 28 Feb 2024 )"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.Color.Transparent
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.btnClose.Location = New System.Drawing.Point(1049, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(30, 30)
        Me.btnClose.TabIndex = 81
        Me.btnClose.Text = "r"
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'ugbTotal
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Me.ugbTotal.Appearance = Appearance1
        Me.ugbTotal.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance13.BorderColor = System.Drawing.Color.White
        Me.ugbTotal.ContentAreaAppearance = Appearance13
        Me.ugbTotal.Controls.Add(Me.lblTotalCountValue)
        Me.ugbTotal.Controls.Add(Me.lblTotalCount)
        Appearance14.FontData.Name = "Arial"
        Appearance14.FontData.SizeInPoints = 12.0!
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.ugbTotal.HeaderAppearance = Appearance14
        Me.ugbTotal.Location = New System.Drawing.Point(25, 81)
        Me.ugbTotal.Name = "ugbTotal"
        Me.ugbTotal.Size = New System.Drawing.Size(618, 90)
        Me.ugbTotal.TabIndex = 1160
        '
        'lblTotalCountValue
        '
        Me.lblTotalCountValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalCountValue.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCountValue.Font = New System.Drawing.Font("Bookman Old Style", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCountValue.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.lblTotalCountValue.Location = New System.Drawing.Point(341, 17)
        Me.lblTotalCountValue.Name = "lblTotalCountValue"
        Me.lblTotalCountValue.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblTotalCountValue.Size = New System.Drawing.Size(207, 53)
        Me.lblTotalCountValue.TabIndex = 1152
        Me.lblTotalCountValue.Text = "9999"
        Me.lblTotalCountValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblTotalCountValue, "Total Count")
        '
        'lblTotalCount
        '
        Me.lblTotalCount.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTotalCount.AutoSize = True
        Me.lblTotalCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalCount.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCount.ForeColor = System.Drawing.Color.Gray
        Me.lblTotalCount.Location = New System.Drawing.Point(59, 29)
        Me.lblTotalCount.Name = "lblTotalCount"
        Me.lblTotalCount.Size = New System.Drawing.Size(80, 36)
        Me.lblTotalCount.TabIndex = 1154
        Me.lblTotalCount.Text = "Total"
        '
        'ugbRenewal
        '
        Appearance15.BackColor = System.Drawing.Color.Gainsboro
        Me.ugbRenewal.Appearance = Appearance15
        Me.ugbRenewal.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance3.BorderColor = System.Drawing.Color.White
        Me.ugbRenewal.ContentAreaAppearance = Appearance3
        Me.ugbRenewal.Controls.Add(Me.lblCustomer)
        Me.ugbRenewal.Controls.Add(Me.lblValueCustomers)
        Appearance16.FontData.Name = "Arial"
        Appearance16.FontData.SizeInPoints = 12.0!
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.ugbRenewal.HeaderAppearance = Appearance16
        Me.ugbRenewal.Location = New System.Drawing.Point(25, 533)
        Me.ugbRenewal.Name = "ugbRenewal"
        Me.ugbRenewal.Size = New System.Drawing.Size(618, 78)
        Me.ugbRenewal.TabIndex = 1161
        '
        'lblCustomer
        '
        Me.lblCustomer.AutoSize = True
        Me.lblCustomer.BackColor = System.Drawing.Color.Transparent
        Me.lblCustomer.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCustomer.ForeColor = System.Drawing.Color.DimGray
        Me.lblCustomer.Location = New System.Drawing.Point(64, 30)
        Me.lblCustomer.Name = "lblCustomer"
        Me.lblCustomer.Size = New System.Drawing.Size(84, 19)
        Me.lblCustomer.TabIndex = 1150
        Me.lblCustomer.Text = "Customers"
        '
        'lblValueCustomers
        '
        Me.lblValueCustomers.BackColor = System.Drawing.Color.Transparent
        Me.lblValueCustomers.Font = New System.Drawing.Font("Bookman Old Style", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueCustomers.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueCustomers.Location = New System.Drawing.Point(341, 17)
        Me.lblValueCustomers.Name = "lblValueCustomers"
        Me.lblValueCustomers.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueCustomers.Size = New System.Drawing.Size(207, 45)
        Me.lblValueCustomers.TabIndex = 1151
        Me.lblValueCustomers.Text = "9999"
        Me.lblValueCustomers.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueCustomers, "Total Customers")
        '
        'ugbFollowUps
        '
        Appearance17.BackColor = System.Drawing.Color.Gainsboro
        Me.ugbFollowUps.Appearance = Appearance17
        Me.ugbFollowUps.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance2.BorderColor = System.Drawing.Color.White
        Me.ugbFollowUps.ContentAreaAppearance = Appearance2
        Me.ugbFollowUps.Controls.Add(Me.lblFollowUps)
        Me.ugbFollowUps.Controls.Add(Me.lblValueFollowUps)
        Appearance4.FontData.Name = "Arial"
        Appearance4.FontData.SizeInPoints = 12.0!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.ugbFollowUps.HeaderAppearance = Appearance4
        Me.ugbFollowUps.Location = New System.Drawing.Point(24, 272)
        Me.ugbFollowUps.Name = "ugbFollowUps"
        Me.ugbFollowUps.Size = New System.Drawing.Size(618, 78)
        Me.ugbFollowUps.TabIndex = 1163
        '
        'lblFollowUps
        '
        Me.lblFollowUps.AutoSize = True
        Me.lblFollowUps.BackColor = System.Drawing.Color.Transparent
        Me.lblFollowUps.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFollowUps.ForeColor = System.Drawing.Color.DimGray
        Me.lblFollowUps.Location = New System.Drawing.Point(64, 30)
        Me.lblFollowUps.Name = "lblFollowUps"
        Me.lblFollowUps.Size = New System.Drawing.Size(88, 19)
        Me.lblFollowUps.TabIndex = 1148
        Me.lblFollowUps.Text = "Follow-Ups"
        '
        'lblValueFollowUps
        '
        Me.lblValueFollowUps.BackColor = System.Drawing.Color.Transparent
        Me.lblValueFollowUps.Font = New System.Drawing.Font("Bookman Old Style", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueFollowUps.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueFollowUps.Location = New System.Drawing.Point(341, 17)
        Me.lblValueFollowUps.Name = "lblValueFollowUps"
        Me.lblValueFollowUps.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueFollowUps.Size = New System.Drawing.Size(207, 45)
        Me.lblValueFollowUps.TabIndex = 1149
        Me.lblValueFollowUps.Text = "9999"
        Me.lblValueFollowUps.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueFollowUps, "Total Follow-Ups")
        '
        'ugbClosure
        '
        Appearance5.BackColor = System.Drawing.Color.Gainsboro
        Me.ugbClosure.Appearance = Appearance5
        Me.ugbClosure.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance6.BorderColor = System.Drawing.Color.White
        Me.ugbClosure.ContentAreaAppearance = Appearance6
        Me.ugbClosure.Controls.Add(Me.lblClosure)
        Me.ugbClosure.Controls.Add(Me.lblValueClosures)
        Appearance7.FontData.Name = "Arial"
        Appearance7.FontData.SizeInPoints = 12.0!
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.ugbClosure.HeaderAppearance = Appearance7
        Me.ugbClosure.Location = New System.Drawing.Point(24, 359)
        Me.ugbClosure.Name = "ugbClosure"
        Me.ugbClosure.Size = New System.Drawing.Size(618, 78)
        Me.ugbClosure.TabIndex = 1158
        '
        'lblClosure
        '
        Me.lblClosure.AutoSize = True
        Me.lblClosure.BackColor = System.Drawing.Color.Transparent
        Me.lblClosure.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosure.ForeColor = System.Drawing.Color.DimGray
        Me.lblClosure.Location = New System.Drawing.Point(64, 30)
        Me.lblClosure.Name = "lblClosure"
        Me.lblClosure.Size = New System.Drawing.Size(69, 19)
        Me.lblClosure.TabIndex = 1148
        Me.lblClosure.Text = "Closures"
        '
        'lblValueClosures
        '
        Me.lblValueClosures.BackColor = System.Drawing.Color.Transparent
        Me.lblValueClosures.Font = New System.Drawing.Font("Bookman Old Style", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueClosures.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueClosures.Location = New System.Drawing.Point(341, 17)
        Me.lblValueClosures.Name = "lblValueClosures"
        Me.lblValueClosures.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueClosures.Size = New System.Drawing.Size(207, 45)
        Me.lblValueClosures.TabIndex = 1149
        Me.lblValueClosures.Text = "9999"
        Me.lblValueClosures.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueClosures, "Total Closures")
        '
        'ugbQuotation
        '
        Appearance8.BackColor = System.Drawing.Color.Gainsboro
        Me.ugbQuotation.Appearance = Appearance8
        Me.ugbQuotation.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance9.BorderColor = System.Drawing.Color.White
        Me.ugbQuotation.ContentAreaAppearance = Appearance9
        Me.ugbQuotation.Controls.Add(Me.lblQuotation)
        Me.ugbQuotation.Controls.Add(Me.lblValueQuotation)
        Appearance10.FontData.Name = "Arial"
        Appearance10.FontData.SizeInPoints = 12.0!
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.ugbQuotation.HeaderAppearance = Appearance10
        Me.ugbQuotation.Location = New System.Drawing.Point(24, 446)
        Me.ugbQuotation.Name = "ugbQuotation"
        Me.ugbQuotation.Size = New System.Drawing.Size(618, 78)
        Me.ugbQuotation.TabIndex = 1159
        '
        'lblQuotation
        '
        Me.lblQuotation.AutoSize = True
        Me.lblQuotation.BackColor = System.Drawing.Color.Transparent
        Me.lblQuotation.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuotation.ForeColor = System.Drawing.Color.DimGray
        Me.lblQuotation.Location = New System.Drawing.Point(64, 30)
        Me.lblQuotation.Name = "lblQuotation"
        Me.lblQuotation.Size = New System.Drawing.Size(86, 19)
        Me.lblQuotation.TabIndex = 1148
        Me.lblQuotation.Text = "Quotations"
        '
        'lblValueQuotation
        '
        Me.lblValueQuotation.BackColor = System.Drawing.Color.Transparent
        Me.lblValueQuotation.Font = New System.Drawing.Font("Bookman Old Style", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueQuotation.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueQuotation.Location = New System.Drawing.Point(341, 17)
        Me.lblValueQuotation.Name = "lblValueQuotation"
        Me.lblValueQuotation.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueQuotation.Size = New System.Drawing.Size(207, 45)
        Me.lblValueQuotation.TabIndex = 1149
        Me.lblValueQuotation.Text = "9999"
        Me.lblValueQuotation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueQuotation, "Total Quotation")
        '
        'ugbLeads
        '
        Appearance11.BackColor = System.Drawing.Color.Gainsboro
        Me.ugbLeads.Appearance = Appearance11
        Me.ugbLeads.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSolid
        Appearance18.BorderColor = System.Drawing.Color.White
        Me.ugbLeads.ContentAreaAppearance = Appearance18
        Me.ugbLeads.Controls.Add(Me.lblLeads)
        Me.ugbLeads.Controls.Add(Me.lblValueLeads)
        Appearance19.FontData.Name = "Arial"
        Appearance19.FontData.SizeInPoints = 12.0!
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.ugbLeads.HeaderAppearance = Appearance19
        Me.ugbLeads.Location = New System.Drawing.Point(24, 185)
        Me.ugbLeads.Name = "ugbLeads"
        Me.ugbLeads.Size = New System.Drawing.Size(618, 78)
        Me.ugbLeads.TabIndex = 1157
        '
        'lblLeads
        '
        Me.lblLeads.AutoSize = True
        Me.lblLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblLeads.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeads.ForeColor = System.Drawing.Color.DimGray
        Me.lblLeads.Location = New System.Drawing.Point(64, 30)
        Me.lblLeads.Name = "lblLeads"
        Me.lblLeads.Size = New System.Drawing.Size(49, 19)
        Me.lblLeads.TabIndex = 1147
        Me.lblLeads.Text = "Leads"
        '
        'lblValueLeads
        '
        Me.lblValueLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblValueLeads.Font = New System.Drawing.Font("Bookman Old Style", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueLeads.ForeColor = System.Drawing.Color.DimGray
        Me.lblValueLeads.Location = New System.Drawing.Point(341, 17)
        Me.lblValueLeads.Name = "lblValueLeads"
        Me.lblValueLeads.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueLeads.Size = New System.Drawing.Size(207, 45)
        Me.lblValueLeads.TabIndex = 1147
        Me.lblValueLeads.Text = "9999"
        Me.lblValueLeads.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueLeads, "Total Leads")
        '
        'lblValueEmployee
        '
        Me.lblValueEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblValueEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblValueEmployee.Font = New System.Drawing.Font("Bookman Old Style", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValueEmployee.ForeColor = System.Drawing.Color.Gray
        Me.lblValueEmployee.Location = New System.Drawing.Point(184, 20)
        Me.lblValueEmployee.Name = "lblValueEmployee"
        Me.lblValueEmployee.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.lblValueEmployee.Size = New System.Drawing.Size(207, 45)
        Me.lblValueEmployee.TabIndex = 1152
        Me.lblValueEmployee.Text = "9999"
        Me.lblValueEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolTip1.SetToolTip(Me.lblValueEmployee, "Total Employee Count")
        '
        'ucTotalCount
        '
        Me.ucTotalCount.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
        Me.ucTotalCount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucTotalCount.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucTotalCount.Axis.PE = PaintElement1
        Me.ucTotalCount.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTotalCount.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.X.LineThickness = 1
        Me.ucTotalCount.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.X.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.X.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.X.TickmarkInterval = 0.5R
        Me.ucTotalCount.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.X.Visible = False
        Me.ucTotalCount.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.X2.Labels.ItemFormatString = ""
        Me.ucTotalCount.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.X2.LineThickness = 1
        Me.ucTotalCount.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.X2.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.X2.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.X2.TickmarkInterval = 0.5R
        Me.ucTotalCount.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.X2.Visible = False
        Me.ucTotalCount.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucTotalCount.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Y.LineThickness = 1
        Me.ucTotalCount.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Y.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Y.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.Y.TickmarkInterval = 0.5R
        Me.ucTotalCount.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.Y.Visible = False
        Me.ucTotalCount.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucTotalCount.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Y2.LineThickness = 1
        Me.ucTotalCount.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Y2.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Y2.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.Y2.TickmarkInterval = 0.5R
        Me.ucTotalCount.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.Y2.Visible = False
        Me.ucTotalCount.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucTotalCount.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Z.LineThickness = 1
        Me.ucTotalCount.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Z.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Z.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.Z.Visible = False
        Me.ucTotalCount.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucTotalCount.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucTotalCount.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucTotalCount.Axis.Z2.LineThickness = 1
        Me.ucTotalCount.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucTotalCount.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Z2.MajorGridLines.Visible = True
        Me.ucTotalCount.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTotalCount.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTotalCount.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Solid
        Me.ucTotalCount.Axis.Z2.MinorGridLines.Visible = False
        Me.ucTotalCount.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTotalCount.Axis.Z2.Visible = False
        Me.ucTotalCount.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucTotalCount.Border.Color = System.Drawing.Color.Transparent
        Me.ucTotalCount.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucTotalCount.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucTotalCount.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucTotalCount.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        Me.ucTotalCount.Effects.Effects.Add(GradientEffect1)
        Me.ucTotalCount.EmptyChartText = "Data Not Available. "
        Me.ucTotalCount.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucTotalCount.Legend.BorderColor = System.Drawing.Color.White
        Me.ucTotalCount.Legend.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ucTotalCount.Legend.Visible = True
        Me.ucTotalCount.Location = New System.Drawing.Point(658, 185)
        Me.ucTotalCount.Name = "ucTotalCount"
        Me.ucTotalCount.Size = New System.Drawing.Size(422, 426)
        Me.ucTotalCount.TabIndex = 1164
        Me.ucTotalCount.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucTotalCount.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucTotalCount.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ucTotalCount.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'lblEmployeeUsers
        '
        Me.lblEmployeeUsers.AutoSize = True
        Me.lblEmployeeUsers.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeeUsers.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeUsers.ForeColor = System.Drawing.Color.Gray
        Me.lblEmployeeUsers.Location = New System.Drawing.Point(59, 29)
        Me.lblEmployeeUsers.Name = "lblEmployeeUsers"
        Me.lblEmployeeUsers.Size = New System.Drawing.Size(98, 36)
        Me.lblEmployeeUsers.TabIndex = 1154
        Me.lblEmployeeUsers.Text = "Users"
        '
        'ugbEmployee
        '
        Me.ugbEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance12.BackColor = System.Drawing.Color.White
        Me.ugbEmployee.Appearance = Appearance12
        Me.ugbEmployee.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Appearance20.BorderColor = System.Drawing.Color.White
        Me.ugbEmployee.ContentAreaAppearance = Appearance20
        Me.ugbEmployee.Controls.Add(Me.lblValueEmployee)
        Me.ugbEmployee.Controls.Add(Me.lblEmployeeUsers)
        Appearance21.FontData.Name = "Arial"
        Appearance21.FontData.SizeInPoints = 12.0!
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.ugbEmployee.HeaderAppearance = Appearance21
        Me.ugbEmployee.Location = New System.Drawing.Point(658, 81)
        Me.ugbEmployee.Name = "ugbEmployee"
        Me.ugbEmployee.Size = New System.Drawing.Size(422, 90)
        Me.ugbEmployee.TabIndex = 1165
        '
        'frmSystemCheck
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1093, 661)
        Me.Controls.Add(Me.ugbEmployee)
        Me.Controls.Add(Me.ucTotalCount)
        Me.Controls.Add(Me.ugbTotal)
        Me.Controls.Add(Me.ugbRenewal)
        Me.Controls.Add(Me.ugbFollowUps)
        Me.Controls.Add(Me.ugbClosure)
        Me.Controls.Add(Me.ugbQuotation)
        Me.Controls.Add(Me.ugbLeads)
        Me.Controls.Add(Me.pnlSystemCheck)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmSystemCheck"
        Me.ShowIcon = False
        Me.Text = "System Check"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.pnlSystemCheck.ResumeLayout(False)
        Me.pnlSystemCheck.PerformLayout()
        CType(Me.ugbTotal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbTotal.ResumeLayout(False)
        Me.ugbTotal.PerformLayout()
        CType(Me.ugbRenewal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbRenewal.ResumeLayout(False)
        Me.ugbRenewal.PerformLayout()
        CType(Me.ugbFollowUps, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbFollowUps.ResumeLayout(False)
        Me.ugbFollowUps.PerformLayout()
        CType(Me.ugbClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbClosure.ResumeLayout(False)
        Me.ugbClosure.PerformLayout()
        CType(Me.ugbQuotation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbQuotation.ResumeLayout(False)
        Me.ugbQuotation.PerformLayout()
        CType(Me.ugbLeads, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbLeads.ResumeLayout(False)
        Me.ugbLeads.PerformLayout()
        CType(Me.ucTotalCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbEmployee.ResumeLayout(False)
        Me.ugbEmployee.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSystemCheck As System.Windows.Forms.Panel
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents ugbTotal As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTotalCountValue As System.Windows.Forms.Label
    Friend WithEvents lblTotalCount As System.Windows.Forms.Label
    Friend WithEvents ugbRenewal As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCustomer As System.Windows.Forms.Label
    Friend WithEvents lblValueCustomers As System.Windows.Forms.Label
    Friend WithEvents ugbFollowUps As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblFollowUps As System.Windows.Forms.Label
    Friend WithEvents lblValueFollowUps As System.Windows.Forms.Label
    Friend WithEvents ugbClosure As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblClosure As System.Windows.Forms.Label
    Friend WithEvents lblValueClosures As System.Windows.Forms.Label
    Friend WithEvents ugbQuotation As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblQuotation As System.Windows.Forms.Label
    Friend WithEvents lblValueQuotation As System.Windows.Forms.Label
    Friend WithEvents ugbLeads As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblLeads As System.Windows.Forms.Label
    Friend WithEvents lblValueLeads As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Private WithEvents ucTotalCount As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lblValueEmployee As System.Windows.Forms.Label
    Friend WithEvents lblEmployeeUsers As System.Windows.Forms.Label
    Friend WithEvents ugbEmployee As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblName As System.Windows.Forms.Label
End Class
