Partial Class frmMyMIS
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tsMIS = New System.Windows.Forms.ToolStrip
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.tsddbFilter = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsbZoom = New System.Windows.Forms.ToolStripButton
        Me.tsbExportToExcel = New System.Windows.Forms.ToolStripButton
        Me.tsbExportToPng = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.pnlMisTitle = New System.Windows.Forms.Panel
        Me.pbMIS = New System.Windows.Forms.PictureBox
        Me.lblHeading = New System.Windows.Forms.Label
        Me.lblFilteredBy = New System.Windows.Forms.Label
        Me.tvMIS = New System.Windows.Forms.TreeView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.ucMIS = New Infragistics.Win.UltraWinChart.UltraChart
        Me.grdMIS = New System.Windows.Forms.DataGridView
        Me.pbLine = New System.Windows.Forms.PictureBox
        Me.ucLine = New Infragistics.Win.UltraWinChart.UltraChart
        Me.lblCount = New System.Windows.Forms.Label
        Me.txtCount = New System.Windows.Forms.TextBox
        Me.btnZoom = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.btnDates = New System.Windows.Forms.Button
        Me.btnShow = New System.Windows.Forms.Button
        Me.uegbCustomSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.lblCustomTitle = New System.Windows.Forms.Label
        Me.btncusClose = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.uegbExport = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ExcelExportReports = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
        Me.sfd_MIS = New System.Windows.Forms.SaveFileDialog
        Me.cmsQuickDates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmsQuickDateQ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ttMIS = New System.Windows.Forms.ToolTip(Me.components)
        Me.tsmiPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinancialYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFinanNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdvanceFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQFinancialYearNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMIS.SuspendLayout()
        Me.pnlMisTitle.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.uegbCustomSearch.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsMIS: date filter, zoom, export and close, with the scope icon and title
        '
        Me.tsMIS.BackColor = System.Drawing.Color.White
        Me.tsMIS.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsMIS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMIS.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsMIS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbFilter, Me.tsbZoom, Me.tsbExportToExcel, Me.tsbExportToPng, Me.btnClose, Me.tspIcon, Me.tsptitle})
        Me.tsMIS.Name = "tsMIS"
        Me.tsMIS.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsMIS.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMIS.Size = New System.Drawing.Size(1028, 52)
        Me.tsMIS.TabIndex = 0
        Me.tsddbFilter.DropDown = Me.cmsQuickDates
        Me.tsddbFilter.Image = My.Resources.Resources._2020_Filter
        Me.tsddbFilter.Name = "tsddbFilter"
        Me.tsddbFilter.Text = "Filter"
        Me.tsddbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbZoom.Image = My.Resources.Resources.Zoom_2018
        Me.tsbZoom.Name = "tsbZoom"
        Me.tsbZoom.Text = "Zoom"
        Me.tsbZoom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExportToExcel.Image = My.Resources.Resources.Excel_2018_new
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Text = "Excel"
        Me.tsbExportToExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExportToPng.Image = My.Resources.Resources.Export2018
        Me.tsbExportToPng.Name = "tsbExportToPng"
        Me.tsbExportToPng.Text = "Image"
        Me.tsbExportToPng.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.Image = My.Resources.Resources.Close_2022
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.Name = "tspIcon"
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Text = "MIS"
        '
        'pnlMisTitle: report heading and the period it is filtered by
        '
        Me.pnlMisTitle.BackColor = System.Drawing.Color.FromArgb(18, 18, 18)
        Me.pnlMisTitle.Controls.Add(Me.pbMIS)
        Me.pnlMisTitle.Controls.Add(Me.lblHeading)
        Me.pnlMisTitle.Controls.Add(Me.lblFilteredBy)
        Me.pnlMisTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMisTitle.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.pnlMisTitle.Name = "pnlMisTitle"
        Me.pnlMisTitle.Size = New System.Drawing.Size(1028, 55)
        Me.pbMIS.BackgroundImage = My.Resources.Resources.MIS_2020a
        Me.pbMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMIS.Location = New System.Drawing.Point(24, 11)
        Me.pbMIS.Name = "pbMIS"
        Me.pbMIS.Size = New System.Drawing.Size(30, 30)
        Me.lblHeading.AutoSize = True
        Me.lblHeading.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.lblHeading.Location = New System.Drawing.Point(72, 15)
        Me.lblHeading.Name = "lblHeading"
        Me.lblHeading.Text = "MIS"
        Me.lblFilteredBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilteredBy.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblFilteredBy.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblFilteredBy.Location = New System.Drawing.Point(465, 18)
        Me.lblFilteredBy.Name = "lblFilteredBy"
        Me.lblFilteredBy.Size = New System.Drawing.Size(550, 17)
        Me.lblFilteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tvMIS: the MIS list
        '
        Me.tvMIS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvMIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvMIS.Dock = System.Windows.Forms.DockStyle.Left
        Me.tvMIS.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvMIS.HideSelection = False
        Me.tvMIS.Name = "tvMIS"
        Me.tvMIS.Size = New System.Drawing.Size(237, 560)
        Me.tvMIS.TabIndex = 1
        Me.ttMIS.SetToolTip(Me.tvMIS, "Click on MIS Name to view it")
        '
        'Panel1: chart on the left, its table on the right, the line chart and the total below
        '
        Me.Panel1.Controls.Add(Me.ucMIS)
        Me.Panel1.Controls.Add(Me.grdMIS)
        Me.Panel1.Controls.Add(Me.pbLine)
        Me.Panel1.Controls.Add(Me.ucLine)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Controls.Add(Me.txtCount)
        Me.Panel1.Controls.Add(Me.btnZoom)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(791, 560)
        Me.ucMIS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucMIS.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucMIS.Location = New System.Drawing.Point(10, 10)
        Me.ucMIS.Name = "ucMIS"
        Me.ucMIS.Size = New System.Drawing.Size(430, 330)
        Me.grdMIS.AllowUserToAddRows = False
        Me.grdMIS.AllowUserToDeleteRows = False
        Me.grdMIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdMIS.BackgroundColor = System.Drawing.Color.White
        Me.grdMIS.Location = New System.Drawing.Point(450, 10)
        Me.grdMIS.Name = "grdMIS"
        Me.grdMIS.ReadOnly = True
        Me.grdMIS.RowHeadersVisible = False
        Me.grdMIS.Size = New System.Drawing.Size(330, 330)
        Me.grdMIS.TabIndex = 2
        Me.pbLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbLine.BackColor = System.Drawing.Color.Gainsboro
        Me.pbLine.Location = New System.Drawing.Point(10, 348)
        Me.pbLine.Name = "pbLine"
        Me.pbLine.Size = New System.Drawing.Size(770, 1)
        Me.ucLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucLine.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.LineChart
        Me.ucLine.Location = New System.Drawing.Point(10, 356)
        Me.ucLine.Name = "ucLine"
        Me.ucLine.Size = New System.Drawing.Size(770, 160)
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCount.AutoSize = True
        Me.lblCount.Location = New System.Drawing.Point(560, 529)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Text = "Total"
        Me.txtCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCount.Location = New System.Drawing.Point(610, 526)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.ReadOnly = True
        Me.txtCount.Size = New System.Drawing.Size(110, 21)
        Me.txtCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.btnZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnZoom.Location = New System.Drawing.Point(730, 524)
        Me.btnZoom.Name = "btnZoom"
        Me.btnZoom.Size = New System.Drawing.Size(50, 25)
        Me.btnZoom.Text = "Zoom"
        Me.ttMIS.SetToolTip(Me.btnZoom, "Zoom")
        Me.PictureBox1.Location = New System.Drawing.Point(10, 524)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(25, 25)
        Me.PictureBox1.Visible = False
        '
        'btnDates / btnShow: quick dates beside From and Go below the dates, in the custom filter
        'box, as frmReports places its Filter
        '
        Me.btnDates.Location = New System.Drawing.Point(225, 38)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(22, 22)
        Me.btnDates.Text = "Q"
        Me.btnShow.Location = New System.Drawing.Point(88, 104)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(131, 30)
        Me.btnShow.Text = "Go"
        '
        'uegbCustomSearch: the custom date filter box, shown on demand
        '
        Me.uegbCustomSearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbCustomSearch.ExpandedSize = New System.Drawing.Size(290, 180)
        Me.uegbCustomSearch.Location = New System.Drawing.Point(538, 12)
        Me.uegbCustomSearch.Name = "uegbCustomSearch"
        Me.uegbCustomSearch.Size = New System.Drawing.Size(290, 180)
        Me.uegbCustomSearch.Text = "Custom Date Filter"
        Me.uegbCustomSearch.Visible = False
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btncusClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(284, 151)
        Me.btncusClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btncusClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btncusClose.ForeColor = System.Drawing.Color.Firebrick
        Me.btncusClose.Location = New System.Drawing.Point(252, 0)
        Me.btncusClose.Name = "btncusClose"
        Me.btncusClose.Size = New System.Drawing.Size(35, 29)
        Me.btncusClose.Text = "r"
        Me.lblCustomTitle.AutoSize = True
        Me.lblCustomTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCustomTitle.Location = New System.Drawing.Point(30, 16)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(30, 43)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Text = "From"
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(88, 38)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(131, 23)
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(30, 74)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Text = "To"
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(88, 71)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(131, 23)
        '
        'uegbExport: hidden grid that the Excel export writes from
        '
        Me.uegbExport.Location = New System.Drawing.Point(0, 0)
        Me.uegbExport.Name = "uegbExport"
        Me.uegbExport.Size = New System.Drawing.Size(10, 10)
        Me.uegbExport.Visible = False
        '
        'cmsQuickDates (toolbar filter) and cmsQuickDateQ (btnDates)
        '
        Me.tsmiPrevious.Name = "tsmiPrevious"
        Me.tsmiPrevious.Text = "Previous"
        Me.tsmiPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreWeek, Me.tsmiPreMonth, Me.tsmiPreYear})
        Me.tsmiPreWeek.Name = "tsmiPreWeek"
        Me.tsmiPreWeek.Text = "Week"
        Me.tsmiPreMonth.Name = "tsmiPreMonth"
        Me.tsmiPreMonth.Text = "Month"
        Me.tsmiPreYear.Name = "tsmiPreYear"
        Me.tsmiPreYear.Text = "Year"
        Me.tsmiCurrent.Name = "tsmiCurrent"
        Me.tsmiCurrent.Text = "Current"
        Me.tsmiCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCurToday, Me.tsmiCurWeek, Me.tsmiCurMonth, Me.tsmiCurYear})
        Me.tsmiCurToday.Name = "tsmiCurToday"
        Me.tsmiCurToday.Text = "Today"
        Me.tsmiCurWeek.Name = "tsmiCurWeek"
        Me.tsmiCurWeek.Text = "Week"
        Me.tsmiCurMonth.Name = "tsmiCurMonth"
        Me.tsmiCurMonth.Text = "Month"
        Me.tsmiCurYear.Name = "tsmiCurYear"
        Me.tsmiCurYear.Text = "Year"
        Me.tsmiNext.Name = "tsmiNext"
        Me.tsmiNext.Text = "Next"
        Me.tsmiNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNextWeek, Me.tsmiNextMonth, Me.tsmiNextYear})
        Me.tsmiNextWeek.Name = "tsmiNextWeek"
        Me.tsmiNextWeek.Text = "Week"
        Me.tsmiNextMonth.Name = "tsmiNextMonth"
        Me.tsmiNextMonth.Text = "Month"
        Me.tsmiNextYear.Name = "tsmiNextYear"
        Me.tsmiNextYear.Text = "Year"
        Me.tsmiFinancialYear.Name = "tsmiFinancialYear"
        Me.tsmiFinancialYear.Text = "Financial Year"
        Me.tsmiFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFinanPrevious, Me.tsmiFinanCurrent, Me.tsmiFinanNext})
        Me.tsmiFinanPrevious.Name = "tsmiFinanPrevious"
        Me.tsmiFinanPrevious.Text = "Previous"
        Me.tsmiFinanCurrent.Name = "tsmiFinanCurrent"
        Me.tsmiFinanCurrent.Text = "Current"
        Me.tsmiFinanNext.Name = "tsmiFinanNext"
        Me.tsmiFinanNext.Text = "Next"
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.Text = "All"
        Me.tsmiAdvanceFilter.Name = "tsmiAdvanceFilter"
        Me.tsmiAdvanceFilter.Text = "Custom ..."
        Me.tsmiQPrevious.Name = "tsmiQPrevious"
        Me.tsmiQPrevious.Text = "Previous"
        Me.tsmiQPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPreviousWeek, Me.tsmiQPreviousMonth, Me.tsmiQPreviousYear})
        Me.tsmiQPreviousWeek.Name = "tsmiQPreviousWeek"
        Me.tsmiQPreviousWeek.Text = "Week"
        Me.tsmiQPreviousMonth.Name = "tsmiQPreviousMonth"
        Me.tsmiQPreviousMonth.Text = "Month"
        Me.tsmiQPreviousYear.Name = "tsmiQPreviousYear"
        Me.tsmiQPreviousYear.Text = "Year"
        Me.tsmiQCurrent.Name = "tsmiQCurrent"
        Me.tsmiQCurrent.Text = "Current"
        Me.tsmiQCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQCurrentToday, Me.tsmiQCurrentWeek, Me.tsmiQCurrentMonth, Me.tsmiQCurrentYear})
        Me.tsmiQCurrentToday.Name = "tsmiQCurrentToday"
        Me.tsmiQCurrentToday.Text = "Today"
        Me.tsmiQCurrentWeek.Name = "tsmiQCurrentWeek"
        Me.tsmiQCurrentWeek.Text = "Week"
        Me.tsmiQCurrentMonth.Name = "tsmiQCurrentMonth"
        Me.tsmiQCurrentMonth.Text = "Month"
        Me.tsmiQCurrentYear.Name = "tsmiQCurrentYear"
        Me.tsmiQCurrentYear.Text = "Year"
        Me.tsmiQNext.Name = "tsmiQNext"
        Me.tsmiQNext.Text = "Next"
        Me.tsmiQNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQNextWeek, Me.tsmiQNextMonth, Me.tsmiQNextYear})
        Me.tsmiQNextWeek.Name = "tsmiQNextWeek"
        Me.tsmiQNextWeek.Text = "Week"
        Me.tsmiQNextMonth.Name = "tsmiQNextMonth"
        Me.tsmiQNextMonth.Text = "Month"
        Me.tsmiQNextYear.Name = "tsmiQNextYear"
        Me.tsmiQNextYear.Text = "Year"
        Me.tsmiQFinancialYear.Name = "tsmiQFinancialYear"
        Me.tsmiQFinancialYear.Text = "Financial Year"
        Me.tsmiQFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQFinancialYearPrevious, Me.tsmiQFinancialYearCurrent, Me.tsmiQFinancialYearNext})
        Me.tsmiQFinancialYearPrevious.Name = "tsmiQFinancialYearPrevious"
        Me.tsmiQFinancialYearPrevious.Text = "Previous"
        Me.tsmiQFinancialYearCurrent.Name = "tsmiQFinancialYearCurrent"
        Me.tsmiQFinancialYearCurrent.Text = "Current"
        Me.tsmiQFinancialYearNext.Name = "tsmiQFinancialYearNext"
        Me.tsmiQFinancialYearNext.Text = "Next"
        Me.tsmiQAll.Name = "tsmiQAll"
        Me.tsmiQAll.Text = "All"
        Me.cmsQuickDates.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrevious, Me.tsmiCurrent, Me.tsmiNext, Me.tsmiFinancialYear, Me.tsmiAll, Me.tsmiAdvanceFilter})
        Me.cmsQuickDates.Name = "cmsQuickDates"
        Me.cmsQuickDateQ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPrevious, Me.tsmiQCurrent, Me.tsmiQNext, Me.tsmiQFinancialYear, Me.tsmiQAll})
        Me.cmsQuickDateQ.Name = "cmsQuickDateQ"
        '
        'frmMyMIS
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 667)
        Me.Controls.Add(Me.uegbCustomSearch)
        Me.Controls.Add(Me.uegbExport)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tvMIS)
        Me.Controls.Add(Me.pnlMisTitle)
        Me.Controls.Add(Me.tsMIS)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.KeyPreview = True
        Me.Name = "frmMyMIS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "MIS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsMIS.ResumeLayout(False)
        Me.tsMIS.PerformLayout()
        Me.pnlMisTitle.ResumeLayout(False)
        Me.pnlMisTitle.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.uegbCustomSearch.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tsMIS As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tvMIS As System.Windows.Forms.TreeView
    Private WithEvents ucMIS As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grdMIS As System.Windows.Forms.DataGridView
    Friend WithEvents cmsQuickDates As System.Windows.Forms.ContextMenuStrip
    Private WithEvents ucLine As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents txtCount As System.Windows.Forms.TextBox
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents ttMIS As System.Windows.Forms.ToolTip
    Friend WithEvents btnZoom As System.Windows.Forms.Button
    Friend WithEvents tsbExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents uegbExport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ExcelExportReports As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents tsmiPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsddbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsbZoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents pbLine As System.Windows.Forms.PictureBox
    Friend WithEvents lblHeading As System.Windows.Forms.Label
    Friend WithEvents uegbCustomSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btncusClose As System.Windows.Forms.Button
    Friend WithEvents lblCustomTitle As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnDates As System.Windows.Forms.Button
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents tspIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsmiAdvanceFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFilteredBy As System.Windows.Forms.Label
    Friend WithEvents tsbExportToPng As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfd_MIS As System.Windows.Forms.SaveFileDialog
    Friend WithEvents pnlMisTitle As System.Windows.Forms.Panel
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
End Class
