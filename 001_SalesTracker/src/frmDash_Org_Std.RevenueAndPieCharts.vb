' Builds the numbers and charts of a sales dashboard form. On load the form blanks its summary
' labels and then calls wp_Fill, which runs a fixed list of fill routines in order. Each routine
' builds a SQL statement with a ClsConditionBuilder, runs it through clsDataStore.Access, and
' writes a count, a formatted amount or a DataTable into its own label or chart. Most routines
' take the current-month bounds from clsApp.DatePeriod.Current.Month, while the revenue chart
' covers the first of the month twelve months back through today. Every routine catches its own
' exceptions and shows them in a message box, so a failed query leaves only its own output
' unchanged and the later routines still run.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles

Partial Public Class frmDash_Org_Std
    Inherits System.Windows.Forms.Form

#Region "WindowProcedure"

    ''' <summary>
    ''' Plots won revenue per month over a rolling 13-month window. It first fills a local table
    ''' with one zero-revenue slot per month, then copies in the summed booked amounts the database
    ''' returns for matching months. Months with no won enquiries therefore still appear on the
    ''' chart, at zero.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart()
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Automatic range and label layout let the axes fit whatever revenue values and month
            ' labels are bound below.
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto

            Dim lo_Condition As New ClsConditionBuilder
            Dim ls_Query As String
            Dim ldt_Customer As New DataTable
            Dim ldt_ChartSource As New DataTable
            Dim ldr As DataRow
            ' WonMonth and WonYear are only keys for matching query rows to slots and are removed
            ' before binding. WonMonthYear is the label the chart shows, and Revenue is the
            ' plotted value.
            ldt_ChartSource.Columns.Add("WonMonth", GetType(String))
            ldt_ChartSource.Columns.Add("WonYear", GetType(String))
            ldt_ChartSource.Columns.Add("WonMonthYear", GetType(String))
            ldt_ChartSource.Columns.Add("Revenue", GetType(Double))

            ' Goes back twelve months, then uses the month and year to rebuild the date as the
            ' first of that month. For example, if today is 15 Mar 2024, this gives 15 Mar 2023,
            ' and the string "2023/3/01" converts back to 1 Mar 2023.
            Dim ld_FirstDateOfMonth As DateTime = (Today.AddMonths(-12))
            Dim li_Month As Integer = ld_FirstDateOfMonth.Month
            Dim li_Year As Integer = ld_FirstDateOfMonth.Year
            Dim lg_date As Long = ld_FirstDateOfMonth.Date.Day
            ld_FirstDateOfMonth = li_Year & "/" & li_Month & "/01"

            ' Despite its name, the end of the range is today's date, not the last day of a month.
            Dim ld_LastDateOfMonth As DateTime = Today
            Dim ld_date As DateTime

            ld_date = ld_FirstDateOfMonth
            Dim li_row As Integer = 0
            ' Runs for rows 0 to 12 inclusive, which gives 13 slots. Starting at 1 Mar 2023, the
            ' slots run from Mar 2023 to Mar 2024, so the current month and the same month a year
            ' earlier both appear and are told apart only by WonYear.
            While li_row <= 12
                ' Row 0 keeps the start date; every later row moves forward one month from the row
                ' before it.
                If li_row > 0 Then
                    ld_date = ld_date.AddMonths(+1)
                End If
                li_Month = ld_date.Month
                ldr = ldt_ChartSource.NewRow
                ' MonthName(3) gives "March", and Substring(0, 3) gives "Mar". Matching against
                ' query rows needs this text to equal the MMM month text the query returns.
                ldr.Item("WonMonth") = MonthName(li_Month).Substring(0, 3)
                ldr.Item("WonYear") = ld_date.Year
                ' The label uses a two-digit year, so 2023 becomes "Mar 23".
                ldr.Item("WonMonthYear") = MonthName(li_Month).Substring(0, 3) & " " & CStr(ld_date.Year).Substring(2, 2)
                ' Starts each slot at zero so that months without any won enquiry still plot a
                ' value.
                ldr.Item("Revenue") = 0
                ldt_ChartSource.Rows.Add(ldr)
                ldr = Nothing
                li_row = li_row + 1
            End While

            ' The WonMonth and WonYear aliases must match the slot table's key column names,
            ' because the copy loop below reads the result rows by those names. Revenue sums the
            ' booked amount.
            ls_Query = " SELECT " & ClsFieldParser.FormatDateField(ClsEnquiry.Co.StatusDate, ClsFieldParser.dateformat.MMM, "") & " as WonMonth" & _
                              ",Year(" & ClsEnquiry.Co.StatusDate & ") as WonYear" & _
                              ",Sum(enq." & ClsEnquiry.Co.BookedAmount & ") AS [Revenue]" & _
                           " FROM Enquiry enq"

            lo_Condition.BaseQuery = ls_Query
            ' Only enquiries whose status is Won are counted.
            lo_Condition.Add(ClsEnquiry.Co.Status_syscID, ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, CInt(ClsEnquiry.lc_Status.Won), Nothing, True)

            ' The status date must fall between the first of the month twelve months back and
            ' today, which is the same window as the 13 slots.
            lo_Condition.Add("enq." & ClsEnquiry.Co.StatusDate, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FirstDateOfMonth, ld_LastDateOfMonth, True)
            ls_Query = lo_Condition.GetQuery

            ' GROUP BY is added after GetQuery so it follows the WHERE clause. Its expressions
            ' repeat the month and year expressions of the SELECT, giving one row per calendar
            ' month.
            ls_Query = ls_Query & " GROUP BY " & ClsFieldParser.FormatDateField(ClsEnquiry.Co.StatusDate, ClsFieldParser.dateformat.MMM, "") & "," & "Year(" & ClsEnquiry.Co.StatusDate & ")"
            ldt_Customer = clsDataStore.Access.FillStatement(ls_Query)

            ' Compares every result row with all 13 slots on both month text and year. A result
            ' row that matches no slot is dropped without error.
            For Each r As DataRow In ldt_Customer.Rows
                For Each a As DataRow In ldt_ChartSource.Rows
                    If a.Item("WonMonth") = r.Item("WonMonth") And a.Item("WonYear") = r.Item("WonYear") Then
                        a.Item("Revenue") = r.Item("Revenue")
                    End If
                Next
            Next
            ' Removing the key columns leaves the chart with just the text label and the numeric
            ' Revenue column.
            ldt_ChartSource.Columns.Remove("WonMonth")
            ldt_ChartSource.Columns.Remove("WonYear")

            chtRevenue.DataSource = ldt_ChartSource
            chtRevenue.DataBind()

            ' If the whole window sums to zero, the data source is cleared. The chart then shows
            ' no data instead of thirteen zero points.
            Dim ln_Check As Long = ldt_ChartSource.Compute("SUM(Revenue)", "")
            If ln_Check = 0 Then
                chtRevenue.DataSource = Nothing
            End If


        Catch ex As Exception
            ' The cursor reset comes after the Try block, so it also runs after an error has been
            ' reported here.
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' On Escape, asks for confirmation and closes only if the user answers Yes. Any other key is
    ''' ignored.
    ''' </summary>
    Private Sub frmDash_Org_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ln_Choice As Long
                ln_Choice = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, ClsAlert.Caption)
                If ln_Choice = vbYes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
    End Sub

    ''' <summary>
    ''' Wraps Close so that an exception raised while the form closes is shown in a message box
    ''' instead of escaping the key handler.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the summary labels before filling them. If a fill routine fails, its label stays
    ''' empty instead of showing design-time text.
    ''' </summary>
    Private Sub frmDash_Org_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""

            lblNewLeads.Text = ""
            lblOpenLeads.Text = ""
            lblWonLeads.Text = ""
            lblLostLeads.Text = ""
            lblCancelLeads.Text = ""
            lblPendingLeads.Text = ""
            lblContactLeads.Text = ""
            lblQuotLeads.Text = ""
            ' Formats the current month as, for example, "Mar 2024".
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            ' wp_Fill must run before wp_CheckViewRights. Because each fill routine catches its
            ' own errors, the rights check and the maximize still run when a query fails.
            wp_Fill()
            wp_CheckViewRights()
            WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the quotations dated in the current month and sums their net amount, using two
    ''' separate single-value queries with the same date range.
    ''' </summary>
    Private Sub wp_Fill_Quotation()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Try
            Dim lo_Condition As New ClsConditionBuilder
            Dim ls_Query As String
            Dim ln_Count As Long
            Dim ln_Amount As Long

            ' Fills ld_From and ld_To by reference with the current month's bounds.
            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = " SELECT COUNT(" & ClsQuotationHeader.Co.ID & ") FROM QuotationHeader "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsQuotationHeader.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)

            ls_Query = lo_Condition.GetQuery()
            ln_Count = clsDataStore.Access.GetSingleValue(ls_Query)

            ' A new builder starts the amount query with no conditions, so the count query's date
            ' condition is not carried into it.
            lo_Condition = Nothing
            lo_Condition = New ClsConditionBuilder

            ' SUM over no rows is NULL in SQL. Passing the SUM through FieldIsNull with 0 is what
            ' gives the Long a number when the month has no quotations.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(" & ClsQuotationHeader.Co.NetAmount & ")", 0) & " FROM QuotationHeader "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsQuotationHeader.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)


            ls_Query = lo_Condition.GetQuery()
            ' Assigning to a Long rounds any fractional total to a whole number, so 1234.6 is
            ' shown as 1235.
            ln_Amount = clsDataStore.Access.GetSingleValue(ls_Query)

            lblQuotLeads.Text = ln_Count
            ' The last placeholder is 0, so a month with no quotations shows "0", not an
            ' empty label. With three-digit group sizes, 1234567 shows as
            ' "1,234,567".
            lblQuotAmount.Text = Format(ln_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Stay"

    ''' <summary>
    ''' Public, so the dashboard can be refilled after load by calling it again. Each callee handles
    ''' its own errors, so this Catch only sees failures raised outside them.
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
            wp_Fill_RevenueChart()
            wp_Fill_Piechart_FUPType()
            wp_Fill_Piechart_LeadProducts()
            wp_Fill_Piechart_Closure()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
    End Sub

    ''' <summary>
    ''' Counts the enquiries created in the current month, grouped by lead type. It sets the title
    ''' label and ws_PieChartTitle_Lead, then binds the result to ucPieChartLead, replacing whatever
    ''' another routine bound there before.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Lead Type"
            ws_PieChartTitle_Lead = "Lead Type"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ' The LEFT JOIN keeps enquiries that have no lead type. Every row carries the same
            ' constant 0.01 in the [%] column, and nothing in this routine recomputes that value.
            ls_Query = " SELECT usrChild.usrcName AS [Lead Type],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            ' Enquiries with no matching usrChild row group under a NULL name. ORDER BY puts
            ' that group first, so only row 0 is checked and relabelled here.
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Lead Type") Then
                    ldt_Temp.Rows(0)("Lead Type") = " - No-Lead-Type - "
                End If
            End If

            ' Binding replaces the chart's previous table. Setting the local variable to Nothing
            ' afterwards does not affect the chart's own reference.
            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the lead-type chart, but joins on the enquiry's region column
    ''' and uses its own placeholder for the missing-region group.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Region"
            ws_PieChartTitle_Lead = "Region"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = " SELECT usrChild.usrcName AS [Region],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            ' The name passed to IsNull must equal the alias in the query. A mismatch raises an
            ' exception, which the Catch reports, and the chart then keeps its old data.
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Region") Then
                    ldt_Temp.Rows(0)("Region") = " - No-Region - "
                End If
            End If

            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same pattern, grouping the current month's new enquiries by the source column,
    ''' and shares ucPieChartLead and its title with the other lead charts.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Source"
            ws_PieChartTitle_Lead = "Source"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = " SELECT usrChild.usrcName AS [Source],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Source") Then
                    ldt_Temp.Rows(0)("Source") = " - No-Source - "
                End If
            End If

            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same pattern, grouping the current month's new enquiries by priority. It writes
    ''' into the same chart and title field as the other lead charts.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Priority"
            ws_PieChartTitle_Lead = "Priority"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = " SELECT usrChild.usrcName AS [Priority],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Priority") Then
                    ldt_Temp.Rows(0)("Priority") = " - No-Priority - "
                End If
            End If

            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same pattern, grouping the current month's new enquiries by stage into the
    ''' shared lead chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Stage"
            ws_PieChartTitle_Lead = "Stage"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = " SELECT usrChild.usrcName AS [Stage],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Stage") Then
                    ldt_Temp.Rows(0)("Stage") = " - No-Stage - "
                End If
            End If

            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the follow-ups in the current month by follow-up type. It filters on the follow-up's
    ''' own date column and feeds its own chart and title, so it does not disturb the lead chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_FUPType()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartFupType.Text = "Follow Up Type"
            ws_PieChartTitle_FollowUp = "Follow Up Type"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ' The Followup table is aliased Fup. Unmatched types survive the LEFT JOIN and group
            ' under a NULL name, which is relabelled below.
            ls_Query = " SELECT usrChild.usrcName AS [Follow Up Type],Count(Fup.fupID) AS [Count], 0.01 AS [%] FROM Followup AS Fup LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsFollowup.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Follow Up Type") Then
                    ldt_Temp.Rows(0)("Follow Up Type") = " - NONE - "
                End If
            End If

            ucPieChartFollowUp.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the enquiries whose status changed in the current month, grouped by status name. It
    ''' sets no title label and binds to ucPcClosure.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ' A NULL syscID is not greater than 0, so enquiries without a matching sysChild row
            ' are excluded. A NULL Status can then come only from a matched row whose name is
            ' NULL.
            ls_Query = "SELECT sysChild.syscName AS [Status],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                       "FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & _
                       " WHERE sysChild.syscID > 0 "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.StatusDate, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ' There is no ORDER BY here, so row 0 is whichever group the database returns first,
            ' and only that row gets the NULL check.
            ls_Query = ls_Query & " GROUP BY sysChild.syscName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Status") Then
                    ldt_Temp.Rows(0)("Status") = " - NONE - "
                End If
            End If

            ucPcClosure.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the enquiries won in the current month, grouped by won reason, using the status date
    ''' as the month filter. It overwrites the shared lead chart and its title.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Won()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_Query As String
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Dim ldt_Temp As DataTable
        Try
            lblPchartLead.Text = "Won"
            ws_PieChartTitle_Lead = "Won"

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ' Concatenating the enum into the string inserts its numeric value as the status
            ' filter.
            ls_Query = "SELECT usrChild.usrcName AS [Won Reason],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                       "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                       " WHERE Enquiry.enqStatus_syscID=" & ClsEnquiry.lc_Status.Won
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.StatusDate, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ldt_Temp = clsDataStore.Access.FillStatement(ls_Query)
            If ldt_Temp.Rows.Count > 0 Then
                If ldt_Temp.Rows(0).IsNull("Won Reason") Then
                    ldt_Temp.Rows(0)("Won Reason") = " - No-Won-Reason - "
                End If
            End If

            ucPieChartLead.DataSource = ldt_Temp
            ldt_Temp = Nothing
            lo_Condition = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the enquiries created in the current month and sums their Amount column. The date
    ''' filter is on the enquiry date, not the status date.
    ''' </summary>
    Private Sub wp_Fill_New()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Try
            Dim lo_Condition As New ClsConditionBuilder
            Dim ls_Query As String
            Dim ln_Count As Long
            ' This Long receives the rounded total, and the label formats it with thousands
            ' separators.
            Dim ln_Amount As Long

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = "SELECT COUNT(" & ClsEnquiry.Co.ID & ") FROM Enquiry "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)

            ls_Query = lo_Condition.GetQuery()
            ln_Count = clsDataStore.Access.GetSingleValue(ls_Query)

            lo_Condition = Nothing
            lo_Condition = New ClsConditionBuilder

            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(" & ClsEnquiry.Co.Amount & ")", 0) & " FROM Enquiry "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.Date, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            ls_Query = lo_Condition.GetQuery()
            ln_Amount = clsDataStore.Access.GetSingleValue(ls_Query)

            lblNewLeads.Text = ln_Count
            lblNewAmount.Text = Format(ln_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts and totals all enquiries whose status is currently Open, regardless of any date. No
    ''' condition is added to either builder, so neither query has a date limit.
    ''' </summary>
    Private Sub wp_Fill_Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ln_Count As Long
            Dim ln_Amount As Long
            Dim lo_Condition As New ClsConditionBuilder
            Dim ls_Query As String

            ls_Query = "SELECT COUNT(" & ClsEnquiry.Co.ID & ") FROM Enquiry WHERE " & ClsEnquiry.Co.Status_syscID & " = " & ClsEnquiry.lc_Status.Open
            lo_Condition.BaseQuery = ls_Query
            ls_Query = lo_Condition.GetQuery()
            ln_Count = clsDataStore.Access.GetSingleValue(ls_Query)

            lo_Condition = Nothing
            lo_Condition = New ClsConditionBuilder

            ' Sums the Amount column, like the new-enquiry total, and uses FieldIsNull with 0 to
            ' get a number when there are no open enquiries.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(" & ClsEnquiry.Co.Amount & ")", 0) & " FROM Enquiry WHERE " & ClsEnquiry.Co.Status_syscID & " = " & ClsEnquiry.lc_Status.Open & " "
            lo_Condition.BaseQuery = ls_Query

            ls_Query = lo_Condition.GetQuery()
            ln_Amount = clsDataStore.Access.GetSingleValue(ls_Query)

            lblOpenLeads.Text = ln_Count
            lblOpenAmount.Text = Format(ln_Amount, "##,##,##,##0")


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the enquiries won in the current month, by status date, and sums BookedAmount.
    ''' BookedAmount is the same column the revenue chart totals, not the Amount column used for new
    ''' and open enquiries.
    ''' </summary>
    Private Sub wp_Fill_Won()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_From As DateTime
        Dim ld_To As DateTime
        Try

            Dim lo_Condition As New ClsConditionBuilder
            Dim ls_Query As String
            Dim ln_Count As Long
            Dim ln_Amount As Long

            clsApp.DatePeriod.Current.Month(ld_From, ld_To)

            ls_Query = "SELECT COUNT(" & ClsEnquiry.Co.ID & ") FROM Enquiry WHERE " & ClsEnquiry.Co.Status_syscID & " = " & ClsEnquiry.lc_Status.Won & " "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.StatusDate, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)

            ls_Query = lo_Condition.GetQuery()
            ln_Count = clsDataStore.Access.GetSingleValue(ls_Query)

            ' Starts the amount query with a new builder so the count query's date condition is
            ' not added a second time.
            lo_Condition = Nothing
            lo_Condition = New ClsConditionBuilder

            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(" & ClsEnquiry.Co.BookedAmount & ")", 0) & " FROM Enquiry WHERE " & ClsEnquiry.Co.Status_syscID & " = " & ClsEnquiry.lc_Status.Won & " "
            lo_Condition.BaseQuery = ls_Query

            lo_Condition.Add(ClsEnquiry.Co.StatusDate, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)

            ls_Query = lo_Condition.GetQuery()
            ln_Amount = clsDataStore.Access.GetSingleValue(ls_Query)

            lblWonLeads.Text = ln_Count
            lblWonAmount.Text = Format(ln_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, ClsAlert.Caption)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#End Region

End Class
