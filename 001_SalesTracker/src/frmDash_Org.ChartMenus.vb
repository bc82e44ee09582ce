' Builds the dashboard's chart, grid and label behaviour. Clicking a caption label opens a context
' menu, and each menu item calls a fill routine for the pie or revenue charts under a wait cursor.
' Several routines build SQL the same way: set a base query on ClsConditionBuilder, add one
' Between condition on a date column using the range clsApp.DatePeriod.Current.Month writes into
' two locals, then read GetQuery. The results go into a maximized MDI child grid form, a chart's
' DataSource, a modal zoom form or summary labels. Form fields such as ws_PieChartTitle_Lead,
' wb_CanExportToExcel and lg_Edition carry state between these handlers.
Imports Ixdetra.Business.SalesTracker
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

#Region "Subs & Functions "

    ''' <summary>
    ''' Opens a maximized grid window listing the current month's quotations by qhdate, with team
    ''' and creator names.
    ''' </summary>
    Private Sub wp_Dash_Quotation()
        Try
            Dim ws_Sql As String
            Dim wd_DtStart As Date
            Dim wd_Dtend As Date
            Dim wobjClsFR As New ClsConditionBuilder
            ' CDbl throws if the label text isn't numeric. The Catch below then reports it, so no
            ' window opens in either case.
            If CDbl(lblQuotLeads.Text) = 0 Then
                MsgBox("No Quotations.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' The two dates passed here are the bounds used by the Between condition added below.
            clsApp.DatePeriod.Current.Month(wd_DtStart, wd_Dtend)
            ' The base query has no WHERE clause, so the builder can append the date condition.
            ' LEFT JOINs keep quotations that have no matching employee or team, with those
            ' columns left null.
            ws_Sql = "SELECT qh.qhno AS [Quotation No],qh.enqid AS [Lead No],qh.qhdate AS [Quotation Date], " & _
                     "qh.qhName AS [Name],qh.qhgrossamount AS [Gross Amount],qh.qhtaxamount AS [Tax Amount], qh.qhnetamount AS [Net Amount], " & _
                     "T1.tName AS [Team], Employee.empName AS [Created By] " & _
                     " FROM ((QuotationHeader AS qh LEFT JOIN Enquiry ON qh.enqID = Enquiry.enqID) LEFT JOIN Employee ON qh.empID = Employee.empID) LEFT JOIN Team AS T1 ON qh.tID = T1.tID "
            ' BaseQuery must be set before Add and GetQuery. GetQuery returns the base text
            ' combined with the conditions added so far.
            wobjClsFR.BaseQuery = ws_Sql
            wobjClsFR.Add("qhdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wd_DtStart, wd_Dtend, True)
            ws_Sql = wobjClsFR.GetQuery
            '...................call Zoomdetails form...........
            ObjectForm.go_frmZoomDetails = New frmZoomDetails
            ' Each call replaces the form held in ObjectForm.go_frmZoomDetails. Title, query and
            ' export flag are set before Show, so the form has them when it loads.
            With ObjectForm.go_frmZoomDetails
                .pTitle = "Quotation"
                .pQuery = ws_Sql
                .pCanExportToExcel = wb_CanExportToExcel
                .Focus()
                ' Setting MdiParent makes the grid a child window of ow_Main, not a separate
                ' top-level form.
                .MdiParent = ow_Main
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Assigns ClsToolbarRenderer instances to the four context menus. This must come after
    ''' InitializeComponent, which creates cmsEnquiry, cmsFollowUp, cmsRevenue and cmsClosure;
    ''' before that call those fields are Nothing.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        cmsEnquiry.Renderer = New ClsToolbarRenderer
        Me.cmsFollowUp.Renderer = New ClsToolbarRenderer
        Me.cmsRevenue.Renderer = New ClsToolbarRenderer
        Me.cmsClosure.Renderer = New ClsToolbarRenderer
    End Sub
#End Region

#Region "PieChart"
    ''' <summary>
    ''' The chart raises this event when its data can't be plotted. The default message is replaced
    ''' with a centered, dark grey, bold 12-point "No Data.".
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning best-fit off keeps the 12-point size set above, rather than letting the
            ' chart rescale the text to its area.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same "No Data." styling as the lead pie chart, applied to the follow-up pie chart.
    ''' </summary>
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the lead menu with its top-left 10 pixels right of and 15 pixels below the label's
    ''' top-left corner, in the label's own coordinates.
    ''' </summary>
    Private Sub lblPchartLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartLead.Click
        Try
            cmsEnquiry.Show(lblPchartLead, 10, 15) 'Leadtype,region
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same 10, 15 offset as the lead menu, so both menus open at the same spot relative to their
    ''' labels.
    ''' </summary>
    Private Sub lblPchartFupType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartFupType.Click
        Try
            cmsFollowUp.Show(lblPchartFupType, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Each menu handler below follows the same pattern. The cursor is restored after the Try
    ''' block, so it returns to Arrow whether the fill succeeds or throws into the Catch.
    ''' </summary>
    Private Sub tsmiLeadType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_LeadType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiRegion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiRegion.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Region()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiSource_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSource.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Soruce()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiPriority_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPriority.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Priority()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiStage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Stage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opens a modal zoom of whatever table the lead pie chart currently shows, titled with the
    ''' last title a fill routine stored in ws_PieChartTitle_Lead.
    ''' </summary>
    Private Sub tsmiLeadZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLeadZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wobjdt As New DataTable
            Dim wobjfrm As New frmMISZoom
            wobjfrm.pTitle = ws_PieChartTitle_Lead
            wobjfrm.pCanExportToPng() = wb_CanExportToExcel
            ' CType throws InvalidCastException if the chart's DataSource is not a DataTable. If
            ' nothing has been bound, Nothing is passed to the zoom form.
            wobjDt = CType(ucPieChartLead.DataSource, DataTable)
            wobjfrm.pDataTable = wobjdt
            ' ShowDialog blocks until the zoom form closes. Forms shown modally are not disposed
            ' on close, hence the explicit Dispose.
            wobjfrm.ShowDialog()
            wobjfrm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same as the lead zoom, but reads the follow-up chart's data and ws_PieChartTitle_FollowUp.
    ''' </summary>
    Private Sub tsmiFupZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFupZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wobjdt As New DataTable
            Dim wobjfrm As New frmMISZoom
            wobjfrm.pTitle = ws_PieChartTitle_FollowUp
            wobjfrm.pCanExportToPng() = wb_CanExportToExcel
            wobjDt = CType(ucPieChartFollowUp.DataSource, DataTable)
            wobjfrm.pDataTable = wobjdt
            wobjfrm.ShowDialog()
            wobjfrm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The follow-up type menu item refills the follow-up pie chart.
    ''' </summary>
    Private Sub tsmiFollowUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFollowUp.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_FUPType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The closure, won, lost and cancel items below each call their own pie fill routine with the
    ''' same cursor and error handling.
    ''' </summary>
    Private Sub tsmiClosure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiClosure.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Closure()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiWon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiWon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Won()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiLost_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLost.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Lost()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCancel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Cancel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " WinGrid "

    ''' <summary>
    ''' Styles the top performer grid as a flat, non-selectable list. Rows, active rows and cells,
    ''' hot-tracked cells and borders all use WhiteSmoke, so clicking or hovering produces no
    ''' visible change.
    ''' </summary>
    Private Sub wp_FormatGrid_TopPerformer_Team()
        Try
            Me.grdTopPerformerTeam.DisplayLayout.Override.DefaultRowHeight = 30
            ' Clicks act on the whole row, but with row and cell selection set to None nothing
            ' stays highlighted.
            Me.grdTopPerformerTeam.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            Me.grdTopPerformerTeam.DisplayLayout.Override.SelectTypeRow = SelectType.None
            Me.grdTopPerformerTeam.DisplayLayout.Override.SelectTypeCell = SelectType.None
            Me.grdTopPerformerTeam.DisplayLayout.GroupByBox.Hidden = True
            Me.grdTopPerformerTeam.DisplayLayout.Appearance.BackColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Appearance.ForeColor = Color.Black
            Me.grdTopPerformerTeam.DisplayLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.WhiteSmoke
            ' Never tells the grid not to repaint cells for hot tracking, matching the uniform
            ' hot-track colours set at the end.
            Me.grdTopPerformerTeam.DisplayLayout.CellHottrackInvalidationStyle = CellHottrackInvalidationStyle.Never
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).GroupHeadersVisible = False
            Me.grdTopPerformerTeam.DisplayLayout.Override.ActiveCellAppearance.BackColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.ActiveCellAppearance.ForeColor = Color.Black
            Me.grdTopPerformerTeam.DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.RowAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.CellAppearance.TextTrimming = TextTrimming.Character
            Me.grdTopPerformerTeam.DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.FixedRowAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.FixedCellAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Override.FixedRowCellAppearance.BorderColor = Color.WhiteSmoke

            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = Color.WhiteSmoke
            ' With the gradient turned off, the header shows the flat WhiteSmoke background above
            ' instead of the default shading.
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.BackGradientStyle = GradientStyle.None
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = Color.FromArgb(64, 64, 64)

            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 10
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HeaderAppearance.BorderColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HotTrackCellAppearance.BackColor = Color.WhiteSmoke
            Me.grdTopPerformerTeam.DisplayLayout.Bands(0).Override.HotTrackRowCellAppearance.BackColor = Color.WhiteSmoke
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset to Arrow however this routine ends, even though it never set a wait
        ' cursor itself.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Ultra Tab Change "
    Private Sub utcTeamDashboard_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcTeamDashboard.SelectedTabChanged
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region " RevenueChart "
    ''' <summary>
    ''' Same "No Data." styling as the pie charts, for the revenue chart.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try 'No Data..
            e.Text = "No Data."
            e.LabelStyle.FontColor = System.Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the revenue menu (monthly or daily) at the same 10, 15 offset from its label.
    ''' </summary>
    Private Sub lblRevenueChart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRevenueChart.Click
        Try
            cmsRevenue.Show(lblRevenueChart, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The monthly and daily items refill the revenue chart through their own routines under a wait
    ''' cursor.
    ''' </summary>
    Private Sub tsmiMontlhy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMontlhy.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_RevenueChart_Monthly()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiDaily_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDaily.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_RevenueChart_Daily()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Common "
    ''' <summary>
    ''' Fills the cancelled-lead count and total amount labels. Both are limited to enquiries with
    ''' the Cancel status whose enqStatusDate falls in the current month.
    ''' </summary>
    Private Sub wp_Fill_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim wd_DateStart As Date
        Dim wd_DateEnd As Date
        Try
            Dim wobjCondBuilder As New ClsConditionBuilder
            Dim ws_SQL As String
            Dim li_LeadCount As Long
            Dim li_AmountCount As Long
            clsApp.DatePeriod.Current.Month(wd_DateStart, wd_DateEnd)
            ' Concatenating an enum value into a string gives its numeric value, so the SQL
            ' compares enqStatus_syscID to a number.
            ws_SQL = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel
            wobjCondBuilder.BaseQuery = ws_SQL
            wobjCondBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wd_DateStart, wd_DateEnd, True)
            ws_SQL = wobjCondBuilder.GetQuery
            ' GetSingleValue returns the first value of the result. COUNT always gives a number,
            ' even for zero matching rows.
            li_LeadCount = CLng(clsDataStore.Access.GetSingleValue(ws_SQL))
            wobjCondBuilder = Nothing
            ' A fresh builder is used so the second query starts from its own base text with a
            ' single date condition.
            wobjCondBuilder = New ClsConditionBuilder
            ' FieldIsNull is given the SUM and 0. CLng of a DBNull result would throw into the
            ' Catch, so a month with no cancelled enquiries must still return a number here.
            ws_SQL = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Cancel
            wobjCondBuilder.BaseQuery = ws_SQL
            wobjCondBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wd_DateStart, wd_DateEnd, True)
            ws_SQL = wobjCondBuilder.GetQuery
            ' CLng rounds to the nearest whole number, with ties going to the even one. A total of
            ' 1234.5 becomes 1234, and 1235.5 becomes 1236.
            li_AmountCount = CLng(clsDataStore.Access.GetSingleValue(ws_SQL))
            Me.lblCancelLeads.Text = CStr(li_LeadCount)
            ' The last placeholder is 0, so a zero amount formats to "0" rather than an empty
            ' string. Grouping follows the culture's group sizes, not where the commas sit, so under
            ' a culture grouping by threes 12345678 shows as "12,345,678".
            Me.lblCancelAmount.Text = Format(li_AmountCount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "DashBoard PieChart"
    ''' <summary>
    ''' Fills the lead pie chart with the total enquiry product quantity per product name, for
    ''' enquiries dated in the current month. It also sets the caption and the title used by the
    ''' zoom view.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadProducts()
        Me.Cursor = Cursors.WaitCursor
        Dim wd_DtStart As Date
        Dim wd_DtEnd As Date
        Dim wobjClsFr As New ClsConditionBuilder
        Dim ws_Sql As String
        Try
            lblPchartLead.Text = "Products ..."
            ws_PieChartTitle_Lead = "Products"
            clsApp.DatePeriod.Current.Month(wd_DtStart, wd_DtEnd)
            ' Every row gets the constant 0.01 in the [%] column. The LEFT JOIN to Product yields
            ' a null name for products with no matching row.
            ws_Sql = " SELECT prod.prodName AS [Product],SUM(ep.epQuantity) AS [SUM], 0.01 AS [%] " & _
                    "FROM (EnquiryProduct as ep  " & _
                    "LEFT JOIN Product as prod " & _
                    "ON ep.prodID = prod.prodID) " & _
                    " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "
            wobjClsFr.BaseQuery = ws_Sql
            wobjClsFr.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wd_DtStart, wd_DtEnd, True)
            ws_Sql = wobjClsFr.GetQuery
            ' GROUP BY and ORDER BY are appended only after GetQuery, because any WHERE clause the
            ' builder adds must come before them.
            ws_Sql = ws_Sql & " GROUP BY prod.prodName order by prod.prodName"
            Dim wobjDt As DataTable
            wobjDt = clsDataStore.Access.FillStatement(ws_Sql)
            ' All null product names group into one row. Only the first row is checked, which
            ' relies on nulls sorting first under ORDER BY, as Access and SQL Server do for
            ' ascending order.
            If wobjDt.Rows.Count > 0 Then
                If wobjDt.Rows(0).IsNull("Product") Then wobjDt.Rows(0).Item("Product") = " - NONE - "
            End If
            ucPieChartLead.DataSource = wobjDt
            ' Clearing the local does not affect the chart, which keeps its own reference to the
            ' bound table.
            wobjDt = Nothing
            wobjClsFr = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Leads Cancel"

    ''' <summary>
    ''' Double-clicking the cancelled-leads count opens the detail view only when lg_Edition is 5.
    ''' Any other value does nothing.
    ''' </summary>
    Private Sub lblCancelLeads_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCancelLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5
                    wp_Dash_Lead_Cancel()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
    ''' <summary>
    ''' Same "No Data." styling, applied to the closure pie chart.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = System.Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
