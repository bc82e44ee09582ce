<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDashBoard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement3 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Gradientenquiry As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim ChartTextAppearance10 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
        Dim grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdBookLossCancelEnq_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdBookLossCancelEnq_RowHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement7 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Gradientenquiry1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance2 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim ChartTextAppearance11 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
        Dim grdEnquiryTypes_ColumnHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdEnquiryTypes_DefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim grdEnquiryTypes_RowHeadersDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim LineChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.LineChartAppearance = New Infragistics.UltraChart.Resources.Appearance.LineChartAppearance
        Dim ChartTextAppearance12 As Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance = New Infragistics.UltraChart.Resources.Appearance.ChartTextAppearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraDockManager1_DockAreaPane_1 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("d421cfd5-eb8b-442d-9940-0d5a936d35c7"))
        Dim UltraDockManager1_DockableControlPane_1 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("577c8b18-0e40-4a9a-abe4-4b5f5adc14bb"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("d421cfd5-eb8b-442d-9940-0d5a936d35c7"), -1)
        Dim UltraDockManager1_DockAreaPane_2 As Infragistics.Win.UltraWinDock.DockAreaPane = New Infragistics.Win.UltraWinDock.DockAreaPane(Infragistics.Win.UltraWinDock.DockedLocation.DockedLeft, New System.Guid("76560fe0-3ee4-4152-8be1-ff9a716eef9d"))
        Dim UltraDockManager1_DockableControlPane_2 As Infragistics.Win.UltraWinDock.DockableControlPane = New Infragistics.Win.UltraWinDock.DockableControlPane(New System.Guid("2560c7ec-0bd2-47f8-b232-8834ff7253ac"), New System.Guid("00000000-0000-0000-0000-000000000000"), -1, New System.Guid("76560fe0-3ee4-4152-8be1-ff9a716eef9d"), -1)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.treeviewDashBoard = New System.Windows.Forms.TreeView
        Me.panelDashBoard = New System.Windows.Forms.Panel
        Me.tabEnquiryType_Status = New System.Windows.Forms.TabControl
        Me.tabStatus = New System.Windows.Forms.TabPage
        Me.UltraLabel1 = New Infragistics.Win.Misc.UltraLabel
        Me.lnkMoreBooklosscancel = New System.Windows.Forms.LinkLabel
        Me.ultraPieBookLossCacelEnq = New Infragistics.Win.UltraWinChart.UltraChart
        Me.grdBookLossCancelEnq = New System.Windows.Forms.DataGridView
        Me.tabType = New System.Windows.Forms.TabPage
        Me.UltraLabel3 = New Infragistics.Win.Misc.UltraLabel
        Me.lnklblTypeOfEnquiry = New System.Windows.Forms.LinkLabel
        Me.ultraPieTypeOfEnquiry = New Infragistics.Win.UltraWinChart.UltraChart
        Me.grdEnquiryTypes = New System.Windows.Forms.DataGridView
        Me.ultraGrpboxTable = New Infragistics.Win.Misc.UltraGroupBox
        Me.ultralblTable = New Infragistics.Win.Misc.UltraLabel
        Me.tableLayoutEnquiry = New System.Windows.Forms.TableLayoutPanel
        Me.txtNewEnqCount = New System.Windows.Forms.TextBox
        Me.lnklblMoreNewEnqMore = New System.Windows.Forms.LinkLabel
        Me.lblAttach = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.lblCount = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblNewEnquiry = New System.Windows.Forms.Label
        Me.lblBooked = New System.Windows.Forms.Label
        Me.lblLost = New System.Windows.Forms.Label
        Me.lblCancel = New System.Windows.Forms.Label
        Me.lblPendingFollowup = New System.Windows.Forms.Label
        Me.lblOpenQnq = New System.Windows.Forms.Label
        Me.lblFollowupEnq = New System.Windows.Forms.Label
        Me.lnklblBookEnquiryMore = New System.Windows.Forms.LinkLabel
        Me.lnklblLostEnquiryMore = New System.Windows.Forms.LinkLabel
        Me.lnklblCancelEnquiryMore = New System.Windows.Forms.LinkLabel
        Me.lnklblPendingFollowupMore = New System.Windows.Forms.LinkLabel
        Me.lnklblOpenMore = New System.Windows.Forms.LinkLabel
        Me.lnklblFollowMore = New System.Windows.Forms.LinkLabel
        Me.lnklblAttachMore = New System.Windows.Forms.LinkLabel
        Me.txtBookCount = New System.Windows.Forms.TextBox
        Me.txtLostCount = New System.Windows.Forms.TextBox
        Me.txtCancelCount = New System.Windows.Forms.TextBox
        Me.txtPendingFollowupCount = New System.Windows.Forms.TextBox
        Me.txtOpenCount = New System.Windows.Forms.TextBox
        Me.txtFollowupCount = New System.Windows.Forms.TextBox
        Me.txtNewEnqAmt = New System.Windows.Forms.TextBox
        Me.txtBookedAmt = New System.Windows.Forms.TextBox
        Me.txtLostAmt = New System.Windows.Forms.TextBox
        Me.txtCancelAmt = New System.Windows.Forms.TextBox
        Me.txtPendingFollowupAmount = New System.Windows.Forms.TextBox
        Me.txtAttachmentCount = New System.Windows.Forms.TextBox
        Me.txtOpenAmt = New System.Windows.Forms.TextBox
        Me.txtFollowupAmt = New System.Windows.Forms.TextBox
        Me.txtAttachAmt = New System.Windows.Forms.TextBox
        Me.ultraGrpboxHeader = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblDisplay = New System.Windows.Forms.Label
        Me.lblEmpName = New System.Windows.Forms.Label
        Me.lblTo = New System.Windows.Forms.Label
        Me.lblFrom = New System.Windows.Forms.Label
        Me.cboDateRange = New System.Windows.Forms.ComboBox
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.btnShow = New System.Windows.Forms.Button
        Me.ultraGrpboxChart = New Infragistics.Win.Misc.UltraGroupBox
        Me.LineChartEnquiry = New Infragistics.Win.UltraWinChart.UltraChart
        Me.ultraLblHeadChart = New Infragistics.Win.Misc.UltraLabel
        Me.UltraDockManager1 = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmDashBoardUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDashBoardUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDashBoardUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDashBoardUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmDashBoardAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.DockableWindow1 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.WindowDockingArea1 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.WindowDockingArea2 = New Infragistics.Win.UltraWinDock.WindowDockingArea
        Me.DockableWindow2 = New Infragistics.Win.UltraWinDock.DockableWindow
        Me.panelDashBoard.SuspendLayout()
        Me.tabEnquiryType_Status.SuspendLayout()
        Me.tabStatus.SuspendLayout()
        CType(Me.ultraPieBookLossCacelEnq, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdBookLossCancelEnq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabType.SuspendLayout()
        CType(Me.ultraPieTypeOfEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEnquiryTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ultraGrpboxTable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxTable.SuspendLayout()
        Me.tableLayoutEnquiry.SuspendLayout()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxHeader.SuspendLayout()
        CType(Me.ultraGrpboxChart, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ultraGrpboxChart.SuspendLayout()
        CType(Me.LineChartEnquiry, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me._frmDashBoardAutoHideControl.SuspendLayout()
        Me.DockableWindow1.SuspendLayout()
        Me.WindowDockingArea2.SuspendLayout()
        Me.DockableWindow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeviewDashBoard
        '
        Me.treeviewDashBoard.Location = New System.Drawing.Point(0, 26)
        Me.treeviewDashBoard.Name = "treeviewDashBoard"
        Me.treeviewDashBoard.Size = New System.Drawing.Size(155, 720)
        Me.treeviewDashBoard.TabIndex = 5
        '
        'panelDashBoard
        '
        Me.panelDashBoard.AutoScroll = True
        Me.panelDashBoard.BackColor = System.Drawing.Color.White
        Me.panelDashBoard.Controls.Add(Me.tabEnquiryType_Status)
        Me.panelDashBoard.Controls.Add(Me.ultraGrpboxTable)
        Me.panelDashBoard.Controls.Add(Me.ultraGrpboxHeader)
        Me.panelDashBoard.Controls.Add(Me.ultraGrpboxChart)
        Me.panelDashBoard.Location = New System.Drawing.Point(0, 0)
        Me.panelDashBoard.Name = "panelDashBoard"
        Me.panelDashBoard.Size = New System.Drawing.Size(1006, 746)
        Me.panelDashBoard.TabIndex = 7
        '
        'tabEnquiryType_Status
        '
        Me.tabEnquiryType_Status.Controls.Add(Me.tabStatus)
        Me.tabEnquiryType_Status.Controls.Add(Me.tabType)
        Me.tabEnquiryType_Status.Location = New System.Drawing.Point(442, 333)
        Me.tabEnquiryType_Status.Name = "tabEnquiryType_Status"
        Me.tabEnquiryType_Status.SelectedIndex = 0
        Me.tabEnquiryType_Status.Size = New System.Drawing.Size(545, 346)
        Me.tabEnquiryType_Status.TabIndex = 3
        '
        'tabStatus
        '
        Me.tabStatus.BackColor = System.Drawing.Color.White
        Me.tabStatus.Controls.Add(Me.UltraLabel1)
        Me.tabStatus.Controls.Add(Me.lnkMoreBooklosscancel)
        Me.tabStatus.Controls.Add(Me.ultraPieBookLossCacelEnq)
        Me.tabStatus.Controls.Add(Me.grdBookLossCancelEnq)
        Me.tabStatus.Location = New System.Drawing.Point(4, 22)
        Me.tabStatus.Name = "tabStatus"
        Me.tabStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStatus.Size = New System.Drawing.Size(537, 320)
        Me.tabStatus.TabIndex = 0
        Me.tabStatus.Text = "Status"
        '
        'UltraLabel1
        '
        appearance11.BackColor = System.Drawing.Color.Silver
        appearance11.BackColor2 = System.Drawing.Color.White
        appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance11.BorderColor = System.Drawing.Color.DarkGray
        appearance11.FontData.BoldAsString = "True"
        appearance11.FontData.Name = "Tahoma"
        appearance11.FontData.SizeInPoints = 8.25!
        appearance11.ForeColor = System.Drawing.Color.DimGray
        appearance11.TextVAlignAsString = "Middle"
        Me.UltraLabel1.Appearance = appearance11
        Me.UltraLabel1.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel1.Location = New System.Drawing.Point(307, 13)
        Me.UltraLabel1.Name = "UltraLabel1"
        Me.UltraLabel1.Size = New System.Drawing.Size(213, 23)
        Me.UltraLabel1.TabIndex = 50
        Me.UltraLabel1.Text = "Enquiry  Status              Count       %"
        '
        'lnkMoreBooklosscancel
        '
        Me.lnkMoreBooklosscancel.AutoSize = True
        Me.lnkMoreBooklosscancel.Location = New System.Drawing.Point(259, 289)
        Me.lnkMoreBooklosscancel.Name = "lnkMoreBooklosscancel"
        Me.lnkMoreBooklosscancel.Size = New System.Drawing.Size(31, 13)
        Me.lnkMoreBooklosscancel.TabIndex = 51
        Me.lnkMoreBooklosscancel.TabStop = True
        Me.lnkMoreBooklosscancel.Text = "More"
        '
        'ultraPieBookLossCacelEnq
        '
        Me.ultraPieBookLossCacelEnq.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieBookLossCacelEnq.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement3.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement3.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraPieBookLossCacelEnq.Axis.PE = PaintElement3
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.X.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.X.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.X.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.X2.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.X2.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.X2.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Y.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Y.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Y.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Y2.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Z.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Z.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Z.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieBookLossCacelEnq.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraPieBookLossCacelEnq.Axis.Z2.Visible = False
        Me.ultraPieBookLossCacelEnq.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraPieBookLossCacelEnq.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieBookLossCacelEnq.Border.CornerRadius = 5
        Me.ultraPieBookLossCacelEnq.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraPieBookLossCacelEnq.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        Me.ultraPieBookLossCacelEnq.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.LargeDash
        Gradientenquiry.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
        Gradientenquiry.Style = Infragistics.UltraChart.Shared.Styles.GradientStyle.BackwardDiagonal
        Me.ultraPieBookLossCacelEnq.Effects.Effects.Add(Gradientenquiry)
        Me.ultraPieBookLossCacelEnq.EmptyChartText = "Data Not Available."
        Me.ultraPieBookLossCacelEnq.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraPieBookLossCacelEnq.Legend.AlphaLevel = CType(0, Byte)
        Me.ultraPieBookLossCacelEnq.Legend.BackgroundColor = System.Drawing.Color.Empty
        Me.ultraPieBookLossCacelEnq.Legend.BorderColor = System.Drawing.Color.White
        Me.ultraPieBookLossCacelEnq.Legend.Visible = True
        Me.ultraPieBookLossCacelEnq.Location = New System.Drawing.Point(3, 12)
        Me.ultraPieBookLossCacelEnq.Name = "ultraPieBookLossCacelEnq"
        ChartTextAppearance10.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance10.Column = -2
        ChartTextAppearance10.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance10.Row = -2
        ChartTextAppearance10.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance10.Visible = True
        PieChartAppearance1.ChartText.Add(ChartTextAppearance10)
        PieChartAppearance1.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        PieChartAppearance1.RadiusFactor = 70
        Me.ultraPieBookLossCacelEnq.PieChart = PieChartAppearance1
        Me.ultraPieBookLossCacelEnq.Size = New System.Drawing.Size(296, 302)
        Me.ultraPieBookLossCacelEnq.TabIndex = 48
        Me.ultraPieBookLossCacelEnq.TitleBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieBookLossCacelEnq.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieBookLossCacelEnq.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieBookLossCacelEnq.TitleBottom.Margins.Bottom = 3
        Me.ultraPieBookLossCacelEnq.TitleBottom.Text = "Status Of Enquiry"
        Me.ultraPieBookLossCacelEnq.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'grdBookLossCancelEnq
        '
        Me.grdBookLossCancelEnq.AllowUserToAddRows = False
        Me.grdBookLossCancelEnq.AllowUserToDeleteRows = False
        Me.grdBookLossCancelEnq.AllowUserToOrderColumns = True
        Me.grdBookLossCancelEnq.AllowUserToResizeColumns = False
        Me.grdBookLossCancelEnq.AllowUserToResizeRows = False
        Me.grdBookLossCancelEnq.BackgroundColor = System.Drawing.Color.White
        Me.grdBookLossCancelEnq.BorderStyle = System.Windows.Forms.BorderStyle.None
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBookLossCancelEnq.ColumnHeadersDefaultCellStyle = grdBookLossCancelEnq_ColumnHeadersDefaultCellStyle
        Me.grdBookLossCancelEnq.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdBookLossCancelEnq_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdBookLossCancelEnq_DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        grdBookLossCancelEnq_DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdBookLossCancelEnq_DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        grdBookLossCancelEnq_DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdBookLossCancelEnq_DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdBookLossCancelEnq_DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdBookLossCancelEnq.DefaultCellStyle = grdBookLossCancelEnq_DefaultCellStyle
        Me.grdBookLossCancelEnq.GridColor = System.Drawing.Color.DarkGray
        Me.grdBookLossCancelEnq.Location = New System.Drawing.Point(307, 13)
        Me.grdBookLossCancelEnq.Name = "grdBookLossCancelEnq"
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdBookLossCancelEnq_RowHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdBookLossCancelEnq.RowHeadersDefaultCellStyle = grdBookLossCancelEnq_RowHeadersDefaultCellStyle
        Me.grdBookLossCancelEnq.RowHeadersVisible = False
        Me.grdBookLossCancelEnq.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdBookLossCancelEnq.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdBookLossCancelEnq.Size = New System.Drawing.Size(214, 299)
        Me.grdBookLossCancelEnq.TabIndex = 49
        '
        'tabType
        '
        Me.tabType.BackColor = System.Drawing.Color.White
        Me.tabType.Controls.Add(Me.UltraLabel3)
        Me.tabType.Controls.Add(Me.lnklblTypeOfEnquiry)
        Me.tabType.Controls.Add(Me.ultraPieTypeOfEnquiry)
        Me.tabType.Controls.Add(Me.grdEnquiryTypes)
        Me.tabType.Location = New System.Drawing.Point(4, 22)
        Me.tabType.Name = "tabType"
        Me.tabType.Padding = New System.Windows.Forms.Padding(3)
        Me.tabType.Size = New System.Drawing.Size(537, 320)
        Me.tabType.TabIndex = 1
        Me.tabType.Text = "Type"
        '
        'UltraLabel3
        '
        appearance9.BackColor = System.Drawing.Color.Silver
        appearance9.BackColor2 = System.Drawing.Color.White
        appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        appearance9.BorderColor = System.Drawing.Color.DarkGray
        appearance9.FontData.BoldAsString = "True"
        appearance9.FontData.Name = "Tahoma"
        appearance9.FontData.SizeInPoints = 8.25!
        appearance9.ForeColor = System.Drawing.Color.DimGray
        appearance9.TextVAlignAsString = "Middle"
        Me.UltraLabel3.Appearance = appearance9
        Me.UltraLabel3.BorderStyleInner = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UltraLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.UltraLabel3.Location = New System.Drawing.Point(307, 14)
        Me.UltraLabel3.Name = "UltraLabel3"
        Me.UltraLabel3.Size = New System.Drawing.Size(213, 23)
        Me.UltraLabel3.TabIndex = 52
        Me.UltraLabel3.Text = "Enquiry  Status                 Count     %"
        '
        'lnklblTypeOfEnquiry
        '
        Me.lnklblTypeOfEnquiry.AutoSize = True
        Me.lnklblTypeOfEnquiry.Location = New System.Drawing.Point(257, 292)
        Me.lnklblTypeOfEnquiry.Name = "lnklblTypeOfEnquiry"
        Me.lnklblTypeOfEnquiry.Size = New System.Drawing.Size(31, 13)
        Me.lnklblTypeOfEnquiry.TabIndex = 50
        Me.lnklblTypeOfEnquiry.TabStop = True
        Me.lnklblTypeOfEnquiry.Text = "More"
        '
        'ultraPieTypeOfEnquiry
        '
        Me.ultraPieTypeOfEnquiry.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ultraPieTypeOfEnquiry.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement7.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement7.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ultraPieTypeOfEnquiry.Axis.PE = PaintElement7
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.X.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.X.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.X.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.ItemFormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.X2.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.X2.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.X2.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Y.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Y.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Y.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.ItemFormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Y2.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Y2.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.ItemFormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Z.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Z.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Z.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.ItemFormatString = ""
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MajorGridLines.Visible = True
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ultraPieTypeOfEnquiry.Axis.Z2.MinorGridLines.Visible = False
        Me.ultraPieTypeOfEnquiry.Axis.Z2.Visible = False
        Me.ultraPieTypeOfEnquiry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ultraPieTypeOfEnquiry.Border.Color = System.Drawing.Color.Silver
        Me.ultraPieTypeOfEnquiry.Border.CornerRadius = 5
        Me.ultraPieTypeOfEnquiry.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ultraPieTypeOfEnquiry.ColorModel.Scaling = Infragistics.UltraChart.Shared.Styles.ColorScaling.Increasing
        Me.ultraPieTypeOfEnquiry.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.LargeDash
        Gradientenquiry1.Coloring = Infragistics.UltraChart.Shared.Styles.GradientColoringStyle.Darken
        Gradientenquiry1.Style = Infragistics.UltraChart.Shared.Styles.GradientStyle.BackwardDiagonal
        Me.ultraPieTypeOfEnquiry.Effects.Effects.Add(Gradientenquiry1)
        Me.ultraPieTypeOfEnquiry.EmptyChartText = "Data Not Available."
        Me.ultraPieTypeOfEnquiry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ultraPieTypeOfEnquiry.Legend.AlphaLevel = CType(0, Byte)
        Me.ultraPieTypeOfEnquiry.Legend.BackgroundColor = System.Drawing.Color.Empty
        Me.ultraPieTypeOfEnquiry.Legend.BorderColor = System.Drawing.Color.White
        Me.ultraPieTypeOfEnquiry.Legend.Visible = True
        Me.ultraPieTypeOfEnquiry.Location = New System.Drawing.Point(4, 12)
        Me.ultraPieTypeOfEnquiry.Name = "ultraPieTypeOfEnquiry"
        ChartTextAppearance11.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance11.Column = -2
        ChartTextAppearance11.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance11.Row = -2
        ChartTextAppearance11.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance11.Visible = True
        PieChartAppearance2.ChartText.Add(ChartTextAppearance11)
        PieChartAppearance2.Labels.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.5!)
        PieChartAppearance2.RadiusFactor = 70
        Me.ultraPieTypeOfEnquiry.PieChart = PieChartAppearance2
        Me.ultraPieTypeOfEnquiry.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ultraPieTypeOfEnquiry.Size = New System.Drawing.Size(296, 302)
        Me.ultraPieTypeOfEnquiry.TabIndex = 47
        Me.ultraPieTypeOfEnquiry.TitleBottom.Extent = 20
        Me.ultraPieTypeOfEnquiry.TitleBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ultraPieTypeOfEnquiry.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.ultraPieTypeOfEnquiry.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.ultraPieTypeOfEnquiry.TitleBottom.Text = "Types Of Enquiry"
        Me.ultraPieTypeOfEnquiry.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'grdEnquiryTypes
        '
        Me.grdEnquiryTypes.AllowUserToAddRows = False
        Me.grdEnquiryTypes.AllowUserToDeleteRows = False
        Me.grdEnquiryTypes.AllowUserToOrderColumns = True
        Me.grdEnquiryTypes.AllowUserToResizeColumns = False
        Me.grdEnquiryTypes.AllowUserToResizeRows = False
        Me.grdEnquiryTypes.BackgroundColor = System.Drawing.Color.White
        Me.grdEnquiryTypes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdEnquiryTypes_ColumnHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEnquiryTypes.ColumnHeadersDefaultCellStyle = grdEnquiryTypes_ColumnHeadersDefaultCellStyle
        Me.grdEnquiryTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        grdEnquiryTypes_DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdEnquiryTypes_DefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        grdEnquiryTypes_DefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdEnquiryTypes_DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        grdEnquiryTypes_DefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdEnquiryTypes_DefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdEnquiryTypes_DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.grdEnquiryTypes.DefaultCellStyle = grdEnquiryTypes_DefaultCellStyle
        Me.grdEnquiryTypes.GridColor = System.Drawing.Color.DarkGray
        Me.grdEnquiryTypes.Location = New System.Drawing.Point(306, 13)
        Me.grdEnquiryTypes.Name = "grdEnquiryTypes"
        grdEnquiryTypes_RowHeadersDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        grdEnquiryTypes_RowHeadersDefaultCellStyle.BackColor = System.Drawing.SystemColors.Control
        grdEnquiryTypes_RowHeadersDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        grdEnquiryTypes_RowHeadersDefaultCellStyle.ForeColor = System.Drawing.SystemColors.WindowText
        grdEnquiryTypes_RowHeadersDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        grdEnquiryTypes_RowHeadersDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        grdEnquiryTypes_RowHeadersDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEnquiryTypes.RowHeadersDefaultCellStyle = grdEnquiryTypes_RowHeadersDefaultCellStyle
        Me.grdEnquiryTypes.RowHeadersVisible = False
        Me.grdEnquiryTypes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.grdEnquiryTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEnquiryTypes.Size = New System.Drawing.Size(214, 299)
        Me.grdEnquiryTypes.TabIndex = 48
        '
        'ultraGrpboxTable
        '
        Me.ultraGrpboxTable.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ultraGrpboxTable.Controls.Add(Me.ultralblTable)
        Me.ultraGrpboxTable.Controls.Add(Me.tableLayoutEnquiry)
        appearance12.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxTable.HeaderAppearance = appearance12
        Me.ultraGrpboxTable.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.ultraGrpboxTable.Location = New System.Drawing.Point(5, 330)
        Me.ultraGrpboxTable.Name = "ultraGrpboxTable"
        Me.ultraGrpboxTable.Size = New System.Drawing.Size(431, 349)
        Me.ultraGrpboxTable.TabIndex = 2
        '
        'ultralblTable
        '
        Appearance5.BackColor = System.Drawing.Color.Silver
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.25!
        Appearance5.ForeColor = System.Drawing.Color.DimGray
        Appearance5.TextHAlignAsString = "Center"
        Appearance5.TextVAlignAsString = "Middle"
        Me.ultralblTable.Appearance = Appearance5
        Me.ultralblTable.Dock = System.Windows.Forms.DockStyle.Top
        Me.ultralblTable.Location = New System.Drawing.Point(1, 1)
        Me.ultralblTable.Name = "ultralblTable"
        Me.ultralblTable.Size = New System.Drawing.Size(429, 23)
        Me.ultralblTable.TabIndex = 3
        Me.ultralblTable.Text = "Enquiry Details"
        '
        'tableLayoutEnquiry
        '
        Me.tableLayoutEnquiry.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.tableLayoutEnquiry.ColumnCount = 4
        Me.tableLayoutEnquiry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 35.67252!))
        Me.tableLayoutEnquiry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.39182!))
        Me.tableLayoutEnquiry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 23.39182!))
        Me.tableLayoutEnquiry.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 17.54386!))
        Me.tableLayoutEnquiry.Controls.Add(Me.txtNewEnqCount, 1, 1)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblMoreNewEnqMore, 3, 1)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblAttach, 0, 8)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblName, 0, 0)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblCount, 1, 0)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblAmount, 2, 0)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblNewEnquiry, 0, 1)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblBooked, 0, 2)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblLost, 0, 3)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblCancel, 0, 4)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblPendingFollowup, 0, 5)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblOpenQnq, 0, 6)
        Me.tableLayoutEnquiry.Controls.Add(Me.lblFollowupEnq, 0, 7)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblBookEnquiryMore, 3, 2)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblLostEnquiryMore, 3, 3)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblCancelEnquiryMore, 3, 4)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblPendingFollowupMore, 3, 5)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblOpenMore, 3, 6)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblFollowMore, 3, 7)
        Me.tableLayoutEnquiry.Controls.Add(Me.lnklblAttachMore, 3, 8)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtBookCount, 1, 2)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtLostCount, 1, 3)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtCancelCount, 1, 4)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtPendingFollowupCount, 1, 5)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtOpenCount, 1, 6)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtFollowupCount, 1, 7)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtNewEnqAmt, 2, 1)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtBookedAmt, 2, 2)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtLostAmt, 2, 3)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtCancelAmt, 2, 4)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtPendingFollowupAmount, 2, 5)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtAttachmentCount, 1, 8)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtOpenAmt, 2, 6)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtFollowupAmt, 2, 7)
        Me.tableLayoutEnquiry.Controls.Add(Me.txtAttachAmt, 2, 8)
        Me.tableLayoutEnquiry.Location = New System.Drawing.Point(4, 27)
        Me.tableLayoutEnquiry.Name = "tableLayoutEnquiry"
        Me.tableLayoutEnquiry.RowCount = 9
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 11.11111!))
        Me.tableLayoutEnquiry.Size = New System.Drawing.Size(424, 254)
        Me.tableLayoutEnquiry.TabIndex = 0
        '
        'txtNewEnqCount
        '
        Me.txtNewEnqCount.BackColor = System.Drawing.Color.White
        Me.txtNewEnqCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNewEnqCount.Location = New System.Drawing.Point(154, 32)
        Me.txtNewEnqCount.Name = "txtNewEnqCount"
        Me.txtNewEnqCount.Size = New System.Drawing.Size(92, 13)
        Me.txtNewEnqCount.TabIndex = 8
        Me.txtNewEnqCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lnklblMoreNewEnqMore
        '
        Me.lnklblMoreNewEnqMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblMoreNewEnqMore.AutoSize = True
        Me.lnklblMoreNewEnqMore.Location = New System.Drawing.Point(370, 36)
        Me.lnklblMoreNewEnqMore.Name = "lnklblMoreNewEnqMore"
        Me.lnklblMoreNewEnqMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblMoreNewEnqMore.TabIndex = 3
        Me.lnklblMoreNewEnqMore.TabStop = True
        Me.lnklblMoreNewEnqMore.Text = "More"
        '
        'lblAttach
        '
        Me.lblAttach.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblAttach.AutoSize = True
        Me.lblAttach.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttach.ForeColor = System.Drawing.Color.DimGray
        Me.lblAttach.Location = New System.Drawing.Point(4, 232)
        Me.lblAttach.Name = "lblAttach"
        Me.lblAttach.Size = New System.Drawing.Size(63, 13)
        Me.lblAttach.TabIndex = 25
        Me.lblAttach.Text = "Attachment"
        '
        'lblName
        '
        Me.lblName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(56, 8)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(39, 13)
        Me.lblName.TabIndex = 4
        Me.lblName.Text = "Name"
        '
        'lblCount
        '
        Me.lblCount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.ForeColor = System.Drawing.Color.Black
        Me.lblCount.Location = New System.Drawing.Point(180, 8)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(40, 13)
        Me.lblCount.TabIndex = 5
        Me.lblCount.Text = "Count"
        '
        'lblAmount
        '
        Me.lblAmount.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.Black
        Me.lblAmount.Location = New System.Drawing.Point(273, 8)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(52, 13)
        Me.lblAmount.TabIndex = 6
        Me.lblAmount.Text = "Amount"
        '
        'lblNewEnquiry
        '
        Me.lblNewEnquiry.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblNewEnquiry.AutoSize = True
        Me.lblNewEnquiry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewEnquiry.ForeColor = System.Drawing.Color.DimGray
        Me.lblNewEnquiry.Location = New System.Drawing.Point(4, 36)
        Me.lblNewEnquiry.Name = "lblNewEnquiry"
        Me.lblNewEnquiry.Size = New System.Drawing.Size(67, 13)
        Me.lblNewEnquiry.TabIndex = 7
        Me.lblNewEnquiry.Text = "New Enquiry"
        '
        'lblBooked
        '
        Me.lblBooked.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblBooked.AutoSize = True
        Me.lblBooked.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBooked.ForeColor = System.Drawing.Color.DimGray
        Me.lblBooked.Location = New System.Drawing.Point(4, 64)
        Me.lblBooked.Name = "lblBooked"
        Me.lblBooked.Size = New System.Drawing.Size(81, 13)
        Me.lblBooked.TabIndex = 10
        Me.lblBooked.Text = "Booked Enquiry"
        '
        'lblLost
        '
        Me.lblLost.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblLost.AutoSize = True
        Me.lblLost.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLost.ForeColor = System.Drawing.Color.DimGray
        Me.lblLost.Location = New System.Drawing.Point(4, 92)
        Me.lblLost.Name = "lblLost"
        Me.lblLost.Size = New System.Drawing.Size(66, 13)
        Me.lblLost.TabIndex = 13
        Me.lblLost.Text = "Lost Enquiry"
        '
        'lblCancel
        '
        Me.lblCancel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblCancel.AutoSize = True
        Me.lblCancel.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCancel.ForeColor = System.Drawing.Color.DimGray
        Me.lblCancel.Location = New System.Drawing.Point(4, 120)
        Me.lblCancel.Name = "lblCancel"
        Me.lblCancel.Size = New System.Drawing.Size(78, 13)
        Me.lblCancel.TabIndex = 16
        Me.lblCancel.Text = "Cancel Enquiry"
        '
        'lblPendingFollowup
        '
        Me.lblPendingFollowup.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblPendingFollowup.AutoSize = True
        Me.lblPendingFollowup.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPendingFollowup.ForeColor = System.Drawing.Color.DimGray
        Me.lblPendingFollowup.Location = New System.Drawing.Point(4, 148)
        Me.lblPendingFollowup.Name = "lblPendingFollowup"
        Me.lblPendingFollowup.Size = New System.Drawing.Size(90, 13)
        Me.lblPendingFollowup.TabIndex = 22
        Me.lblPendingFollowup.Text = "Pending Followup"
        '
        'lblOpenQnq
        '
        Me.lblOpenQnq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblOpenQnq.AutoSize = True
        Me.lblOpenQnq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpenQnq.ForeColor = System.Drawing.Color.DimGray
        Me.lblOpenQnq.Location = New System.Drawing.Point(4, 176)
        Me.lblOpenQnq.Name = "lblOpenQnq"
        Me.lblOpenQnq.Size = New System.Drawing.Size(72, 13)
        Me.lblOpenQnq.TabIndex = 23
        Me.lblOpenQnq.Text = "Open Enquiry"
        '
        'lblFollowupEnq
        '
        Me.lblFollowupEnq.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblFollowupEnq.AutoSize = True
        Me.lblFollowupEnq.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFollowupEnq.ForeColor = System.Drawing.Color.DimGray
        Me.lblFollowupEnq.Location = New System.Drawing.Point(4, 204)
        Me.lblFollowupEnq.Name = "lblFollowupEnq"
        Me.lblFollowupEnq.Size = New System.Drawing.Size(52, 13)
        Me.lblFollowupEnq.TabIndex = 24
        Me.lblFollowupEnq.Text = "Followup "
        '
        'lnklblBookEnquiryMore
        '
        Me.lnklblBookEnquiryMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblBookEnquiryMore.AutoSize = True
        Me.lnklblBookEnquiryMore.Location = New System.Drawing.Point(370, 64)
        Me.lnklblBookEnquiryMore.Name = "lnklblBookEnquiryMore"
        Me.lnklblBookEnquiryMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblBookEnquiryMore.TabIndex = 26
        Me.lnklblBookEnquiryMore.TabStop = True
        Me.lnklblBookEnquiryMore.Text = "More"
        '
        'lnklblLostEnquiryMore
        '
        Me.lnklblLostEnquiryMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblLostEnquiryMore.AutoSize = True
        Me.lnklblLostEnquiryMore.Location = New System.Drawing.Point(370, 92)
        Me.lnklblLostEnquiryMore.Name = "lnklblLostEnquiryMore"
        Me.lnklblLostEnquiryMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblLostEnquiryMore.TabIndex = 27
        Me.lnklblLostEnquiryMore.TabStop = True
        Me.lnklblLostEnquiryMore.Text = "More"
        '
        'lnklblCancelEnquiryMore
        '
        Me.lnklblCancelEnquiryMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblCancelEnquiryMore.AutoSize = True
        Me.lnklblCancelEnquiryMore.Location = New System.Drawing.Point(370, 120)
        Me.lnklblCancelEnquiryMore.Name = "lnklblCancelEnquiryMore"
        Me.lnklblCancelEnquiryMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblCancelEnquiryMore.TabIndex = 28
        Me.lnklblCancelEnquiryMore.TabStop = True
        Me.lnklblCancelEnquiryMore.Text = "More"
        '
        'lnklblPendingFollowupMore
        '
        Me.lnklblPendingFollowupMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblPendingFollowupMore.AutoSize = True
        Me.lnklblPendingFollowupMore.Location = New System.Drawing.Point(370, 148)
        Me.lnklblPendingFollowupMore.Name = "lnklblPendingFollowupMore"
        Me.lnklblPendingFollowupMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblPendingFollowupMore.TabIndex = 29
        Me.lnklblPendingFollowupMore.TabStop = True
        Me.lnklblPendingFollowupMore.Text = "More"
        '
        'lnklblOpenMore
        '
        Me.lnklblOpenMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblOpenMore.AutoSize = True
        Me.lnklblOpenMore.Location = New System.Drawing.Point(370, 176)
        Me.lnklblOpenMore.Name = "lnklblOpenMore"
        Me.lnklblOpenMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblOpenMore.TabIndex = 30
        Me.lnklblOpenMore.TabStop = True
        Me.lnklblOpenMore.Text = "More"
        '
        'lnklblFollowMore
        '
        Me.lnklblFollowMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblFollowMore.AutoSize = True
        Me.lnklblFollowMore.Location = New System.Drawing.Point(370, 204)
        Me.lnklblFollowMore.Name = "lnklblFollowMore"
        Me.lnklblFollowMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblFollowMore.TabIndex = 31
        Me.lnklblFollowMore.TabStop = True
        Me.lnklblFollowMore.Text = "More"
        '
        'lnklblAttachMore
        '
        Me.lnklblAttachMore.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lnklblAttachMore.AutoSize = True
        Me.lnklblAttachMore.Location = New System.Drawing.Point(370, 232)
        Me.lnklblAttachMore.Name = "lnklblAttachMore"
        Me.lnklblAttachMore.Size = New System.Drawing.Size(31, 13)
        Me.lnklblAttachMore.TabIndex = 32
        Me.lnklblAttachMore.TabStop = True
        Me.lnklblAttachMore.Text = "More"
        '
        'txtBookCount
        '
        Me.txtBookCount.BackColor = System.Drawing.Color.White
        Me.txtBookCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBookCount.Location = New System.Drawing.Point(154, 60)
        Me.txtBookCount.Name = "txtBookCount"
        Me.txtBookCount.Size = New System.Drawing.Size(92, 13)
        Me.txtBookCount.TabIndex = 33
        Me.txtBookCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLostCount
        '
        Me.txtLostCount.BackColor = System.Drawing.Color.White
        Me.txtLostCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLostCount.Location = New System.Drawing.Point(154, 88)
        Me.txtLostCount.Name = "txtLostCount"
        Me.txtLostCount.Size = New System.Drawing.Size(92, 13)
        Me.txtLostCount.TabIndex = 34
        Me.txtLostCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCancelCount
        '
        Me.txtCancelCount.BackColor = System.Drawing.Color.White
        Me.txtCancelCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCancelCount.Location = New System.Drawing.Point(154, 116)
        Me.txtCancelCount.Name = "txtCancelCount"
        Me.txtCancelCount.Size = New System.Drawing.Size(92, 13)
        Me.txtCancelCount.TabIndex = 35
        Me.txtCancelCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPendingFollowupCount
        '
        Me.txtPendingFollowupCount.BackColor = System.Drawing.Color.White
        Me.txtPendingFollowupCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPendingFollowupCount.Location = New System.Drawing.Point(154, 144)
        Me.txtPendingFollowupCount.Name = "txtPendingFollowupCount"
        Me.txtPendingFollowupCount.Size = New System.Drawing.Size(92, 13)
        Me.txtPendingFollowupCount.TabIndex = 36
        Me.txtPendingFollowupCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOpenCount
        '
        Me.txtOpenCount.BackColor = System.Drawing.Color.White
        Me.txtOpenCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOpenCount.Location = New System.Drawing.Point(154, 172)
        Me.txtOpenCount.Name = "txtOpenCount"
        Me.txtOpenCount.Size = New System.Drawing.Size(92, 13)
        Me.txtOpenCount.TabIndex = 37
        Me.txtOpenCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtFollowupCount
        '
        Me.txtFollowupCount.BackColor = System.Drawing.Color.White
        Me.txtFollowupCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFollowupCount.Location = New System.Drawing.Point(154, 200)
        Me.txtFollowupCount.Name = "txtFollowupCount"
        Me.txtFollowupCount.Size = New System.Drawing.Size(92, 13)
        Me.txtFollowupCount.TabIndex = 38
        Me.txtFollowupCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNewEnqAmt
        '
        Me.txtNewEnqAmt.BackColor = System.Drawing.Color.White
        Me.txtNewEnqAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNewEnqAmt.Location = New System.Drawing.Point(253, 32)
        Me.txtNewEnqAmt.Name = "txtNewEnqAmt"
        Me.txtNewEnqAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtNewEnqAmt.TabIndex = 40
        Me.txtNewEnqAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBookedAmt
        '
        Me.txtBookedAmt.BackColor = System.Drawing.Color.White
        Me.txtBookedAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBookedAmt.Location = New System.Drawing.Point(253, 60)
        Me.txtBookedAmt.Name = "txtBookedAmt"
        Me.txtBookedAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtBookedAmt.TabIndex = 41
        Me.txtBookedAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLostAmt
        '
        Me.txtLostAmt.BackColor = System.Drawing.Color.White
        Me.txtLostAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLostAmt.Location = New System.Drawing.Point(253, 88)
        Me.txtLostAmt.Name = "txtLostAmt"
        Me.txtLostAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtLostAmt.TabIndex = 42
        Me.txtLostAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCancelAmt
        '
        Me.txtCancelAmt.BackColor = System.Drawing.Color.White
        Me.txtCancelAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCancelAmt.Location = New System.Drawing.Point(253, 116)
        Me.txtCancelAmt.Name = "txtCancelAmt"
        Me.txtCancelAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtCancelAmt.TabIndex = 43
        Me.txtCancelAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPendingFollowupAmount
        '
        Me.txtPendingFollowupAmount.BackColor = System.Drawing.Color.White
        Me.txtPendingFollowupAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPendingFollowupAmount.Location = New System.Drawing.Point(253, 144)
        Me.txtPendingFollowupAmount.Name = "txtPendingFollowupAmount"
        Me.txtPendingFollowupAmount.Size = New System.Drawing.Size(92, 13)
        Me.txtPendingFollowupAmount.TabIndex = 44
        Me.txtPendingFollowupAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAttachmentCount
        '
        Me.txtAttachmentCount.BackColor = System.Drawing.Color.White
        Me.txtAttachmentCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttachmentCount.Location = New System.Drawing.Point(154, 228)
        Me.txtAttachmentCount.Name = "txtAttachmentCount"
        Me.txtAttachmentCount.Size = New System.Drawing.Size(92, 13)
        Me.txtAttachmentCount.TabIndex = 39
        Me.txtAttachmentCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOpenAmt
        '
        Me.txtOpenAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtOpenAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpenAmt.Location = New System.Drawing.Point(253, 172)
        Me.txtOpenAmt.Name = "txtOpenAmt"
        Me.txtOpenAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtOpenAmt.TabIndex = 45
        Me.txtOpenAmt.Text = "-"
        Me.txtOpenAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtFollowupAmt
        '
        Me.txtFollowupAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtFollowupAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFollowupAmt.Location = New System.Drawing.Point(253, 200)
        Me.txtFollowupAmt.Name = "txtFollowupAmt"
        Me.txtFollowupAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtFollowupAmt.TabIndex = 46
        Me.txtFollowupAmt.Text = "-"
        Me.txtFollowupAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAttachAmt
        '
        Me.txtAttachAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAttachAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAttachAmt.Location = New System.Drawing.Point(253, 228)
        Me.txtAttachAmt.Name = "txtAttachAmt"
        Me.txtAttachAmt.Size = New System.Drawing.Size(92, 13)
        Me.txtAttachAmt.TabIndex = 47
        Me.txtAttachAmt.Text = "-"
        Me.txtAttachAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ultraGrpboxHeader
        '
        Me.ultraGrpboxHeader.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRaised
        Me.ultraGrpboxHeader.Controls.Add(Me.lblDisplay)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblEmpName)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblTo)
        Me.ultraGrpboxHeader.Controls.Add(Me.lblFrom)
        Me.ultraGrpboxHeader.Controls.Add(Me.cboDateRange)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpToDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.dtpFromDate)
        Me.ultraGrpboxHeader.Controls.Add(Me.btnShow)
        appearance4.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxHeader.HeaderAppearance = appearance4
        Me.ultraGrpboxHeader.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.ultraGrpboxHeader.Location = New System.Drawing.Point(6, 1)
        Me.ultraGrpboxHeader.Name = "ultraGrpboxHeader"
        Me.ultraGrpboxHeader.Size = New System.Drawing.Size(981, 41)
        Me.ultraGrpboxHeader.TabIndex = 0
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
        'ultraGrpboxChart
        '
        Me.ultraGrpboxChart.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedRaised
        Me.ultraGrpboxChart.Controls.Add(Me.LineChartEnquiry)
        Me.ultraGrpboxChart.Controls.Add(Me.ultraLblHeadChart)
        Appearance8.BackColor = System.Drawing.Color.Transparent
        Me.ultraGrpboxChart.HeaderAppearance = Appearance8
        Me.ultraGrpboxChart.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopOutsideBorder
        Me.ultraGrpboxChart.Location = New System.Drawing.Point(4, 44)
        Me.ultraGrpboxChart.Name = "ultraGrpboxChart"
        Me.ultraGrpboxChart.Size = New System.Drawing.Size(980, 283)
        Me.ultraGrpboxChart.TabIndex = 1
        Me.ultraGrpboxChart.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'LineChartEnquiry
        '
        Me.LineChartEnquiry.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.LineChartEnquiry.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.LineChartEnquiry.Axis.PE = PaintElement1
        Me.LineChartEnquiry.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.LineChartEnquiry.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.LineChartEnquiry.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.LineChartEnquiry.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.LineChartEnquiry.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.X.LineColor = System.Drawing.Color.DimGray
        Me.LineChartEnquiry.Axis.X.LineEndCapStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.Square
        Me.LineChartEnquiry.Axis.X.LineThickness = 1
        Me.LineChartEnquiry.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.X.MajorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.X.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.X.Visible = True
        Me.LineChartEnquiry.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.X2.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.LineChartEnquiry.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.LineChartEnquiry.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.LineChartEnquiry.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.LineChartEnquiry.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.X2.MajorGridLines.Visible = True
        Me.LineChartEnquiry.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.X2.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.X2.Visible = False
        Me.LineChartEnquiry.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.LineChartEnquiry.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:0>"
        Me.LineChartEnquiry.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.LineChartEnquiry.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Far
        Me.LineChartEnquiry.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Y.LineColor = System.Drawing.Color.DimGray
        Me.LineChartEnquiry.Axis.Y.LineThickness = 1
        Me.LineChartEnquiry.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Y.MajorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Y.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
        Me.LineChartEnquiry.Axis.Y.TickmarkInterval = 1.0R
        Me.LineChartEnquiry.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Percentage
        Me.LineChartEnquiry.Axis.Y.Visible = True
        Me.LineChartEnquiry.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.LineChartEnquiry.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.LineChartEnquiry.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Y2.MajorGridLines.Visible = True
        Me.LineChartEnquiry.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Y2.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.Y2.Visible = False
        Me.LineChartEnquiry.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Z.Labels.ItemFormatString = ""
        Me.LineChartEnquiry.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Z.MajorGridLines.Visible = True
        Me.LineChartEnquiry.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Z.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.Z.Visible = False
        Me.LineChartEnquiry.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Z2.Labels.ItemFormatString = ""
        Me.LineChartEnquiry.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.LineChartEnquiry.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.VerticalLeftFacing
        Me.LineChartEnquiry.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.LineChartEnquiry.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Z2.MajorGridLines.Visible = True
        Me.LineChartEnquiry.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.LineChartEnquiry.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.LineChartEnquiry.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.LineChartEnquiry.Axis.Z2.MinorGridLines.Visible = False
        Me.LineChartEnquiry.Axis.Z2.Visible = False
        Me.LineChartEnquiry.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.LineChartEnquiry.Border.Color = System.Drawing.Color.Silver
        Me.LineChartEnquiry.Border.CornerRadius = 5
        Me.LineChartEnquiry.ColorModel.AlphaLevel = CType(150, Byte)
        Me.LineChartEnquiry.Data.EmptyStyle.LineStyle.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.LargeDash
        Me.LineChartEnquiry.Data.MaxValue = 0.0R
        Me.LineChartEnquiry.Data.MinValue = 0.0R
        Me.LineChartEnquiry.EmptyChartText = "Data Not Available."
        Me.LineChartEnquiry.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineChartEnquiry.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
        Me.LineChartEnquiry.Legend.SpanPercentage = 15
        ChartTextAppearance12.ChartTextFont = New System.Drawing.Font("Arial", 7.0!)
        ChartTextAppearance12.Column = -2
        ChartTextAppearance12.HorizontalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance12.ItemFormatString = "<DATA_VALUE:00>"
        ChartTextAppearance12.Row = -2
        ChartTextAppearance12.VerticalAlign = System.Drawing.StringAlignment.Near
        ChartTextAppearance12.Visible = True
        LineChartAppearance1.ChartText.Add(ChartTextAppearance12)
        LineChartAppearance1.EndStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.ArrowAnchor
        LineChartAppearance1.StartStyle = Infragistics.UltraChart.Shared.Styles.LineCapStyle.RoundAnchor
        Me.LineChartEnquiry.LineChart = LineChartAppearance1
        Me.LineChartEnquiry.Location = New System.Drawing.Point(8, 21)
        Me.LineChartEnquiry.Margin = New System.Windows.Forms.Padding(0)
        Me.LineChartEnquiry.Name = "LineChartEnquiry"
        Me.LineChartEnquiry.Size = New System.Drawing.Size(965, 253)
        Me.LineChartEnquiry.TabIndex = 1
        Me.LineChartEnquiry.TitleBottom.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LineChartEnquiry.TitleBottom.FontColor = System.Drawing.Color.DimGray
        Me.LineChartEnquiry.TitleBottom.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.LineChartEnquiry.TitleBottom.Text = "Enquiry"
        Me.LineChartEnquiry.TitleBottom.Visible = False
        Me.LineChartEnquiry.Tooltips.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!)
        '
        'ultraLblHeadChart
        '
        Appearance7.BackColor = System.Drawing.Color.Silver
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 8.25!
        Appearance7.ForeColor = System.Drawing.Color.DimGray
        Appearance7.TextHAlignAsString = "Center"
        Appearance7.TextVAlignAsString = "Middle"
        Me.ultraLblHeadChart.Appearance = Appearance7
        Me.ultraLblHeadChart.Dock = System.Windows.Forms.DockStyle.Top
        Me.ultraLblHeadChart.Location = New System.Drawing.Point(3, 3)
        Me.ultraLblHeadChart.Name = "ultraLblHeadChart"
        Me.ultraLblHeadChart.Size = New System.Drawing.Size(974, 23)
        Me.ultraLblHeadChart.TabIndex = 2
        Me.ultraLblHeadChart.Text = "Enquiry Overview"
        '
        'UltraDockManager1
        '
        Me.UltraDockManager1.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        UltraDockManager1_DockAreaPane_1.DockedBefore = New System.Guid("76560fe0-3ee4-4152-8be1-ff9a716eef9d")
        UltraDockManager1_DockableControlPane_1.Control = Me.treeviewDashBoard
        UltraDockManager1_DockableControlPane_1.FlyoutSize = New System.Drawing.Size(155, -1)
        UltraDockManager1_DockableControlPane_1.OriginalControlBounds = New System.Drawing.Rectangle(7, 12, 121, 97)
        UltraDockManager1_DockableControlPane_1.Pinned = False
        UltraDockManager1_DockableControlPane_1.Size = New System.Drawing.Size(100, 100)
        UltraDockManager1_DockableControlPane_1.Text = "Dash Board"
        UltraDockManager1_DockAreaPane_1.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {UltraDockManager1_DockableControlPane_1})
        UltraDockManager1_DockAreaPane_1.Size = New System.Drawing.Size(152, 683)
        UltraDockManager1_DockableControlPane_2.Control = Me.panelDashBoard
        UltraDockManager1_DockableControlPane_2.OriginalControlBounds = New System.Drawing.Rectangle(121, 12, 855, 612)
        UltraDockManager1_DockableControlPane_2.Settings.ShowCaption = Infragistics.Win.DefaultableBoolean.[False]
        UltraDockManager1_DockableControlPane_2.Size = New System.Drawing.Size(100, 100)
        UltraDockManager1_DockableControlPane_2.Text = "panelDashBoard"
        UltraDockManager1_DockAreaPane_2.Panes.AddRange(New Infragistics.Win.UltraWinDock.DockablePaneBase() {UltraDockManager1_DockableControlPane_2})
        UltraDockManager1_DockAreaPane_2.Size = New System.Drawing.Size(1006, 746)
        UltraDockManager1_DockAreaPane_2.UnfilledSize = New System.Drawing.Size(1007, 683)
        Me.UltraDockManager1.DockAreas.AddRange(New Infragistics.Win.UltraWinDock.DockAreaPane() {UltraDockManager1_DockAreaPane_1, UltraDockManager1_DockAreaPane_2})
        Me.UltraDockManager1.HostControl = Me
        Me.UltraDockManager1.LayoutStyle = Infragistics.Win.UltraWinDock.DockAreaLayoutStyle.FillContainer
        Me.UltraDockManager1.ShowCloseButton = False
        Appearance1.BackColor = System.Drawing.Color.DarkGray
        Appearance1.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraDockManager1.SplitterBarAppearance = Appearance1
        Me.UltraDockManager1.SplitterBarWidth = 3
        Me.UltraDockManager1.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        Me.UltraDockManager1.WindowStyle = Infragistics.Win.UltraWinDock.WindowStyle.Office2003
        '
        '_frmDashBoardUnpinnedTabAreaLeft
        '
        Me._frmDashBoardUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmDashBoardUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDashBoardUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 0)
        Me._frmDashBoardUnpinnedTabAreaLeft.Name = "_frmDashBoardUnpinnedTabAreaLeft"
        Me._frmDashBoardUnpinnedTabAreaLeft.Owner = Me.UltraDockManager1
        Me._frmDashBoardUnpinnedTabAreaLeft.Size = New System.Drawing.Size(22, 746)
        Me._frmDashBoardUnpinnedTabAreaLeft.TabIndex = 8
        '
        '_frmDashBoardUnpinnedTabAreaRight
        '
        Me._frmDashBoardUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmDashBoardUnpinnedTabAreaRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDashBoardUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 0)
        Me._frmDashBoardUnpinnedTabAreaRight.Name = "_frmDashBoardUnpinnedTabAreaRight"
        Me._frmDashBoardUnpinnedTabAreaRight.Owner = Me.UltraDockManager1
        Me._frmDashBoardUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 746)
        Me._frmDashBoardUnpinnedTabAreaRight.TabIndex = 9
        '
        '_frmDashBoardUnpinnedTabAreaTop
        '
        Me._frmDashBoardUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmDashBoardUnpinnedTabAreaTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDashBoardUnpinnedTabAreaTop.Location = New System.Drawing.Point(22, 0)
        Me._frmDashBoardUnpinnedTabAreaTop.Name = "_frmDashBoardUnpinnedTabAreaTop"
        Me._frmDashBoardUnpinnedTabAreaTop.Owner = Me.UltraDockManager1
        Me._frmDashBoardUnpinnedTabAreaTop.Size = New System.Drawing.Size(1006, 0)
        Me._frmDashBoardUnpinnedTabAreaTop.TabIndex = 10
        '
        '_frmDashBoardUnpinnedTabAreaBottom
        '
        Me._frmDashBoardUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmDashBoardUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDashBoardUnpinnedTabAreaBottom.Location = New System.Drawing.Point(22, 746)
        Me._frmDashBoardUnpinnedTabAreaBottom.Name = "_frmDashBoardUnpinnedTabAreaBottom"
        Me._frmDashBoardUnpinnedTabAreaBottom.Owner = Me.UltraDockManager1
        Me._frmDashBoardUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1006, 0)
        Me._frmDashBoardUnpinnedTabAreaBottom.TabIndex = 11
        '
        '_frmDashBoardAutoHideControl
        '
        Me._frmDashBoardAutoHideControl.Controls.Add(Me.DockableWindow1)
        Me._frmDashBoardAutoHideControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmDashBoardAutoHideControl.Location = New System.Drawing.Point(22, 0)
        Me._frmDashBoardAutoHideControl.Name = "_frmDashBoardAutoHideControl"
        Me._frmDashBoardAutoHideControl.Owner = Me.UltraDockManager1
        Me._frmDashBoardAutoHideControl.Size = New System.Drawing.Size(33, 746)
        Me._frmDashBoardAutoHideControl.TabIndex = 12
        '
        'DockableWindow1
        '
        Me.DockableWindow1.Controls.Add(Me.treeviewDashBoard)
        Me.DockableWindow1.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow1.Name = "DockableWindow1"
        Me.DockableWindow1.Owner = Me.UltraDockManager1
        Me.DockableWindow1.Size = New System.Drawing.Size(155, 746)
        Me.DockableWindow1.TabIndex = 15
        '
        'WindowDockingArea1
        '
        Me.WindowDockingArea1.Dock = System.Windows.Forms.DockStyle.Left
        Me.WindowDockingArea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.WindowDockingArea1.Location = New System.Drawing.Point(22, 0)
        Me.WindowDockingArea1.Name = "WindowDockingArea1"
        Me.WindowDockingArea1.Owner = Me.UltraDockManager1
        Me.WindowDockingArea1.Size = New System.Drawing.Size(155, 683)
        Me.WindowDockingArea1.TabIndex = 13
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
        Me.WindowDockingArea2.TabIndex = 14
        '
        'DockableWindow2
        '
        Me.DockableWindow2.Controls.Add(Me.panelDashBoard)
        Me.DockableWindow2.Location = New System.Drawing.Point(0, 0)
        Me.DockableWindow2.Name = "DockableWindow2"
        Me.DockableWindow2.Owner = Me.UltraDockManager1
        Me.DockableWindow2.Size = New System.Drawing.Size(1006, 746)
        Me.DockableWindow2.TabIndex = 16
        '
        'frmDashBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmDashBoardAutoHideControl)
        Me.Controls.Add(Me.WindowDockingArea1)
        Me.Controls.Add(Me.WindowDockingArea2)
        Me.Controls.Add(Me._frmDashBoardUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmDashBoardUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmDashBoardUnpinnedTabAreaRight)
        Me.Controls.Add(Me._frmDashBoardUnpinnedTabAreaLeft)
        Me.Name = "frmDashBoard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dash Board"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.panelDashBoard.ResumeLayout(False)
        Me.tabEnquiryType_Status.ResumeLayout(False)
        Me.tabStatus.ResumeLayout(False)
        Me.tabStatus.PerformLayout()
        CType(Me.ultraPieBookLossCacelEnq, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdBookLossCancelEnq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabType.ResumeLayout(False)
        Me.tabType.PerformLayout()
        CType(Me.ultraPieTypeOfEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEnquiryTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ultraGrpboxTable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxTable.ResumeLayout(False)
        Me.tableLayoutEnquiry.ResumeLayout(False)
        Me.tableLayoutEnquiry.PerformLayout()
        CType(Me.ultraGrpboxHeader, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxHeader.ResumeLayout(False)
        Me.ultraGrpboxHeader.PerformLayout()
        CType(Me.ultraGrpboxChart, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ultraGrpboxChart.ResumeLayout(False)
        CType(Me.LineChartEnquiry, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UltraDockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me._frmDashBoardAutoHideControl.ResumeLayout(False)
        Me.DockableWindow1.ResumeLayout(False)
        Me.WindowDockingArea2.ResumeLayout(False)
        Me.DockableWindow2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents panelDashBoard As System.Windows.Forms.Panel
    Friend WithEvents tabEnquiryType_Status As System.Windows.Forms.TabControl
    Friend WithEvents tabStatus As System.Windows.Forms.TabPage
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lnkMoreBooklosscancel As System.Windows.Forms.LinkLabel
    Friend WithEvents tabType As System.Windows.Forms.TabPage
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents lnklblTypeOfEnquiry As System.Windows.Forms.LinkLabel
    Friend WithEvents ultraGrpboxTable As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultralblTable As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tableLayoutEnquiry As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lnklblMoreNewEnqMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lblAttach As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblNewEnquiry As System.Windows.Forms.Label
    Friend WithEvents lblBooked As System.Windows.Forms.Label
    Friend WithEvents lblLost As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblPendingFollowup As System.Windows.Forms.Label
    Friend WithEvents lblOpenQnq As System.Windows.Forms.Label
    Friend WithEvents lblFollowupEnq As System.Windows.Forms.Label
    Friend WithEvents lnklblBookEnquiryMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblLostEnquiryMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblCancelEnquiryMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblPendingFollowupMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblOpenMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblFollowMore As System.Windows.Forms.LinkLabel
    Friend WithEvents lnklblAttachMore As System.Windows.Forms.LinkLabel
    Friend WithEvents txtOpenAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtFollowupAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtAttachAmt As System.Windows.Forms.TextBox
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents cboDateRange As System.Windows.Forms.ComboBox
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents ultraGrpboxChart As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ultraLblHeadChart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmDashBoardUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDashBoardUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDashBoardUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDashBoardUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDashBoardAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
End Class
