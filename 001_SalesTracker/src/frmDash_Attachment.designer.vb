<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDash_Attachment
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect3 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance()
        Dim ChartTextAppearance1 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance()
        Dim View3DAppearance1 As Infragistics.UltraChart.Resources.Appearance.View3DAppearance = New Infragistics.UltraChart.Resources.Appearance.View3DAppearance()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim ColumnChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.ColumnChartAppearance = New Infragistics.UltraChart.Resources.Appearance.ColumnChartAppearance()
        Dim ChartTextAppearance3 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DockAreaPane1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("b9a7ba2a-591b-4861-9d16-95eb5d817aaa"))
        Dim DockableControlPane1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("a6968b69-2db0-4534-a107-232351901a2a"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("b9a7ba2a-591b-4861-9d16-95eb5d817aaa"), -1)
        Dim DockAreaPane2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("5f5b8ca9-a658-4284-84da-c369767004f4"))
        Dim DockableControlPane2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("9d08f71e-796d-452e-8049-3e32a291ef24"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("5f5b8ca9-a658-4284-84da-c369767004f4"), -1)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.treeviewDashBoard = New System.Windows.Forms.TreeView()
        Me.panelDashboard = New System.Windows.Forms.Panel()
        Me.ultralblHeadType = New Infragistics.Win.Misc.UltraLabel()
        Me.grdFollowupAttachment = New System.Windows.Forms.DataGridView()
        Me.ultraPieAttachmentChart = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraAttachmentTypeChart = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.ultraGrpboxHeader = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblDisplay = New System.Windows.Forms.Label()
        Me.lblEmpName = New System.Windows.Forms.Label()
        Me.lblTo = New System.Windows.Forms.Label()
        Me.lblFrom = New System.Windows.Forms.Label()
        Me.cboDateRange = New System.Windows.Forms.ComboBox()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.UltraLabel5 = New Infragistics.Win.Misc.UltraLabel()
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDash_AttachmentUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_AttachmentUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_AttachmentUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_AttachmentUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmDash_AttachmentAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea()
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow()
        Me.panelDashboard.SuspendLayout()
        CType(Me.grdFollowupAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraPieAttachmentChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraAttachmentTypeChart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxHeader.SuspendLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._frmDash_AttachmentAutoHideControl.SuspendLayout()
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
        Me.panelDashboard.Controls.Add(Me.ultralblHeadType)
        Me.panelDashboard.Controls.Add(Me.grdFollowupAttachment)
        Me.panelDashboard.Controls.Add(Me.ultraPieAttachmentChart)
        Me.panelDashboard.Controls.Add(Me.ultraAttachmentTypeChart)
        Me.panelDashboard.Controls.Add(Me.ultraGrpboxHeader)
        Me.panelDashboard.Controls.Add(Me.UltraLabel5)
        Me.panelDashboard.Location = New System.Drawing.Point(0, 0)
        Me.panelDashboard.Name = "panelDashboard"
        Me.panelDashboard.Size = New System.Drawing.Size(1006, 746)
        Me.panelDashboard.TabIndex = 7
        '
        'ultralblHeadType
        '
        Appearance1.BackColor = System.Drawing.Color.Silver
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.ForeColor = System.Drawing.Color.DimGray
        Appearance1.TextVAlignAsString = "Middle"
        Me.ultralblHeadType.Appearance = Appearance1
        Me.ultralblHeadType.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ultralblHeadType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultralblHeadType.Location = New System.Drawing.Point(558, 328)
        Me.ultralblHeadType.Name = "ultralblHeadType"
        Me.ultralblHeadType.Size = New System.Drawing.Size(336, 23)
        Me.ultralblHeadType.TabIndex = 55
        Me.ultralblHeadType.Text = "Source                                                         Count               %     "
        '
        'grdFollowupAttachment
        '
        Me.grdFollowupAttachment.AllowUserToAddRows = False
        Me.grdFollowupAttachment.AllowUserToDeleteRows = False
        Me.grdFollowupAttachment.AllowUserToResizeColumns = False
        Me.grdFollowupAttachment.AllowUserToResizeRows = False
        Me.grdFollowupAttachment.BackgroundColor = System.Drawing.Color.White
        Me.grdFollowupAttachment.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdFollowupAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdFollowupAttachment.DefaultCellStyle = DataGridViewCellStyle2
        Me.grdFollowupAttachment.GridColor = System.Drawing.Color.DarkGray
        Me.grdFollowupAttachment.Location = New System.Drawing.Point(558, 328)
        Me.grdFollowupAttachment.Name = "grdFollowupAttachment"
        Me.grdFollowupAttachment.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFollowupAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdFollowupAttachment.RowHeadersVisible = False
        Me.grdFollowupAttachment.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdFollowupAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFollowupAttachment.Size = New System.Drawing.Size(336, 390)
        Me.grdFollowupAttachment.TabIndex = 54
        '
        'ultraPieAttachmentChart
        '
        Me.ultraPieAttachmentChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieAttachmentChart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraPieAttachmentChart.Axis.PE = PaintElement2
        Me.ultraPieAttachmentChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraPieAttachmentChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieAttachmentChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.X.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.X.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.X.Visible = True
        Me.ultraPieAttachmentChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraPieAttachmentChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieAttachmentChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.X2.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.X2.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.X2.Visible = False
        Me.ultraPieAttachmentChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieAttachmentChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraPieAttachmentChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieAttachmentChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieAttachmentChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Y.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Y.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.Y.Visible = True
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.Y2.Visible = False
        Me.ultraPieAttachmentChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraPieAttachmentChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Z.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Z.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.Z.Visible = False
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieAttachmentChart.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieAttachmentChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraPieAttachmentChart.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieAttachmentChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieAttachmentChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieAttachmentChart.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraPieAttachmentChart.Axis.Z2.Visible = False
        Me.ultraPieAttachmentChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraPieAttachmentChart.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieAttachmentChart.Border.CornerRadius = 15
        Me.ultraPieAttachmentChart.ColorModel.AlphaLevel = CType(101, Byte)
        Me.ultraPieAttachmentChart.ColorModel.ColorBegin = System.Drawing.Color.OliveDrab
        Me.ultraPieAttachmentChart.ColorModel.ColorEnd = System.Drawing.Color.SpringGreen
        Me.ultraPieAttachmentChart.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        Me.ultraPieAttachmentChart.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        GradientEffect3.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
        Me.ultraPieAttachmentChart.Effects.Effects.Add(GradientEffect3)
        Me.ultraPieAttachmentChart.EmptyChartText = "Data Not Available. "
        Me.ultraPieAttachmentChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraPieAttachmentChart.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ultraPieAttachmentChart.Legend.BorderColor = System.Drawing.Color.Transparent
        Me.ultraPieAttachmentChart.Legend.BorderThickness = 0
        Me.ultraPieAttachmentChart.Legend.Visible = True
        Me.ultraPieAttachmentChart.Location = New System.Drawing.Point(8, 327)
        Me.ultraPieAttachmentChart.Name = "ultraPieAttachmentChart"
        ChartTextAppearance1.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance1.Column = -2
        ChartTextAppearance1.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance1.Row = -2
        ChartTextAppearance1.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance1.Visible = True
        PieChartAppearance1.ChartText.Add(ChartTextAppearance1)
        PieChartAppearance1.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        PieChartAppearance1.RadiusFactor = 88
        Me.ultraPieAttachmentChart.PieChart = PieChartAppearance1
        Me.ultraPieAttachmentChart.Size = New System.Drawing.Size(530, 394)
        Me.ultraPieAttachmentChart.TabIndex = 53
        Me.ultraPieAttachmentChart.TitleBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieAttachmentChart.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieAttachmentChart.TitleBottom.Text = "Attachment Type"
        Me.ultraPieAttachmentChart.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        View3DAppearance1.Scale = 66.0!
        Me.ultraPieAttachmentChart.Transform3D = View3DAppearance1
        '
        'ultraAttachmentTypeChart
        '
        Me.ultraAttachmentTypeChart.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraAttachmentTypeChart.Axis.PE = PaintElement1
        Me.ultraAttachmentTypeChart.Axis.X.Extent = 75
        Me.ultraAttachmentTypeChart.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraAttachmentTypeChart.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraAttachmentTypeChart.Axis.X.Labels.OrientationAngle = -52
        Me.ultraAttachmentTypeChart.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.X.MajorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.X.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.X.Visible = True
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.X2.MajorGridLines.Visible = True
        Me.ultraAttachmentTypeChart.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.X2.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.X2.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0>"
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Y.MajorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Y.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.ultraAttachmentTypeChart.Axis.Y.TickmarkInterval = 1.0R
        Me.ultraAttachmentTypeChart.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ultraAttachmentTypeChart.Axis.Y.Visible = True
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraAttachmentTypeChart.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Y2.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Z.MajorGridLines.Visible = True
        Me.ultraAttachmentTypeChart.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Z.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Z.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraAttachmentTypeChart.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraAttachmentTypeChart.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraAttachmentTypeChart.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraAttachmentTypeChart.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraAttachmentTypeChart.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraAttachmentTypeChart.Axis.Z2.Visible = False
        Me.ultraAttachmentTypeChart.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraAttachmentTypeChart.Border.Color = System.Drawing.Color.Silver
        Me.ultraAttachmentTypeChart.Border.CornerRadius = 5
        Me.ultraAttachmentTypeChart.ColorModel.AlphaLevel = CType(150, Byte)
        ChartTextAppearance3.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance3.Column = -2
        ChartTextAppearance3.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance3.Row = -2
        ChartTextAppearance3.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance3.Visible = True
        ColumnChartAppearance1.ChartText.Add(ChartTextAppearance3)
        Me.ultraAttachmentTypeChart.ColumnChart = ColumnChartAppearance1
        Me.ultraAttachmentTypeChart.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dash
        Me.ultraAttachmentTypeChart.Data.UseMinMax = True
        Me.ultraAttachmentTypeChart.Data.ZeroAligned = True
        GradientEffect1.Style = Infragistics.UltraChart.Shared.Styles.GradientStyle.BackwardDiagonal
        Me.ultraAttachmentTypeChart.Effects.Effects.Add(GradientEffect1)
        Me.ultraAttachmentTypeChart.EmptyChartText = "Data Not Available. "
        Me.ultraAttachmentTypeChart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraAttachmentTypeChart.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ultraAttachmentTypeChart.Legend.BorderColor = System.Drawing.Color.Transparent
        Me.ultraAttachmentTypeChart.Legend.SpanPercentage = 10
        Me.ultraAttachmentTypeChart.Legend.Visible = True
        Me.ultraAttachmentTypeChart.Location = New System.Drawing.Point(8, 70)
        Me.ultraAttachmentTypeChart.Name = "ultraAttachmentTypeChart"
        Me.ultraAttachmentTypeChart.Size = New System.Drawing.Size(981, 239)
        Me.ultraAttachmentTypeChart.TabIndex = 52
        Me.ultraAttachmentTypeChart.TitleBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraAttachmentTypeChart.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraAttachmentTypeChart.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraAttachmentTypeChart.TitleBottom.Text = "Attachment Type"
        Me.ultraAttachmentTypeChart.TitleBottom.Visible = False
        Me.ultraAttachmentTypeChart.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        Me.ultraAttachmentTypeChart.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        '
        'ultraGrpboxHeader
        '
        Me.ultraGrpboxHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Carved
        Me.ultraGrpboxHeader.Controls.Add(Me.lblDisplay)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblEmpName)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblTo)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblFrom)
        Me.ultraGrpboxHeader.Controls.Add(Me.cboDateRange)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpToDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpFromDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.btnShow)
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxHeader.HeaderAppearance = Appearance2
        Me.ultraGrpboxHeader.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftTop
        Me.ultraGrpboxHeader.Location = New System.Drawing.Point(8, 4)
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
        'UltraLabel5
        '
        Appearance3.BackColor = System.Drawing.Color.Silver
        Appearance3.BackColor2 = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.ForeColor = System.Drawing.Color.DimGray
        Appearance3.TextHAlignAsString = "Center"
        Appearance3.TextVAlignAsString = "Middle"
        Me.UltraLabel5.Appearance = Appearance3
        Me.UltraLabel5.Location = New System.Drawing.Point(8, 51)
        Me.UltraLabel5.Name = "UltraLabel5"
        Me.UltraLabel5.Size = New System.Drawing.Size(981, 23)
        Me.UltraLabel5.TabIndex = 51
        Me.UltraLabel5.Text = "Attachment Type Overview"
        '
        'UltraDockManager1
        '
        DockAreaPane1.DockedBefore = New System.Guid("5f5b8ca9-a658-4284-84da-c369767004f4")
        DockableControlPane1.Control = Me.treeviewDashBoard
        DockableControlPane1.FlyoutSize = New System.Drawing.Size(147, -1)
        DockableControlPane1.OriginalControlBounds = New System.Drawing.Rectangle(292, 120, 121, 97)
        DockableControlPane1.Pinned = False
        DockableControlPane1.Size = New System.Drawing.Size(100, 100)
        DockableControlPane1.Text = "Dash Board"
        DockAreaPane1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane1})
        DockAreaPane1.Size = New System.Drawing.Size(151, 746)
        DockAreaPane2.DefaultPaneSettings.ShowCaption = Infragistics.Win.DefaultableBoolean.False
        DockableControlPane2.Control = Me.panelDashboard
        DockableControlPane2.OriginalControlBounds = New System.Drawing.Rectangle(400, 216, 200, 100)
        DockableControlPane2.Size = New System.Drawing.Size(100, 100)
        DockableControlPane2.Text = "panelDashboard"
        DockAreaPane2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {DockableControlPane2})
        DockAreaPane2.Size = New System.Drawing.Size(1006, 746)
        DockAreaPane2.UnfilledSize = New System.Drawing.Size(1007, 746)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {DockAreaPane1, DockAreaPane2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.UltraDockManager1.ShowCloseButton = False
        Appearance4.BackColor = System.Drawing.Color.DarkGray
        Appearance4.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance4
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.SofficeTabs
        Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2003
        '
        '_frmDash_AttachmentUnpinnedTabAreaLeft
        '
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Name = "_frmDash_AttachmentUnpinnedTabAreaLeft"
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.Size = New System.Drawing.Size(22, 746)
        Me._frmDash_AttachmentUnpinnedTabAreaLeft.TabIndex = 0
        '
        '_frmDash_AttachmentUnpinnedTabAreaRight
        '
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 0)
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Name = "_frmDash_AttachmentUnpinnedTabAreaRight"
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDash_AttachmentUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 746)
        Me._frmDash_AttachmentUnpinnedTabAreaRight.TabIndex = 1
        '
        '_frmDash_AttachmentUnpinnedTabAreaTop
        '
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Name = "_frmDash_AttachmentUnpinnedTabAreaTop"
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDash_AttachmentUnpinnedTabAreaTop.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_AttachmentUnpinnedTabAreaTop.TabIndex = 2
        '
        '_frmDash_AttachmentUnpinnedTabAreaBottom
        '
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Location = New System.Drawing.Point(22, 746)
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Name = "_frmDash_AttachmentUnpinnedTabAreaBottom"
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1006, 0)
        Me._frmDash_AttachmentUnpinnedTabAreaBottom.TabIndex = 3
        '
        '_frmDash_AttachmentAutoHideControl
        '
        Me._frmDash_AttachmentAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._frmDash_AttachmentAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDash_AttachmentAutoHideControl.Location = New System.Drawing.Point(22, 0)
        Me._frmDash_AttachmentAutoHideControl.Name = "_frmDash_AttachmentAutoHideControl"
        Me._frmDash_AttachmentAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDash_AttachmentAutoHideControl.Size = New System.Drawing.Size(150, 746)
        Me._frmDash_AttachmentAutoHideControl.TabIndex = 4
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
        'frmDash_Attachment
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmDash_AttachmentAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._frmDash_AttachmentUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDash_AttachmentUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDash_AttachmentUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDash_AttachmentUnpinnedTabAreaLeft)
        Me.Name = "frmDash_Attachment"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Attachment"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDashboard.ResumeLayout(False)
        CType(Me.grdFollowupAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraPieAttachmentChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraAttachmentTypeChart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxHeader.ResumeLayout(False)
        Me.ultraGrpboxHeader.PerformLayout()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._frmDash_AttachmentAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents treeviewDashBoard As System.Windows.Forms.TreeView
    Friend WithEvents _frmDash_AttachmentAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _frmDash_AttachmentUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_AttachmentUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_AttachmentUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_AttachmentUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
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
    Friend WithEvents UltraLabel5 As Infragistics.Win.Misc.UltraLabel
    Private WithEvents ultraAttachmentTypeChart As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents ultralblHeadType As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdFollowupAttachment As System.Windows.Forms.DataGridView
    Private WithEvents ultraPieAttachmentChart As Infragistics.Win.UltraWinChart.UltraChart
End Class
