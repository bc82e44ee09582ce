<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthlyReport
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
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridBand5 As Infragistics.Win.UltraWinGrid.UltraGridBand = New Infragistics.Win.UltraWinGrid.UltraGridBand("", -1)
        Dim UltraGridColumn181 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Month", 0)
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraGridColumn182 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("New Lead", 1, Nothing, 0, Infragistics.Win.UltraWinGrid.SortIndicator.Descending, False)
        Dim UltraGridColumn183 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("New Count", 2)
        Dim UltraGridColumn184 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("New Amount", 3)
        Dim UltraGridColumn185 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Won", 4)
        Dim UltraGridColumn186 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Won Count", 5)
        Dim UltraGridColumn187 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Won Amount", 6)
        Dim UltraGridColumn188 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lost", 7)
        Dim UltraGridColumn189 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lost Count", 8)
        Dim UltraGridColumn190 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Lost Amount", 9)
        Dim UltraGridColumn191 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cancelled", 10)
        Dim UltraGridColumn192 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cancelled Count", 11)
        Dim UltraGridColumn193 As Infragistics.Win.UltraWinGrid.UltraGridColumn = New Infragistics.Win.UltraWinGrid.UltraGridColumn("Cancelled Amount", 12)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.tsMonthlyReport = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsddbFilter = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmsMonthlyReport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFinancialYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFinanPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFinanCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFinanNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbExportToExcel = New System.Windows.Forms.ToolStripButton()
        Me.tspIcon = New System.Windows.Forms.ToolStripLabel()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdMonthlyReport = New System.Windows.Forms.DataGridView()
        Me.dtpFromMonth = New System.Windows.Forms.DateTimePicker()
        Me.lblFromMonth = New System.Windows.Forms.Label()
        Me.lblToMonth = New System.Windows.Forms.Label()
        Me.dtpToMonth = New System.Windows.Forms.DateTimePicker()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.ugeeMonthlyReport = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.ugMonthlyReport = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.btnDates = New System.Windows.Forms.Button()
        Me.ttMonthlyReport = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboTeam = New System.Windows.Forms.ComboBox()
        Me.lblTeam = New System.Windows.Forms.Label()
        Me.lblMonthlyRptGridLabel = New System.Windows.Forms.Label()
        Me.chkEnableGrandSummary = New System.Windows.Forms.CheckBox()
        Me.tsMonthlyReport.SuspendLayout()
        Me.cmsMonthlyReport.SuspendLayout()
        CType(Me.grdMonthlyReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugMonthlyReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsMonthlyReport
        '
        Me.tsMonthlyReport.BackColor = System.Drawing.Color.White
        Me.tsMonthlyReport.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMonthlyReport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMonthlyReport.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsMonthlyReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsddbFilter, Me.tsbExportToExcel, Me.tspIcon, Me.tsptitle})
        Me.tsMonthlyReport.Location = New System.Drawing.Point(0, 0)
        Me.tsMonthlyReport.Name = "tsMonthlyReport"
        Me.tsMonthlyReport.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsMonthlyReport.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMonthlyReport.Size = New System.Drawing.Size(1022, 54)
        Me.tsMonthlyReport.TabIndex = 17
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 42)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'tsddbFilter
        '
        Me.tsddbFilter.DropDown = Me.cmsMonthlyReport
        Me.tsddbFilter.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsddbFilter.Image = My.Resources.Resources.Calendar_2018
        Me.tsddbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsddbFilter.Name = "tsddbFilter"
        Me.tsddbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsddbFilter.ShowDropDownArrow = False
        Me.tsddbFilter.Size = New System.Drawing.Size(91, 42)
        Me.tsddbFilter.Text = "Date Filter"
        Me.tsddbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsddbFilter.ToolTipText = "Date Filter (Ctrl D)"
        '
        'cmsMonthlyReport
        '
        Me.cmsMonthlyReport.BackColor = System.Drawing.Color.White
        Me.cmsMonthlyReport.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsMonthlyReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrevious, Me.tsmiCurrent, Me.tsmiNext, Me.tsmiFinancialYear, Me.tsmiAll})
        Me.cmsMonthlyReport.Name = "cmsMonthlyReport"
        Me.cmsMonthlyReport.OwnerItem = Me.tsddbFilter
        Me.cmsMonthlyReport.ShowImageMargin = False
        Me.cmsMonthlyReport.Size = New System.Drawing.Size(143, 114)
        '
        'tsmiPrevious
        '
        Me.tsmiPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreWeek, Me.tsmiPreMonth, Me.tsmiPreYear})
        Me.tsmiPrevious.Name = "tsmiPrevious"
        Me.tsmiPrevious.Size = New System.Drawing.Size(142, 22)
        Me.tsmiPrevious.Text = "Previous"
        '
        'tsmiPreWeek
        '
        Me.tsmiPreWeek.Name = "tsmiPreWeek"
        Me.tsmiPreWeek.Size = New System.Drawing.Size(117, 22)
        Me.tsmiPreWeek.Text = "Week"
        '
        'tsmiPreMonth
        '
        Me.tsmiPreMonth.Name = "tsmiPreMonth"
        Me.tsmiPreMonth.Size = New System.Drawing.Size(117, 22)
        Me.tsmiPreMonth.Text = "Month"
        '
        'tsmiPreYear
        '
        Me.tsmiPreYear.Name = "tsmiPreYear"
        Me.tsmiPreYear.Size = New System.Drawing.Size(117, 22)
        Me.tsmiPreYear.Text = "Year"
        '
        'tsmiCurrent
        '
        Me.tsmiCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCurToday, Me.tsmiCurWeek, Me.tsmiCurMonth, Me.tsmiCurYear})
        Me.tsmiCurrent.Name = "tsmiCurrent"
        Me.tsmiCurrent.Size = New System.Drawing.Size(142, 22)
        Me.tsmiCurrent.Text = "Current"
        '
        'tsmiCurToday
        '
        Me.tsmiCurToday.Name = "tsmiCurToday"
        Me.tsmiCurToday.Size = New System.Drawing.Size(117, 22)
        Me.tsmiCurToday.Text = "Today"
        '
        'tsmiCurWeek
        '
        Me.tsmiCurWeek.Name = "tsmiCurWeek"
        Me.tsmiCurWeek.Size = New System.Drawing.Size(117, 22)
        Me.tsmiCurWeek.Text = "Week"
        '
        'tsmiCurMonth
        '
        Me.tsmiCurMonth.Name = "tsmiCurMonth"
        Me.tsmiCurMonth.Size = New System.Drawing.Size(117, 22)
        Me.tsmiCurMonth.Text = "Month"
        '
        'tsmiCurYear
        '
        Me.tsmiCurYear.Name = "tsmiCurYear"
        Me.tsmiCurYear.Size = New System.Drawing.Size(117, 22)
        Me.tsmiCurYear.Text = "Year"
        '
        'tsmiNext
        '
        Me.tsmiNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNextWeek, Me.tsmiNextMonth, Me.tsmiNextYear})
        Me.tsmiNext.Name = "tsmiNext"
        Me.tsmiNext.Size = New System.Drawing.Size(142, 22)
        Me.tsmiNext.Text = "Next"
        '
        'tsmiNextWeek
        '
        Me.tsmiNextWeek.Name = "tsmiNextWeek"
        Me.tsmiNextWeek.Size = New System.Drawing.Size(117, 22)
        Me.tsmiNextWeek.Text = "Week"
        '
        'tsmiNextMonth
        '
        Me.tsmiNextMonth.Name = "tsmiNextMonth"
        Me.tsmiNextMonth.Size = New System.Drawing.Size(117, 22)
        Me.tsmiNextMonth.Text = "Month"
        '
        'tsmiNextYear
        '
        Me.tsmiNextYear.Name = "tsmiNextYear"
        Me.tsmiNextYear.Size = New System.Drawing.Size(117, 22)
        Me.tsmiNextYear.Text = "Year"
        '
        'tsmiFinancialYear
        '
        Me.tsmiFinancialYear.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFinanPrevious, Me.tsmiFinanCurrent, Me.tsmiFinanNext})
        Me.tsmiFinancialYear.Name = "tsmiFinancialYear"
        Me.tsmiFinancialYear.Size = New System.Drawing.Size(142, 22)
        Me.tsmiFinancialYear.Text = "Financial Year"
        '
        'tsmiFinanPrevious
        '
        Me.tsmiFinanPrevious.Name = "tsmiFinanPrevious"
        Me.tsmiFinanPrevious.Size = New System.Drawing.Size(131, 22)
        Me.tsmiFinanPrevious.Text = "Previous"
        '
        'tsmiFinanCurrent
        '
        Me.tsmiFinanCurrent.Name = "tsmiFinanCurrent"
        Me.tsmiFinanCurrent.Size = New System.Drawing.Size(131, 22)
        Me.tsmiFinanCurrent.Text = "Current"
        '
        'tsmiFinanNext
        '
        Me.tsmiFinanNext.Name = "tsmiFinanNext"
        Me.tsmiFinanNext.Size = New System.Drawing.Size(131, 22)
        Me.tsmiFinanNext.Text = "Next"
        '
        'tsmiAll
        '
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.Size = New System.Drawing.Size(142, 22)
        Me.tsmiAll.Text = "All"
        '
        'tsbExportToExcel
        '
        Me.tsbExportToExcel.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsbExportToExcel.Image = My.Resources.Resources.Excel_2018_new
        Me.tsbExportToExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToExcel.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbExportToExcel.Name = "tsbExportToExcel"
        Me.tsbExportToExcel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbExportToExcel.Size = New System.Drawing.Size(118, 44)
        Me.tsbExportToExcel.Text = "Export To Excel"
        Me.tsbExportToExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExportToExcel.ToolTipText = "Export To Excel (Ctrl E)"
        '
        'tspIcon
        '
        Me.tspIcon.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tspIcon.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tspIcon.Image = My.Resources.Resources.OrgMenu2018a
        Me.tspIcon.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tspIcon.Name = "tspIcon"
        Me.tspIcon.Size = New System.Drawing.Size(22, 42)
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(5, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(118, 42)
        Me.tsptitle.Text = "Monthly Report"
        '
        'grdMonthlyReport
        '
        Me.grdMonthlyReport.AllowUserToAddRows = False
        Me.grdMonthlyReport.AllowUserToDeleteRows = False
        Me.grdMonthlyReport.AllowUserToOrderColumns = True
        Me.grdMonthlyReport.AllowUserToResizeRows = False
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.Color.Black
        Me.grdMonthlyReport.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle37
        Me.grdMonthlyReport.BackgroundColor = System.Drawing.Color.White
        Me.grdMonthlyReport.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdMonthlyReport.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdMonthlyReport.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.grdMonthlyReport.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdMonthlyReport.EnableHeadersVisualStyles = False
        Me.grdMonthlyReport.GridColor = System.Drawing.Color.Gray
        Me.grdMonthlyReport.Location = New System.Drawing.Point(740, 70)
        Me.grdMonthlyReport.MultiSelect = False
        Me.grdMonthlyReport.Name = "grdMonthlyReport"
        Me.grdMonthlyReport.ReadOnly = True
        Me.grdMonthlyReport.RowHeadersVisible = False
        DataGridViewCellStyle39.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle39.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle39.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer), CType(CType(233, Byte), Integer))
        DataGridViewCellStyle39.SelectionForeColor = System.Drawing.Color.Black
        Me.grdMonthlyReport.RowsDefaultCellStyle = DataGridViewCellStyle39
        Me.grdMonthlyReport.RowTemplate.Height = 18
        Me.grdMonthlyReport.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdMonthlyReport.Size = New System.Drawing.Size(130, 51)
        Me.grdMonthlyReport.TabIndex = 29
        Me.grdMonthlyReport.Visible = False
        '
        'dtpFromMonth
        '
        Me.dtpFromMonth.CustomFormat = "MMM - yyyy"
        Me.dtpFromMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromMonth.Location = New System.Drawing.Point(109, 70)
        Me.dtpFromMonth.Name = "dtpFromMonth"
        Me.dtpFromMonth.Size = New System.Drawing.Size(130, 23)
        Me.dtpFromMonth.TabIndex = 1
        '
        'lblFromMonth
        '
        Me.lblFromMonth.AutoSize = True
        Me.lblFromMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromMonth.Location = New System.Drawing.Point(23, 74)
        Me.lblFromMonth.Name = "lblFromMonth"
        Me.lblFromMonth.Size = New System.Drawing.Size(86, 16)
        Me.lblFromMonth.TabIndex = 32
        Me.lblFromMonth.Text = "From Month"
        '
        'lblToMonth
        '
        Me.lblToMonth.AutoSize = True
        Me.lblToMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToMonth.Location = New System.Drawing.Point(245, 74)
        Me.lblToMonth.Name = "lblToMonth"
        Me.lblToMonth.Size = New System.Drawing.Size(24, 16)
        Me.lblToMonth.TabIndex = 33
        Me.lblToMonth.Text = "To"
        '
        'dtpToMonth
        '
        Me.dtpToMonth.CustomFormat = "MMM - yyyy"
        Me.dtpToMonth.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToMonth.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToMonth.Location = New System.Drawing.Point(272, 70)
        Me.dtpToMonth.Name = "dtpToMonth"
        Me.dtpToMonth.Size = New System.Drawing.Size(130, 23)
        Me.dtpToMonth.TabIndex = 2
        '
        'btnShow
        '
        Me.btnShow.AutoSize = True
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(409, 69)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(102, 26)
        Me.btnShow.TabIndex = 4
        Me.btnShow.Text = "Show Report"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'ugMonthlyReport
        '
        Me.ugMonthlyReport.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.ugMonthlyReport.DisplayLayout.Appearance = Appearance16
        UltraGridColumn181.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        Appearance13.TextHAlignAsString = "Left"
        UltraGridColumn181.CellAppearance = Appearance13
        UltraGridColumn181.Header.VisiblePosition = 0
        UltraGridColumn181.RowLayoutColumnInfo.OriginX = 0
        UltraGridColumn181.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn181.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(127, 0)
        UltraGridColumn181.RowLayoutColumnInfo.PreferredLabelSize = New System.Drawing.Size(0, 52)
        UltraGridColumn181.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn181.RowLayoutColumnInfo.SpanY = 4
        UltraGridColumn182.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn182.Header.VisiblePosition = 1
        UltraGridColumn182.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn182.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn182.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn182.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(250, 0)
        UltraGridColumn182.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn182.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn183.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn183.Header.Caption = "Count"
        UltraGridColumn183.Header.VisiblePosition = 2
        UltraGridColumn183.RowLayoutColumnInfo.OriginX = 2
        UltraGridColumn183.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn183.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(139, 0)
        UltraGridColumn183.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn183.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn184.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn184.Header.Caption = "Value"
        UltraGridColumn184.Header.VisiblePosition = 3
        UltraGridColumn184.RowLayoutColumnInfo.OriginX = 4
        UltraGridColumn184.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn184.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(142, 0)
        UltraGridColumn184.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn184.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn185.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn185.Header.VisiblePosition = 4
        UltraGridColumn185.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn185.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn185.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn185.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn185.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn186.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn186.Header.Caption = "Count"
        UltraGridColumn186.Header.VisiblePosition = 5
        UltraGridColumn186.RowLayoutColumnInfo.OriginX = 6
        UltraGridColumn186.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn186.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(148, 0)
        UltraGridColumn186.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn186.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn187.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn187.Header.Caption = "Value"
        UltraGridColumn187.Header.VisiblePosition = 6
        UltraGridColumn187.RowLayoutColumnInfo.OriginX = 8
        UltraGridColumn187.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn187.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(149, 0)
        UltraGridColumn187.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn187.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn188.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn188.Header.VisiblePosition = 7
        UltraGridColumn188.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn188.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn188.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn188.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn188.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn189.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn189.Header.Caption = "Count"
        UltraGridColumn189.Header.VisiblePosition = 8
        UltraGridColumn189.RowLayoutColumnInfo.OriginX = 10
        UltraGridColumn189.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn189.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(146, 0)
        UltraGridColumn189.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn189.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn190.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn190.Header.Caption = "Value"
        UltraGridColumn190.Header.VisiblePosition = 9
        UltraGridColumn190.RowLayoutColumnInfo.OriginX = 12
        UltraGridColumn190.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn190.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(143, 0)
        UltraGridColumn190.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn190.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn191.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn191.Header.VisiblePosition = 10
        UltraGridColumn191.RowLayoutColumnInfo.LabelPosition = Infragistics.Win.UltraWinGrid.LabelPosition.LabelOnly
        UltraGridColumn191.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn191.RowLayoutColumnInfo.OriginY = 0
        UltraGridColumn191.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(275, 0)
        UltraGridColumn191.RowLayoutColumnInfo.SpanX = 4
        UltraGridColumn191.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn192.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn192.Header.Caption = "Count"
        UltraGridColumn192.Header.VisiblePosition = 11
        UltraGridColumn192.RowLayoutColumnInfo.OriginX = 14
        UltraGridColumn192.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn192.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(136, 0)
        UltraGridColumn192.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn192.RowLayoutColumnInfo.SpanY = 2
        UltraGridColumn193.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.Append
        UltraGridColumn193.Header.Caption = "Value"
        UltraGridColumn193.Header.VisiblePosition = 12
        UltraGridColumn193.RowLayoutColumnInfo.OriginX = 16
        UltraGridColumn193.RowLayoutColumnInfo.OriginY = 2
        UltraGridColumn193.RowLayoutColumnInfo.PreferredCellSize = New System.Drawing.Size(139, 0)
        UltraGridColumn193.RowLayoutColumnInfo.SpanX = 2
        UltraGridColumn193.RowLayoutColumnInfo.SpanY = 2
        UltraGridBand5.Columns.AddRange(New Object() {UltraGridColumn181, UltraGridColumn182, UltraGridColumn183, UltraGridColumn184, UltraGridColumn185, UltraGridColumn186, UltraGridColumn187, UltraGridColumn188, UltraGridColumn189, UltraGridColumn190, UltraGridColumn191, UltraGridColumn192, UltraGridColumn193})
        UltraGridBand5.Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
        UltraGridBand5.SummaryFooterCaption = "Total"
        UltraGridBand5.UseRowLayout = True
        Me.ugMonthlyReport.DisplayLayout.BandsSerializer.Add(UltraGridBand5)
        Me.ugMonthlyReport.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugMonthlyReport.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance18.BorderColor = System.Drawing.SystemColors.Window
        Me.ugMonthlyReport.DisplayLayout.GroupByBox.Appearance = Appearance18
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.ugMonthlyReport.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.ugMonthlyReport.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.Gray
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance26.ForeColor = System.Drawing.Color.DimGray
        Me.ugMonthlyReport.DisplayLayout.GroupByBox.PromptAppearance = Appearance26
        Me.ugMonthlyReport.DisplayLayout.MaxColScrollRegions = 1
        Me.ugMonthlyReport.DisplayLayout.MaxRowScrollRegions = 1
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Appearance20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ugMonthlyReport.DisplayLayout.Override.ActiveCellAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.LightGray
        Appearance21.ForeColor = System.Drawing.Color.Black
        Me.ugMonthlyReport.DisplayLayout.Override.ActiveRowAppearance = Appearance21
        Me.ugMonthlyReport.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.ugMonthlyReport.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugMonthlyReport.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.BasedOnDataType
        Me.ugMonthlyReport.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.ugMonthlyReport.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugMonthlyReport.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance23.BackColor = System.Drawing.SystemColors.Window
        Me.ugMonthlyReport.DisplayLayout.Override.CardAreaAppearance = Appearance23
        Appearance22.BorderColor = System.Drawing.Color.Silver
        Appearance22.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.ugMonthlyReport.DisplayLayout.Override.CellAppearance = Appearance22
        Me.ugMonthlyReport.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.ugMonthlyReport.DisplayLayout.Override.CellPadding = 0
        Me.ugMonthlyReport.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance14.BackColor = System.Drawing.Color.White
        Appearance14.BackColor2 = System.Drawing.Color.Gray
        Appearance14.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance14.BorderColor = System.Drawing.SystemColors.Window
        Me.ugMonthlyReport.DisplayLayout.Override.GroupByRowAppearance = Appearance14
        Appearance24.BackColor = System.Drawing.Color.Red
        Me.ugMonthlyReport.DisplayLayout.Override.GroupBySummaryValueAppearance = Appearance24
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance15.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance15.FontData.SizeInPoints = 9.0!
        Appearance15.ForeColor = System.Drawing.Color.White
        Appearance15.TextHAlignAsString = "Center"
        Me.ugMonthlyReport.DisplayLayout.Override.HeaderAppearance = Appearance15
        Me.ugMonthlyReport.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.ugMonthlyReport.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BorderColor = System.Drawing.Color.Silver
        Appearance27.TextHAlignAsString = "Right"
        Me.ugMonthlyReport.DisplayLayout.Override.RowAppearance = Appearance27
        Appearance17.BackColor = System.Drawing.Color.Silver
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.ugMonthlyReport.DisplayLayout.Override.RowSelectorAppearance = Appearance17
        Me.ugMonthlyReport.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance25.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ugMonthlyReport.DisplayLayout.Override.TemplateAddRowAppearance = Appearance25
        Me.ugMonthlyReport.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.ugMonthlyReport.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.ugMonthlyReport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ugMonthlyReport.Location = New System.Drawing.Point(23, 169)
        Me.ugMonthlyReport.Name = "ugMonthlyReport"
        Me.ugMonthlyReport.Size = New System.Drawing.Size(958, 476)
        Me.ugMonthlyReport.TabIndex = 7
        '
        'btnDates
        '
        Me.btnDates.AutoSize = True
        Me.btnDates.ContextMenuStrip = Me.cmsMonthlyReport
        Me.btnDates.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnDates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDates.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDates.ForeColor = System.Drawing.Color.Black
        Me.btnDates.Location = New System.Drawing.Point(517, 68)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(41, 28)
        Me.btnDates.TabIndex = 5
        Me.btnDates.Text = "Q"
        Me.ttMonthlyReport.SetToolTip(Me.btnDates, "Quick Link")
        Me.btnDates.UseVisualStyleBackColor = True
        Me.btnDates.Visible = False
        '
        'cboTeam
        '
        Me.cboTeam.BackColor = System.Drawing.Color.White
        Me.cboTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTeam.FormattingEnabled = True
        Me.cboTeam.Location = New System.Drawing.Point(109, 100)
        Me.cboTeam.Name = "cboTeam"
        Me.cboTeam.Size = New System.Drawing.Size(293, 24)
        Me.cboTeam.TabIndex = 3
        Me.cboTeam.Visible = False
        '
        'lblTeam
        '
        Me.lblTeam.AutoSize = True
        Me.lblTeam.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTeam.Location = New System.Drawing.Point(23, 103)
        Me.lblTeam.Name = "lblTeam"
        Me.lblTeam.Size = New System.Drawing.Size(43, 16)
        Me.lblTeam.TabIndex = 679
        Me.lblTeam.Text = "Team"
        Me.lblTeam.Visible = False
        '
        'lblMonthlyRptGridLabel
        '
        Me.lblMonthlyRptGridLabel.AutoSize = True
        Me.lblMonthlyRptGridLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblMonthlyRptGridLabel.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonthlyRptGridLabel.ForeColor = System.Drawing.Color.Black
        Me.lblMonthlyRptGridLabel.Location = New System.Drawing.Point(25, 146)
        Me.lblMonthlyRptGridLabel.Name = "lblMonthlyRptGridLabel"
        Me.lblMonthlyRptGridLabel.Size = New System.Drawing.Size(123, 18)
        Me.lblMonthlyRptGridLabel.TabIndex = 680
        Me.lblMonthlyRptGridLabel.Text = "Monthly Report"
        Me.lblMonthlyRptGridLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkEnableGrandSummary
        '
        Me.chkEnableGrandSummary.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkEnableGrandSummary.AutoSize = True
        Me.chkEnableGrandSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEnableGrandSummary.Location = New System.Drawing.Point(867, 146)
        Me.chkEnableGrandSummary.Name = "chkEnableGrandSummary"
        Me.chkEnableGrandSummary.Size = New System.Drawing.Size(118, 20)
        Me.chkEnableGrandSummary.TabIndex = 6
        Me.chkEnableGrandSummary.Text = "Show Summary"
        Me.chkEnableGrandSummary.UseVisualStyleBackColor = True
        '
        'frmMonthlyReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1022, 666)
        Me.Controls.Add(Me.chkEnableGrandSummary)
        Me.Controls.Add(Me.lblTeam)
        Me.Controls.Add(Me.grdMonthlyReport)
        Me.Controls.Add(Me.cboTeam)
        Me.Controls.Add(Me.ugMonthlyReport)
        Me.Controls.Add(Me.lblFromMonth)
        Me.Controls.Add(Me.dtpToMonth)
        Me.Controls.Add(Me.lblToMonth)
        Me.Controls.Add(Me.btnShow)
        Me.Controls.Add(Me.btnDates)
        Me.Controls.Add(Me.tsMonthlyReport)
        Me.Controls.Add(Me.dtpFromMonth)
        Me.Controls.Add(Me.lblMonthlyRptGridLabel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.KeyPreview = True
        Me.Name = "frmMonthlyReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Monthly Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsMonthlyReport.ResumeLayout(False)
        Me.tsMonthlyReport.PerformLayout()
        Me.cmsMonthlyReport.ResumeLayout(False)
        CType(Me.grdMonthlyReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugMonthlyReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMonthlyReport As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdMonthlyReport As System.Windows.Forms.DataGridView
    Friend WithEvents dtpFromMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblFromMonth As System.Windows.Forms.Label
    Friend WithEvents lblToMonth As System.Windows.Forms.Label
    Friend WithEvents dtpToMonth As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents ugeeMonthlyReport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents tsbExportToExcel As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugMonthlyReport As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents btnDates As System.Windows.Forms.Button
    Friend WithEvents ttMonthlyReport As System.Windows.Forms.ToolTip
    Friend WithEvents cmsMonthlyReport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    Friend WithEvents tsddbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiPreWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tspIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblMonthlyRptGridLabel As System.Windows.Forms.Label
    Friend WithEvents chkEnableGrandSummary As System.Windows.Forms.CheckBox
End Class
