<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDash_BookLossCancelEnquiry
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
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("f86fe226-5266-48cc-9e78-e5470c0c4701"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("4c1148b9-b7ad-46de-90d7-ea714e77086b"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("f86fe226-5266-48cc-9e78-e5470c0c4701"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("a3bd7d50-b814-4336-b3dc-3ec137a95340"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a15b1002-7d2a-421d-95b1-e7b7a1044c79"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("a3bd7d50-b814-4336-b3dc-3ec137a95340"), -1)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Dim ChartTextAppearance1 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance()
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
        Me.treeviewDashBoard = New System.Windows.Forms.TreeView()
        Me.panelDashboard = New System.Windows.Forms.Panel()
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel()
        Me.ultraGrpboxHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTillDate = New System.Windows.Forms.Label()
        Me.lblEmpName = New System.Windows.Forms.Label()
        Me.ultraLblHeadChart = New Infragistics.Win.Misc.UltraLabel()
        Me.cboBookLossCancelEnquiry = New System.Windows.Forms.ComboBox()
        Me.ultraPieEnquiryType = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.grdEnquiry = New System.Windows.Forms.DataGridView()
        Me.grdTypeOfEnquiry = New System.Windows.Forms.DataGridView()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_BookLossCancelEnquiryAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.panelDashboard.SuspendLayout()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxHeader.SuspendLayout()
        CType(Me.ultraPieEnquiryType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTypeOfEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.SuspendLayout()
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
        Me.panelDashboard.Controls.Add(Me.cboBookLossCancelEnquiry)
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
        Appearance6.BackColor = System.Drawing.Color.Silver
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance6.BorderColor = System.Drawing.Color.DarkGray
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Appearance6.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = Appearance6
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(560, 364)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(334, 23)
        Me.UltraLabel3.TabIndex = 67
        Me.UltraLabel3.Text = "Product                                                       Count       " & _
            "        %"
        '
        'ultraGrpboxHeader
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Me.ultraGrpboxHeader.Appearance = Appearance2
        Me.ultraGrpboxHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSoftEdges
        Me.ultraGrpboxHeader.Controls.Add(Me.lblTillDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblEmpName)
        Appearance3.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxHeader.HeaderAppearance = Appearance3
        Me.ultraGrpboxHeader.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopLeft
        Me.ultraGrpboxHeader.Location = New System.Drawing.Point(13, 7)
        Me.ultraGrpboxHeader.Name = "ultraGrpboxHeader"
        Me.ultraGrpboxHeader.Size = New System.Drawing.Size(975, 37)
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
        Appearance5.BackColor = System.Drawing.Color.Silver
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ultraLblHeadChart.Appearance = Appearance5
        Me.ultraLblHeadChart.Location = New System.Drawing.Point(13, 50)
        Me.ultraLblHeadChart.Name = "ultraLblHeadChart"
        Me.ultraLblHeadChart.Size = New System.Drawing.Size(974, 23)
        Me.ultraLblHeadChart.TabIndex = 2
        Me.ultraLblHeadChart.Text = "Booked/Loss/Cancel Enquiry Overview"
        '
        'cboBookLossCancelEnquiry
        '
        Me.cboBookLossCancelEnquiry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBookLossCancelEnquiry.FormattingEnabled = True
        Me.cboBookLossCancelEnquiry.Location = New System.Drawing.Point(866, 79)
        Me.cboBookLossCancelEnquiry.Name = "cboBookLossCancelEnquiry"
        Me.cboBookLossCancelEnquiry.Size = New System.Drawing.Size(121, 21)
        Me.cboBookLossCancelEnquiry.TabIndex = 11
        '
        'ultraPieEnquiryType
        '
        Me.ultraPieEnquiryType.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieEnquiryType.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraPieEnquiryType.Axis.PE = PaintElement1
        Me.ultraPieEnquiryType.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraPieEnquiryType.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.X.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.X.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.X.Visible = True
        Me.ultraPieEnquiryType.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraPieEnquiryType.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.X2.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.X2.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.X2.Visible = False
        Me.ultraPieEnquiryType.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieEnquiryType.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraPieEnquiryType.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Y.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Y.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.Y.Visible = True
        Me.ultraPieEnquiryType.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraPieEnquiryType.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.Y2.Visible = False
        Me.ultraPieEnquiryType.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraPieEnquiryType.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Z.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Z.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.Z.Visible = False
        Me.ultraPieEnquiryType.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraPieEnquiryType.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraPieEnquiryType.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieEnquiryType.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieEnquiryType.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraPieEnquiryType.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieEnquiryType.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieEnquiryType.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieEnquiryType.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraPieEnquiryType.Axis.Z2.Visible = False
        Me.ultraPieEnquiryType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraPieEnquiryType.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieEnquiryType.Border.CornerRadius = 5
        Me.ultraPieEnquiryType.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraPieEnquiryType.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.ClipScaling
        Me.ultraPieEnquiryType.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        GradientEffect1.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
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
        Me.ultraPieEnquiryType.TitleBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieEnquiryType.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieEnquiryType.TitleBottom.Text = "Enquiry Status"
        Me.ultraPieEnquiryType.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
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
        Me.grdTypeOfEnquiry.Location = New System.Drawing.Point(559, 364)
        Me.grdTypeOfEnquiry.Name = "grdTypeOfEnquiry"
        Me.grdTypeOfEnquiry.RowHeadersVisible = False
        Me.grdTypeOfEnquiry.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdTypeOfEnquiry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTypeOfEnquiry.Size = New System.Drawing.Size(336, 334)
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
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(1007, 746)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.SingleBorderLayoutRounded
        Me.UltraDockManager1.ShowCloseButton = False
        Appearance1.BackColor = System.Drawing.Color.DarkGray
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance1
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.ScrollingRibbonTab
        Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.OutlookGroupScrollable1_8
        '
        '_frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft
        '
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Name = "_frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft"
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.Size = New System.Drawing.Size(22, 746)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft.TabIndex = 0
        '
        '_frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight
        '
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 0)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Name = "_frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight"
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 746)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight.TabIndex = 1
        '
        '_frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop
        '
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Name = "_frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop"
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop.TabIndex = 2
        '
        '_frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom
        '
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Location = New System.Drawing.Point(22, 746)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Name = "_frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom"
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom.TabIndex = 3
        '
        '_frmDash_BookLossCancelEnquiryAutoHideControl
        '
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Name = "_frmDash_BookLossCancelEnquiryAutoHideControl"
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.Size = New System.Drawing.Size(10, 746)
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.TabIndex = 4
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.treeviewDashBoard)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(147, 746)
        Me.DockableWindow1.TabIndex = 9
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(22, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(152, 746)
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
        'frmDash_BookLossCancelEnquiry
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmDash_BookLossCancelEnquiryAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft)
        Me.Name = "frmDash_BookLossCancelEnquiry"
        Me.Text = "Book/Loss/Cancel Enquiry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDashboard.ResumeLayout(False)
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxHeader.ResumeLayout(False)
        Me.ultraGrpboxHeader.PerformLayout()
        CType(Me.ultraPieEnquiryType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTypeOfEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._frmDash_BookLossCancelEnquiryAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents treeviewDashBoard As System.Windows.Forms.TreeView
    Friend WithEvents panelDashboard As System.Windows.Forms.Panel
    Friend WithEvents _frmDash_BookLossCancelEnquiryAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmDash_BookLossCancelEnquiryUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_BookLossCancelEnquiryUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_BookLossCancelEnquiryUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmDash_BookLossCancelEnquiryUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents cboBookLossCancelEnquiry As System.Windows.Forms.ComboBox
    Friend WithEvents ultraLblHeadChart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdEnquiry As System.Windows.Forms.DataGridView
    Private WithEvents ultraPieEnquiryType As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grdTypeOfEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTillDate As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
End Class
