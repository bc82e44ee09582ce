' Sets up the organization dashboard's top-performer grid and its monthly revenue chart, and keeps
' the form title and the Excel export right in step. wp_FormatGrid paints every grid state in one
' flat colour, and wp_CheckViewRights turns the report dashboard module's edit right into
' wb_CanExportToExcel. wp_Fill_RevenueChart_Monthly builds 13 zero-filled month buckets, fills
' them from a grouped query on Enquiry and binds them to chtRevenue. Each handler catches its own
' errors and shows them in a message box, and where a method sets the cursor it is reset after the
' Try, so it returns to the arrow even on failure.
Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart

#Region "Variables"

#End Region
    ''' <summary>
    ''' Reapplies the form title on every client size change; the wait cursor covers only that call
    ''' and is restored after the Try, so an error does not leave it showing.
    ''' </summary>
    Private Sub frmDash_Org_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Organization Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#Region "Form Events"
    Private Sub frmDash_Org_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the objfrmDash_Org reference when this form closes, so that variable no
            ' longer points at a closed instance.
            objfrmDash_Org = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
#Region "Form Function"
    Private Sub wp_CheckViewRights()
        Try

            Dim lb_CanEdit As Boolean = False
            ' The edit right on the report dashboard module is what grants Excel export on this screen.
            wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD, lb_CanEdit)
            ' If the rights check throws, this line is skipped and wb_CanExportToExcel keeps
            ' whatever value it had before.
            wb_CanExportToExcel = lb_CanEdit

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FormatGrid()
        Try

            grdTopPerformerEmployee.DisplayLayout.Override.DefaultRowHeight = 30
            ' Clicking a cell activates its whole row, but with both select types set to None, no
            ' row or cell is ever marked as selected.
            grdTopPerformerEmployee.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
            grdTopPerformerEmployee.DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
            grdTopPerformerEmployee.DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
            grdTopPerformerEmployee.DisplayLayout.GroupByBox.Hidden = True
            ' Background, active, hot-track and border colours are all WhiteSmoke, so a row looks
            ' the same whether idle, active or under the mouse.
            grdTopPerformerEmployee.DisplayLayout.Appearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Appearance.ForeColor = Color.Black
            grdTopPerformerEmployee.DisplayLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.Never
            grdTopPerformerEmployee.DisplayLayout.Bands(0).GroupHeadersVisible = False
            grdTopPerformerEmployee.DisplayLayout.Override.ActiveCellAppearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.ActiveCellAppearance.ForeColor = Color.Black
            grdTopPerformerEmployee.DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.RowAppearance.BorderColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.Character
            grdTopPerformerEmployee.DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.FixedRowAppearance.BorderColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.FixedCellAppearance.BorderColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Override.FixedRowCellAppearance.BorderColor = Color.WhiteSmoke


            ' Headers share the flat background but get bold, dark grey 10-point text, which is
            ' the only styling that sets them apart from the rows.
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = Color.FromArgb(64, 64, 64)
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 10
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HeaderAppearance.BorderColor = Color.WhiteSmoke

            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HotTrackCellAppearance.BackColor = Color.WhiteSmoke
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Override.HotTrackRowCellAppearance.BackColor = Color.WhiteSmoke

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows booked revenue per month for the last 13 calendar months, with months that have no
    ''' revenue kept as zero bars.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart_Monthly()

        Dim ldt_From As Date
        Dim ldt_ForLoopUpperdate As Date
        Dim li_Counter As Integer = 0
        Dim loDataRow As DataRow
        Dim loDataRow1 As DataRow
        Dim lswon_month As Integer
        Dim lswon_Year As Integer
        Dim llng_day As Long
        Dim lsql As String
        Dim ldt_Expr As Date
        Dim luf_Builder As ClsConditionBuilder
        Cursor = Cursors.WaitCursor

        Try

            lblRevenueChart.Text = "Monthly ..."
            chtRevenue.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            luf_Builder = New ClsConditionBuilder

            Dim ldt_SampleFillRevenue As New DataTable


            Dim ldt_Revenue As New DataTable
            ldt_Revenue.Columns.Add("WonMonth", GetType(String))
            ldt_Revenue.Columns.Add("WonYear", GetType(String))
            ldt_Revenue.Columns.Add("WonMonthYear", GetType(String))
            ldt_Revenue.Columns.Add("Revenue", GetType(Double))

            ' Goes back twelve months and then rebuilds the date with day 01, so the range always
            ' starts on the first of that month whatever today's day is.
            ldt_From = Today.AddMonths(-12)

            lswon_month = ldt_From.Month
            lswon_Year = ldt_From.Year
            llng_day = ldt_From.Date.Day
            ldt_From = CDate(lswon_Year & "/" & lswon_month & "/" & "01")
            ldt_ForLoopUpperdate = Today
            ldt_Expr = ldt_From
            ' Runs 13 times (0 to 12 inclusive): the first pass uses the start month unchanged,
            ' and each later pass adds one month, so a run in March gives March of last year
            ' through March of this year.
            For li_Counter = 0 To 12
                If li_Counter > 0 Then
                    ldt_Expr = ldt_Expr.AddMonths(1)
                End If
                lswon_month = ldt_Expr.Month
                loDataRow = ldt_Revenue.NewRow
                loDataRow("WonMonth") = MonthName(lswon_month).Substring(0, 3)
                loDataRow("WonYear") = ldt_Expr.Year
                ' The chart label is the three-letter month name, a space and the last two digits
                ' of the year; the year is needed because the first and last buckets share a month
                ' name.
                loDataRow("WonMonthYear") = MonthName(lswon_month).Substring(0, 3) & " " & CStr(ldt_Expr.Year).Substring(2, 2)
                loDataRow("Revenue") = 0
                ldt_Revenue.Rows.Add(loDataRow)
                loDataRow = Nothing
            Next
            ' Only enquiries with enqStatus_syscID 1 and a status date from the first bucket's
            ' start up to today are summed, grouped by month text and year.
            lsql = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & " as WonMonth,Year(enqStatusDate) as WonYear,Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"
            luf_Builder.BaseQuery = lsql
            luf_Builder.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            luf_Builder.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_From, ldt_ForLoopUpperdate, True)

            ' The GROUP BY repeats the same month expression as the SELECT, since SQL needs every
            ' non-aggregated select column to appear in the grouping.
            lsql = luf_Builder.GetQuery() & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & ",Year(enqStatusDate)"
            ldt_SampleFillRevenue = clsDataStore.Access.FillStatement(lsql)

            ' Copies each query row's revenue into the bucket with the same month text and year;
            ' any result that matches no bucket is dropped, and buckets without a match stay at
            ' zero.
            For Each loDataRow In ldt_SampleFillRevenue.Rows
                For Each loDataRow1 In ldt_Revenue.Rows
                    If loDataRow1("WonMonth") = loDataRow("WonMonth") And loDataRow1("WonYear") = loDataRow("WonYear") Then
                        loDataRow1("Revenue") = loDataRow("Revenue")
                    End If
                Next
            Next
            ' Dropping the matching keys leaves only the label and Revenue columns for the chart
            ' to bind to.
            ldt_Revenue.Columns.Remove("WonMonth")
            ldt_Revenue.Columns.Remove("WonYear")
            chtRevenue.DataSource = ldt_Revenue
            chtRevenue.DataBind()

            ' The buckets always hold 13 rows, so the sum is a number and never null; it is
            ' converted to Long here.
            Dim li_Revenue As Long = ldt_Revenue.Compute("SUM(Revenue)", "")
            ' A zero total unbinds the chart, so it shows nothing rather than a row of empty bars.
            If li_Revenue = 0 Then
                chtRevenue.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
