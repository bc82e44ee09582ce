Partial Class frmDash_Org
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance2 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect2 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance3 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect3 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance56 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance52 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance53 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook2 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement4 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement6 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance49 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ucPieChartLead = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblPchartLead = New System.Windows.Forms.Label
        Me.cmsEnquiry = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiProducts = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiRegion = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLeadType = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSource = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPriority = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiStage = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLeadZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ugbSub1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblNewAmount = New System.Windows.Forms.Label
        Me.lblNewLeads = New System.Windows.Forms.Label
        Me.lblNew = New System.Windows.Forms.Label
        Me.ugbSub2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblOpenAmount = New System.Windows.Forms.Label
        Me.lblOpen = New System.Windows.Forms.Label
        Me.lblOpenLeads = New System.Windows.Forms.Label
        Me.ugbSub5 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblUnassignLeads = New System.Windows.Forms.Label
        Me.lblUnassigned = New System.Windows.Forms.Label
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblPchartFupType = New System.Windows.Forms.Label
        Me.cmsFollowUp = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFollowUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFupZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ucPieChartFollowUp = New Infragistics.Win.UltraWinChart.UltraChart
        Me.ugbSub6 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblPendingLeads = New System.Windows.Forms.Label
        Me.lblPending = New System.Windows.Forms.Label
        Me.ugbSub7 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblContactLeads = New System.Windows.Forms.Label
        Me.lblContacted = New System.Windows.Forms.Label
        Me.ugbSub8 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblQuotAmount = New System.Windows.Forms.Label
        Me.lblQuotLeads = New System.Windows.Forms.Label
        Me.lblQuotation = New System.Windows.Forms.Label
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.ucPcClosure = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblPchartClosure = New System.Windows.Forms.Label
        Me.cmsClosure = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiClosure = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiWon = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLost = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCancel = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiClosureZoom = New System.Windows.Forms.ToolStripMenuItem
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblCancelLeads = New System.Windows.Forms.Label
        Me.lblCancel = New System.Windows.Forms.Label
        Me.lblCancelAmount = New System.Windows.Forms.Label
        Me.ugbSub4 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblLostAmount = New System.Windows.Forms.Label
        Me.lblLostLeads = New System.Windows.Forms.Label
        Me.lblLost = New System.Windows.Forms.Label
        Me.ugbSub3 = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblWonLeads = New System.Windows.Forms.Label
        Me.lblWon = New System.Windows.Forms.Label
        Me.lblWonAmount = New System.Windows.Forms.Label
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.grdTopPerformerTeam = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlTitleSub2 = New System.Windows.Forms.Panel
        Me.lblTopPerformerTeam = New System.Windows.Forms.Label
        Me.ugbTopPerformerEmployee = New Infragistics.Win.Misc.UltraGroupBox
        Me.pnlLine1 = New System.Windows.Forms.Panel
        Me.pnlTitleSub1 = New System.Windows.Forms.Panel
        Me.lblTopPerformerEmployee = New System.Windows.Forms.Label
        Me.grdTopPerformerEmployee = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chtRevenue = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblRevenueChart = New System.Windows.Forms.Label
        Me.cmsRevenue = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiMontlhy = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDaily = New System.Windows.Forms.ToolStripMenuItem
        Me.picMyDash = New System.Windows.Forms.PictureBox
        Me.btnDashExit = New System.Windows.Forms.Button
        Me.picRefresh = New System.Windows.Forms.PictureBox
        Me.lblCurrMonth = New System.Windows.Forms.Label
        Me.lbltitle = New System.Windows.Forms.Label
        Me.ttDash_Org = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcTeamDashboard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.ucPieChartLead, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsEnquiry.SuspendLayout()
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub1.SuspendLayout()
        CType(Me.ugbSub2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub2.SuspendLayout()
        CType(Me.ugbSub5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub5.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.cmsFollowUp.SuspendLayout()
        CType(Me.ucPieChartFollowUp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbSub6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub6.SuspendLayout()
        CType(Me.ugbSub7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub7.SuspendLayout()
        CType(Me.ugbSub8, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub8.SuspendLayout()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.ucPcClosure, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsClosure.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.ugbSub4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub4.SuspendLayout()
        CType(Me.ugbSub3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbSub3.SuspendLayout()
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.grdTopPerformerTeam, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTitleSub2.SuspendLayout()
        CType(Me.ugbTopPerformerEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbTopPerformerEmployee.SuspendLayout()
        Me.pnlTitleSub1.SuspendLayout()
        CType(Me.grdTopPerformerEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.chtRevenue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRevenue.SuspendLayout()
        CType(Me.picMyDash, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcTeamDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcTeamDashboard.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.ucPieChartLead)
        Me.UltraTabPageControl1.Controls.Add(Me.lblPchartLead)
        Me.UltraTabPageControl1.Controls.Add(Me.ugbSub1)
        Me.UltraTabPageControl1.Controls.Add(Me.ugbSub2)
        Me.UltraTabPageControl1.Controls.Add(Me.ugbSub5)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(1204, 670)
        '
        'ucPieChartLead
        '
        Me.ucPieChartLead.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucPieChartLead.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucPieChartLead.Axis.PE = PaintElement1
        Me.ucPieChartLead.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPieChartLead.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.X.LineThickness = 1
        Me.ucPieChartLead.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.X.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.X.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.X.TickmarkInterval = 0.5
        Me.ucPieChartLead.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.X.Visible = False
        Me.ucPieChartLead.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.X2.Labels.ItemFormatString = ""
        Me.ucPieChartLead.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.X2.LineThickness = 1
        Me.ucPieChartLead.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.X2.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.X2.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.X2.TickmarkInterval = 0.5
        Me.ucPieChartLead.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.X2.Visible = False
        Me.ucPieChartLead.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucPieChartLead.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Y.LineThickness = 1
        Me.ucPieChartLead.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Y.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Y.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.Y.TickmarkInterval = 0.5
        Me.ucPieChartLead.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.Y.Visible = False
        Me.ucPieChartLead.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucPieChartLead.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Y2.LineThickness = 1
        Me.ucPieChartLead.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Y2.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Y2.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.Y2.TickmarkInterval = 0.5
        Me.ucPieChartLead.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.Y2.Visible = False
        Me.ucPieChartLead.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPieChartLead.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Z.LineThickness = 1
        Me.ucPieChartLead.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Z.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Z.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.Z.Visible = False
        Me.ucPieChartLead.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucPieChartLead.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartLead.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartLead.Axis.Z2.LineThickness = 1
        Me.ucPieChartLead.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Z2.MajorGridLines.Visible = True
        Me.ucPieChartLead.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartLead.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartLead.Axis.Z2.MinorGridLines.Visible = False
        Me.ucPieChartLead.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartLead.Axis.Z2.Visible = False
        Me.ucPieChartLead.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucPieChartLead.Border.Color = System.Drawing.Color.White
        Me.ucPieChartLead.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucPieChartLead.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucPieChartLead.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucPieChartLead.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        DoughnutChartAppearance1.InnerRadius = 90
        DoughnutChartAppearance1.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.ucPieChartLead.DoughnutChart = DoughnutChartAppearance1
        Me.ucPieChartLead.Effects.Effects.Add(GradientEffect1)
        Me.ucPieChartLead.EmptyChartText = "Data Not Available. "
        Me.ucPieChartLead.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucPieChartLead.Legend.BorderColor = System.Drawing.Color.White
        Me.ucPieChartLead.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPieChartLead.Legend.Margins.Bottom = 0
        Me.ucPieChartLead.Legend.Margins.Left = 80
        Me.ucPieChartLead.Legend.Margins.Right = 0
        Me.ucPieChartLead.Legend.Margins.Top = 80
        Me.ucPieChartLead.Legend.SpanPercentage = 50
        Me.ucPieChartLead.Legend.Visible = True
        Me.ucPieChartLead.Location = New System.Drawing.Point(338, 296)
        Me.ucPieChartLead.Name = "ucPieChartLead"
        Me.ucPieChartLead.Size = New System.Drawing.Size(586, 304)
        Me.ucPieChartLead.TabIndex = 721
        Me.ucPieChartLead.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPieChartLead.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucPieChartLead.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucPieChartLead.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'lblPchartLead
        '
        Me.lblPchartLead.AutoSize = True
        Me.lblPchartLead.BackColor = System.Drawing.Color.Transparent
        Me.lblPchartLead.ContextMenuStrip = Me.cmsEnquiry
        Me.lblPchartLead.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblPchartLead.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPchartLead.Location = New System.Drawing.Point(578, 256)
        Me.lblPchartLead.Name = "lblPchartLead"
        Me.lblPchartLead.Size = New System.Drawing.Size(78, 14)
        Me.lblPchartLead.TabIndex = 720
        Me.lblPchartLead.Text = "Products ..."
        Me.lblPchartLead.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmsEnquiry
        '
        Me.cmsEnquiry.BackColor = System.Drawing.Color.White
        Me.cmsEnquiry.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiProducts, Me.tsmiRegion, Me.tsmiLeadType, Me.tsmiSource, Me.tsmiPriority, Me.tsmiStage, Me.tsmiLeadZoom})
        Me.cmsEnquiry.Name = "cmsProduct"
        Me.cmsEnquiry.Size = New System.Drawing.Size(133, 158)
        '
        'tsmiProducts
        '
        Me.tsmiProducts.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiProducts.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiProducts.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiProducts.Name = "tsmiProducts"
        Me.tsmiProducts.Size = New System.Drawing.Size(132, 22)
        Me.tsmiProducts.Text = "Products"
        Me.tsmiProducts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiRegion
        '
        Me.tsmiRegion.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiRegion.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiRegion.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiRegion.Name = "tsmiRegion"
        Me.tsmiRegion.Size = New System.Drawing.Size(132, 22)
        Me.tsmiRegion.Text = "Region"
        Me.tsmiRegion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLeadType
        '
        Me.tsmiLeadType.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLeadType.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLeadType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLeadType.Name = "tsmiLeadType"
        Me.tsmiLeadType.Size = New System.Drawing.Size(132, 22)
        Me.tsmiLeadType.Text = "Lead Type"
        Me.tsmiLeadType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiSource
        '
        Me.tsmiSource.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiSource.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiSource.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiSource.Name = "tsmiSource"
        Me.tsmiSource.Size = New System.Drawing.Size(132, 22)
        Me.tsmiSource.Text = "Source"
        Me.tsmiSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiPriority
        '
        Me.tsmiPriority.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiPriority.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiPriority.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiPriority.Name = "tsmiPriority"
        Me.tsmiPriority.Size = New System.Drawing.Size(132, 22)
        Me.tsmiPriority.Text = "Priority"
        Me.tsmiPriority.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiStage
        '
        Me.tsmiStage.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiStage.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiStage.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiStage.Name = "tsmiStage"
        Me.tsmiStage.Size = New System.Drawing.Size(132, 22)
        Me.tsmiStage.Text = "Stage"
        Me.tsmiStage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLeadZoom
        '
        Me.tsmiLeadZoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLeadZoom.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiLeadZoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLeadZoom.Name = "tsmiLeadZoom"
        Me.tsmiLeadZoom.Size = New System.Drawing.Size(132, 22)
        Me.tsmiLeadZoom.Text = "Zoom"
        '
        'ugbSub1
        '
        Appearance38.BackColor = System.Drawing.Color.White
        Appearance38.BackColor2 = System.Drawing.Color.White
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance38.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance38.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub1.Appearance = Appearance38
        Me.ugbSub1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance39.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub1.ContentAreaAppearance = Appearance39
        Me.ugbSub1.Controls.Add(Me.lblNewAmount)
        Me.ugbSub1.Controls.Add(Me.lblNewLeads)
        Me.ugbSub1.Controls.Add(Me.lblNew)
        Me.ugbSub1.Location = New System.Drawing.Point(286, 41)
        Me.ugbSub1.Name = "ugbSub1"
        Me.ugbSub1.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub1.TabIndex = 763
        Me.ugbSub1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblNewAmount
        '
        Me.lblNewAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblNewAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblNewAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNewAmount.Location = New System.Drawing.Point(26, 103)
        Me.lblNewAmount.Name = "lblNewAmount"
        Me.lblNewAmount.Size = New System.Drawing.Size(133, 33)
        Me.lblNewAmount.TabIndex = 24
        Me.lblNewAmount.Text = "Amount"
        Me.lblNewAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNewLeads
        '
        Me.lblNewLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblNewLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblNewLeads.ForeColor = System.Drawing.Color.Black
        Me.lblNewLeads.Location = New System.Drawing.Point(18, 53)
        Me.lblNewLeads.Name = "lblNewLeads"
        Me.lblNewLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblNewLeads.TabIndex = 23
        Me.lblNewLeads.Text = "9999"
        Me.lblNewLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblNewLeads, "New Leads in this month ")
        '
        'lblNew
        '
        Me.lblNew.AutoSize = True
        Me.lblNew.BackColor = System.Drawing.Color.Transparent
        Me.lblNew.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNew.ForeColor = System.Drawing.Color.Black
        Me.lblNew.Location = New System.Drawing.Point(74, 18)
        Me.lblNew.Name = "lblNew"
        Me.lblNew.Size = New System.Drawing.Size(36, 16)
        Me.lblNew.TabIndex = 22
        Me.lblNew.Text = "New"
        Me.lblNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub2
        '
        Appearance40.BackColor = System.Drawing.Color.White
        Appearance40.BackColor2 = System.Drawing.Color.White
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance40.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub2.Appearance = Appearance40
        Me.ugbSub2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance27.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub2.ContentAreaAppearance = Appearance27
        Me.ugbSub2.Controls.Add(Me.lblOpenAmount)
        Me.ugbSub2.Controls.Add(Me.lblOpen)
        Me.ugbSub2.Controls.Add(Me.lblOpenLeads)
        Me.ugbSub2.Location = New System.Drawing.Point(523, 41)
        Me.ugbSub2.Name = "ugbSub2"
        Me.ugbSub2.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub2.TabIndex = 764
        Me.ugbSub2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblOpenAmount
        '
        Me.lblOpenAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblOpenAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblOpenAmount.Location = New System.Drawing.Point(18, 103)
        Me.lblOpenAmount.Name = "lblOpenAmount"
        Me.lblOpenAmount.Size = New System.Drawing.Size(155, 33)
        Me.lblOpenAmount.TabIndex = 27
        Me.lblOpenAmount.Text = "Amount"
        Me.lblOpenAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOpen
        '
        Me.lblOpen.AutoSize = True
        Me.lblOpen.BackColor = System.Drawing.Color.Transparent
        Me.lblOpen.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblOpen.ForeColor = System.Drawing.Color.Black
        Me.lblOpen.Location = New System.Drawing.Point(74, 18)
        Me.lblOpen.Name = "lblOpen"
        Me.lblOpen.Size = New System.Drawing.Size(42, 16)
        Me.lblOpen.TabIndex = 25
        Me.lblOpen.Text = "Open"
        Me.lblOpen.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOpenLeads
        '
        Me.lblOpenLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblOpenLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblOpenLeads.ForeColor = System.Drawing.Color.Black
        Me.lblOpenLeads.Location = New System.Drawing.Point(21, 53)
        Me.lblOpenLeads.Name = "lblOpenLeads"
        Me.lblOpenLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblOpenLeads.TabIndex = 26
        Me.lblOpenLeads.Text = "9999"
        Me.lblOpenLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblOpenLeads, "Open leads till date")
        '
        'ugbSub5
        '
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.White
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance41.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub5.Appearance = Appearance41
        Me.ugbSub5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance44.BackColor = System.Drawing.Color.White
        Appearance44.BackColor2 = System.Drawing.Color.White
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance44.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub5.ContentAreaAppearance = Appearance44
        Me.ugbSub5.Controls.Add(Me.lblUnassignLeads)
        Me.ugbSub5.Controls.Add(Me.lblUnassigned)
        Me.ugbSub5.Location = New System.Drawing.Point(756, 41)
        Me.ugbSub5.Name = "ugbSub5"
        Me.ugbSub5.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub5.TabIndex = 767
        Me.ugbSub5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblUnassignLeads
        '
        Me.lblUnassignLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblUnassignLeads.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Bold)
        Me.lblUnassignLeads.ForeColor = System.Drawing.Color.Red
        Me.lblUnassignLeads.Location = New System.Drawing.Point(21, 54)
        Me.lblUnassignLeads.Name = "lblUnassignLeads"
        Me.lblUnassignLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblUnassignLeads.TabIndex = 42
        Me.lblUnassignLeads.Text = "9999"
        Me.lblUnassignLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblUnassignLeads, "Un-Assigned Lead")
        '
        'lblUnassigned
        '
        Me.lblUnassigned.AutoSize = True
        Me.lblUnassigned.BackColor = System.Drawing.Color.Transparent
        Me.lblUnassigned.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblUnassigned.ForeColor = System.Drawing.Color.Black
        Me.lblUnassigned.Location = New System.Drawing.Point(29, 18)
        Me.lblUnassigned.Name = "lblUnassigned"
        Me.lblUnassigned.Size = New System.Drawing.Size(133, 16)
        Me.lblUnassigned.TabIndex = 41
        Me.lblUnassigned.Text = "Un-Assigned Leads"
        Me.lblUnassigned.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.lblPchartFupType)
        Me.UltraTabPageControl2.Controls.Add(Me.ucPieChartFollowUp)
        Me.UltraTabPageControl2.Controls.Add(Me.ugbSub6)
        Me.UltraTabPageControl2.Controls.Add(Me.ugbSub7)
        Me.UltraTabPageControl2.Controls.Add(Me.ugbSub8)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(147, 1)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(1204, 670)
        '
        'lblPchartFupType
        '
        Me.lblPchartFupType.AutoSize = True
        Me.lblPchartFupType.BackColor = System.Drawing.Color.Transparent
        Me.lblPchartFupType.ContextMenuStrip = Me.cmsFollowUp
        Me.lblPchartFupType.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblPchartFupType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPchartFupType.Location = New System.Drawing.Point(601, 257)
        Me.lblPchartFupType.Name = "lblPchartFupType"
        Me.lblPchartFupType.Size = New System.Drawing.Size(117, 14)
        Me.lblPchartFupType.TabIndex = 715
        Me.lblPchartFupType.Text = "Follow Up Type ..."
        Me.lblPchartFupType.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmsFollowUp
        '
        Me.cmsFollowUp.BackColor = System.Drawing.Color.White
        Me.cmsFollowUp.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFollowUp, Me.tsmiFupZoom})
        Me.cmsFollowUp.Name = "cmsProduct"
        Me.cmsFollowUp.Size = New System.Drawing.Size(160, 48)
        '
        'tsmiFollowUp
        '
        Me.tsmiFollowUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiFollowUp.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiFollowUp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFollowUp.Name = "tsmiFollowUp"
        Me.tsmiFollowUp.Size = New System.Drawing.Size(159, 22)
        Me.tsmiFollowUp.Text = "Follow Up Type"
        Me.tsmiFollowUp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiFupZoom
        '
        Me.tsmiFupZoom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiFupZoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiFupZoom.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFupZoom.Name = "tsmiFupZoom"
        Me.tsmiFupZoom.Size = New System.Drawing.Size(159, 22)
        Me.tsmiFupZoom.Text = "Zoom"
        Me.tsmiFupZoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ucPieChartFollowUp
        '
        Me.ucPieChartFollowUp.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucPieChartFollowUp.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucPieChartFollowUp.Axis.PE = PaintElement2
        Me.ucPieChartFollowUp.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPieChartFollowUp.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.X.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.X.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.X.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.X.TickmarkInterval = 0.5
        Me.ucPieChartFollowUp.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.X.Visible = False
        Me.ucPieChartFollowUp.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.X2.Labels.ItemFormatString = ""
        Me.ucPieChartFollowUp.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.X2.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.X2.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.X2.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.X2.TickmarkInterval = 0.5
        Me.ucPieChartFollowUp.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.X2.Visible = False
        Me.ucPieChartFollowUp.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucPieChartFollowUp.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Y.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Y.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Y.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.Y.TickmarkInterval = 0.5
        Me.ucPieChartFollowUp.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.Y.Visible = False
        Me.ucPieChartFollowUp.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucPieChartFollowUp.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Y2.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Y2.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Y2.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.Y2.TickmarkInterval = 0.5
        Me.ucPieChartFollowUp.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.Y2.Visible = False
        Me.ucPieChartFollowUp.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPieChartFollowUp.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Z.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Z.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Z.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.Z.Visible = False
        Me.ucPieChartFollowUp.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucPieChartFollowUp.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPieChartFollowUp.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPieChartFollowUp.Axis.Z2.LineThickness = 1
        Me.ucPieChartFollowUp.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Z2.MajorGridLines.Visible = True
        Me.ucPieChartFollowUp.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPieChartFollowUp.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPieChartFollowUp.Axis.Z2.MinorGridLines.Visible = False
        Me.ucPieChartFollowUp.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPieChartFollowUp.Axis.Z2.Visible = False
        Me.ucPieChartFollowUp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucPieChartFollowUp.Border.Color = System.Drawing.Color.White
        Me.ucPieChartFollowUp.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucPieChartFollowUp.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucPieChartFollowUp.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucPieChartFollowUp.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        DoughnutChartAppearance2.InnerRadius = 90
        DoughnutChartAppearance2.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.ucPieChartFollowUp.DoughnutChart = DoughnutChartAppearance2
        Me.ucPieChartFollowUp.Effects.Effects.Add(GradientEffect2)
        Me.ucPieChartFollowUp.EmptyChartText = "Data Not Available. "
        Me.ucPieChartFollowUp.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucPieChartFollowUp.Legend.BorderColor = System.Drawing.Color.White
        Me.ucPieChartFollowUp.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPieChartFollowUp.Legend.Margins.Bottom = 0
        Me.ucPieChartFollowUp.Legend.Margins.Left = 80
        Me.ucPieChartFollowUp.Legend.Margins.Right = 0
        Me.ucPieChartFollowUp.Legend.Margins.Top = 80
        Me.ucPieChartFollowUp.Legend.SpanPercentage = 50
        Me.ucPieChartFollowUp.Legend.Visible = True
        Me.ucPieChartFollowUp.Location = New System.Drawing.Point(345, 312)
        Me.ucPieChartFollowUp.Name = "ucPieChartFollowUp"
        Me.ucPieChartFollowUp.Size = New System.Drawing.Size(611, 315)
        Me.ucPieChartFollowUp.TabIndex = 717
        Me.ucPieChartFollowUp.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPieChartFollowUp.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucPieChartFollowUp.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucPieChartFollowUp.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'ugbSub6
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub6.Appearance = Appearance3
        Me.ugbSub6.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub6.ContentAreaAppearance = Appearance20
        Me.ugbSub6.Controls.Add(Me.lblPendingLeads)
        Me.ugbSub6.Controls.Add(Me.lblPending)
        Me.ugbSub6.Location = New System.Drawing.Point(286, 41)
        Me.ugbSub6.Name = "ugbSub6"
        Me.ugbSub6.Size = New System.Drawing.Size(190, 173)
        Me.ugbSub6.TabIndex = 763
        Me.ugbSub6.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblPendingLeads
        '
        Me.lblPendingLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblPendingLeads.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Bold)
        Me.lblPendingLeads.ForeColor = System.Drawing.Color.Red
        Me.lblPendingLeads.Location = New System.Drawing.Point(21, 67)
        Me.lblPendingLeads.Name = "lblPendingLeads"
        Me.lblPendingLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblPendingLeads.TabIndex = 35
        Me.lblPendingLeads.Text = "9999"
        Me.lblPendingLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblPendingLeads, "Pending followup till date")
        '
        'lblPending
        '
        Me.lblPending.AutoSize = True
        Me.lblPending.BackColor = System.Drawing.Color.Transparent
        Me.lblPending.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblPending.ForeColor = System.Drawing.Color.Black
        Me.lblPending.Location = New System.Drawing.Point(66, 27)
        Me.lblPending.Name = "lblPending"
        Me.lblPending.Size = New System.Drawing.Size(59, 16)
        Me.lblPending.TabIndex = 34
        Me.lblPending.Text = "Pending"
        Me.lblPending.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub7
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub7.Appearance = Appearance13
        Me.ugbSub7.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BackColor2 = System.Drawing.Color.White
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub7.ContentAreaAppearance = Appearance15
        Me.ugbSub7.Controls.Add(Me.lblContactLeads)
        Me.ugbSub7.Controls.Add(Me.lblContacted)
        Me.ugbSub7.Location = New System.Drawing.Point(523, 41)
        Me.ugbSub7.Name = "ugbSub7"
        Me.ugbSub7.Size = New System.Drawing.Size(190, 173)
        Me.ugbSub7.TabIndex = 764
        Me.ugbSub7.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblContactLeads
        '
        Me.lblContactLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblContactLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblContactLeads.ForeColor = System.Drawing.Color.Black
        Me.lblContactLeads.Location = New System.Drawing.Point(22, 67)
        Me.lblContactLeads.Name = "lblContactLeads"
        Me.lblContactLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblContactLeads.TabIndex = 37
        Me.lblContactLeads.Text = "9999"
        Me.lblContactLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblContactLeads, "Leads contacted in this month")
        '
        'lblContacted
        '
        Me.lblContacted.AutoSize = True
        Me.lblContacted.BackColor = System.Drawing.Color.Transparent
        Me.lblContacted.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblContacted.ForeColor = System.Drawing.Color.Black
        Me.lblContacted.Location = New System.Drawing.Point(58, 27)
        Me.lblContacted.Name = "lblContacted"
        Me.lblContacted.Size = New System.Drawing.Size(77, 16)
        Me.lblContacted.TabIndex = 36
        Me.lblContacted.Text = "Contacted"
        Me.lblContacted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub8
        '
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub8.Appearance = Appearance16
        Me.ugbSub8.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance51.BackColor = System.Drawing.Color.White
        Appearance51.BackColor2 = System.Drawing.Color.White
        Appearance51.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance51.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub8.ContentAreaAppearance = Appearance51
        Me.ugbSub8.Controls.Add(Me.lblQuotAmount)
        Me.ugbSub8.Controls.Add(Me.lblQuotLeads)
        Me.ugbSub8.Controls.Add(Me.lblQuotation)
        Me.ugbSub8.Location = New System.Drawing.Point(756, 41)
        Me.ugbSub8.Name = "ugbSub8"
        Me.ugbSub8.Size = New System.Drawing.Size(190, 173)
        Me.ugbSub8.TabIndex = 765
        Me.ugbSub8.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblQuotAmount
        '
        Me.lblQuotAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblQuotAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblQuotAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblQuotAmount.Location = New System.Drawing.Point(26, 119)
        Me.lblQuotAmount.Name = "lblQuotAmount"
        Me.lblQuotAmount.Size = New System.Drawing.Size(135, 33)
        Me.lblQuotAmount.TabIndex = 47
        Me.lblQuotAmount.Text = "Amount"
        Me.lblQuotAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQuotLeads
        '
        Me.lblQuotLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblQuotLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblQuotLeads.ForeColor = System.Drawing.Color.Black
        Me.lblQuotLeads.Location = New System.Drawing.Point(19, 67)
        Me.lblQuotLeads.Name = "lblQuotLeads"
        Me.lblQuotLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblQuotLeads.TabIndex = 39
        Me.lblQuotLeads.Text = "9999"
        Me.lblQuotLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblQuotLeads, "Quotation in this month")
        '
        'lblQuotation
        '
        Me.lblQuotation.AutoSize = True
        Me.lblQuotation.BackColor = System.Drawing.Color.Transparent
        Me.lblQuotation.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblQuotation.ForeColor = System.Drawing.Color.Black
        Me.lblQuotation.Location = New System.Drawing.Point(57, 27)
        Me.lblQuotation.Name = "lblQuotation"
        Me.lblQuotation.Size = New System.Drawing.Size(73, 16)
        Me.lblQuotation.TabIndex = 38
        Me.lblQuotation.Text = "Quotation"
        Me.lblQuotation.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.ucPcClosure)
        Me.UltraTabPageControl5.Controls.Add(Me.lblPchartClosure)
        Me.UltraTabPageControl5.Controls.Add(Me.UltraGroupBox2)
        Me.UltraTabPageControl5.Controls.Add(Me.ugbSub4)
        Me.UltraTabPageControl5.Controls.Add(Me.ugbSub3)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(1204, 670)
        '
        'ucPcClosure
        '
        Me.ucPcClosure.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucPcClosure.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucPcClosure.Axis.PE = PaintElement3
        Me.ucPcClosure.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPcClosure.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.X.LineThickness = 1
        Me.ucPcClosure.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.X.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.X.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.X.TickmarkInterval = 0.5
        Me.ucPcClosure.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.X.Visible = False
        Me.ucPcClosure.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.X2.Labels.ItemFormatString = ""
        Me.ucPcClosure.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.X2.LineThickness = 1
        Me.ucPcClosure.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.X2.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.X2.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.X2.TickmarkInterval = 0.5
        Me.ucPcClosure.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.X2.Visible = False
        Me.ucPcClosure.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucPcClosure.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Y.LineThickness = 1
        Me.ucPcClosure.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Y.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Y.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.Y.TickmarkInterval = 0.5
        Me.ucPcClosure.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.Y.Visible = False
        Me.ucPcClosure.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucPcClosure.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Y2.LineThickness = 1
        Me.ucPcClosure.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Y2.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Y2.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.Y2.TickmarkInterval = 0.5
        Me.ucPcClosure.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.Y2.Visible = False
        Me.ucPcClosure.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPcClosure.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Z.LineThickness = 1
        Me.ucPcClosure.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Z.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Z.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.Z.Visible = False
        Me.ucPcClosure.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucPcClosure.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucPcClosure.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPcClosure.Axis.Z2.LineThickness = 1
        Me.ucPcClosure.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Z2.MajorGridLines.Visible = True
        Me.ucPcClosure.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPcClosure.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPcClosure.Axis.Z2.MinorGridLines.Visible = False
        Me.ucPcClosure.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPcClosure.Axis.Z2.Visible = False
        Me.ucPcClosure.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucPcClosure.Border.Color = System.Drawing.Color.White
        Me.ucPcClosure.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucPcClosure.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucPcClosure.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucPcClosure.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        DoughnutChartAppearance3.InnerRadius = 90
        DoughnutChartAppearance3.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.ucPcClosure.DoughnutChart = DoughnutChartAppearance3
        Me.ucPcClosure.Effects.Effects.Add(GradientEffect3)
        Me.ucPcClosure.EmptyChartText = "Data Not Available. "
        Me.ucPcClosure.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucPcClosure.Legend.BorderColor = System.Drawing.Color.White
        Me.ucPcClosure.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPcClosure.Legend.Margins.Bottom = 0
        Me.ucPcClosure.Legend.Margins.Left = 80
        Me.ucPcClosure.Legend.Margins.Right = 0
        Me.ucPcClosure.Legend.Margins.Top = 80
        Me.ucPcClosure.Legend.SpanPercentage = 50
        Me.ucPcClosure.Legend.Visible = True
        Me.ucPcClosure.Location = New System.Drawing.Point(304, 277)
        Me.ucPcClosure.Name = "ucPcClosure"
        Me.ucPcClosure.Size = New System.Drawing.Size(732, 315)
        Me.ucPcClosure.TabIndex = 789
        Me.ucPcClosure.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucPcClosure.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucPcClosure.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucPcClosure.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'lblPchartClosure
        '
        Me.lblPchartClosure.AutoSize = True
        Me.lblPchartClosure.BackColor = System.Drawing.Color.Transparent
        Me.lblPchartClosure.ContextMenuStrip = Me.cmsClosure
        Me.lblPchartClosure.Font = New System.Drawing.Font("Verdana", 9.0!)
        Me.lblPchartClosure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblPchartClosure.Location = New System.Drawing.Point(584, 226)
        Me.lblPchartClosure.Name = "lblPchartClosure"
        Me.lblPchartClosure.Size = New System.Drawing.Size(71, 14)
        Me.lblPchartClosure.TabIndex = 788
        Me.lblPchartClosure.Text = "Closure ..."
        Me.lblPchartClosure.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmsClosure
        '
        Me.cmsClosure.BackColor = System.Drawing.Color.White
        Me.cmsClosure.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold)
        Me.cmsClosure.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiClosure, Me.tsmiWon, Me.tsmiLost, Me.tsmiCancel, Me.tsmiClosureZoom})
        Me.cmsClosure.Name = "cmsProduct"
        Me.cmsClosure.Size = New System.Drawing.Size(114, 114)
        '
        'tsmiClosure
        '
        Me.tsmiClosure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiClosure.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiClosure.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiClosure.Name = "tsmiClosure"
        Me.tsmiClosure.Size = New System.Drawing.Size(113, 22)
        Me.tsmiClosure.Text = "Closure"
        Me.tsmiClosure.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiWon
        '
        Me.tsmiWon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiWon.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiWon.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiWon.Name = "tsmiWon"
        Me.tsmiWon.Size = New System.Drawing.Size(113, 22)
        Me.tsmiWon.Text = "Won"
        Me.tsmiWon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLost
        '
        Me.tsmiLost.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLost.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLost.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLost.Name = "tsmiLost"
        Me.tsmiLost.Size = New System.Drawing.Size(113, 22)
        Me.tsmiLost.Text = "Lost"
        Me.tsmiLost.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiCancel
        '
        Me.tsmiCancel.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiCancel.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiCancel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiCancel.Name = "tsmiCancel"
        Me.tsmiCancel.Size = New System.Drawing.Size(113, 22)
        Me.tsmiCancel.Text = "Cancel"
        Me.tsmiCancel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiClosureZoom
        '
        Me.tsmiClosureZoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiClosureZoom.Name = "tsmiClosureZoom"
        Me.tsmiClosureZoom.Size = New System.Drawing.Size(113, 22)
        Me.tsmiClosureZoom.Text = "Zoom"
        '
        'UltraGroupBox2
        '
        Appearance56.BackColor = System.Drawing.Color.White
        Appearance56.BackColor2 = System.Drawing.Color.White
        Appearance56.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance56.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance56.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox2.Appearance = Appearance56
        Me.UltraGroupBox2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox2.ContentAreaAppearance = Appearance1
        Me.UltraGroupBox2.Controls.Add(Me.lblCancelLeads)
        Me.UltraGroupBox2.Controls.Add(Me.lblCancel)
        Me.UltraGroupBox2.Controls.Add(Me.lblCancelAmount)
        Me.UltraGroupBox2.Location = New System.Drawing.Point(756, 41)
        Me.UltraGroupBox2.Name = "UltraGroupBox2"
        Me.UltraGroupBox2.Size = New System.Drawing.Size(190, 151)
        Me.UltraGroupBox2.TabIndex = 782
        Me.UltraGroupBox2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblCancelLeads
        '
        Me.lblCancelLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblCancelLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblCancelLeads.ForeColor = System.Drawing.Color.Black
        Me.lblCancelLeads.Location = New System.Drawing.Point(20, 49)
        Me.lblCancelLeads.Name = "lblCancelLeads"
        Me.lblCancelLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblCancelLeads.TabIndex = 29
        Me.lblCancelLeads.Text = "9999"
        Me.lblCancelLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblCancelLeads, "Cancel Leads in this month")
        '
        'lblCancel
        '
        Me.lblCancel.AutoSize = True
        Me.lblCancel.BackColor = System.Drawing.Color.Transparent
        Me.lblCancel.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblCancel.ForeColor = System.Drawing.Color.Black
        Me.lblCancel.Location = New System.Drawing.Point(68, 18)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(52, 16)
        Me.lblCancel.TabIndex = 28
        Me.lblCancel.Text = "Cancel"
        Me.lblCancel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCancelAmount
        '
        Me.lblCancelAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblCancelAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblCancelAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblCancelAmount.Location = New System.Drawing.Point(25, 102)
        Me.lblCancelAmount.Name = "lblCancelAmount"
        Me.lblCancelAmount.Size = New System.Drawing.Size(139, 33)
        Me.lblCancelAmount.TabIndex = 30
        Me.lblCancelAmount.Text = "Amount"
        Me.lblCancelAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub4
        '
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackColor2 = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance46.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance46.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub4.Appearance = Appearance46
        Me.ugbSub4.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub4.ContentAreaAppearance = Appearance2
        Me.ugbSub4.Controls.Add(Me.lblLostAmount)
        Me.ugbSub4.Controls.Add(Me.lblLostLeads)
        Me.ugbSub4.Controls.Add(Me.lblLost)
        Me.ugbSub4.Location = New System.Drawing.Point(523, 41)
        Me.ugbSub4.Name = "ugbSub4"
        Me.ugbSub4.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub4.TabIndex = 766
        Me.ugbSub4.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblLostAmount
        '
        Me.lblLostAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblLostAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblLostAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblLostAmount.Location = New System.Drawing.Point(27, 103)
        Me.lblLostAmount.Name = "lblLostAmount"
        Me.lblLostAmount.Size = New System.Drawing.Size(135, 33)
        Me.lblLostAmount.TabIndex = 33
        Me.lblLostAmount.Text = "Amount"
        Me.lblLostAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblLostLeads
        '
        Me.lblLostLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblLostLeads.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Bold)
        Me.lblLostLeads.ForeColor = System.Drawing.Color.Red
        Me.lblLostLeads.Location = New System.Drawing.Point(20, 53)
        Me.lblLostLeads.Name = "lblLostLeads"
        Me.lblLostLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblLostLeads.TabIndex = 32
        Me.lblLostLeads.Text = "9999"
        Me.lblLostLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblLostLeads, "Lost Leads in this month")
        '
        'lblLost
        '
        Me.lblLost.AutoSize = True
        Me.lblLost.BackColor = System.Drawing.Color.Transparent
        Me.lblLost.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblLost.ForeColor = System.Drawing.Color.Black
        Me.lblLost.Location = New System.Drawing.Point(76, 18)
        Me.lblLost.Name = "lblLost"
        Me.lblLost.Size = New System.Drawing.Size(36, 16)
        Me.lblLost.TabIndex = 31
        Me.lblLost.Text = "Lost"
        Me.lblLost.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub3
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance36.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance36.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub3.Appearance = Appearance36
        Me.ugbSub3.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance52.BackColor = System.Drawing.Color.White
        Appearance52.BackColor2 = System.Drawing.Color.White
        Appearance52.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance52.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub3.ContentAreaAppearance = Appearance52
        Me.ugbSub3.Controls.Add(Me.lblWonLeads)
        Me.ugbSub3.Controls.Add(Me.lblWon)
        Me.ugbSub3.Controls.Add(Me.lblWonAmount)
        Me.ugbSub3.Location = New System.Drawing.Point(286, 41)
        Me.ugbSub3.Name = "ugbSub3"
        Me.ugbSub3.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub3.TabIndex = 765
        Me.ugbSub3.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblWonLeads
        '
        Me.lblWonLeads.BackColor = System.Drawing.Color.Transparent
        Me.lblWonLeads.Font = New System.Drawing.Font("Verdana", 27.75!)
        Me.lblWonLeads.ForeColor = System.Drawing.Color.Black
        Me.lblWonLeads.Location = New System.Drawing.Point(18, 53)
        Me.lblWonLeads.Name = "lblWonLeads"
        Me.lblWonLeads.Size = New System.Drawing.Size(149, 40)
        Me.lblWonLeads.TabIndex = 29
        Me.lblWonLeads.Text = "9999"
        Me.lblWonLeads.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttDash_Org.SetToolTip(Me.lblWonLeads, "Won Leads in this month")
        '
        'lblWon
        '
        Me.lblWon.AutoSize = True
        Me.lblWon.BackColor = System.Drawing.Color.Transparent
        Me.lblWon.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblWon.ForeColor = System.Drawing.Color.Black
        Me.lblWon.Location = New System.Drawing.Point(74, 18)
        Me.lblWon.Name = "lblWon"
        Me.lblWon.Size = New System.Drawing.Size(36, 16)
        Me.lblWon.TabIndex = 28
        Me.lblWon.Text = "Won"
        Me.lblWon.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWonAmount
        '
        Me.lblWonAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblWonAmount.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblWonAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblWonAmount.Location = New System.Drawing.Point(23, 103)
        Me.lblWonAmount.Name = "lblWonAmount"
        Me.lblWonAmount.Size = New System.Drawing.Size(139, 33)
        Me.lblWonAmount.TabIndex = 30
        Me.lblWonAmount.Text = "Amount"
        Me.lblWonAmount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.AutoScroll = True
        Me.UltraTabPageControl3.Controls.Add(Me.UltraGroupBox1)
        Me.UltraTabPageControl3.Controls.Add(Me.ugbTopPerformerEmployee)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(1204, 670)
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance21.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox1.Appearance = Appearance21
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance5.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance5.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance5
        Me.UltraGroupBox1.Controls.Add(Me.grdTopPerformerTeam)
        Me.UltraGroupBox1.Controls.Add(Me.Panel1)
        Me.UltraGroupBox1.Controls.Add(Me.pnlTitleSub2)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(675, 49)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(448, 563)
        Me.UltraGroupBox1.TabIndex = 764
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'grdTopPerformerTeam
        '
        Me.grdTopPerformerTeam.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance19.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdTopPerformerTeam.DisplayLayout.Appearance = Appearance19
        Me.grdTopPerformerTeam.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Me.grdTopPerformerTeam.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grdTopPerformerTeam.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTopPerformerTeam.DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.SpecificCells
        Appearance8.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance8.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerTeam.DisplayLayout.GroupByBox.Appearance = Appearance8
        Appearance9.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTopPerformerTeam.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance9
        Me.grdTopPerformerTeam.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance14.BackColor2 = System.Drawing.SystemColors.Control
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance14.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTopPerformerTeam.DisplayLayout.GroupByBox.PromptAppearance = Appearance14
        Me.grdTopPerformerTeam.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTopPerformerTeam.DisplayLayout.MaxRowScrollRegions = 1
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.grdTopPerformerTeam.DisplayLayout.Override.ActiveCellAppearance = Appearance17
        Me.grdTopPerformerTeam.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdTopPerformerTeam.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerTeam.DisplayLayout.Override.CardAreaAppearance = Appearance18
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance23.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdTopPerformerTeam.DisplayLayout.Override.CellAppearance = Appearance23
        Me.grdTopPerformerTeam.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdTopPerformerTeam.DisplayLayout.Override.CellPadding = 0
        Appearance24.BackColor = System.Drawing.SystemColors.Control
        Appearance24.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance24.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerTeam.DisplayLayout.Override.GroupByRowAppearance = Appearance24
        Appearance26.TextHAlignAsString = "Left"
        Me.grdTopPerformerTeam.DisplayLayout.Override.HeaderAppearance = Appearance26
        Me.grdTopPerformerTeam.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdTopPerformerTeam.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.grdTopPerformerTeam.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance32.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdTopPerformerTeam.DisplayLayout.Override.TemplateAddRowAppearance = Appearance32
        Appearance37.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook1.ButtonAppearance = Appearance37
        Appearance7.BackColor = System.Drawing.Color.Gainsboro
        ScrollBarLook1.ThumbAppearance = Appearance7
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ScrollBarLook1.TrackAppearance = Appearance6
        Me.grdTopPerformerTeam.DisplayLayout.ScrollBarLook = ScrollBarLook1
        Me.grdTopPerformerTeam.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTopPerformerTeam.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTopPerformerTeam.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdTopPerformerTeam.Location = New System.Drawing.Point(36, 74)
        Me.grdTopPerformerTeam.Name = "grdTopPerformerTeam"
        Me.grdTopPerformerTeam.Size = New System.Drawing.Size(383, 468)
        Me.grdTopPerformerTeam.TabIndex = 721
        Me.grdTopPerformerTeam.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdTopPerformerTeam.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(1, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(445, 1)
        Me.Panel1.TabIndex = 747
        '
        'pnlTitleSub2
        '
        Me.pnlTitleSub2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitleSub2.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlTitleSub2.Controls.Add(Me.lblTopPerformerTeam)
        Me.pnlTitleSub2.Location = New System.Drawing.Point(2, 2)
        Me.pnlTitleSub2.Name = "pnlTitleSub2"
        Me.pnlTitleSub2.Size = New System.Drawing.Size(444, 51)
        Me.pnlTitleSub2.TabIndex = 759
        '
        'lblTopPerformerTeam
        '
        Me.lblTopPerformerTeam.AutoSize = True
        Me.lblTopPerformerTeam.BackColor = System.Drawing.Color.Transparent
        Me.lblTopPerformerTeam.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblTopPerformerTeam.ForeColor = System.Drawing.Color.Black
        Me.lblTopPerformerTeam.Location = New System.Drawing.Point(37, 18)
        Me.lblTopPerformerTeam.Name = "lblTopPerformerTeam"
        Me.lblTopPerformerTeam.Size = New System.Drawing.Size(44, 17)
        Me.lblTopPerformerTeam.TabIndex = 0
        Me.lblTopPerformerTeam.Text = "Team"
        '
        'ugbTopPerformerEmployee
        '
        Me.ugbTopPerformerEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance53.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance53.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Appearance53.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance53.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance53.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbTopPerformerEmployee.Appearance = Appearance53
        Me.ugbTopPerformerEmployee.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Thick
        Appearance22.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance22.BackColor2 = System.Drawing.Color.WhiteSmoke
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbTopPerformerEmployee.ContentAreaAppearance = Appearance22
        Me.ugbTopPerformerEmployee.Controls.Add(Me.pnlLine1)
        Me.ugbTopPerformerEmployee.Controls.Add(Me.pnlTitleSub1)
        Me.ugbTopPerformerEmployee.Controls.Add(Me.grdTopPerformerEmployee)
        Me.ugbTopPerformerEmployee.Location = New System.Drawing.Point(98, 49)
        Me.ugbTopPerformerEmployee.Name = "ugbTopPerformerEmployee"
        Me.ugbTopPerformerEmployee.Size = New System.Drawing.Size(448, 563)
        Me.ugbTopPerformerEmployee.TabIndex = 763
        Me.ugbTopPerformerEmployee.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'pnlLine1
        '
        Me.pnlLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pnlLine1.Location = New System.Drawing.Point(1, 55)
        Me.pnlLine1.Name = "pnlLine1"
        Me.pnlLine1.Size = New System.Drawing.Size(445, 1)
        Me.pnlLine1.TabIndex = 747
        '
        'pnlTitleSub1
        '
        Me.pnlTitleSub1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitleSub1.BackColor = System.Drawing.Color.FromArgb(CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(226, Byte), Integer))
        Me.pnlTitleSub1.Controls.Add(Me.lblTopPerformerEmployee)
        Me.pnlTitleSub1.Location = New System.Drawing.Point(2, 2)
        Me.pnlTitleSub1.Name = "pnlTitleSub1"
        Me.pnlTitleSub1.Size = New System.Drawing.Size(444, 51)
        Me.pnlTitleSub1.TabIndex = 759
        '
        'lblTopPerformerEmployee
        '
        Me.lblTopPerformerEmployee.AutoSize = True
        Me.lblTopPerformerEmployee.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblTopPerformerEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblTopPerformerEmployee.Location = New System.Drawing.Point(27, 18)
        Me.lblTopPerformerEmployee.Name = "lblTopPerformerEmployee"
        Me.lblTopPerformerEmployee.Size = New System.Drawing.Size(75, 17)
        Me.lblTopPerformerEmployee.TabIndex = 0
        Me.lblTopPerformerEmployee.Text = "Employee"
        '
        'grdTopPerformerEmployee
        '
        Me.grdTopPerformerEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.WhiteSmoke
        Appearance4.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Me.grdTopPerformerEmployee.DisplayLayout.Appearance = Appearance4
        Me.grdTopPerformerEmployee.DisplayLayout.AutoFitStyle = Infragistics.Win.UltraWinGrid.AutoFitStyle.ExtendLastColumn
        Me.grdTopPerformerEmployee.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.grdTopPerformerEmployee.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdTopPerformerEmployee.DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.SpecificCells
        Appearance10.BackColor = System.Drawing.SystemColors.ActiveBorder
        Appearance10.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerEmployee.DisplayLayout.GroupByBox.Appearance = Appearance10
        Appearance11.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTopPerformerEmployee.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance11
        Me.grdTopPerformerEmployee.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance12.BackColor = System.Drawing.SystemColors.ControlLightLight
        Appearance12.BackColor2 = System.Drawing.SystemColors.Control
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance12.ForeColor = System.Drawing.SystemColors.GrayText
        Me.grdTopPerformerEmployee.DisplayLayout.GroupByBox.PromptAppearance = Appearance12
        Me.grdTopPerformerEmployee.DisplayLayout.MaxColScrollRegions = 1
        Me.grdTopPerformerEmployee.DisplayLayout.MaxRowScrollRegions = 1
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.grdTopPerformerEmployee.DisplayLayout.Override.ActiveCellAppearance = Appearance25
        Me.grdTopPerformerEmployee.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdTopPerformerEmployee.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance28.BackColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerEmployee.DisplayLayout.Override.CardAreaAppearance = Appearance28
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance29.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdTopPerformerEmployee.DisplayLayout.Override.CellAppearance = Appearance29
        Me.grdTopPerformerEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdTopPerformerEmployee.DisplayLayout.Override.CellPadding = 0
        Appearance30.BackColor = System.Drawing.SystemColors.Control
        Appearance30.BackColor2 = System.Drawing.SystemColors.ControlDark
        Appearance30.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance30.BorderColor = System.Drawing.SystemColors.Window
        Me.grdTopPerformerEmployee.DisplayLayout.Override.GroupByRowAppearance = Appearance30
        Appearance33.TextHAlignAsString = "Left"
        Me.grdTopPerformerEmployee.DisplayLayout.Override.HeaderAppearance = Appearance33
        Me.grdTopPerformerEmployee.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdTopPerformerEmployee.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
        Me.grdTopPerformerEmployee.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdTopPerformerEmployee.DisplayLayout.Override.TemplateAddRowAppearance = Appearance34
        Appearance35.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook2.ButtonAppearance = Appearance35
        Appearance31.BackColor = System.Drawing.Color.Gainsboro
        ScrollBarLook2.ThumbAppearance = Appearance31
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        ScrollBarLook2.TrackAppearance = Appearance42
        Me.grdTopPerformerEmployee.DisplayLayout.ScrollBarLook = ScrollBarLook2
        Me.grdTopPerformerEmployee.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdTopPerformerEmployee.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdTopPerformerEmployee.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdTopPerformerEmployee.Location = New System.Drawing.Point(23, 74)
        Me.grdTopPerformerEmployee.Name = "grdTopPerformerEmployee"
        Me.grdTopPerformerEmployee.Size = New System.Drawing.Size(400, 468)
        Me.grdTopPerformerEmployee.TabIndex = 57
        Me.grdTopPerformerEmployee.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.grdTopPerformerEmployee.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.AutoScroll = True
        Me.UltraTabPageControl4.Controls.Add(Me.chtRevenue)
        Me.UltraTabPageControl4.Controls.Add(Me.lblRevenueChart)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(1204, 670)
        '
        'chtRevenue
        '
        Me.chtRevenue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chtRevenue.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement4.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement4.Fill = System.Drawing.Color.White
        PaintElement4.Stroke = System.Drawing.Color.White
        Me.chtRevenue.Axis.PE = PaintElement4
        Me.chtRevenue.Axis.X.Extent = 20
        Me.chtRevenue.Axis.X.Labels.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtRevenue.Axis.X.Labels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtRevenue.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtRevenue.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtRevenue.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X.Labels.Visible = False
        Me.chtRevenue.Axis.X.LineColor = System.Drawing.Color.DarkGray
        Me.chtRevenue.Axis.X.LineThickness = 1
        Me.chtRevenue.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.X.MajorGridLines.Visible = False
        Me.chtRevenue.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.X.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.X.Visible = True
        Me.chtRevenue.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtRevenue.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtRevenue.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.X2.LineThickness = 1
        Me.chtRevenue.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.X2.MajorGridLines.Visible = True
        Me.chtRevenue.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.X2.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.X2.Visible = False
        Me.chtRevenue.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.chtRevenue.Axis.Y.Labels.FontColor = System.Drawing.Color.FromArgb(CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer), CType(CType(89, Byte), Integer))
        Me.chtRevenue.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtRevenue.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtRevenue.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtRevenue.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtRevenue.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y.LineColor = System.Drawing.Color.DarkGray
        Me.chtRevenue.Axis.Y.LineThickness = 1
        Me.chtRevenue.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Y.MajorGridLines.Visible = False
        Me.chtRevenue.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Y.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.Y.RangeMin = 10
        Me.chtRevenue.Axis.Y.TickmarkInterval = 50
        Me.chtRevenue.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Number
        Me.chtRevenue.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.Y.Visible = True
        Me.chtRevenue.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtRevenue.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtRevenue.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtRevenue.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Y2.LineThickness = 1
        Me.chtRevenue.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Y2.MajorGridLines.Visible = True
        Me.chtRevenue.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Y2.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.Y2.TickmarkInterval = 50
        Me.chtRevenue.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.Y2.Visible = False
        Me.chtRevenue.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtRevenue.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtRevenue.Axis.Z.Labels.ItemFormatString = ""
        Me.chtRevenue.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z.LineThickness = 1
        Me.chtRevenue.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Z.MajorGridLines.Visible = True
        Me.chtRevenue.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Z.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.Z.Visible = False
        Me.chtRevenue.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtRevenue.Axis.Z2.Labels.ItemFormatString = ""
        Me.chtRevenue.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtRevenue.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtRevenue.Axis.Z2.LineThickness = 1
        Me.chtRevenue.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtRevenue.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Z2.MajorGridLines.Visible = True
        Me.chtRevenue.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtRevenue.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtRevenue.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtRevenue.Axis.Z2.MinorGridLines.Visible = False
        Me.chtRevenue.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtRevenue.Axis.Z2.Visible = False
        Me.chtRevenue.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chtRevenue.Border.Color = System.Drawing.Color.Empty
        Me.chtRevenue.Border.Thickness = 0
        Me.chtRevenue.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chtRevenue.ColorModel.ColorBegin = System.Drawing.Color.White
        Me.chtRevenue.ColorModel.ColorEnd = System.Drawing.Color.White
        Me.chtRevenue.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.chtRevenue.ColorModel.Skin.ApplyRowWise = False
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(126, Byte), Integer))
        PaintElement5.Stroke = System.Drawing.Color.FromArgb(CType(CType(34, Byte), Integer), CType(CType(87, Byte), Integer), CType(CType(126, Byte), Integer))
        PaintElement6.StrokeWidth = 0
        PaintElement6.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Blister3
        Me.chtRevenue.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement5, PaintElement6})
        Me.chtRevenue.Legend.BackgroundColor = System.Drawing.Color.Transparent
        Me.chtRevenue.Legend.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.chtRevenue.Legend.BorderThickness = 0
        Me.chtRevenue.Legend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtRevenue.Legend.FontColor = System.Drawing.Color.DarkGray
        Me.chtRevenue.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
        Me.chtRevenue.Legend.Margins.Left = 600
        Me.chtRevenue.Legend.Margins.Top = 10
        Me.chtRevenue.Legend.SpanPercentage = 10
        Me.chtRevenue.Legend.Visible = True
        Me.chtRevenue.Location = New System.Drawing.Point(60, 87)
        Me.chtRevenue.Name = "chtRevenue"
        Me.chtRevenue.Size = New System.Drawing.Size(1084, 518)
        Me.chtRevenue.TabIndex = 771
        Me.chtRevenue.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove
        Me.chtRevenue.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtRevenue.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'lblRevenueChart
        '
        Me.lblRevenueChart.AutoSize = True
        Me.lblRevenueChart.BackColor = System.Drawing.Color.White
        Me.lblRevenueChart.ContextMenuStrip = Me.cmsRevenue
        Me.lblRevenueChart.Font = New System.Drawing.Font("Verdana", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRevenueChart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblRevenueChart.Location = New System.Drawing.Point(1044, 36)
        Me.lblRevenueChart.Name = "lblRevenueChart"
        Me.lblRevenueChart.Size = New System.Drawing.Size(114, 23)
        Me.lblRevenueChart.TabIndex = 767
        Me.lblRevenueChart.Text = "Monthly ..."
        Me.lblRevenueChart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmsRevenue
        '
        Me.cmsRevenue.BackColor = System.Drawing.Color.White
        Me.cmsRevenue.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiMontlhy, Me.tsmiDaily})
        Me.cmsRevenue.Name = "cmsProduct"
        Me.cmsRevenue.Size = New System.Drawing.Size(118, 48)
        '
        'tsmiMontlhy
        '
        Me.tsmiMontlhy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiMontlhy.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiMontlhy.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiMontlhy.Name = "tsmiMontlhy"
        Me.tsmiMontlhy.Size = New System.Drawing.Size(117, 22)
        Me.tsmiMontlhy.Text = "Monthly"
        Me.tsmiMontlhy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiDaily
        '
        Me.tsmiDaily.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiDaily.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiDaily.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiDaily.Name = "tsmiDaily"
        Me.tsmiDaily.Size = New System.Drawing.Size(117, 22)
        Me.tsmiDaily.Text = "Daily"
        Me.tsmiDaily.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picMyDash
        '
        Me.picMyDash.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picMyDash.Image = Global.SalesTracker.My.Resources.Resources.D2018_Org
        Me.picMyDash.Location = New System.Drawing.Point(27, 28)
        Me.picMyDash.Name = "picMyDash"
        Me.picMyDash.Size = New System.Drawing.Size(40, 40)
        Me.picMyDash.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picMyDash.TabIndex = 61
        Me.picMyDash.TabStop = False
        Me.ttDash_Org.SetToolTip(Me.picMyDash, "Organization")
        '
        'btnDashExit
        '
        Me.btnDashExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDashExit.BackColor = System.Drawing.Color.Transparent
        Me.btnDashExit.FlatAppearance.BorderSize = 0
        Me.btnDashExit.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Firebrick
        Me.btnDashExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDashExit.Font = New System.Drawing.Font("Webdings", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnDashExit.ForeColor = System.Drawing.Color.White
        Me.btnDashExit.Location = New System.Drawing.Point(1299, 33)
        Me.btnDashExit.Name = "btnDashExit"
        Me.btnDashExit.Size = New System.Drawing.Size(30, 30)
        Me.btnDashExit.TabIndex = 54
        Me.btnDashExit.Text = "r"
        Me.ttDash_Org.SetToolTip(Me.btnDashExit, "Close (Esc)")
        Me.btnDashExit.UseVisualStyleBackColor = False
        '
        'picRefresh
        '
        Me.picRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRefresh.BackgroundImage = Global.SalesTracker.My.Resources.Resources.D2018_refresh
        Me.picRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.picRefresh.Location = New System.Drawing.Point(1203, 33)
        Me.picRefresh.Name = "picRefresh"
        Me.picRefresh.Size = New System.Drawing.Size(30, 30)
        Me.picRefresh.TabIndex = 60
        Me.picRefresh.TabStop = False
        '
        'lblCurrMonth
        '
        Me.lblCurrMonth.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCurrMonth.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrMonth.ForeColor = System.Drawing.Color.Gray
        Me.lblCurrMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCurrMonth.Location = New System.Drawing.Point(961, 30)
        Me.lblCurrMonth.Name = "lblCurrMonth"
        Me.lblCurrMonth.Size = New System.Drawing.Size(218, 36)
        Me.lblCurrMonth.TabIndex = 44
        Me.lblCurrMonth.Text = "Dec 2017"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbltitle
        '
        Me.lbltitle.BackColor = System.Drawing.Color.Transparent
        Me.lbltitle.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(191, Byte), Integer), CType(CType(222, Byte), Integer), CType(CType(245, Byte), Integer))
        Me.lbltitle.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbltitle.Location = New System.Drawing.Point(87, 29)
        Me.lbltitle.Name = "lbltitle"
        Me.lbltitle.Size = New System.Drawing.Size(397, 38)
        Me.lbltitle.TabIndex = 38
        Me.lbltitle.Text = "Dashboard"
        Me.lbltitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'utcTeamDashboard
        '
        Appearance43.BackColor = System.Drawing.Color.White
        Appearance43.BorderColor = System.Drawing.Color.Transparent
        Appearance43.FontData.BoldAsString = "True"
        Appearance43.FontData.Name = "Montserrat"
        Appearance43.FontData.SizeInPoints = 11.0!
        Appearance43.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.utcTeamDashboard.ActiveTabAppearance = Appearance43
        Me.utcTeamDashboard.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance45.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance45.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance45.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance45.FontData.Name = "Verdana"
        Appearance45.FontData.SizeInPoints = 11.0!
        Appearance45.ForeColor = System.Drawing.Color.White
        Me.utcTeamDashboard.Appearance = Appearance45
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance47.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance47.BorderColor = System.Drawing.Color.Silver
        Me.utcTeamDashboard.ClientAreaAppearance = Appearance47
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl1)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl2)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl3)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl4)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl5)
        Appearance48.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer))
        Appearance48.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance48.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance48.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.utcTeamDashboard.HotTrackAppearance = Appearance48
        Me.utcTeamDashboard.Location = New System.Drawing.Point(0, 90)
        Me.utcTeamDashboard.Name = "utcTeamDashboard"
        Me.utcTeamDashboard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcTeamDashboard.Size = New System.Drawing.Size(1352, 672)
        Appearance49.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance49.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance49.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance49.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.utcTeamDashboard.TabHeaderAreaAppearance = Appearance49
        Me.utcTeamDashboard.TabIndex = 61
        Me.utcTeamDashboard.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.utcTeamDashboard.TabPadding = New System.Drawing.Size(10, 10)
        UltraTab1.Key = "tbConversions"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Leads"
        UltraTab2.Key = "tbFollowUps"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Follow Ups"
        UltraTab4.Key = "tbClosure"
        UltraTab4.TabPage = Me.UltraTabPageControl5
        UltraTab4.Text = "Closure"
        UltraTab3.Key = "tbTopPerformer"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Top Performer"
        UltraTab5.Key = "tbRevenue"
        UltraTab5.TabPage = Me.UltraTabPageControl4
        UltraTab5.Text = "Revenue"
        Me.utcTeamDashboard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab4, UltraTab3, UltraTab5})
        Me.utcTeamDashboard.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.utcTeamDashboard.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.VisualStudio2005
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(1204, 670)
        '
        'frmDash_Org
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1352, 783)
        Me.Controls.Add(Me.picMyDash)
        Me.Controls.Add(Me.utcTeamDashboard)
        Me.Controls.Add(Me.lbltitle)
        Me.Controls.Add(Me.btnDashExit)
        Me.Controls.Add(Me.lblCurrMonth)
        Me.Controls.Add(Me.picRefresh)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmDash_Org"
        Me.ShowInTaskbar = False
        Me.Text = "Organization Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.ucPieChartLead, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsEnquiry.ResumeLayout(False)
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub1.ResumeLayout(False)
        Me.ugbSub1.PerformLayout()
        CType(Me.ugbSub2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub2.ResumeLayout(False)
        Me.ugbSub2.PerformLayout()
        CType(Me.ugbSub5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub5.ResumeLayout(False)
        Me.ugbSub5.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.UltraTabPageControl2.PerformLayout()
        Me.cmsFollowUp.ResumeLayout(False)
        CType(Me.ucPieChartFollowUp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbSub6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub6.ResumeLayout(False)
        Me.ugbSub6.PerformLayout()
        CType(Me.ugbSub7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub7.ResumeLayout(False)
        Me.ugbSub7.PerformLayout()
        CType(Me.ugbSub8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub8.ResumeLayout(False)
        Me.ugbSub8.PerformLayout()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.ucPcClosure, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsClosure.ResumeLayout(False)
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox2.ResumeLayout(False)
        Me.UltraGroupBox2.PerformLayout()
        CType(Me.ugbSub4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub4.ResumeLayout(False)
        Me.ugbSub4.PerformLayout()
        CType(Me.ugbSub3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbSub3.ResumeLayout(False)
        Me.ugbSub3.PerformLayout()
        Me.UltraTabPageControl3.ResumeLayout(False)
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        CType(Me.grdTopPerformerTeam, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTitleSub2.ResumeLayout(False)
        Me.pnlTitleSub2.PerformLayout()
        CType(Me.ugbTopPerformerEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbTopPerformerEmployee.ResumeLayout(False)
        Me.pnlTitleSub1.ResumeLayout(False)
        Me.pnlTitleSub1.PerformLayout()
        CType(Me.grdTopPerformerEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.UltraTabPageControl4.PerformLayout()
        CType(Me.chtRevenue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRevenue.ResumeLayout(False)
        CType(Me.picMyDash, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcTeamDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcTeamDashboard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
