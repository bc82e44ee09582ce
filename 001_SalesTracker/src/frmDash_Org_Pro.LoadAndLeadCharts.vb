' Drives an organization sales dashboard form: on load it blanks the summary labels, styles the
' top-performer grid, runs wp_Fill to populate the counts, grid and charts, then applies the
' export right and maximizes the window. Most figures come from a base SQL string with date-range
' conditions added through ClsConditionBuilder, run through clsDataStore.Access, with the period
' usually taken from clsApp.DatePeriod.Current.Month. The revenue chart copies query totals into a
' fixed thirteen-month table so months without revenue still appear. The lead pie chart methods
' all write to the same chart, label and title field, so whichever runs last decides what is
' shown. Each handler catches its own exceptions and reports them in a message box, and closing
' the form clears the shared form reference.
Partial Public Class frmDash_Org_Pro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bound by wp_Fill_RevenueChart to a table holding only the WonMonthYear label and Revenue
    ''' columns.
    ''' </summary>
    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Runs on every client-size change, such as the one caused by maximizing at the end of load,
    ''' so the title is reapplied whenever the window is resized.
    ''' </summary>
    Private Sub frmDash_Org_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Organization Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "FORM CLOSING"
    Private Sub frmDash_Org_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the shared reference in ObjectForm so it no longer points at this closing
            ' instance.
            ObjectForm.go_frmDash_Org_Pro = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "CHECK VIEW RIGHTS"
    ''' <summary>
    ''' The flag starts False and is passed to wf_CheckModuleRights; only if that call leaves it
    ''' True can the user export, and if the call throws, wb_CanExportToExcel keeps its previous
    ''' value.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Try
            Dim lb_RightGranted As Boolean
            lb_RightGranted = False
            wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD, lb_RightGranted)
            wb_CanExportToExcel = lb_RightGranted
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Format Grid"
    ''' <summary>
    ''' Gives rows, cells, headers, active and hot-track states the same WhiteSmoke look, so
    ''' clicking or hovering shows no highlight; with both select types set to None, a click
    ''' activates a row without selecting it.
    ''' </summary>
    Private Sub wp_FormatGrid()
        Try
            With grdTopPerformerEmployee
                .DisplayLayout.Override.DefaultRowHeight = 30
                .DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
                .DisplayLayout.Override.SelectTypeRow = Infragistics.Win.UltraWinGrid.SelectType.None
                .DisplayLayout.Override.SelectTypeCell = Infragistics.Win.UltraWinGrid.SelectType.None
                .DisplayLayout.GroupByBox.Hidden = True

                ''BACKCOLOR
                .DisplayLayout.Appearance.BackColor = Color.WhiteSmoke
                .DisplayLayout.Appearance.ForeColor = Color.Black
                .DisplayLayout.Override.RowAppearance.BackColor = Color.WhiteSmoke
                .DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.WhiteSmoke
                .DisplayLayout.CellHottrackInvalidationStyle = Infragistics.Win.UltraWinGrid.CellHottrackInvalidationStyle.Always

                .DisplayLayout.Bands(0).GroupHeadersVisible = False

                ''ACTIVE CELL
                .DisplayLayout.Override.ActiveCellAppearance.BackColor = Color.WhiteSmoke
                .DisplayLayout.Override.ActiveCellAppearance.ForeColor = Color.Black

                .DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .DisplayLayout.Override.RowAppearance.BorderColor = Color.WhiteSmoke

                .DisplayLayout.Override.CellAppearance.TextTrimming = Infragistics.Win.TextTrimming.Character
                .DisplayLayout.Override.CellAppearance.BorderColor = Color.WhiteSmoke
                .DisplayLayout.Override.FixedRowAppearance.BorderColor = Color.WhiteSmoke
                .DisplayLayout.Override.FixedCellAppearance.BorderColor = Color.WhiteSmoke
                .DisplayLayout.Override.FixedRowCellAppearance.BorderColor = Color.WhiteSmoke

                With .DisplayLayout.Bands(0).Override.HeaderAppearance
                    .BackColor = Color.WhiteSmoke
                    .BackGradientStyle = Infragistics.Win.GradientStyle.None
                    .ForeColor = Color.FromArgb(64, 64, 64)
                    .FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    .FontData.SizeInPoints = 10
                    .BorderColor = Color.WhiteSmoke
                End With

                With .DisplayLayout.Bands(0).Override
                    .HotTrackCellAppearance.BackColor = Color.WhiteSmoke
                    .HotTrackRowCellAppearance.BackColor = Color.WhiteSmoke
                End With

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Fill Revenue chart"
    ''' <summary>
    ''' Builds a thirteen-row table running from the month twelve months back through the current
    ''' month, fills each month's revenue from a grouped query on enquiries filtered by
    ''' enqStatus_syscID, and binds the label and revenue columns to chtRevenue.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart()
        Me.Cursor = Cursors.WaitCursor
        Try

            chtRevenue.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            ' Label layout behaviors are turned off on both axes, so the chart does not rearrange
            ' the month labels.
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None

            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None

            Dim ldt_StartDate As Date
            Dim ldt_EndDate As Date
            Dim ldt_TempDate As Date

            Dim ll_Days As Long
            Dim li_TempCount As Integer
            Dim li_TempMonth As Integer
            Dim li_TempYear As Integer
            Dim li_Month As Integer
            Dim li_Year As Integer
            Dim ll_Revenue As Long

            Dim lo_CB As New ClsConditionBuilder

            Dim ls_Query As String

            Dim ldt_UserEmployee As New DataTable()
            Dim ldt_Temp As New DataTable()

            Dim ldr_RowTemp As DataRow

            ' WonMonth and WonYear serve only as keys for matching query rows and are removed
            ' before binding; WonMonthYear becomes the axis label.
            ldt_Temp.Columns.Add("WonMonth", GetType(String))
            ldt_Temp.Columns.Add("WonYear", GetType(String))
            ldt_Temp.Columns.Add("WonMonthYear", GetType(String))
            ldt_Temp.Columns.Add("Revenue", GetType(Double)) ''Binding colnumn

            ' Goes back twelve months, then rebuilds the date as year/month/01 to snap to the
            ' first of that month; in March, for example, the range starts on the first of March
            ' of the previous year.
            ldt_StartDate = Today.AddMonths(-12)
            li_Month = ldt_StartDate.Month
            li_Year = ldt_StartDate.Year
            ll_Days = ldt_StartDate.Date.Day

            ldt_StartDate = CDate(li_Year & "/" & li_Month & "/01")
            ' The range ends today, so the current month only counts status dates up to today.
            ldt_EndDate = Today
            ldt_TempDate = ldt_StartDate

            ' 0 To 12 yields thirteen rows, the start month plus the twelve after it, ending at
            ' the current month; every row starts at zero revenue so months with no matching
            ' enquiries still appear.
            For li_TempCount = 0 To 12

                If li_TempCount > 0 Then
                    ldt_TempDate = ldt_TempDate.AddMonths(1)
                End If

                li_TempMonth = ldt_TempDate.Month

                ldr_RowTemp = ldt_Temp.NewRow
                ldr_RowTemp("WonMonth") = MonthName(li_TempMonth, False).Substring(0, 3)
                ldr_RowTemp("WonYear") = ldt_TempDate.Year
                ' Produces labels such as "Mar 24": the three-letter month name, a space, and the
                ' last two digits of the year.
                ldr_RowTemp("WonMonthYear") = MonthName(li_TempMonth, False).Substring(0, 3) & " " & CStr(ldt_TempDate.Year).Substring(2, 2)
                ldr_RowTemp("Revenue") = 0
                ldt_Temp.Rows.Add(ldr_RowTemp)
                ldr_RowTemp = Nothing
            Next

            ' The SQL month is formatted as MMM so it can equal the three-letter MonthName text in
            ' the padded table; the merge below only matches rows where both produce the same
            ' text.
            ls_Query = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & " as WonMonth" & _
                       ",Year(enqStatusDate) as WonYear,Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"

            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            lo_CB.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_CB.GetQuery

            ' Grouping by month name and year gives one total per month and year, which is the
            ' pair the merge matches on.
            ls_Query = ls_Query & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & _
                    ",Year(enqStatusDate)"

            ldt_UserEmployee = clsDataStore.Access.FillStatement(ls_Query)

            ' Copies each query total into the padded row with the same month text and year; query
            ' rows that match no padded month are dropped, and unmatched padded months keep 0.
            For Each lrow_Main As DataRow In ldt_UserEmployee.Rows
                For Each lrow_temp As DataRow In ldt_Temp.Rows
                    If lrow_temp("WonMonth") = lrow_Main("WonMonth") And lrow_temp("WonYear") = lrow_Main("WonYear") Then
                        lrow_temp("Revenue") = lrow_Main("Revenue")
                    End If
                Next
            Next

            ' The key columns go once the merge is done, so only the label and revenue columns are
            ' bound to the chart.
            ldt_Temp.Columns.Remove("WonMonth")
            ldt_Temp.Columns.Remove("WonYear")

            chtRevenue.DataSource = ldt_Temp
            chtRevenue.DataBind()

            ' Compute sums the Revenue column across all thirteen months; when that total is zero
            ' the data source is detached, so no all-zero series stays bound.
            ll_Revenue = ldt_Temp.Compute("SUM(Revenue)", "")

            If ll_Revenue = 0 Then
                chtRevenue.DataSource = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Keydown and Form close"
    Private Sub frmDash_Org_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Result As Long
        Try
            ' Escape asks for confirmation and closes only on Yes; any other key is ignored.
            If e.KeyValue = Keys.Escape Then
                ll_Result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Result = vbYes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Form Load"

    Private Sub frmDash_Org_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            ' The title is left blank here; gp_SetFormTitle sets it later from the client-size
            ' handler.
            Me.Text = ""

            ' Labels are cleared first, so a fill that fails leaves them empty instead of showing
            ' design-time text.
            lblNewLeads.Text = ""
            lblOpenLeads.Text = ""
            lblWonLeads.Text = ""
            lblLostLeads.Text = ""
            lblCancelLeads.Text = ""
            lblPendingLeads.Text = ""
            lblContactLeads.Text = ""
            lblQuotLeads.Text = ""

            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            ' The order matters: styling comes before wp_Fill loads the grid, the rights check
            ' follows the data load, and maximizing last raises ClientSizeChanged, which sets the
            ' title.
            wp_FormatGrid()
            wp_Fill()
            wp_CheckViewRights()
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Cancel Leads"
    ''' <summary>
    ''' Counts the cancelled enquiries and sums their amounts for the current month, filtered on
    ''' enqStatusDate, using two separate single-value queries.
    ''' </summary>
    Private Sub wp_Fill_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_currentStartDate As Date
        Dim ldt_CurrentEndDate As Date
        Try
            Dim ll_Lead_Cancel As Long
            Dim ll_Amt_Cancel As Long
            Dim lo_CB As New ClsConditionBuilder
            Dim ls_Query As String

            ' Current.Month returns the month's first and last dates through its two arguments.
            clsApp.DatePeriod.Current.Month(ldt_currentStartDate, ldt_CurrentEndDate)

            ls_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel
            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_currentStartDate, ldt_CurrentEndDate, True)

            ls_Query = lo_CB.GetQuery
            ll_Lead_Cancel = clsDataStore.Access.GetSingleValue(ls_Query)
            ' A fresh builder is used for the sum query, so it does not carry the condition
            ' already added for the count query.
            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder

            ' FieldIsNull wraps the SUM, so a month with no cancelled enquiries returns 0 instead
            ' of null.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Cancel

            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_currentStartDate, ldt_CurrentEndDate, True)

            ls_Query = lo_CB.GetQuery
            ll_Amt_Cancel = clsDataStore.Access.GetSingleValue(ls_Query)

            ' The grouping commas in the format string make it use the culture's group separator;
            ' under a culture that groups by threes, 1234567 shows as 1,234,567.
            lblCancelLeads.Text = ll_Lead_Cancel
            ' The last placeholder is 0, so an amount of zero is shown as "0", not an empty
            ' label.
            lblCancelAmount.Text = Format(ll_Amt_Cancel, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "FILL"
    ''' <summary>
    ''' Fills the summary labels first, then the top-performer grid, then the charts; the fill
    ''' methods shown here catch their own exceptions, so one failure there does not stop the rest.
    ''' </summary>
    Public Sub wp_Fill()
        Try

            wp_Fill_New()
            wp_Fill_Open()
            wp_Fill_Won()
            wp_Fill_Lost()
            wp_Fill_Cancel()

            wp_Fill_FupPending()
            wp_Fill_FupContacted()
            wp_Fill_Quotation()
            wp_Fill_Unassigned()
            wp_Fill_GridTopPerformer_Employee()

            wp_Fill_RevenueChart()
            wp_Fill_Piechart_LeadProducts()
            wp_Fill_Piechart_FUPType()
            wp_Fill_Piechart_Closure()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "FILL - Leadwise - Types"
    ''' <summary>
    ''' Groups enquiries created in the current month, filtered on enqDate, by lead type name; the
    ''' LEFT JOIN keeps enquiries with no matching type, and these group under a null name that is
    ''' relabeled below.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        Me.Cursor = Cursors.WaitCursor

        Dim ldt_Current_StartDate As Date
        Dim ldt_Current_EndDate As Date

        Dim lo_CB As New ClsConditionBuilder

        Try
            lblPchartLead.Text = "Lead Type"
            ' lblPchartLead and ws_PieChartTitle_Lead are shared with the region, source and
            ' priority methods, so the last one run sets the title.
            ws_PieChartTitle_Lead = "Lead Type"

            clsApp.DatePeriod.Current.Month(ldt_Current_StartDate, ldt_Current_EndDate)

            Dim ls_Query As String
            Dim ldt_LeadData As DataTable

            ' Every row gets the constant 0.01 in the % column; the query computes no percentage.
            ls_Query = " SELECT usrChild.usrcName AS [Lead Type],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID "
            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_Current_StartDate, ldt_Current_EndDate, True)

            ls_Query = lo_CB.GetQuery
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_LeadData = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_LeadData.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null name first.
                If ldt_LeadData.Rows(0).IsNull("Lead Type") = True Then
                    ldt_LeadData.Rows(0)("Lead Type") = " - No-Lead-Type - "
                End If
            End If
            ' Replaces any data that another lead pie chart method bound to ucPieChartLead.
            ucPieChartLead.DataSource = ldt_LeadData
            ldt_LeadData = Nothing
            lo_CB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Piechart_Region"
    ''' <summary>
    ''' Has the same query shape as the lead type chart but groups by the name joined through
    ''' enqRegion_usrcID, and writes to the same chart, label and title field.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor

        Dim ldt_Current_StartDate As Date
        Dim ldt_Current_EndDate As Date

        Dim lo_CB As New ClsConditionBuilder

        Try
            lblPchartLead.Text = "Region"
            ws_PieChartTitle_Lead = "Region"

            clsApp.DatePeriod.Current.Month(ldt_Current_StartDate, ldt_Current_EndDate)

            Dim ls_Query As String
            Dim ldt_RegionData As DataTable

            ' Enquiries whose region id matches no usrChild row still count, grouped under a null
            ' Region that is renamed below.
            ls_Query = " SELECT usrChild.usrcName AS [Region],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID "
            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_Current_StartDate, ldt_Current_EndDate, True)

            ls_Query = lo_CB.GetQuery
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_RegionData = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_RegionData.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null name first.
                If ldt_RegionData.Rows(0).IsNull("Region") = True Then
                    ldt_RegionData.Rows(0)("Region") = " - No-Region - "
                End If
            End If
            ucPieChartLead.DataSource = ldt_RegionData
            ldt_RegionData = Nothing
            lo_CB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Piechart_Source"
    ''' <summary>
    ''' Has the same query shape as the lead type chart but groups by the name joined through
    ''' enqSource_usrcID, and overwrites the shared pie chart and its title.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor

        Dim ldt_Current_StartDate As Date
        Dim ldt_Current_EndDate As Date

        Dim lo_CB As New ClsConditionBuilder

        Try
            lblPchartLead.Text = "Source"
            ws_PieChartTitle_Lead = "Source"

            clsApp.DatePeriod.Current.Month(ldt_Current_StartDate, ldt_Current_EndDate)

            Dim ls_Query As String
            Dim ldt_SourceData As DataTable

            ls_Query = " SELECT usrChild.usrcName AS [Source],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID "
            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_Current_StartDate, ldt_Current_EndDate, True)

            ls_Query = lo_CB.GetQuery
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ' A month with no enquiries returns no rows, so the Rows.Count check skips the relabel
            ' and an empty table is bound.
            ldt_SourceData = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_SourceData.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null name first.
                If ldt_SourceData.Rows(0).IsNull("Source") = True Then
                    ldt_SourceData.Rows(0)("Source") = " - No-Source - "
                End If
            End If
            ucPieChartLead.DataSource = ldt_SourceData
            ldt_SourceData = Nothing
            lo_CB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Piechart_Priority"
    ''' <summary>
    ''' Has the same query shape as the lead type chart but groups by the name joined through
    ''' enqPriority_usrcID, and overwrites the shared pie chart and its title.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor

        Dim ldt_Current_StartDate As Date
        Dim ldt_Current_EndDate As Date

        Dim lo_CB As New ClsConditionBuilder

        Try
            lblPchartLead.Text = "Priority"

            ws_PieChartTitle_Lead = "Priority"

            clsApp.DatePeriod.Current.Month(ldt_Current_StartDate, ldt_Current_EndDate)

            Dim ls_Query As String
            Dim ldt_PriorityData As DataTable

            ls_Query = " SELECT usrChild.usrcName AS [Priority],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID "
            lo_CB.BaseQuery = ls_Query

            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_Current_StartDate, ldt_Current_EndDate, True)

            ls_Query = lo_CB.GetQuery
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_PriorityData = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_PriorityData.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null name first.
                If ldt_PriorityData.Rows(0).IsNull("Priority") = True Then
                    ldt_PriorityData.Rows(0)("Priority") = " - No-Priority - "
                End If
            End If
            ' Whichever of the four lead pie chart methods binds last decides what ucPieChartLead
            ' shows.
            ucPieChartLead.DataSource = ldt_PriorityData
            ldt_PriorityData = Nothing
            lo_CB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
