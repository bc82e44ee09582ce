' Drives the team dashboard's drill-downs for the current calendar month, filtered to the team in
' wl_Title_TeamID. Each query builds its SQL text, lets ClsConditionBuilder add the team and
' date-range conditions, and runs it through clsDataStore.Access. Clicking a chart caption opens a
' context menu, and each menu item refills its chart. The fill methods store the chart's title in
' ws_PieChartTitle_Lead, which the zoom handlers later pass to frmMISZoom along with the chart's
' current DataSource. Handlers show errors in a message box instead of passing them on, and they
' reset the wait cursor after the Try block so it comes back even when a step fails.
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Core.Style
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win

Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a non-modal grid of this team's quotations dated in the current month. The date range
    ''' comes from DatePeriod.Current.Month, which fills the two ByRef dates.
    ''' </summary>
    Private Sub wp_Dash_Quotation()
        Try

            Dim lo_Condition As New ClsConditionBuilder
            'Check for zero,if zero show msg and exit
            If lblQuotLeads.Text = 0 Then
                MsgBox("No Quotations.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ldt_StartDate As Date
            Dim ldt_EndDate As Date
            Call clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            Dim ls_Query As String
            ' LEFT JOINs keep every quotation row even when its enquiry, creator or team record is
            ' missing; those columns then come back null.
            ls_Query = "SELECT qh.qhno AS [Quotation No],qh.enqid AS [Lead No],qh.qhdate AS [Quotation Date], qh.qhName AS [Name]," & _
                            "qh.qhgrossamount AS [Gross Amount],qh.qhtaxamount AS [Tax Amount], qh.qhnetamount AS [Net Amount], " & _
                            "T1.tName AS [Team], Employee.empName AS [Created By] " & _
                            " FROM ((QuotationHeader AS qh LEFT JOIN Enquiry ON qh.enqID = Enquiry.enqID) LEFT JOIN Employee ON qh.empID = Employee.empID) " & _
                            "LEFT JOIN Team AS T1 ON qh.tID = T1.tID "

            lo_Condition.BaseQuery = ls_Query

            ' The team and month conditions are added to BaseQuery here, so the quotation grid
            ' uses the same team and period as the dashboard tiles.
            lo_Condition.Add("qh.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, , True)
            lo_Condition.Add("qhdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_Condition.GetQuery()

            ' The new form replaces the reference held in the shared ObjectForm.go_frmZoomDetails.
            ' It opens maximized as an MDI child of ow_Main, and the Excel export permission is
            ' passed on through wb_CanExportToExcel.
            ObjectForm.go_frmZoomDetails = New frmZoomDetails
            With ObjectForm.go_frmZoomDetails
                .pTitle = "Quotation"
                .pQuery = ls_Query
                .pCanExportToExcel = wb_CanExportToExcel
                .Focus()
                .MdiParent = ow_Main
                .WindowState = FormWindowState.Maximized
                .Show()
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The context menus are created inside InitializeComponent, so the custom renderers can
        ' only be assigned after that call; earlier, the menu fields would still be Nothing.
        cmsEnquiry.Renderer = New ClsToolbarRenderer()
        cmsFollowUp.Renderer = New ClsToolbarRenderer()
        cmsRevenue.Renderer = New ClsToolbarRenderer()
        cmsClosure.Renderer = New ClsToolbarRenderer()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

#Region "Piechart"

#Region "Chart Properties"
    ''' <summary>
    ''' The chart raises this event when its DataSource has nothing to plot, for example an empty
    ''' table from a fill method. The default message is replaced with a centred grey "No Data."
    ''' caption.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best-fit sizing keeps the fixed 12-point bold font instead of letting
            ' the chart scale the caption.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub lblPchartLead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPchartLead.Click
        Try
            ' The menu opens at offset (10, 15) in the label's own client coordinates, just below
            ' and to the right of the caption's top-left corner.
            Call cmsEnquiry.Show(lblPchartLead, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub lblPchartFupType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPchartFupType.Click
        Try
            Call cmsFollowUp.Show(lblPchartFupType, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' This and the other chart menu items share one pattern: show the wait cursor, refill one
    ''' chart, report any error, then restore the arrow cursor outside the Try so it is reset either
    ''' way.
    ''' </summary>
    Private Sub tsmiLeadType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_LeadType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegion.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Region()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSource.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Soruce()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPriority.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Priority()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Stage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the lead pie chart's current data in a modal zoom window under the title of the
    ''' breakdown last loaded. The Using block disposes the dialog once ShowDialog returns.
    ''' </summary>
    Private Sub tsmiLeadZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_DataTable As New DataTable
            Using lo_frmMISZoom As New frmMISZoom
            With lo_frmMISZoom
                .pTitle = ws_PieChartTitle_Lead
                .pCanExportToPng = wb_CanExportToExcel
                ' The DataSource is assigned to a DataTable variable. If the chart holds some
                ' other kind of source, the conversion throws and the catch shows the message. The
                ' empty table created above is discarded.
                ls_DataTable = ucPieChartLead.DataSource
                .pDataTable = ls_DataTable

                .ShowDialog()
            End With
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFupZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFupZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_DataTable As New DataTable
            Using lo_frmMISZoom As New frmMISZoom
            With lo_frmMISZoom
                ' ws_PieChartTitle_FollowUp is expected to be set by the follow-up fill methods,
                ' in the same way the lead fill methods set ws_PieChartTitle_Lead.
                .pTitle = ws_PieChartTitle_FollowUp
                .pCanExportToPng = wb_CanExportToExcel
                ls_DataTable = ucPieChartFollowUp.DataSource
                .pDataTable = ls_DataTable
                .ShowDialog()
            End With
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFollowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFollowUp.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_FUPType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosure.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Closure()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Won()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLost.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Lost()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCancel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_Cancel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Ranks this team's active employees by the total booked amount of enquiries whose status is 1
    ''' and whose status date is in the current month.
    ''' </summary>
    Private Sub wp_Fill_GridTopPerformer()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date
        Try
            Dim ls_Query As String
            Dim lo_Condition As New ClsConditionBuilder

            Call clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' The hand-written text ends in "WHERE ... AND " and the builder's output is appended
            ' directly after it, so the builder has to return only the bare condition list. That
            ' is why BaseQuery is set to an empty string.
            ls_Query = "SELECT emp.EmpName AS [Employee], Sum(enq.enqBookedAmount) as [Revenue] " & _
                                "FROM Employee emp LEFT JOIN Enquiry enq ON emp.empID=enq.empID " & _
                                "WHERE emp.empIsActive =" & ClsValueParser.BooleanValue(True) & " AND "

            lo_Condition.BaseQuery = ""

            ' These conditions test Enquiry columns in the WHERE clause, so employees with no
            ' matching enquiries are dropped instead of being listed with a null total.
            lo_Condition.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, , True)
            lo_Condition.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, , True)
            lo_Condition.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ' Grouping is by name, so two active employees with the same EmpName share one row.
            ' Ordering by the summed Revenue alias puts the top performer first.
            ls_Query = ls_Query & lo_Condition.GetQuery & " GROUP BY EmpName ORDER BY Revenue DESC"

            grdTopPerformer.DataSource = clsDataStore.Access.FillStatement(ls_Query)

            ' The column keys must match the SQL aliases [Employee] and [Revenue]. If an alias
            ' changes, these lookups throw and the grid keeps its default layout.
            grdTopPerformer.DisplayLayout.Bands(0).Columns("Employee").Width = 300
            grdTopPerformer.DisplayLayout.Bands(0).Columns("Revenue").Width = 300

            grdTopPerformer.DisplayLayout.Bands(0).Columns("Employee").CellAppearance.FontData.SizeInPoints = 10
            grdTopPerformer.DisplayLayout.Bands(0).Columns("Revenue").CellAppearance.FontData.SizeInPoints = 10


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Handles the revenue chart's empty-data case in the same way as the pie charts.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub lblRevenueChart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblRevenueChart.Click
        Try
            ' Opens the revenue menu, whose items switch the chart between monthly and daily views
            ' or load the product breakdown into the lead pie chart.
            Call cmsRevenue.Show(lblRevenueChart, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiMontlhy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMontlhy.Click
        Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_RevenueChart_Monthly()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDaily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDaily.Click
        Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_RevenueChart_Daily()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Although it sits in the revenue menu's group of handlers, this item fills the lead pie chart
    ''' (ucPieChartLead), not the revenue chart.
    ''' </summary>
    Private Sub tsmiProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProducts.Click
        Cursor = Cursors.WaitCursor
        Try
            Call wp_Fill_Piechart_LeadProducts()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the lead pie chart with the number of enquiry-product rows per product for this team's
    ''' enquiries dated in the current month.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadProducts()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date
        Dim lo_Condition As New ClsConditionBuilder
        Try
            ' The caption and the zoom title change before the query runs, so they switch to
            ' "Products" even if loading then fails.
            lblPchartLead.Text = "Products ..."
            ws_PieChartTitle_Lead = "Products"


            Call clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            Dim ls_Query As String
            Dim ldt_DataTable As DataTable

            ' The query starts from EnquiryProduct, so each product line of an enquiry counts
            ' once: an enquiry with three products adds 1 to each of three slices. Lines whose
            ' product record is missing give a null name.
            ls_Query = " SELECT prod.prodName AS [Product],Count(ep.prodID) AS [Count], 0.01 AS [%] " & _
                            "FROM (EnquiryProduct as ep  LEFT JOIN Product as prod ON ep.prodID = prod.prodID) " & _
                            " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "

            lo_Condition.BaseQuery = ls_Query

            ' Because enq.tID is tested in the WHERE clause, product lines whose enquiry row is
            ' missing are filtered out, even though the join is a LEFT JOIN.
            lo_Condition.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, , True)
            lo_Condition.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_Condition.GetQuery

            ls_Query = ls_Query & " GROUP BY prod.prodName order by prod.prodName"

            ldt_DataTable = clsDataStore.Access.FillStatement(ls_Query)

            ' Only row 0 is checked. This relies on the ascending ORDER BY putting the single
            ' null-name group first, so those lines show as " - NONE - " instead of an unlabelled
            ' slice.
            If ldt_DataTable.Rows.Count > 0 Then
                If ldt_DataTable.Rows(0).IsNull("Product") Then
                    ldt_DataTable.Rows(0).Item("Product") = " - NONE - "
                End If
            End If

            ' An empty table here makes the chart raise InvalidDataReceived and show "No Data.".
            ucPieChartLead.DataSource = ldt_DataTable

            ldt_DataTable = Nothing
            lo_Condition = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the cancelled-leads tile with two figures for this team: how many enquiries were moved
    ''' to Cancel status in the current month, and the total enquiry amount of those enquiries.
    ''' </summary>
    Private Sub wp_Fill_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date
        Try

            Dim ls_Query As String
            Dim ll_Count As Long
            Dim ll_Amount As Long

            Dim lo_Condition As New ClsConditionBuilder

            Call clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' Both queries filter on enqStatusDate, not enqDate, so an enquiry counts in the month
            ' it was cancelled, whenever it was created.
            ls_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel

            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)
            lo_Condition.Add("tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, , True)

            ls_Query = lo_Condition.GetQuery

            ' GetSingleValue returns the first column of the first row, and the result is stored
            ' in a Long.
            ll_Count = clsDataStore.Access.GetSingleValue(ls_Query)
            lo_Condition = Nothing

            ' A new builder is used for the amount query so the conditions added for the count
            ' query do not carry over.
            lo_Condition = New ClsConditionBuilder

            ' The SUM is wrapped with a default of 0, so a month with no cancellations gives 0
            ' instead of NULL and the Long assignment below still works.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Cancel
            lo_Condition.Add("tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, , True)
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_Condition.GetQuery

            ll_Amount = clsDataStore.Access.GetSingleValue(ls_Query)

            ' The count is converted to its string form for the label.
            lblCancelLeads.Text = ll_Count
            ' Grouping follows the current culture's group sizes, not the comma positions in the
            ' pattern: 1234567 shows as 1,234,567 under en-US. The last placeholder is 0, so an
            ' amount of 0 shows as "0", not an empty label.
            lblCancelAmount.Text = Format(ll_Amount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
