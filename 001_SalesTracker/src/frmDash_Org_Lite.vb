Imports Infragistics.UltraChart.Shared.Styles

''' <summary>
''' Organization Dashboard of the Lite edition (frmMain opens it for edition 1). It shows the same
''' figures as frmDash_Org_Bas for the whole organization in the current month: lead counters,
''' follow-ups, 13 months of revenue, the products pie and the closure pie.
''' </summary>
Partial Public Class frmDash_Org_Lite

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The wait cursor covers the first full fill, which runs several queries in turn.
    ''' </summary>
    Private Sub frmDash_Org_Lite_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            ' The caption stays blank until the ClientSizeChanged handler calls gp_SetFormTitle.
            Me.Text = ""
            ' Shows the abbreviated month and four-digit year of today, the month that every
            ' counter and pie covers.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")
            ' Data is filled before maximizing, so the window opens with its figures already
            ' loaded.
            wp_Fill()
            ' The resize raised by maximizing sets the title.
            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset outside the Try, so it also comes back after a caught error.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmDash_Org_Lite_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            ' Runs on every client-size change, not only the one caused by maximizing, so the
            ' title is set again whenever the window is resized.
            gp_SetFormTitle(Me, "Organization Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmDash_Org_Lite_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The shared reference is cleared whichever way the form closes: Exit button, confirmed
        ' Escape or the window's close box.
        ObjectForm.go_frmDash_Org_Lite = Nothing
    End Sub

    Private Sub frmDash_Org_Lite_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Only Escape is handled. It closes the form just when the user answers Yes.
        If e.KeyValue = Keys.Escape Then
            If MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker") = MsgBoxResult.Yes Then Me.Close()
        End If
    End Sub

    Private Sub btnDashExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
        Me.Close()
    End Sub

    Private Sub picRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        ' Runs every query again for the current month, so counters and charts pick up changes
        ' made since the form opened.
        wp_Fill()
    End Sub

    ''' <summary>
    ''' Each step shows its own errors, so one failing query leaves the others filled.
    ''' </summary>
    Public Sub wp_Fill()
        ' The month bounds are read once, so every counter and pie in this pass uses the same
        ' range.
        Dim ld_From, ld_To As Date
        clsApp.DatePeriod.Current.Month(ld_From, ld_To)
        ' New leads are counted by enqDate. Won and lost leads are counted by enqStatusDate, and
        ' won ones sum enqBookedAmount instead of enqAmount. The open counter passes an empty date
        ' field, so it covers every open enquiry whatever its date.
        wp_Fill_CountSum("FROM Enquiry", "enqAmount", "enqDate", ld_From, ld_To, lblNewLeads, lblNewAmount)
        wp_Fill_CountSum("FROM Enquiry WHERE enqStatus_syscID = 0", "enqAmount", "", ld_From, ld_To, lblOpenLeads, lblOpenAmount)
        wp_Fill_CountSum("FROM Enquiry WHERE enqStatus_syscID = 1", "enqBookedAmount", "enqStatusDate", ld_From, ld_To, lblWonLeads, lblWonAmount)
        wp_Fill_CountSum("FROM Enquiry WHERE enqStatus_syscID = 2", "enqAmount", "enqStatusDate", ld_From, ld_To, lblLostLeads, lblLostAmount)
        wp_Fill_FollowUps(ld_From, ld_To)
        wp_Fill_RevenueChart()
        ' The products pie's base has no WHERE, while the closure pie's base ends in one. Both get
        ' the same date condition from wp_Fill_Pie.
        wp_Fill_Pie(ucPcLeadProducts, "SELECT prod.prodName AS [Product], SUM(ep.epQuantity) AS [SUM], 0.01 AS [%] " & _
            "FROM (EnquiryProduct AS ep LEFT JOIN Product AS prod ON ep.prodID = prod.prodID) LEFT JOIN Enquiry AS enq ON enq.enqID = ep.enqID", _
            "enqDate", ld_From, ld_To, "prod.prodName")
        wp_Fill_Pie(ucPcClosure, "SELECT sysChild.syscName AS [Status], Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID WHERE sysChild.syscID > 0", _
            "enqStatusDate", ld_From, ld_To, "sysChild.syscName")
    End Sub

    ''' <summary>
    ''' Count and amount of the enquiries in ls_From; a non-empty ls_DateField limits them to the
    ''' current month.
    ''' </summary>
    Private Sub wp_Fill_CountSum(ByVal ls_From As String, ByVal ls_SumField As String, ByVal ls_DateField As String, ByVal ld_From As Date, ByVal ld_To As Date, ByVal lo_Count As Label, ByVal lo_Amount As Label)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Slot 0 gets the count and slot 1 gets the summed amount.
            Dim la_Value(1) As Long
            ' A new builder is made on each pass, so the date condition is added only once to each
            ' query.
            For li_Idx As Integer = 0 To 1
                Dim lo_CB As New ClsConditionBuilder
                ' Pass 0 builds COUNT(enqID). Pass 1 builds SUM of ls_SumField, wrapped by
                ' ClsFieldParser.FieldIsNull with 0. For example, the won counter's pass 0 is
                ' "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 1" plus the month
                ' condition.
                lo_CB.BaseQuery = "SELECT " & IIf(li_Idx = 0, "COUNT(enqID)", ClsFieldParser.FieldIsNull("SUM(" & ls_SumField & ")", 0)) & " " & ls_From
                If ls_DateField <> "" Then
                    lo_CB.Add(ls_DateField, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
                End If
                la_Value(li_Idx) = clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)
            Next
            lo_Count.Text = la_Value(0)
            ' With a comma between digit placeholders, .NET groups by the current culture's group
            ' sizes rather than the pattern's positions. Under a culture that groups by threes,
            ' 1234567 shows as 1,234,567.
            lo_Amount.Text = Format(la_Value(1), "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Pending: open, assigned leads whose next follow-up is due by today or not set. Contacted:
    ''' follow-ups dated in the current month.
    ''' </summary>
    Private Sub wp_Fill_FollowUps(ByVal ld_From As Date, ByVal ld_To As Date)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_CB As New ClsConditionBuilder
            Dim lo_Due As New ClsConditionBuilder
            ' Pending counts only open enquiries (status 0) with an employee assigned (empID > 0).
            lo_CB.BaseQuery = "SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 0 "
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ' lo_Due has no base query. Its condition text goes inside the parentheses below and
            ' is ORed with the null test, so leads without a next follow-up date also count as
            ' due.
            lo_Due.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            lblPendingLeads.Text = clsDataStore.Access.GetSingleValue(lo_CB.GetQuery & " AND (" & lo_Due.GetQuery & " Or Enquiry.enqNextFupDate Is Null) ")

            ' A fresh builder is needed so the pending conditions do not carry into the follow-up
            ' count.
            lo_CB = New ClsConditionBuilder
            lo_CB.BaseQuery = "SELECT COUNT(fupID) FROM Followup "
            lo_CB.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            lblContactLeads.Text = clsDataStore.Access.GetSingleValue(lo_CB.GetQuery)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Won (booked) revenue per month, from the first of the month a year ago to today: 13 rows
    ''' labelled like "Mar 24", zero where nothing was won. An all-zero year shows "No Data.".
    ''' </summary>
    Private Sub wp_Fill_RevenueChart()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The Y axis is set back to automatic on every fill, so its range follows the newly
            ' bound values.
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            ' For a day in July, the start is 1 July of the previous year, and the loop below
            ' makes 13 rows from that July to this July.
            Dim ld_Start As Date = New Date(Today.AddMonths(-12).Year, Today.AddMonths(-12).Month, 1)
            Dim ldt_Months As New DataTable
            ldt_Months.Columns.Add("WonMonthYear", GetType(String))
            ldt_Months.Columns.Add("Revenue", GetType(Double))
            For li_Idx As Integer = 0 To 12
                Dim ld_Month As Date = ld_Start.AddMonths(li_Idx)
                ' The label is the first three letters of MonthName plus the last two digits of
                ' the year. It must match the key built from the query rows below, or that month
                ' stays at zero.
                ldt_Months.Rows.Add(MonthName(ld_Month.Month).Substring(0, 3) & " " & CStr(ld_Month.Year).Substring(2, 2), 0)
            Next

            ' The MMM text from FormatDateField must equal the MonthName prefix above for a group
            ' to land on its month row.
            Dim ls_Month As String = ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "")
            Dim lo_CB As New ClsConditionBuilder
            lo_CB.BaseQuery = "SELECT " & ls_Month & " AS WonMonth, Year(enqStatusDate) AS WonYear, Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"
            lo_CB.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            lo_CB.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_Start, Today, True)
            ' Grouping by month text and year gives at most one row per month in the range.
            Dim ldt_Won As DataTable = clsDataStore.Access.FillStatement(lo_CB.GetQuery & " GROUP BY " & ls_Month & ", Year(enqStatusDate)")
            ' Each won group is matched to its month row by label. Months without a group, or with
            ' a null sum, keep their 0.
            For Each ldr_Won As DataRow In ldt_Won.Rows
                Dim ls_Key As String = ldr_Won("WonMonth") & " " & CStr(ldr_Won("WonYear")).Substring(2, 2)
                For Each ldr_Month As DataRow In ldt_Months.Rows
                    If ldr_Month("WonMonthYear") = ls_Key And Not IsDBNull(ldr_Won("Revenue")) Then ldr_Month("Revenue") = ldr_Won("Revenue")
                Next
            Next

            chtRevenue.DataSource = ldt_Months
            chtRevenue.DataBind()
            ' The chart is bound first. If the total is zero, its DataSource is set to Nothing,
            ' and Chart_InvalidDataReceived then shows "No Data." A total below 0.5 also counts as
            ' zero, because CLng rounds the Double sum.
            If CLng(ldt_Months.Compute("SUM(Revenue)", "")) = 0 Then chtRevenue.DataSource = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds ls_Query for the current month (on ls_DateField) grouped by ls_Group; the null group
    ''' is shown as " - NONE - ".
    ''' </summary>
    Private Sub wp_Fill_Pie(ByVal lo_Chart As Infragistics.Win.UltraWinChart.UltraChart, ByVal ls_Query As String, ByVal ls_DateField As String, ByVal ld_From As Date, ByVal ld_To As Date, ByVal ls_Group As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_CB As New ClsConditionBuilder
            lo_CB.BaseQuery = ls_Query
            ' The condition is added to ls_DateField, so each pie filters on its own date column:
            ' enqDate for products and enqStatusDate for closures.
            lo_CB.Add(ls_DateField, ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            Dim lo_Dt As DataTable = clsDataStore.Access.FillStatement(lo_CB.GetQuery & " GROUP BY " & ls_Group)
            ' Column index 0 is used, so the same code labels the null group of either pie,
            ' whatever its first column is called. Only the first row is checked.
            If lo_Dt.Rows.Count > 0 AndAlso lo_Dt.Rows(0).IsNull(0) Then lo_Dt.Rows(0)(0) = " - NONE - "
            lo_Chart.DataSource = lo_Dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' One handler serves all three charts, so their empty states all show the same centred gray
    ''' "No Data." label in a fixed 12-point bold font.
    ''' </summary>
    Private Sub Chart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived, ucPcLeadProducts.InvalidDataReceived, ucPcClosure.InvalidDataReceived
        e.Text = "No Data."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

End Class
