<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDash_TypeOfEnquiry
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim ChartTextAppearance1 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDash_TypeOfEnquiry))
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("f86fe226-5266-48cc-9e78-e5470c0c4701"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4c1148b9-b7ad-46de-90d7-ea714e77086b"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f86fe226-5266-48cc-9e78-e5470c0c4701"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("a3bd7d50-b814-4336-b3dc-3ec137a95340"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a15b1002-7d2a-421d-95b1-e7b7a1044c79"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a3bd7d50-b814-4336-b3dc-3ec137a95340"), -1)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.treeviewDashBoard = New System.Windows.Forms.TreeView
        Me.panelDashboard = New System.Windows.Forms.Panel
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.ultraGrpboxHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTillDate = New System.Windows.Forms.Label
        Me.lblEmpName = New System.Windows.Forms.Label
        Me.ultraLblHeadChart = New Infragistics.Win.Misc.UltraLabel
        Me.cboEnquiryType = New System.Windows.Forms.ComboBox
        Me.ultraPieEnquiryType = New Infragistics.Win.UltraWinChart.UltraChart
        Me.grdEnquiry = New System.Windows.Forms.DataGridView
        Me.grdTypeOfEnquiry = New System.Windows.Forms.DataGridView
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDash_TypeOfEnquiryAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.panelDashboard.SuspendLayout()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxHeader.SuspendLayout()
        CType(Me.ultraPieEnquiryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTypeOfEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._frmDash_TypeOfEnquiryAutoHideControl.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeviewDashBoard
        '
        Me.treeviewDashBoard.Location = New System.Drawing.Point(0, 26)
        Me.treeviewDashBoard.Name = "treeviewDashBoard"
        Me.treeviewDashBoard.Size = New System.Drawing.Size(147, 720)
        Me.treeviewDashBoard.TabIndex = 5
        '
        'panelDashboard
        '
        Me.panelDashboard.AutoScroll = True
        Me.panelDashboard.Controls.Add(Me.UltraLabel3)
        Me.panelDashboard.Controls.Add(Me.ultraGrpboxHeader)
        Me.panelDashboard.Controls.Add(Me.ultraLblHeadChart)
        Me.panelDashboard.Controls.Add(Me.cboEnquiryType)
        Me.panelDashboard.Controls.Add(Me.ultraPieEnquiryType)
        Me.panelDashboard.Controls.Add(Me.grdEnquiry)
        Me.panelDashboard.Controls.Add(Me.grdTypeOfEnquiry)
        Me.panelDashboard.Location = New System.Drawing.Point(0, 0)
        Me.panelDashboard.Name = "panelDashboard"
        Me.panelDashboard.Size = New System.Drawing.Size(1006, 746)
        Me.panelDashboard.TabIndex = 7
        '
        'UltraLabel3
        '
        Appearance1.BackColor = System.Drawing.Color.Silver
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Appearance1.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.UltraLabel3.Appearance = Appearance1
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(596, 364)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(334, 23)
        Me.UltraLabel3.TabIndex = 624
        Me.UltraLabel3.Text = "Product                                                       Count               %"
        '
        'ultraGrpboxHeader
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.ultraGrpboxHeader.Appearance = Appearance2
        Me.ultraGrpboxHeader.BorderStyle = CType(13, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblTillDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblEmpName)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxHeader.HeaderAppearance = Appearance3
        Me.ultraGrpboxHeader.HeaderPosition = CType(8, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ultraGrpboxHeader.Location = New System.Drawing.Point(13, 7)
        Me.ultraGrpboxHeader.Name = "ultraGrpboxHeader"
        Me.ultraGrpboxHeader.Size = New System.Drawing.Size(975, 37)
        Me.ultraGrpboxHeader.SupportThemes = False
        Me.ultraGrpboxHeader.TabIndex = 623
        '
        'lblTillDate
        '
        Me.lblTillDate.AutoSize = True
        Me.lblTillDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTillDate.ForeColor = System.Drawing.Color.Black
        Me.lblTillDate.Location = New System.Drawing.Point(776, 13)
        Me.lblTillDate.Name = "lblTillDate"
        Me.lblTillDate.Size = New System.Drawing.Size(52, 13)
        Me.lblTillDate.TabIndex = 32
        Me.lblTillDate.Text = "Till Date :"
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpName.ForeColor = System.Drawing.Color.Black
        Me.lblEmpName.Location = New System.Drawing.Point(10, 13)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(65, 13)
        Me.lblEmpName.TabIndex = 31
        Me.lblEmpName.Text = "Employee  : "
        '
        'ultraLblHeadChart
        '
        Appearance4.BackColor = System.Drawing.Color.Silver
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.FontData.Name = "Tahoma"
        Appearance4.FontData.SizeInPoints = 8.25!
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Appearance4.TextHAlign = Infragistics.Win.HAlign.Center
        Appearance4.TextVAlign = Infragistics.Win.VAlign.Middle
        Me.ultraLblHeadChart.Appearance = Appearance4
        Me.ultraLblHeadChart.Location = New System.Drawing.Point(13, 50)
        Me.ultraLblHeadChart.Name = "ultraLblHeadChart"
        Me.ultraLblHeadChart.Size = New System.Drawing.Size(974, 23)
        Me.ultraLblHeadChart.TabIndex = 2
        Me.ultraLblHeadChart.Text = "Types Of Enquiry Overview"
        '
        'cboEnquiryType
        '
        Me.cboEnquiryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEnquiryType.FormattingEnabled = True
        Me.cboEnquiryType.Location = New System.Drawing.Point(866, 79)
        Me.cboEnquiryType.Name = "cboEnquiryType"
        Me.cboEnquiryType.Size = New System.Drawing.Size(121, 21)
        Me.cboEnquiryType.TabIndex = 11
        '
        'ultraPieEnquiryType
        '
        Me.ultraPieEnquiryType.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieEnquiryType.Axis.X.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.X.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.X.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.X.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.X.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Axis.X2.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.X2.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X2.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.X2.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.X2.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.X2.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Axis.Y.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieEnquiryType.Axis.Y.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.Y.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.Y.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.Y.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Axis.Y2.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Y2.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y2.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.Y2.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.Y2.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.Y2.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Axis.Z.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.Z.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.Z.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.Z.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Axis.Z2.Labels.Flip = False
        Me.ultraPieEnquiryType.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z2.Labels.Orientation = CType(2, Infragistics.UltraChart.Shared.Styles.TextOrientation)
        Me.ultraPieEnquiryType.Axis.Z2.Labels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.Flip = False
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.OrientationAngle = 0
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z2.ScrollScale.Height = 10
        Me.ultraPieEnquiryType.Axis.Z2.ScrollScale.Visible = False
        Me.ultraPieEnquiryType.Axis.Z2.ScrollScale.Width = 15
        Me.ultraPieEnquiryType.Axis.Z2.TickmarkInterval = 0
        Me.ultraPieEnquiryType.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieEnquiryType.Border.CornerRadius = 5
        Me.ultraPieEnquiryType.ColorModel.Scaling = CType(1, Infragistics.UltraChart.Shared.Styles.ColorScaling)
        Me.ultraPieEnquiryType.Data.EmptyStyle.LineStyle.DrawStyle = CType(1, Infragistics.UltraChart.Shared.Styles.LineDrawStyle)
        Me.ultraPieEnquiryType.Data.EmptyStyle.LineStyle.EndStyle = CType(0, Infragistics.UltraChart.Shared.Styles.LineCapStyle)
        Me.ultraPieEnquiryType.Data.EmptyStyle.LineStyle.MidPointAnchors = False
        Me.ultraPieEnquiryType.Data.EmptyStyle.LineStyle.StartStyle = CType(0, Infragistics.UltraChart.Shared.Styles.LineCapStyle)
        GradientEffect1.Coloring = CType(0, Infragistics.UltraChart.Shared.Styles.GradientColoringStyle)
        Me.ultraPieEnquiryType.Effects.Effects.Add(GradientEffect1)
        Me.ultraPieEnquiryType.EmptyChartText = "Data Not Available. "
        Me.ultraPieEnquiryType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraPieEnquiryType.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ultraPieEnquiryType.Legend.BorderColor = System.Drawing.Color.White
        Me.ultraPieEnquiryType.Legend.Visible = True
        Me.ultraPieEnquiryType.Location = New System.Drawing.Point(15, 364)
        Me.ultraPieEnquiryType.Name = "ultraPieEnquiryType"
        ChartTextAppearance1.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance1.Column = -2
        ChartTextAppearance1.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance1.Row = -2
        ChartTextAppearance1.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance1.Visible = True
        PieChartAppearance1.ChartText.Add(ChartTextAppearance1)
        PieChartAppearance1.RadiusFactor = 88
        Me.ultraPieEnquiryType.PieChart = PieChartAppearance1
        Me.ultraPieEnquiryType.Size = New System.Drawing.Size(530, 378)
        Me.ultraPieEnquiryType.TabIndex = 0
        Me.ultraPieEnquiryType.TitleBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieEnquiryType.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieEnquiryType.TitleBottom.Text = "Enquiry Type"
        Me.ultraPieEnquiryType.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraPieEnquiryType.Tooltips.UseControl = False
        View3DAppearance1.Scale = 66.0!
        Me.ultraPieEnquiryType.Transform3D = View3DAppearance1
        '
        'grdEnquiry
        '
        Me.grdEnquiry.AllowUserToAddRows = False
        Me.grdEnquiry.AllowUserToDeleteRows = False
        Me.grdEnquiry.AllowUserToOrderColumns = True
        Me.grdEnquiry.AllowUserToResizeRows = False
        Me.grdEnquiry.BackgroundColor = System.Drawing.Color.White
        Me.grdEnquiry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEnquiry.Location = New System.Drawing.Point(13, 106)
        Me.grdEnquiry.Name = "grdEnquiry"
        Me.grdEnquiry.RowHeadersVisible = False
        Me.grdEnquiry.Size = New System.Drawing.Size(976, 242)
        Me.grdEnquiry.TabIndex = 7
        '
        'grdTypeOfEnquiry
        '
        Me.grdTypeOfEnquiry.AllowUserToAddRows = False
        Me.grdTypeOfEnquiry.AllowUserToDeleteRows = False
        Me.grdTypeOfEnquiry.AllowUserToOrderColumns = True
        Me.grdTypeOfEnquiry.AllowUserToResizeColumns = False
        Me.grdTypeOfEnquiry.AllowUserToResizeRows = False
        Me.grdTypeOfEnquiry.BackgroundColor = System.Drawing.Color.White
        Me.grdTypeOfEnquiry.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.grdTypeOfEnquiry.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTypeOfEnquiry.GridColor = System.Drawing.Color.DarkGray
        Me.grdTypeOfEnquiry.Location = New System.Drawing.Point(596, 364)
        Me.grdTypeOfEnquiry.Name = "grdTypeOfEnquiry"
        Me.grdTypeOfEnquiry.RowHeadersVisible = False
        Me.grdTypeOfEnquiry.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdTypeOfEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTypeOfEnquiry.Size = New System.Drawing.Size(335, 322)
        Me.grdTypeOfEnquiry.TabIndex = 2
        '
        'UltraDockManager1
        '
        DockAreaPane1.DockedBefore = New System.Guid("a3bd7d50-b814-4336-b3dc-3ec137a95340")
        DockableControlPane1.Control = Me.treeviewDashBoard
        DockableControlPane1.FlyoutSize = New System.Drawing.Size(147, -1)
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(151, 75, 121, 97)
        DockableControlPane1.Pinned = False
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Dash Board"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(149, 746)
        DockAreaPane2.DefaultPaneSettings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        DockableControlPane2.Control = Me.panelDashboard
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(408, 79, 200, 100)
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "Panel1"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(1006, 746)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(1006, 746)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = CType(1, Infragistics.Win.UltraWinDock.DockAreaLayoutStyle)
        Me.UltraDockManager1.ShowCloseButton = False
        Appearance5.BackColor = System.Drawing.Color.DarkGray
        Appearance5.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance5
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UnpinnedTabStyle = CType(9, Infragistics.Win.UltraWinTabs.TabStyle)
        Me.UltraDockManager1.WindowStyle = CType(3, Infragistics.Win.UltraWinDock.WindowStyle)
        '
        '_frmDash_TypeOfEnquiryUnpinnedTabAreaLeft
        '
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Name = "_frmDash_TypeOfEnquiryUnpinnedTabAreaLeft"
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.Size = New System.Drawing.Size(22, 746)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft.TabIndex = 0
        '
        '_frmDash_TypeOfEnquiryUnpinnedTabAreaRight
        '
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 0)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Name = "_frmDash_TypeOfEnquiryUnpinnedTabAreaRight"
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 746)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight.TabIndex = 1
        '
        '_frmDash_TypeOfEnquiryUnpinnedTabAreaTop
        '
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Name = "_frmDash_TypeOfEnquiryUnpinnedTabAreaTop"
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop.TabIndex = 2
        '
        '_frmDash_TypeOfEnquiryUnpinnedTabAreaBottom
        '
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Location = New System.Drawing.Point(22, 746)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Name = "_frmDash_TypeOfEnquiryUnpinnedTabAreaBottom"
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom.TabIndex = 3
        '
        '_frmDash_TypeOfEnquiryAutoHideControl
        '
        Me._frmDash_TypeOfEnquiryAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._frmDash_TypeOfEnquiryAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_TypeOfEnquiryAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmDash_TypeOfEnquiryAutoHideControl.Name = "_frmDash_TypeOfEnquiryAutoHideControl"
        Me._frmDash_TypeOfEnquiryAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDash_TypeOfEnquiryAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmDash_TypeOfEnquiryAutoHideControl.TabIndex = 4
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.treeviewDashBoard)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(0, 0)
        Me.DockableWindow1.TabIndex = 0
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(0, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(152, 746)
        Me.WindowDockingArea1.TabIndex = 5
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
        Me.WindowDockingArea2.TabIndex = 6
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.panelDashboard)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(1006, 746)
        Me.DockableWindow2.TabIndex = 0
        '
        'frmDash_TypeOfEnquiry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmDash_TypeOfEnquiryAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._frmDash_TypeOfEnquiryUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDash_TypeOfEnquiryUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDash_TypeOfEnquiryUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDash_TypeOfEnquiryUnpinnedTabAreaLeft)
        Me.Name = "frmDash_TypeOfEnquiry"
        Me.Text = "Type Of Enquiry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDashboard.ResumeLayout(False)
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxHeader.ResumeLayout(False)
        Me.ultraGrpboxHeader.PerformLayout()
        CType(Me.ultraPieEnquiryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTypeOfEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._frmDash_TypeOfEnquiryAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboEnquiryType As System.Windows.Forms.ComboBox
    Private WithEvents ultraPieEnquiryType As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grdEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents treeviewDashBoard As System.Windows.Forms.TreeView
    Friend WithEvents panelDashboard As System.Windows.Forms.Panel
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTillDate As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents ultraLblHeadChart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdTypeOfEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents _frmDash_TypeOfEnquiryAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmDash_TypeOfEnquiryUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_TypeOfEnquiryUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_TypeOfEnquiryUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_TypeOfEnquiryUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
End Class
