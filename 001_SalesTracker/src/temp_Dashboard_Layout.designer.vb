<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class temp_Dashboard_Layout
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
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim PaintElement19 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DoughnutChartAppearance5 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance
        Dim GradientEffect14 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement10 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement17 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim View3DAppearance14 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement5 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.utcTeamDashboard = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ucComplaint = New Infragistics.Win.UltraWinChart.UltraChart
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.pnlTitleSub1 = New System.Windows.Forms.Panel
        Me.lblGridPendingComplaints = New System.Windows.Forms.Label
        Me.pnlLine1 = New System.Windows.Forms.Panel
        Me.ugbSub1 = New Infragistics.Win.Misc.UltraGroupBox
        Me.chtPerformance = New Infragistics.Win.UltraWinChart.UltraChart
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart
        CType(Me.utcTeamDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcTeamDashboard.SuspendLayout()
        CType(Me.ucComplaint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        Me.pnlTitleSub1.SuspendLayout()
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtPerformance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(147, 51)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(964, 198)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(981, 1915)
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(981, 1915)
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(981, 1915)
        '
        'utcTeamDashboard
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.Transparent
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Montserrat"
        Appearance3.FontData.SizeInPoints = 11.0!
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.utcTeamDashboard.ActiveTabAppearance = Appearance3
        Me.utcTeamDashboard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Appearance6.FontData.Name = "Verdana"
        Appearance6.FontData.SizeInPoints = 11.0!
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.utcTeamDashboard.Appearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Me.utcTeamDashboard.ClientAreaAppearance = Appearance7
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl1)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl2)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl3)
        Me.utcTeamDashboard.Controls.Add(Me.UltraTabPageControl4)
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(153, Byte), Integer), CType(CType(204, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance10.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.utcTeamDashboard.HotTrackAppearance = Appearance10
        Me.utcTeamDashboard.Location = New System.Drawing.Point(32, 34)
        Me.utcTeamDashboard.Name = "utcTeamDashboard"
        Me.utcTeamDashboard.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcTeamDashboard.Size = New System.Drawing.Size(1112, 250)
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance13.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.utcTeamDashboard.TabHeaderAreaAppearance = Appearance13
        Me.utcTeamDashboard.TabIndex = 60
        Me.utcTeamDashboard.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.LeftTop
        Me.utcTeamDashboard.TabPadding = New System.Drawing.Size(10, 10)
        Me.utcTeamDashboard.TabPageMargins.Top = 50
        UltraTab1.Key = "tbConversions"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "Conversions"
        UltraTab2.Key = "tbFollowUps"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Follow Ups"
        UltraTab3.Key = "tbTopPerformer"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Top Performer"
        UltraTab4.Key = "tbRevenue"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Revenue"
        Me.utcTeamDashboard.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.utcTeamDashboard.TextOrientation = Infragistics.Win.UltraWinTabs.TextOrientation.Horizontal
        Me.utcTeamDashboard.ViewStyle = Infragistics.Win.UltraWinTabControl.ViewStyle.Office2007
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(964, 198)
        '
        'ucComplaint
        '
        Me.ucComplaint.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.DoughnutChart
        Me.ucComplaint.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement19.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement19.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucComplaint.Axis.PE = PaintElement19
        Me.ucComplaint.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucComplaint.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.X.LineThickness = 1
        Me.ucComplaint.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.X.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.X.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.X.TickmarkInterval = 0.5
        Me.ucComplaint.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.X.Visible = False
        Me.ucComplaint.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.X2.Labels.ItemFormatString = ""
        Me.ucComplaint.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.X2.LineThickness = 1
        Me.ucComplaint.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.X2.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.X2.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.X2.TickmarkInterval = 0.5
        Me.ucComplaint.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.X2.Visible = False
        Me.ucComplaint.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucComplaint.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Y.LineThickness = 1
        Me.ucComplaint.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Y.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Y.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.Y.TickmarkInterval = 0.5
        Me.ucComplaint.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.Y.Visible = False
        Me.ucComplaint.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucComplaint.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Y2.LineThickness = 1
        Me.ucComplaint.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Y2.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Y2.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.Y2.TickmarkInterval = 0.5
        Me.ucComplaint.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.Y2.Visible = False
        Me.ucComplaint.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucComplaint.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Z.LineThickness = 1
        Me.ucComplaint.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Z.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Z.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.Z.Visible = False
        Me.ucComplaint.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucComplaint.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ucComplaint.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucComplaint.Axis.Z2.LineThickness = 1
        Me.ucComplaint.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Z2.MajorGridLines.Visible = True
        Me.ucComplaint.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucComplaint.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucComplaint.Axis.Z2.MinorGridLines.Visible = False
        Me.ucComplaint.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucComplaint.Axis.Z2.Visible = False
        Me.ucComplaint.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucComplaint.Border.Color = System.Drawing.Color.White
        Me.ucComplaint.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucComplaint.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucComplaint.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucComplaint.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        DoughnutChartAppearance5.InnerRadius = 90
        DoughnutChartAppearance5.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        Me.ucComplaint.DoughnutChart = DoughnutChartAppearance5
        Me.ucComplaint.Effects.Effects.Add(GradientEffect14)
        Me.ucComplaint.EmptyChartText = "Data Not Available. "
        Me.ucComplaint.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucComplaint.Legend.BorderColor = System.Drawing.Color.White
        Me.ucComplaint.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucComplaint.Legend.Margins.Bottom = 0
        Me.ucComplaint.Legend.Margins.Left = 80
        Me.ucComplaint.Legend.Margins.Right = 0
        Me.ucComplaint.Legend.Margins.Top = 120
        Me.ucComplaint.Legend.SpanPercentage = 50
        Me.ucComplaint.Legend.Visible = True
        Me.ucComplaint.Location = New System.Drawing.Point(32, 367)
        Me.ucComplaint.Name = "ucComplaint"
        Me.ucComplaint.Size = New System.Drawing.Size(611, 315)
        Me.ucComplaint.TabIndex = 706
        Me.ucComplaint.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucComplaint.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucComplaint.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucComplaint.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'UltraGroupBox1
        '
        Me.UltraGroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(242, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(239, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.UltraGroupBox1.Appearance = Appearance17
        Me.UltraGroupBox1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Custom
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(250, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.UltraGroupBox1.ContentAreaAppearance = Appearance14
        Me.UltraGroupBox1.Controls.Add(Me.pnlTitleSub1)
        Me.UltraGroupBox1.Controls.Add(Me.pnlLine1)
        Me.UltraGroupBox1.Location = New System.Drawing.Point(12, 733)
        Me.UltraGroupBox1.Name = "UltraGroupBox1"
        Me.UltraGroupBox1.Size = New System.Drawing.Size(903, 392)
        Me.UltraGroupBox1.TabIndex = 761
        Me.UltraGroupBox1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'pnlTitleSub1
        '
        Me.pnlTitleSub1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlTitleSub1.Controls.Add(Me.lblGridPendingComplaints)
        Me.pnlTitleSub1.Location = New System.Drawing.Point(3, 2)
        Me.pnlTitleSub1.Name = "pnlTitleSub1"
        Me.pnlTitleSub1.Size = New System.Drawing.Size(1016, 51)
        Me.pnlTitleSub1.TabIndex = 759
        '
        'lblGridPendingComplaints
        '
        Me.lblGridPendingComplaints.AutoSize = True
        Me.lblGridPendingComplaints.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblGridPendingComplaints.ForeColor = System.Drawing.Color.Black
        Me.lblGridPendingComplaints.Location = New System.Drawing.Point(29, 18)
        Me.lblGridPendingComplaints.Name = "lblGridPendingComplaints"
        Me.lblGridPendingComplaints.Size = New System.Drawing.Size(146, 17)
        Me.lblGridPendingComplaints.TabIndex = 0
        Me.lblGridPendingComplaints.Text = "Pending Complaints"
        '
        'pnlLine1
        '
        Me.pnlLine1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlLine1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.pnlLine1.Location = New System.Drawing.Point(1, 43)
        Me.pnlLine1.Name = "pnlLine1"
        Me.pnlLine1.Size = New System.Drawing.Size(1019, 1)
        Me.pnlLine1.TabIndex = 747
        '
        'ugbSub1
        '
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.White
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub1.Appearance = Appearance8
        Me.ugbSub1.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2007Custom
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub1.ContentAreaAppearance = Appearance1
        Me.ugbSub1.Location = New System.Drawing.Point(755, 343)
        Me.ugbSub1.Name = "ugbSub1"
        Me.ugbSub1.Size = New System.Drawing.Size(190, 151)
        Me.ugbSub1.TabIndex = 762
        Me.ugbSub1.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'chtPerformance
        '
        Me.chtPerformance.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.ColumnChart
        Me.chtPerformance.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.FillOpacity = CType(0, Byte)
        PaintElement1.Stroke = System.Drawing.Color.White
        Me.chtPerformance.Axis.PE = PaintElement1
        Me.chtPerformance.Axis.X.Extent = 21
        Me.chtPerformance.Axis.X.Labels.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.chtPerformance.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtPerformance.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DarkGray
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.FormatString = "<SERIES_LABEL> "
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtPerformance.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.X.LineColor = System.Drawing.Color.DarkGray
        Me.chtPerformance.Axis.X.LineThickness = 1
        Me.chtPerformance.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.X.MajorGridLines.Visible = False
        Me.chtPerformance.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.X.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.X.Visible = True
        Me.chtPerformance.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtPerformance.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtPerformance.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.chtPerformance.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.X2.Labels.Visible = False
        Me.chtPerformance.Axis.X2.LineThickness = 1
        Me.chtPerformance.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.X2.MajorGridLines.Visible = True
        Me.chtPerformance.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.X2.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.X2.Visible = False
        Me.chtPerformance.Axis.Y.Extent = 30
        Me.chtPerformance.Axis.Y.Labels.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.chtPerformance.Axis.Y.Labels.FontColor = System.Drawing.Color.DarkGray
        Me.chtPerformance.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.chtPerformance.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtPerformance.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Arial", 6.75!)
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Y.LineColor = System.Drawing.Color.DarkGray
        Me.chtPerformance.Axis.Y.LineThickness = 1
        Me.chtPerformance.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Y.MajorGridLines.Visible = False
        Me.chtPerformance.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Y.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.Y.TickmarkInterval = 40
        Me.chtPerformance.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Number
        Me.chtPerformance.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.Y.Visible = True
        Me.chtPerformance.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtPerformance.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Y2.Labels.Visible = False
        Me.chtPerformance.Axis.Y2.LineThickness = 1
        Me.chtPerformance.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Y2.MajorGridLines.Visible = True
        Me.chtPerformance.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Y2.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.Y2.TickmarkInterval = 40
        Me.chtPerformance.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.Y2.Visible = False
        Me.chtPerformance.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.chtPerformance.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Z.Labels.Visible = False
        Me.chtPerformance.Axis.Z.LineThickness = 1
        Me.chtPerformance.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Z.MajorGridLines.Visible = True
        Me.chtPerformance.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Z.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.Z.Visible = False
        Me.chtPerformance.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Z2.Labels.ItemFormatString = ""
        Me.chtPerformance.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.chtPerformance.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.chtPerformance.Axis.Z2.Labels.Visible = False
        Me.chtPerformance.Axis.Z2.LineThickness = 1
        Me.chtPerformance.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.chtPerformance.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Z2.MajorGridLines.Visible = True
        Me.chtPerformance.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.chtPerformance.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.chtPerformance.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.chtPerformance.Axis.Z2.MinorGridLines.Visible = False
        Me.chtPerformance.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtPerformance.Axis.Z2.Visible = False
        Me.chtPerformance.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.chtPerformance.Border.Color = System.Drawing.Color.White
        Me.chtPerformance.ColorModel.AlphaLevel = CType(150, Byte)
        Me.chtPerformance.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        PaintElement10.Fill = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(135, Byte), Integer))
        PaintElement10.FillOpacity = CType(70, Byte)
        PaintElement10.Stroke = System.Drawing.Color.FromArgb(CType(CType(172, Byte), Integer), CType(CType(223, Byte), Integer), CType(CType(135, Byte), Integer))
        PaintElement10.StrokeOpacity = CType(70, Byte)
        PaintElement17.Fill = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        PaintElement17.FillOpacity = CType(100, Byte)
        PaintElement17.Stroke = System.Drawing.Color.FromArgb(CType(CType(104, Byte), Integer), CType(CType(187, Byte), Integer), CType(CType(89, Byte), Integer))
        PaintElement17.StrokeOpacity = CType(100, Byte)
        PaintElement17.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Bricks
        Me.chtPerformance.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement10, PaintElement17})
        Me.chtPerformance.Data.SwapRowsAndColumns = True
        Me.chtPerformance.Legend.BackgroundColor = System.Drawing.Color.White
        Me.chtPerformance.Legend.BorderColor = System.Drawing.Color.White
        Me.chtPerformance.Legend.BorderThickness = 0
        Me.chtPerformance.Legend.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.chtPerformance.Legend.FontColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
        Me.chtPerformance.Legend.Margins.Bottom = 0
        Me.chtPerformance.Legend.Margins.Left = 500
        Me.chtPerformance.Legend.Margins.Right = 0
        Me.chtPerformance.Legend.Margins.Top = 25
        Me.chtPerformance.Legend.SpanPercentage = 10
        Me.chtPerformance.Legend.Visible = True
        Me.chtPerformance.Location = New System.Drawing.Point(15, 1174)
        Me.chtPerformance.Name = "chtPerformance"
        Me.chtPerformance.Size = New System.Drawing.Size(500, 500)
        Me.chtPerformance.TabIndex = 763
        Me.chtPerformance.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove
        Me.chtPerformance.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtPerformance.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        View3DAppearance14.YRotation = 87.0!
        Me.chtPerformance.Transform3D = View3DAppearance14
        '
        'UltraChart1
        '
        Me.UltraChart1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.UltraChart1.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.White
        PaintElement3.Stroke = System.Drawing.Color.White
        Me.UltraChart1.Axis.PE = PaintElement3
        Me.UltraChart1.Axis.X.Extent = 20
        Me.UltraChart1.Axis.X.Labels.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart1.Axis.X.Labels.FontColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X.Labels.Visible = False
        Me.UltraChart1.Axis.X.LineColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Axis.X.LineThickness = 1
        Me.UltraChart1.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MajorGridLines.Visible = False
        Me.UltraChart1.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X.Visible = True
        Me.UltraChart1.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.UltraChart1.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.X2.LineThickness = 1
        Me.UltraChart1.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.X2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.X2.Visible = False
        Me.UltraChart1.Axis.Y.Extent = 40
        Me.UltraChart1.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.UltraChart1.Axis.Y.Labels.FontColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.UltraChart1.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y.LineColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Axis.Y.LineThickness = 1
        Me.UltraChart1.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MajorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y.RangeMin = 10
        Me.UltraChart1.Axis.Y.TickmarkInterval = 50
        Me.UltraChart1.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Number
        Me.UltraChart1.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y.Visible = True
        Me.UltraChart1.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.UltraChart1.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.UltraChart1.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Y2.LineThickness = 1
        Me.UltraChart1.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Y2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Y2.TickmarkInterval = 50
        Me.UltraChart1.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Y2.Visible = False
        Me.UltraChart1.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z.LineThickness = 1
        Me.UltraChart1.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z.Visible = False
        Me.UltraChart1.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.UltraChart1.Axis.Z2.Labels.ItemFormatString = ""
        Me.UltraChart1.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.UltraChart1.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.UltraChart1.Axis.Z2.LineThickness = 1
        Me.UltraChart1.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.UltraChart1.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MajorGridLines.Visible = True
        Me.UltraChart1.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.UltraChart1.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.UltraChart1.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.UltraChart1.Axis.Z2.MinorGridLines.Visible = False
        Me.UltraChart1.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.UltraChart1.Axis.Z2.Visible = False
        Me.UltraChart1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.UltraChart1.Border.Color = System.Drawing.Color.Empty
        Me.UltraChart1.Border.Thickness = 0
        Me.UltraChart1.ColorModel.AlphaLevel = CType(150, Byte)
        Me.UltraChart1.ColorModel.ColorBegin = System.Drawing.Color.White
        Me.UltraChart1.ColorModel.ColorEnd = System.Drawing.Color.White
        Me.UltraChart1.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        Me.UltraChart1.ColorModel.Skin.ApplyRowWise = False
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(62, Byte), Integer))
        PaintElement2.Stroke = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(156, Byte), Integer), CType(CType(62, Byte), Integer))
        PaintElement5.Fill = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(142, Byte), Integer))
        PaintElement5.Stroke = System.Drawing.Color.FromArgb(CType(CType(169, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(142, Byte), Integer))
        PaintElement5.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Bricks
        Me.UltraChart1.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement2, PaintElement5})
        Me.UltraChart1.Legend.BackgroundColor = System.Drawing.Color.Transparent
        Me.UltraChart1.Legend.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.UltraChart1.Legend.BorderThickness = 0
        Me.UltraChart1.Legend.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraChart1.Legend.FontColor = System.Drawing.Color.DarkGray
        Me.UltraChart1.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Top
        Me.UltraChart1.Legend.Margins.Left = 518
        Me.UltraChart1.Legend.Margins.Top = 20
        Me.UltraChart1.Legend.SpanPercentage = 20
        Me.UltraChart1.Legend.Visible = True
        Me.UltraChart1.Location = New System.Drawing.Point(9, 1874)
        Me.UltraChart1.Name = "UltraChart1"
        Me.UltraChart1.Size = New System.Drawing.Size(1236, 322)
        Me.UltraChart1.TabIndex = 764
        Me.UltraChart1.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove
        Me.UltraChart1.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.UltraChart1.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'temp_Dashboard_Layout
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoScrollMinSize = New System.Drawing.Size(0, 2500)
        Me.BackColor = System.Drawing.Color.Gray
        Me.ClientSize = New System.Drawing.Size(1272, 783)
        Me.Controls.Add(Me.UltraChart1)
        Me.Controls.Add(Me.chtPerformance)
        Me.Controls.Add(Me.ugbSub1)
        Me.Controls.Add(Me.UltraGroupBox1)
        Me.Controls.Add(Me.ucComplaint)
        Me.Controls.Add(Me.utcTeamDashboard)
        Me.Name = "temp_Dashboard_Layout"
        Me.Text = "temp_Dashboard_Layout"
        CType(Me.utcTeamDashboard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcTeamDashboard.ResumeLayout(False)
        CType(Me.ucComplaint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraGroupBox1.ResumeLayout(False)
        Me.pnlTitleSub1.ResumeLayout(False)
        Me.pnlTitleSub1.PerformLayout()
        CType(Me.ugbSub1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtPerformance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents utcTeamDashboard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ucComplaint As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlTitleSub1 As System.Windows.Forms.Panel
    Friend WithEvents lblGridPendingComplaints As System.Windows.Forms.Label
    Friend WithEvents pnlLine1 As System.Windows.Forms.Panel
    Friend WithEvents ugbSub1 As Infragistics.Win.Misc.UltraGroupBox
    Private WithEvents chtPerformance As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents UltraChart1 As Infragistics.Win.UltraWinChart.UltraChart
End Class
