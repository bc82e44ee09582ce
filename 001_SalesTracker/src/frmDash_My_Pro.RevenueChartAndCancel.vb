' Builds the revenue and cancellation figures on the personal dashboard, and styles the charts'
' empty state. wp_Fill_RevenueChart first lays out a 13-month skeleton table with zero revenue. It
' then queries won enquiries for the current employee, grouped by month and year, and copies each
' total into the matching skeleton row before binding the chart. wp_Fill_Cancel runs two scalar
' queries for the current month's cancelled enquiries, a count and an amount total, and writes
' them to labels. Each routine shows errors in a message box and resets the cursor after its Try
' block, so the wait cursor does not stick after a failure.
Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock

Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Core.Layout
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance

Partial Public Class frmDash_My_Pro
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblTitleTab As System.Windows.Forms.Label
    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label

    Private Sub wp_Fill_RevenueChart()
        Cursor = Cursors.WaitCursor
        Try
            ' Automatic range and label layout let the axes rescale to whatever totals are bound
            ' on each refill.
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto

            Dim objConditions As New ClsConditionBuilder

            ' Revenue procedure for current financial year
            Dim objRevenueDataTable As New DataTable
            Dim strSQL As String

            ' This skeleton guarantees one row per month even when the query returns nothing for
            ' it. Months without sales therefore plot as zero instead of disappearing from the
            ' axis.
            Dim dtMyData As DataTable = New DataTable
            With dtMyData
                .Columns.Add("WonMonth", GetType(System.String))
                .Columns.Add("WonYear", GetType(System.String))
                .Columns.Add("WonMonthYear", GetType(System.String))
                .Columns.Add("Revenue", GetType(System.Double))
            End With

            Dim dtStartDate As Date = DateAndTime.Today.AddMonths(-12)
            Dim iTransactionMonth As Integer = dtStartDate.Month
            Dim iTransactionYear As Integer = dtStartDate.Year
            Dim lDay As Long = dtStartDate.Date.Day

            ' Rebuilding the date from year and month snaps the start to the first day of that
            ' month, so the Between filter covers the whole starting month.
            dtStartDate = CType(CStr(iTransactionYear) & "/" & CStr(iTransactionMonth) & "/01", DateTime)
            Dim dtEndDate As Date = DateAndTime.Today

            Dim iRevenueMonth As Integer

            Dim dtMonthEndDate As Date = dtStartDate
            Dim iCount As Integer

            Dim objRevenueRow As DataRow

            ' Iterations 0 to 12 give 13 rows, from the same month a year ago through the current
            ' month inclusive. For example, run mid-month, the first row is that month last year
            ' and the last row is this month.
            For iCount = 0 To 12

                If iCount > 0 Then
                    dtMonthEndDate = dtMonthEndDate.AddMonths(1)
                End If

                iRevenueMonth = dtMonthEndDate.Month
                objRevenueRow = dtMyData.NewRow()
                ' WonMonth and WonYear are the join keys against the query result. WonMonthYear is
                ' the chart label: the three-letter month plus the last two digits of the year.
                objRevenueRow("WonMonth") = DateAndTime.MonthName(iRevenueMonth).Substring(0, 3)
                objRevenueRow("WonYear") = dtMonthEndDate.Year
                objRevenueRow("WonMonthYear") = DateAndTime.MonthName(iRevenueMonth).Substring(0, 3) & " " & CStr(dtMonthEndDate.Year).Substring(2, 2)
                objRevenueRow("Revenue") = 0
                dtMyData.Rows.Add(objRevenueRow)
                objRevenueRow = Nothing
            Next

            With objConditions

                ' The month expression here must produce the same three-letter text as
                ' MonthName(...).Substring(0, 3) above. Any group whose text differs matches no
                ' skeleton row, and its revenue stays 0.
                strSQL = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & " as WonMonth," & _
                        "Year(enqStatusDate) as WonYear," & _
                        "Sum(enq.enqBookedAmount) AS [Revenue]" & _
                         " FROM Enquiry enq"
                .BaseQuery = strSQL

                .Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                ' Status child ID 1 limits the sum to enquiries in that status; the Between
                ' condition uses the same window as the skeleton.
                .Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
                .Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate, True)
                strSQL = .GetQuery & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & "," & "Year(enqStatusDate)"
            End With

            objRevenueDataTable = clsDataStore.Access.FillStatement(strSQL)

            ' Each result row scans all 13 skeleton rows and overwrites Revenue where both month
            ' text and year agree.
            For Each dtRevenueDataRow As DataRow In objRevenueDataTable.Rows
                For Each objDataRow As DataRow In dtMyData.Rows
                    If (objDataRow("WonMonth") = dtRevenueDataRow("WonMonth")) And (objDataRow("WonYear") = dtRevenueDataRow("WonYear")) Then
                        objDataRow("Revenue") = dtRevenueDataRow("Revenue")
                    End If
                Next

            Next

            ' Dropping the key columns leaves only the label column and Revenue for the chart to
            ' bind.
            dtMyData.Columns.Remove("WonMonth")
            dtMyData.Columns.Remove("WonYear")


            chtRevenue.DataSource = dtMyData
            chtRevenue.DataBind()

            Dim l_sum As Long
            ' With no revenue in any month, the source is cleared so an all-zero series is not
            ' drawn.
            l_sum = dtMyData.Compute("SUM(Revenue)", "")
            If l_sum = 0 Then chtRevenue.DataSource = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Replaces the chart's empty-data message with a centred grey "No Data." notice.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."

            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best fit keeps the fixed 12-point bold font instead of letting the chart
            ' resize the text.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub utcTeamDashboard_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcTeamDashboard.SelectedTabChanged
        Try
            ' Keys not listed leave the title label as it was.
            Select Case e.Tab.Key
                Case "tbConversions"
                    lblTitleTab.Text = "Conversions"
                Case "tbFollowUps"
                    lblTitleTab.Text = "Follow Ups"
                Case "tbRevenue"
                    lblTitleTab.Text = "Revenue"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Fill_Cancel()
        Cursor = Cursors.WaitCursor
        Dim dtStartDate, dtEndDate As Date
        Try
            Dim lNumberOfLeads As Long
            Dim lCancelAmount As Long

            Dim objCondition As New ClsConditionBuilder
            ' The returned dates bound the current month and are reused by both queries below.
            clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            Dim strQuery As String

            ' The cancelled status is concatenated into the base query; the builder then adds the
            ' date range and employee filters.
            strQuery = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel
            objCondition.BaseQuery = strQuery
            objCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate, True)
            objCondition.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            strQuery = objCondition.GetQuery
            lNumberOfLeads = clsDataStore.Access.GetSingleValue(strQuery)

            objCondition = Nothing

            objCondition = New ClsConditionBuilder
            ' Wrapping the SUM in the null check makes a month with no cancellations return 0
            ' rather than NULL, so the Long assignment gets a number.
            strQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & _
                             " FROM Enquiry" & _
                             " WHERE enqStatus_syscID =  " & eSysChild.Cancel

            ' In this builder the employee condition is added before BaseQuery is set, whereas the
            ' first builder sets BaseQuery first.
            objCondition.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            objCondition.BaseQuery = strQuery
            objCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate, True)
            strQuery = objCondition.GetQuery
            lCancelAmount = clsDataStore.Access.GetSingleValue(strQuery)
            lblCancelLeads.Text = CStr(lNumberOfLeads)
            ' Repeated commas just turn on the culture's grouping, e.g. 1234567 gives "1,234,567".
            ' The last placeholder is 0, so a zero amount shows as "0", not an empty label.
            lblCancelAmount.Text = Format(lCancelAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Gives the closure chart the same centred "No Data." styling as the revenue chart.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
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


End Class
