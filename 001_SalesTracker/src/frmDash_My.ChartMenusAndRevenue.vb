' Fills the dashboard's charts and figures for the employee in ObjectForm.gl_EmpID. Each
' context-menu item runs one chart fill routine under a wait cursor and shows any exception in a
' message box. The revenue chart works in two steps. It first builds a table of empty periods,
' either 13 months or the days of the current month so far. It then writes in summed booked
' amounts from Enquiry rows with status 1 and binds the table to chtRevenue. The cancel routine
' counts and sums this month's cancelled enquiries into two labels, and the chart labels open the
' context menus.
Imports SalesTracker.clsApp
Imports SalesTracker.clsDataStore
Imports SalesTracker.clsExcelExport
Imports SalesTracker.clsFiles
Imports SalesTracker.modFunctionName
Imports SalesTracker.clsFieldLabel
Imports SalesTracker.ClsConditionBuilder
Imports SalesTracker.ClsCurrencyFormatter


Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports clsDashboard

Imports SalesTracker.clsUtilityMIS

Imports Infragistics.UltraChart.Resources
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.UltraChart.Shared.Styles


Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Pie Chart


    Public Sub New()
        InitializeComponent()
        ' These run after InitializeComponent because the four context menus only exist once it
        ' has created them.
        cmsEnquiry.Renderer = New ClsToolbarRenderer
        cmsFollowUp.Renderer = New ClsToolbarRenderer
        cmsRevenue.Renderer = New ClsToolbarRenderer
        cmsClosure.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Every menu handler below has the same shape. It sets the wait cursor, calls one pie-chart
    ''' fill routine, and shows any exception as a critical message box. The cursor is reset after
    ''' the Try block, so it goes back to the arrow whether or not the fill fails.
    ''' </summary>
    Private Sub tsmiLeadType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_LeadType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset here, outside the Try, so a failed fill does not leave the wait
        ' cursor showing.
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub tsmiSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSource.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Soruce()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPriority.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Priority()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub tsmiStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Stage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub tsmiRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegion.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Region()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFollowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFollowUp.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_FUPType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosure.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Closure()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Won()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLost.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Lost()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub tsmiCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCancel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Cancel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


#Region "Revenue"

    ''' <summary>
    ''' Builds 13 monthly buckets, from the first day of the month twelve months ago through the
    ''' current month. It fills in the summed enqBookedAmount of this employee's status-1 enquiries
    ''' for each bucket and binds the result to chtRevenue. Catches its own exceptions and resets
    ''' the cursor itself.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart_Monthly()
        Me.Cursor = Cursors.WaitCursor
        Try
            lblRevenueChart.Text = "Monthly ..."
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            Dim _c As ClsConditionBuilder = New ClsConditionBuilder
            Dim _year As Integer
            Dim _month As Integer
            Dim _date As Date
            Dim _day As Long
            Dim _dtGrouped As DataTable
            Dim _dtBackup As DataTable
            Dim _workdate As Date
            Dim _dtStartDate As Date
            Dim _dtEndDate As Date
            Dim _dr As DataRow
            Dim _i As Integer
            Dim _nextMonth As Integer
            _dtBackup = New DataTable
            _dtGrouped = New DataTable

            ' WonMonth and WonYear are only matching keys against the query result, and
            ' WonMonthYear becomes the chart label. Revenue starts at 0, so months with no rows
            ' still show up as zero points.
            _dtGrouped.Columns.Add("WonMonth", GetType(String))
            _dtGrouped.Columns.Add("WonYear", GetType(String))
            _dtGrouped.Columns.Add("WonMonthYear", GetType(String))
            _dtGrouped.Columns.Add("Revenue", GetType(Double))

            ' Only the month and year of the date twelve months back are used. The day is dropped
            ' so the range starts on the 1st.
            _date = Today.AddMonths(-12)
            _month = _date.Month
            _year = _date.Year
            _day = _date.Date.Day

            _date = _year & "/" & _month & "/01"
            ' Example: on 15 Mar 2024 the start is 1 Mar 2023 and the end is today, 15 Mar 2024.
            _dtStartDate = _date
            _dtEndDate = Today
            _workdate = _dtStartDate
            ' The loop runs 0 to 12, so it adds 13 rows and includes both end months. In the
            ' example it gives Mar 2023 through Mar 2024.
            For _i = 0 To 12
                ' The first pass keeps the start month, and each later pass moves on one month.
                If _i > 0 Then _workdate = _workdate.AddMonths(1)
                _nextMonth = _workdate.Month
                _dr = _dtGrouped.NewRow
                _dr("WonMonth") = MonthName(_nextMonth).Substring(0, 3)
                _dr("WonYear") = _workdate.Year
                ' The label is the three-letter month name plus a two-digit year, for example "Mar
                ' 23".
                _dr("WonMonthYear") = MonthName(_nextMonth).Substring(0, 3) & " " & CStr(_workdate.Year).Substring(2, 2)
                _dr("Revenue") = 0
                _dtGrouped.Rows.Add(_dr)
                _dr = Nothing
            Next

            Dim _Sql As String = ""
            ' The query returns one row per month and year. The month is formatted as MMM so it
            ' can be compared with the WonMonth text built above.
            _Sql = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & " as WonMonth," & _
                   "Year(enqStatusDate) as WonYear," & _
                   "Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"


            _c.BaseQuery = _Sql
            ' The builder adds three conditions to the base query: this employee, enqStatus_syscID
            ' equal to 1, and enqStatusDate between the start date and today.
            _c.Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            _c.Add("enqStatus_syscID", ComparisionOperator.Equals, DataType.NumericType, 1, Nothing, True)
            _c.Add("enq.enqStatusDate", ComparisionOperator.Between, DataType.DateType, _dtStartDate, _dtEndDate, True)

            ' The GROUP BY must repeat the same month expression as the SELECT so that the grouped
            ' columns match.
            _Sql = _c.GetQuery & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & ",Year(enqStatusDate)"

            _dtBackup = Access.FillStatement(_Sql)

            ' This nested scan is a join on month and year. Each query row overwrites the Revenue
            ' of the bucket that matches it. A query row whose month is not among the 13 buckets
            ' is simply ignored.
            For Each rowBack As DataRow In _dtBackup.Rows
                For Each rowGroup As DataRow In _dtGrouped.Rows
                    If rowGroup("WonMonth") = rowBack("WonMonth") And _
                         rowGroup("WonYear") = rowBack("WonYear") Then
                        rowGroup("Revenue") = rowBack("Revenue")
                    End If
                Next
            Next

            ' The two key columns are removed before binding, so the chart only gets the
            ' WonMonthYear label and the Revenue value.
            _dtGrouped.Columns.Remove("WonMonth")
            _dtGrouped.Columns.Remove("WonYear")
            chtRevenue.DataSource = _dtGrouped
            chtRevenue.DataBind()
            Dim _Total As Long
            ' If all 13 buckets are still 0, the data source is cleared. The chart then shows no
            ' plot rather than a flat line of zeros.
            _Total = _dtGrouped.Compute("SUM(Revenue)", "")
            If _Total = 0 Then
                chtRevenue.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds one row per day from the 1st of the current month through today. It fills in the
    ''' summed enqBookedAmount of this employee's status-1 enquiries for each day and binds the
    ''' result to chtRevenue.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart_Daily()
        Me.Cursor = Cursors.WaitCursor
        Try
            lblRevenueChart.Text = "Daily ..."
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            Dim _c As ClsConditionBuilder = New ClsConditionBuilder
            Dim _dt As DataTable
            Dim _workdt As DataTable
            Dim _dr As DataRow
            Dim _drWork As DataRow
            Dim _Sql As String
            Dim _from, _to As Date
            Dim _workdate As Date
            Dim _i As Integer
            Dim _day As Integer
            Dim _dayFrom As Integer
            Dim _dayTo As Integer
            Dim _month As Integer
            Dim _Total As Long

            'Pre-Populate Day
            _workdt = New DataTable
            _dt = New DataTable

            _dt.Columns.Add("WonDay", GetType(String))
            _dt.Columns.Add("Revenue", GetType(Double))
            ' The range is the current month to date. On the 5th, for example, _from is the 1st
            ' and _to is the 5th.
            _from = New Date(Now.Year, Now.Month, 1)
            _to = Today.Date
            _workdate = _from

            _dayFrom = _from.Date.Day
            _dayTo = _to.Date.Day

            _month = _from.Month
            ' _dayFrom is always 1, so the first pass keeps _from and every later pass adds one
            ' day. On the 5th this gives rows "1" through "5", each with Revenue 0.
            For _i = _dayFrom To _dayTo
                If _i > 1 Then _workdate = _workdate.AddDays(1)
                _day = _workdate.Day
                _dr = _dt.NewRow
                ' WonDay is stored as text without a leading zero, so it can match what
                ' DATENAME(DAY, ...) returns.
                _dr("WonDay") = _day

                _dr("Revenue") = 0
                _dt.Rows.Add(_dr)
                _dr = Nothing
            Next


            ' DATENAME(DAY, ...) is a SQL Server function. Its result is the day of the month as
            ' text, for example "5".
            _Sql = " SELECT DATENAME(DAY,enqStatusDate) as [WonDay], Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"

            _c.BaseQuery = _Sql
            ' The conditions are the same as in the monthly chart, restricted to the current
            ' month's dates.
            _c.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            _c.Add("enqStatus_syscID", ComparisionOperator.Equals, DataType.NumericType, 1, Nothing, True)
            _c.Add("enq.enqStatusDate", ComparisionOperator.Between, DataType.DateType, _from, _to, True)

            ' Rows are grouped by the day of enqStatusDate.
            _Sql = _c.GetQuery & " GROUP BY DATENAME(DAY,enqStatusDate) "

            _workdt = Access.FillStatement(_Sql)

            ' Each grouped query row copies its Revenue into the pre-built row with the same day
            ' text. Days that have no query row keep 0.
            For Each _drWork In _workdt.Rows
                For Each _dr In _dt.Rows
                    If _dr("WonDay") = _drWork("WonDay") Then
                        _dr("Revenue") = _drWork("Revenue")
                    End If
                Next
            Next

            Dim _itr As Integer = 0

            ' Only the first and last rows get the month name added, for example "1 Mar" and "5
            ' Mar". On the 1st there is a single row, so it becomes "1 Mar" once.
            For Each _dr In _dt.Rows
                If _itr = 0 Or _itr = _dt.Rows.Count - 1 Then
                    _dr("WonDay") = _dr("WonDay") & " " & MonthName(_month).Substring(0, 3)
                End If
                _dr = Nothing
                _itr += 1
            Next

            chtRevenue.DataSource = _dt
            chtRevenue.DataBind()

            ' A month-to-date total of 0 clears the data source, just as in the monthly chart.
            _Total = _dt.Compute("SUM(Revenue)", "")
            If _Total = 0 Then
                chtRevenue.DataSource = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Replaces the chart's default invalid-data message with a centred, dark-grey, bold 12-point
    ''' "No Data.". Best-fit sizing is turned off so the font size stays fixed.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub utcTeamDashboard_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcTeamDashboard.SelectedTabChanged
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The monthly routine sets and resets the cursor and catches its own errors. This handler's
    ''' Try therefore only sees what escapes before that routine's own Try.
    ''' </summary>
    Private Sub tsmiMontlhy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMontlhy.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_RevenueChart_Monthly()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDaily_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDaily.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_RevenueChart_Daily()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Opens the revenue menu (Monthly or Daily) at an offset of 10,15 inside the label.
    ''' </summary>
    Private Sub lblRevenueChart_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblRevenueChart.Click
        Try
            cmsRevenue.Show(lblRevenueChart, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region
#Region "Closure Pie chart"

    ''' <summary>
    ''' Uses the same "No Data." styling as the revenue chart, applied here to the closure pie
    ''' chart.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Runs two scalar queries over the current month's date range for this employee. One counts
    ''' the cancelled enquiries and the other sums their enqAmount, and the results go into
    ''' lblCancelLeads and lblCancelAmount.
    ''' </summary>
    Private Sub wp_Fill_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim _Sql_Cancel As String
        Dim _lCancelLeads, _lCancelAmount As Long
        Dim c As ClsConditionBuilder = New ClsConditionBuilder
        Dim _dtBegin, _dtEnd As Date

        Try
            ' The Month call fills _dtBegin and _dtEnd through its arguments. Both must be set
            ' before either condition is added.
            clsApp.DatePeriod.Current.Month(_dtBegin, _dtEnd)
            ' The cancel status is written straight into the base query. The builder then adds the
            ' date range and employee conditions to it.
            _Sql_Cancel = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel

            c.BaseQuery = _Sql_Cancel
            c.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _dtBegin, _dtEnd, True)
            c.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            _Sql_Cancel = c.GetQuery

            _lCancelLeads = clsDataStore.Access.GetSingleValue(_Sql_Cancel)
            ' A fresh builder is created so the conditions from the count query are not carried
            ' into the amount query.
            c = Nothing
            c = New ClsConditionBuilder

            ' FieldIsNull wraps the SUM with a default of 0, so the amount is a number even when
            ' no enquiries were cancelled.
            _Sql_Cancel = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Cancel
            c.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            c.BaseQuery = _Sql_Cancel
            c.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _dtBegin, _dtEnd, True)
            _Sql_Cancel = c.GetQuery

            _lCancelAmount = clsDataStore.Access.GetSingleValue(_Sql_Cancel)

            lblCancelLeads.Text = _lCancelLeads
            ' Commas between # placeholders turn on grouping, with group sizes taken from the
            ' current culture. The last placeholder is 0, so a zero amount shows 0.
            lblCancelAmount.Text = Format(_lCancelAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the closure pie-chart menu at an offset of 10,15 inside the label.
    ''' </summary>
    Private Sub lblPchartClosure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartClosure.Click
        Try
            cmsClosure.Show(lblPchartClosure, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows whatever table is currently bound to ucPcClosure in a modal frmMISZoom, along with the
    ''' closure chart title. The zoom form is disposed after it closes.
    ''' </summary>
    Private Sub tsmiClosureZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosureZoom.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim _dt As New DataTable
            Dim _frmMISZoom As New frmMISZoom

            _frmMISZoom.pTitle = ws_PieChartTitle_Closure
            ' The pCanExportToPng setting is taken from wb_CanExportToExcel.
            _frmMISZoom.pCanExportToPng = wb_CanExportToExcel
            ' The table is passed as it stands, so the zoom shows the last data the pie chart was
            ' filled with. If no data source is set, Nothing is passed.
            _dt = ucPcClosure.DataSource

            _frmMISZoom.pDataTable = _dt

            _frmMISZoom.ShowDialog()
            _frmMISZoom.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


    ''' <summary>
    ''' The drill-down to cancelled leads only runs when lg_Edition is 5. For any other edition the
    ''' double-click only switches the cursor to wait and back.
    ''' </summary>
    Private Sub lblCancelLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCancelLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        Try
            If (lg_Edition = 5) Then
                Me.wp_Dash_Lead_Cancel()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
