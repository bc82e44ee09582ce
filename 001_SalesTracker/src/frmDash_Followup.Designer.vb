<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDash_Followup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GradientEffect4 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance3 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Dim ChartTextAppearance4 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance()
        Dim View3DAppearance2 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ColumnChartAppearance3 As Infragistics.UltraChart.Resources.Appearance.ColumnChartAppearance = New Infragistics.UltraChart.Resources.Appearance.ColumnChartAppearance()
        Dim ChartTextAppearance5 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance()
        Dim GradientEffect5 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("e41f1018-81c0-4556-9d7e-152bea6357a8"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("0404c150-78bd-4fdd-a869-943c5f846efb"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("e41f1018-81c0-4556-9d7e-152bea6357a8"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("d79ccaf7-68b1-4b15-929a-81ab84de1bc5"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("6d163ecf-22ed-4a45-858e-67d0cdd495ba"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d79ccaf7-68b1-4b15-929a-81ab84de1bc5"), -1)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.treeviewDashboard = New System.Windows.Forms.TreeView()
        Me.panelDashboard = New System.Windows.Forms.Panel()
        Me.ultraPieFollowupTypeChart = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraLabel6 = New Infragistics.Win.Misc.UltraLabel()
        Me.grdFollowupType = New System.Windows.Forms.DataGridView()
        Me.ultraFollowupTypeChart = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGrpboxHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblEmpName = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.cboDateRange = New System.Windows.Forms.ComboBox()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDash_FollowupUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_FollowupUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_FollowupUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_FollowupUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_FollowupAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.panelDashboard.SuspendLayout()
        CType(Me.ultraPieFollowupTypeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdFollowupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraFollowupTypeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxHeader.SuspendLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._frmDash_FollowupAutoHideControl.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeviewDashboard
        '
        Me.treeviewDashboard.Location = New System.Drawing.Point(0, 26)
        Me.treeviewDashboard.Name = "treeviewDashboard"
        Me.treeviewDashboard.Size = New System.Drawing.Size(128, 720)
        Me.treeviewDashboard.TabIndex = 5
        '
        'panelDashboard
        '
        Me.panelDashboard.AutoScroll = True
        Me.panelDashboard.Controls.Add(Me.ultraPieFollowupTypeChart)
        Me.panelDashboard.Controls.Add(Me.UltraLabel6)
        Me.panelDashboard.Controls.Add(Me.grdFollowupType)
        Me.panelDashboard.Controls.Add(Me.ultraFollowupTypeChart)
        Me.panelDashboard.Controls.Add(Me.UltraLabel5)
        Me.panelDashboard.Controls.Add(Me.ultraGrpboxHeader)
        Me.panelDashboard.Location = New System.Drawing.Point(0, 0)
        Me.panelDashboard.Name = "panelDashboard"
        Me.panelDashboard.Size = New System.Drawing.Size(1006, 746)
        Me.panelDashboard.TabIndex = 7
        '
        'ultraPieFollowupTypeChart
        '
        Me.ultraPieFollowupTypeChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieFollowupTypeChart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.X.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.X.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.X.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.X2.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.X2.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.X2.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Y.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Y.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Y.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Y2.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Z.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Z.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Z.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieFollowupTypeChart.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieFollowupTypeChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraPieFollowupTypeChart.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieFollowupTypeChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieFollowupTypeChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieFollowupTypeChart.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraPieFollowupTypeChart.Axis.Z2.Visible = False
        Me.ultraPieFollowupTypeChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraPieFollowupTypeChart.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieFollowupTypeChart.Border.CornerRadius = 15
        Me.ultraPieFollowupTypeChart.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraPieFollowupTypeChart.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        Me.ultraPieFollowupTypeChart.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        GradientEffect4.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
        Me.ultraPieFollowupTypeChart.Effects.Effects.Add(GradientEffect4)
        Me.ultraPieFollowupTypeChart.EmptyChartText = "Data Not Available. "
        Me.ultraPieFollowupTypeChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraPieFollowupTypeChart.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ultraPieFollowupTypeChart.Legend.BorderColor = System.Drawing.Color.White
        Me.ultraPieFollowupTypeChart.Legend.Visible = True
        Me.ultraPieFollowupTypeChart.Location = New System.Drawing.Point(12, 427)
        Me.ultraPieFollowupTypeChart.Name = "ultraPieFollowupTypeChart"
        ChartTextAppearance4.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance4.Column = -2
        ChartTextAppearance4.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance4.Row = -2
        ChartTextAppearance4.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance4.Visible = True
        PieChartAppearance3.ChartText.Add(ChartTextAppearance4)
        PieChartAppearance3.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        PieChartAppearance3.RadiusFactor = 87
        Me.ultraPieFollowupTypeChart.PieChart = PieChartAppearance3
        Me.ultraPieFollowupTypeChart.Size = New System.Drawing.Size(489, 312)
        Me.ultraPieFollowupTypeChart.TabIndex = 46
        Me.ultraPieFollowupTypeChart.TitleBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieFollowupTypeChart.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieFollowupTypeChart.TitleBottom.Text = "Followup Type"
        Me.ultraPieFollowupTypeChart.TitleBottom.VerticalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieFollowupTypeChart.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        View3DAppearance2.Scale = 66.0!
        Me.ultraPieFollowupTypeChart.Transform3D = View3DAppearance2
        '
        'UltraLabel6
        '
        Appearance23.BackColor = System.Drawing.Color.Silver
        Appearance23.BackColor2 = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BorderColor = System.Drawing.Color.DarkGray
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Tahoma"
        Appearance23.FontData.SizeInPoints = 8.25!
        Appearance23.ForeColor = System.Drawing.Color.DimGray
        Appearance23.TextVAlignAsString = "Middle"
        Me.UltraLabel6.Appearance = Appearance23
        Me.UltraLabel6.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel6.Location = New System.Drawing.Point(522, 433)
        Me.UltraLabel6.Name = "UltraLabel6"
        Me.UltraLabel6.Size = New System.Drawing.Size(335, 23)
        Me.UltraLabel6.TabIndex = 48
        Me.UltraLabel6.Text = "Source                                                              Count       %                    "
        '
        'grdFollowupType
        '
        Me.grdFollowupType.AllowUserToAddRows = False
        Me.grdFollowupType.AllowUserToDeleteRows = False
        Me.grdFollowupType.AllowUserToOrderColumns = True
        Me.grdFollowupType.AllowUserToResizeColumns = False
        Me.grdFollowupType.AllowUserToResizeRows = False
        Me.grdFollowupType.BackgroundColor = System.Drawing.Color.White
        Me.grdFollowupType.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupType.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdFollowupType.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdFollowupType.DefaultCellStyle = DataGridViewCellStyle8
        Me.grdFollowupType.GridColor = System.Drawing.Color.DarkGray
        Me.grdFollowupType.Location = New System.Drawing.Point(522, 436)
        Me.grdFollowupType.Name = "grdFollowupType"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupType.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdFollowupType.RowHeadersVisible = False
        Me.grdFollowupType.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdFollowupType.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowupType.Size = New System.Drawing.Size(336, 298)
        Me.grdFollowupType.TabIndex = 47
        '
        'ultraFollowupTypeChart
        '
        Me.ultraFollowupTypeChart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraFollowupTypeChart.Axis.X.Extent = 115
        Me.ultraFollowupTypeChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraFollowupTypeChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraFollowupTypeChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.X.MajorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.X.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.X.Visible = True
        Me.ultraFollowupTypeChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraFollowupTypeChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraFollowupTypeChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.X2.MajorGridLines.Visible = True
        Me.ultraFollowupTypeChart.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.X2.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.X2.Visible = False
        Me.ultraFollowupTypeChart.Axis.Y.Extent = 75
        Me.ultraFollowupTypeChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraFollowupTypeChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0>"
        Me.ultraFollowupTypeChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraFollowupTypeChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Y.MajorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Y.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.ultraFollowupTypeChart.Axis.Y.TickmarkInterval = 1.0R
        Me.ultraFollowupTypeChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.ultraFollowupTypeChart.Axis.Y.Visible = True
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraFollowupTypeChart.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.Y2.Visible = False
        Me.ultraFollowupTypeChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraFollowupTypeChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Z.MajorGridLines.Visible = True
        Me.ultraFollowupTypeChart.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Z.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.Z.Visible = False
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraFollowupTypeChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraFollowupTypeChart.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraFollowupTypeChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraFollowupTypeChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraFollowupTypeChart.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraFollowupTypeChart.Axis.Z2.Visible = False
        Me.ultraFollowupTypeChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraFollowupTypeChart.Border.Color = System.Drawing.Color.Silver
        Me.ultraFollowupTypeChart.Border.CornerRadius = 5
        Me.ultraFollowupTypeChart.ColorModel.AlphaLevel = CType(150, Byte)
        ChartTextAppearance5.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance5.Column = -2
        ChartTextAppearance5.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance5.Row = -2
        ChartTextAppearance5.VerticalAlign = System.Drawing.StringAlignment.Far
        ChartTextAppearance5.Visible = True
        ColumnChartAppearance3.ChartText.Add(ChartTextAppearance5)
        Me.ultraFollowupTypeChart.ColumnChart = ColumnChartAppearance3
        Me.ultraFollowupTypeChart.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        GradientEffect5.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
        GradientEffect5.Style = Infragistics.UltraChart.Shared.Styles.GradientStyle.Vertical
        Me.ultraFollowupTypeChart.Effects.Effects.Add(GradientEffect5)
        Me.ultraFollowupTypeChart.EmptyChartText = "Data Not Available. "
        Me.ultraFollowupTypeChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraFollowupTypeChart.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ultraFollowupTypeChart.Legend.BorderColor = System.Drawing.Color.White
        Me.ultraFollowupTypeChart.Legend.SpanPercentage = 10
        Me.ultraFollowupTypeChart.Legend.Visible = True
        Me.ultraFollowupTypeChart.Location = New System.Drawing.Point(8, 66)
        Me.ultraFollowupTypeChart.Name = "ultraFollowupTypeChart"
        Me.ultraFollowupTypeChart.Size = New System.Drawing.Size(980, 355)
        Me.ultraFollowupTypeChart.TabIndex = 5
        Me.ultraFollowupTypeChart.TitleBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraFollowupTypeChart.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraFollowupTypeChart.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraFollowupTypeChart.TitleBottom.Text = "Followup Type"
        Me.ultraFollowupTypeChart.TitleBottom.Visible = False
        Me.ultraFollowupTypeChart.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraFollowupTypeChart.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        '
        'UltraLabel5
        '
        Appearance20.BackColor = System.Drawing.Color.Silver
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance20.FontData.BoldAsString = "True"
        Appearance20.FontData.Name = "Tahoma"
        Appearance20.FontData.SizeInPoints = 8.25!
        Appearance20.ForeColor = System.Drawing.Color.DimGray
        Appearance20.TextHAlignAsString = "Center"
        Appearance20.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance20
        Me.UltraLabel5.Location = New System.Drawing.Point(9, 47)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(979, 23)
        Me.UltraLabel5.TabIndex = 6
        Me.UltraLabel5.Text = "Followup Type Overview"
        '
        'ultraGrpboxHeader
        '
        Me.ultraGrpboxHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ultraGrpboxHeader.Controls.Add(Me.lblDisplay)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblEmpName)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblTo)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblFrom)
        Me.ultraGrpboxHeader.Controls.Add(Me.cboDateRange)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpToDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpFromDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.btnShow)
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxHeader.HeaderAppearance = Appearance8
        Me.ultraGrpboxHeader.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.FarTopCorner
        Me.ultraGrpboxHeader.Location = New System.Drawing.Point(8, 3)
        Me.ultraGrpboxHeader.Name = "ultraGrpboxHeader"
        Me.ultraGrpboxHeader.Size = New System.Drawing.Size(981, 41)
        Me.ultraGrpboxHeader.TabIndex = 2
        '
        'lblDisplay
        '
        Me.lblDisplay.AutoSize = True
        Me.lblDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisplay.Location = New System.Drawing.Point(6, 11)
        Me.lblDisplay.Name = "lblDisplay"
        Me.lblDisplay.Size = New System.Drawing.Size(64, 13)
        Me.lblDisplay.TabIndex = 32
        Me.lblDisplay.Text = "Display Last"
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpName.Location = New System.Drawing.Point(225, 11)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(65, 13)
        Me.lblEmpName.TabIndex = 31
        Me.lblEmpName.Text = "Employee  : "
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(750, 13)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(20, 13)
        Me.lblTo.TabIndex = 30
        Me.lblTo.Text = "To"
        '
        'lblFrom
        '
        Me.lblFrom.AutoSize = True
        Me.lblFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFrom.Location = New System.Drawing.Point(606, 13)
        Me.lblFrom.Name = "lblFrom"
        Me.lblFrom.Size = New System.Drawing.Size(30, 13)
        Me.lblFrom.TabIndex = 29
        Me.lblFrom.Text = "From"
        '
        'cboDateRange
        '
        Me.cboDateRange.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDateRange.FormattingEnabled = True
        Me.cboDateRange.Items.AddRange(New Object() {"Today", "Yesterday", "This Week", "Last Week", "This Month", "Last Month", "Last 7 Days", "Last 30 Days"})
        Me.cboDateRange.Location = New System.Drawing.Point(88, 8)
        Me.cboDateRange.Name = "cboDateRange"
        Me.cboDateRange.Size = New System.Drawing.Size(121, 21)
        Me.cboDateRange.TabIndex = 27
        '
        'dtpToDate
        '
        Me.dtpToDate.CustomFormat = ""
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToDate.Location = New System.Drawing.Point(778, 7)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(104, 21)
        Me.dtpToDate.TabIndex = 26
        '
        'dtpFromDate
        '
        Me.dtpFromDate.CustomFormat = ""
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromDate.Location = New System.Drawing.Point(640, 8)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(104, 21)
        Me.dtpFromDate.TabIndex = 25
        '
        'btnShow
        '
        Me.btnShow.Location = New System.Drawing.Point(897, 7)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(75, 23)
        Me.btnShow.TabIndex = 28
        Me.btnShow.Text = "Show"
        Me.btnShow.UseVisualStyleBackColor = True
        '
        'UltraDockManager1
        '
        DockAreaPane1.DockedBefore = New System.Guid("d79ccaf7-68b1-4b15-929a-81ab84de1bc5")
        DockableControlPane2.Control = Me.treeviewDashboard
        DockableControlPane2.FlyoutSize = New System.Drawing.Size(128, -1)
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(362, 95, 121, 97)
        DockableControlPane2.Pinned = False
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Dashboard"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane1.Size = New System.Drawing.Size(151, 746)
        DockAreaPane2.DefaultPaneSettings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane1.Control = Me.panelDashboard
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(315, 71, 200, 100)
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "panelDashboard"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane2.Size = New System.Drawing.Size(1006, 746)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(1007, 746)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.Outlook
        Me.UltraDockManager1.ShowCloseButton = False
        Appearance12.BackColor = System.Drawing.Color.DarkGray
        Appearance12.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance12
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007
        Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Flex
        '
        '_frmDash_FollowupUnpinnedTabAreaLeft
        '
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Name = "_frmDash_FollowupUnpinnedTabAreaLeft"
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDash_FollowupUnpinnedTabAreaLeft.Size = New System.Drawing.Size(22, 746)
        Me._frmDash_FollowupUnpinnedTabAreaLeft.TabIndex = 0
        '
        '_frmDash_FollowupUnpinnedTabAreaRight
        '
        Me._frmDash_FollowupUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDash_FollowupUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_FollowupUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 0)
        Me._frmDash_FollowupUnpinnedTabAreaRight.Name = "_frmDash_FollowupUnpinnedTabAreaRight"
        Me._frmDash_FollowupUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDash_FollowupUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 746)
        Me._frmDash_FollowupUnpinnedTabAreaRight.TabIndex = 1
        '
        '_frmDash_FollowupUnpinnedTabAreaTop
        '
        Me._frmDash_FollowupUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDash_FollowupUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_FollowupUnpinnedTabAreaTop.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_FollowupUnpinnedTabAreaTop.Name = "_frmDash_FollowupUnpinnedTabAreaTop"
        Me._frmDash_FollowupUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDash_FollowupUnpinnedTabAreaTop.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_FollowupUnpinnedTabAreaTop.TabIndex = 2
        '
        '_frmDash_FollowupUnpinnedTabAreaBottom
        '
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Location = New System.Drawing.Point(22, 746)
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Name = "_frmDash_FollowupUnpinnedTabAreaBottom"
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDash_FollowupUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_FollowupUnpinnedTabAreaBottom.TabIndex = 3
        '
        '_frmDash_FollowupAutoHideControl
        '
        Me._frmDash_FollowupAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._frmDash_FollowupAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_FollowupAutoHideControl.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_FollowupAutoHideControl.Name = "_frmDash_FollowupAutoHideControl"
        Me._frmDash_FollowupAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDash_FollowupAutoHideControl.Size = New System.Drawing.Size(11, 746)
        Me._frmDash_FollowupAutoHideControl.TabIndex = 4
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.treeviewDashboard)
        Me.DockableWindow1.Location = New System.Drawing.Point(-110, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(128, 746)
        Me.DockableWindow1.TabIndex = 9
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(22, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(154, 746)
        Me.WindowDockingArea1.TabIndex = 6
        '
        'WindowDockingArea2
        '
        Me.WindowDockingArea2.Controls.Add(Me.DockableWindow2)
        Me.WindowDockingArea2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowDockingArea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea2.Location = New System.Drawing.Point(22, 0)
        Me.WindowDockingArea2.Name = "WindowDockingArea2"
        Me.WindowDockingArea2.Owner = Me.UltraDockManager1
        Me.WindowDockingArea2.Size = New System.Drawing.Size(1006, 746)
        Me.WindowDockingArea2.TabIndex = 8
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.panelDashboard)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(1006, 746)
        Me.DockableWindow2.TabIndex = 10
        '
        'frmDash_Followup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmDash_FollowupAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._frmDash_FollowupUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDash_FollowupUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDash_FollowupUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDash_FollowupUnpinnedTabAreaLeft)
        Me.Name = "frmDash_Followup"
        Me.Text = "Followup Details"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDashboard.ResumeLayout(False)
        CType(Me.ultraPieFollowupTypeChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdFollowupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraFollowupTypeChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxHeader.ResumeLayout(False)
        Me.ultraGrpboxHeader.PerformLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._frmDash_FollowupAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents treeviewDashboard As System.Windows.Forms.TreeView
    Friend WithEvents _frmDash_FollowupAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmDash_FollowupUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_FollowupUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_FollowupUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents _frmDash_FollowupUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents panelDashboard As System.Windows.Forms.Panel
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents cboDateRange As System.Windows.Forms.ComboBox
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Private WithEvents ultraFollowupTypeChart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraPieFollowupTypeChart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents UltraLabel6 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdFollowupType As System.Windows.Forms.DataGridView
End Class
