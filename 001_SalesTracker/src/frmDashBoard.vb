' Builds a sales dashboard for one employee from the Enquiry, Followup and EnquiryAttachment
' tables. Most figures are limited to the range chosen in dtpFromDate and dtpToDate. wp_FillData
' does all the work in one pass: it builds each SQL string with ClsConditionBuilder or plain
' concatenation, runs it through clsDataStore.Access, and writes the result into a chart, a text
' box or a grid. Every query filters on the field wl_EmpID, so that field must hold the employee's
' id before wp_FillData runs. The three InvalidDataReceived handlers give each chart the same
' fixed-style message when its data cannot be plotted.
#Region "Imports"
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
#End Region

Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Bound to one row per grouped enquiry date, with the count in column Enquiry and the
    ''' formatted date in column Date.
    ''' </summary>
    Private WithEvents LineChartEnquiry As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents txtNewEnqCount As System.Windows.Forms.TextBox
    Friend WithEvents txtBookCount As System.Windows.Forms.TextBox
    Friend WithEvents txtLostCount As System.Windows.Forms.TextBox
    Friend WithEvents txtCancelCount As System.Windows.Forms.TextBox
    Friend WithEvents txtPendingFollowupCount As System.Windows.Forms.TextBox
    Friend WithEvents txtOpenCount As System.Windows.Forms.TextBox
    Friend WithEvents txtFollowupCount As System.Windows.Forms.TextBox
    Friend WithEvents txtAttachmentCount As System.Windows.Forms.TextBox
    Friend WithEvents txtNewEnqAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtBookedAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtLostAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtCancelAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtPendingFollowupAmount As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Shares its DataTable with grdBookLossCancelEnq, so the pie and the grid show the same rows.
    ''' </summary>
    Private WithEvents ultraPieBookLossCacelEnq As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grdBookLossCancelEnq As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Shares its DataTable with grdEnquiryTypes, so the pie and the grid show the same rows.
    ''' </summary>
    Private WithEvents ultraPieTypeOfEnquiry As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents grdEnquiryTypes As System.Windows.Forms.DataGridView

#Region "Operation Variables"
    ''' <summary>
    ''' Filled at the start of wp_FillData from the pickers in yyyy/MM/dd form; the queries
    ''' themselves pass the picker values straight to the condition builder.
    ''' </summary>
    Dim ls_FromDate As String
    Dim ls_ToDate As String

    ''' <summary>
    ''' Employee id that every dashboard query filters on. It is joined directly into several SQL
    ''' strings and also given to the condition builder, and it stays 0 until something assigns it.
    ''' </summary>
    Dim wl_EmpID As Long

#End Region

#Region "Events"

    ''' <summary>
    ''' Replaces the chart's invalid-data text with a centred, dark grey, bold 12-point label.
    ''' Turning FontSizeBestFit off keeps that fixed size instead of letting the chart scale the
    ''' text.
    ''' </summary>
    Private Sub LineChartEnquiry_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)

        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False

    End Sub

    ''' <summary>
    ''' Same message and style as the line chart, applied to the status pie chart's event arguments.
    ''' </summary>
    Private Sub ultraPieBookLossCacelEnq_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub


    ''' <summary>
    ''' Same message and style again, for the enquiry-type pie chart.
    ''' </summary>
    Private Sub ultraPieTypeOfEnquiry_InvalidDataReceived(sender As Object, e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
#End Region

#Region "Procedures"

    ''' <summary>
    ''' Runs about twenty queries one after another, and each step replaces the builder and the SQL
    ''' string. If any step throws, the remaining steps are skipped. Controls filled before the
    ''' failure show the new values, while later controls keep whatever they showed before.
    ''' </summary>
    Private Sub wp_FillData()
        Dim ll_Count As Integer = 0
        Dim ll_Amount As Double = 0.0
        Dim dt_LineChart As New DataTable
        Dim dt_TypeAmount As New DataTable
        Dim dt_Typecount As New DataTable
        Dim dt_BookChart As New DataTable
        Dim ld_TotalpieChart As Double = 0
        Dim ls_Max As String = "max(enquiry)"
        Dim ls_SQl As String = String.Empty

        Dim lobj_ClsConditionBuilder As New ClsConditionBuilder

        Try
            lblFrom.Focus()
            ls_FromDate = Format(dtpFromDate.Value, "yyyy/MM/dd")
            ls_ToDate = Format(dtpToDate.Value, "yyyy/MM/dd")

            ls_SQl = String.Empty

            ' Column names matter here: the chart binds to [Enquiry] and [Date], and the Y-axis
            ' maximum is computed from [Enquiry]. The date is formatted as ddMMMyyyy with "/"
            ' separators by ClsFieldParser.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS [Enquiry]," & ClsFieldParser.FormatDateField("Enquiry.enqDate", ClsFieldParser.dateformat.ddMMMyyyy, "/") & " AS [Date] FROM Enquiry"

            ' BaseQuery must be set before the conditions are added. GetQuery then returns the
            ' base text combined with the Between date range and the employee equality.
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            lobj_ClsConditionBuilder.Add("Enquiry.EmpID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ' Appended after GetQuery so that the grouping follows the WHERE text the builder
            ' produced. Grouping by the raw enqDate gives one row per distinct stored date value.
            ls_SQl = ls_SQl & " GROUP BY Enquiry.enqDate,Enquiry.EmpID"

            clsDataStore.Access.FillStatement(ls_SQl, dt_LineChart)

            ' With no rows, the chart is unbound and shows the empty-chart text instead of the
            ' previous data.
            If dt_LineChart.Rows.Count > 0 Then

                LineChartEnquiry.DataSource = dt_LineChart
                LineChartEnquiry.DataBind()

                ' Pins the Y axis from 0 to the largest daily count. For example, counts of 3, 7
                ' and 2 give a range of 0 to 7. Compute returns an Object, hence the CDbl.
                LineChartEnquiry.Axis.Y.RangeType = AxisRangeType.Custom
                LineChartEnquiry.Axis.Y.RangeMin = 0
                LineChartEnquiry.Axis.Y.RangeMax = CDbl(dt_LineChart.Compute("Max(Enquiry)", ""))

                ' Tells the chart to read the bound table transposed, and adds a scroll bar on the
                ' X axis for long date ranges.
                LineChartEnquiry.Data.SwapRowsAndColumns = True
                LineChartEnquiry.Axis.X.ScrollScale.Visible = True
            Else
                LineChartEnquiry.DataSource = Nothing
                LineChartEnquiry.EmptyChartText = "Data not available"
            End If

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' The base text already contains a WHERE clause, and GetQuery combines the builder's
            ' enqDate range with it. This counts enquiries created in the range.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry  WHERE Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl

            lobj_ClsConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Amount = 0

            ' The single value is converted into the Integer ll_Count, which is then shown as
            ' text.
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtNewEnqCount.Text = ll_Count

            dt_TypeAmount = New DataTable

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' SUM over no matching rows yields NULL. The DBNull check below turns that case into 0
            ' instead of failing in CDbl.
            ls_SQl = "SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry WHERE Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()


            clsDataStore.Access.FillStatement(ls_SQl, dt_TypeAmount)
            If dt_TypeAmount.Rows.Count > 0 Then
                ' If the query returns no row at all, the text box keeps its previous value.
                If Not IsDBNull(dt_TypeAmount.Rows(0).Item(0)) Then
                    ll_Amount = CDbl(dt_TypeAmount.Rows(0).Item(0))
                    txtNewEnqAmt.Text = ll_Amount
                Else
                    txtNewEnqAmt.Text = 0
                End If
            End If


            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Status id 1 feeds the booked box. It filters on enqStatusDate instead of enqDate, so
            ' it counts enquiries whose status date falls in the range, whenever they were
            ' created.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry  WHERE Enquiry.enqStatus_syscID=1 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl

            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Amount = 0

            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtBookCount.Text = ll_Count

            dt_TypeAmount = New DataTable

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Sums enqBookedAmount, while the other status totals sum enqAmount.
            ls_SQl = "SELECT Sum(Enquiry.enqBookedAmount) AS Amount FROM Enquiry WHERE Enquiry.enqStatus_syscID=1 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()


            clsDataStore.Access.FillStatement(ls_SQl, dt_TypeAmount)
            If dt_TypeAmount.Rows.Count > 0 Then
                If Not IsDBNull(dt_TypeAmount.Rows(0).Item(0)) Then
                    ll_Amount = CDbl(dt_TypeAmount.Rows(0).Item(0))
                    txtBookedAmt.Text = ll_Amount
                Else
                    txtBookedAmt.Text = 0
                End If
            End If

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Status id 2 feeds the lost boxes, again filtered on enqStatusDate.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry  WHERE Enquiry.enqStatus_syscID=2 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Amount = 0

            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtLostCount.Text = ll_Count

            dt_TypeAmount = New DataTable

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Same DBNull-to-0 handling as the other totals, here summing enqAmount for status 2.
            ls_SQl = "SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry WHERE Enquiry.enqStatus_syscID=2 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            clsDataStore.Access.FillStatement(ls_SQl, dt_TypeAmount)
            If dt_TypeAmount.Rows.Count > 0 Then
                If Not IsDBNull(dt_TypeAmount.Rows(0).Item(0)) Then
                    ll_Amount = CDbl(dt_TypeAmount.Rows(0).Item(0))
                    txtLostAmt.Text = ll_Amount
                Else
                    txtLostAmt.Text = 0
                End If
            End If

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Status id 3 feeds the cancel boxes, with the same enqStatusDate filter.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry  WHERE Enquiry.enqStatus_syscID=3 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Amount = 0

            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtCancelCount.Text = ll_Count

            dt_TypeAmount = New DataTable

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Amount total for status 3, with the same NULL handling as the other totals.
            ls_SQl = "SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry WHERE Enquiry.enqStatus_syscID=3 AND Enquiry.empID=" & wl_EmpID
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            clsDataStore.Access.FillStatement(ls_SQl, dt_TypeAmount)
            If dt_TypeAmount.Rows.Count > 0 Then
                If Not IsDBNull(dt_TypeAmount.Rows(0).Item(0)) Then
                    ll_Amount = CDbl(dt_TypeAmount.Rows(0).Item(0))
                    txtCancelAmt.Text = ll_Amount
                Else
                    txtCancelAmt.Text = 0
                End If
            End If

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Status 0 enquiries whose next follow-up date is on or before today. This ignores the
            ' date pickers, and Now.Date compares against midnight of the current day.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS [Count] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 0 "
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            lobj_ClsConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Amount = 0

            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtPendingFollowupCount.Text = ll_Count

            dt_TypeAmount = New DataTable

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Amount total for the same pending follow-up set, so the count and the amount always
            ' describe the same rows.
            ls_SQl = "SELECT SUM(Enquiry.enqAmount) AS [Amount] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 0 "
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            lobj_ClsConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            clsDataStore.Access.FillStatement(ls_SQl, dt_TypeAmount)
            If dt_TypeAmount.Rows.Count > 0 Then
                If Not IsDBNull(dt_TypeAmount.Rows(0).Item(0)) Then
                    ll_Amount = CDbl(dt_TypeAmount.Rows(0).Item(0))
                    txtPendingFollowupAmount.Text = ll_Amount
                Else
                    txtPendingFollowupAmount.Text = 0
                End If
            End If


            ls_SQl = String.Empty
            ' Status 0 count with no date filter at all, so it is the employee's all-time open
            ' total. It is built by concatenation, without the builder.
            ls_SQl = "SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry  WHERE  " & _
                   "(((Enquiry.enqStatus_syscID)=0) AND ((Enquiry.empID)=" & wl_EmpID & ")) "

            ll_Count = 0
            ll_Amount = 0

            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtOpenCount.Text = ll_Count

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' Counts follow-up rows, not distinct enquiries. An enquiry followed up three times in
            ' the range adds 3.
            ls_SQl = "SELECT Count(Followup.enqID) AS CountOfenqID FROM Followup" _
                                    & " WHERE(Followup.empID =" & wl_EmpID & ")"
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtFollowupCount.Text = ll_Count

            ls_SQl = String.Empty
            lobj_ClsConditionBuilder = New ClsConditionBuilder
            ' The WHERE on Enquiry.empID drops attachments that have no matching enquiry, because
            ' their joined empID is NULL and fails the equality.
            ls_SQl = "SELECT Count(EnquiryAttachment.enqID) AS CountOfenqID" _
                    & " FROM EnquiryAttachment" _
                    & " LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID" _
                    & " WHERE(Enquiry.empID = " & wl_EmpID & " )"
            lobj_ClsConditionBuilder.BaseQuery = ls_SQl
            lobj_ClsConditionBuilder.Add("EnquiryAttachment.eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQl = lobj_ClsConditionBuilder.GetQuery()

            ll_Count = 0
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQl)
            txtAttachmentCount.Text = ll_Count

            ''pie chart of enquiry by type

            ls_SQl = String.Empty

            ' Counts all of the employee's enquiries per type, with no date filter. FieldIsNull
            ' replaces a missing type name with "", and [%] starts as 0.0 so that a column exists
            ' for the percentages written later.
            ls_SQl = "SELECT " & ClsFieldParser.FieldIsNull("usrChild.usrcName", "") & " AS [Enquiry Type],  count(Enquiry.enqID) As [Enquiry],0.0 AS [%]" & _
                    " FROM Enquiry" & _
                    " LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID" & _
                    " WHERE(Enquiry.empID = " & wl_EmpID & ") Group by usrChild.usrcName" & _
                    " ORDER BY usrChild.usrcName"

            clsDataStore.Access.FillStatement(ls_SQl, dt_Typecount)

            If dt_Typecount.Rows.Count > 0 Then
                ' The same DataTable feeds both the pie chart and the grid.
                ultraPieTypeOfEnquiry.DataSource = dt_Typecount
                ultraPieTypeOfEnquiry.DataBind()

                With grdEnquiryTypes
                    .DataSource = dt_Typecount
                    ' The first two headers are blanked. The third keeps its column name "%".
                    .Columns.Item(0).HeaderText = " "
                    .Columns.Item(0).Width = 125
                    .Columns.Item(0).ReadOnly = True
                    .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns.Item(1).HeaderText = " "
                    .Columns.Item(1).Width = 45
                    .Columns.Item(1).ReadOnly = True
                    .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    .Columns.Item(2).Width = 43
                    .Columns.Item(2).ReadOnly = True
                    .Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End With

                ld_TotalpieChart = 0
                ' The total is used as the divisor for the percentages. The check below skips the
                ' loop when the total is 0 and avoids dividing by zero.
                ld_TotalpieChart = dt_Typecount.Compute("Sum(Enquiry)", "")

                If ld_TotalpieChart <> 0 Then
                    For Each grdRow As DataGridViewRow In grdEnquiryTypes.Rows
                        ' Each row's count is divided by the total and rounded to two decimals.
                        ' For example, counts 2 and 1 give a total of 3, so the rows show 66.67
                        ' and 33.33.
                        grdRow.Cells.Item(2).Value = Math.Round(((grdRow.Cells.Item(1).Value) / ld_TotalpieChart) * 100, 2)
                    Next
                End If

            Else
                ' No rows: both the chart and the grid are unbound, so stale data from an earlier
                ' run is not left on screen.
                ultraPieTypeOfEnquiry.DataSource = Nothing
                grdEnquiryTypes.DataSource = Nothing
                ultraPieTypeOfEnquiry.EmptyChartText = "Data not available"
            End If

            'pie chart of enquiry by status 

            ls_SQl = String.Empty
            ' The LEFT JOIN behaves like an inner join here: the WHERE on sysChild.syspID=1
            ' removes enquiries without a matching status row. There is no date filter and no
            ' ORDER BY.
            ls_SQl = "SELECT " & ClsFieldParser.FieldIsNull("sysChild.syscName", "") & " AS [Status],Count(Enquiry.enqID) AS [Enquiry],0.0 AS [%] FROM Enquiry" & _
                    " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" & _
                    " WHERE(sysChild.syspID=1 And Enquiry.empID = " & wl_EmpID & ") GROUP BY sysChild.syscName"

            clsDataStore.Access.FillStatement(ls_SQl, dt_BookChart)

            If dt_BookChart.Rows.Count > 0 Then
                ' The status pie and its grid share dt_BookChart, in the same way as the type pie.
                ultraPieBookLossCacelEnq.DataSource = dt_BookChart
                ultraPieBookLossCacelEnq.DataBind()

                With grdBookLossCancelEnq
                    .DataSource = dt_BookChart

                    .Columns.Item(0).HeaderText = " "
                    .Columns.Item(0).Width = 125
                    .Columns.Item(0).ReadOnly = True
                    .Columns.Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns.Item(1).HeaderText = " "
                    .Columns.Item(1).Width = 45
                    .Columns.Item(1).ReadOnly = True
                    .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    .Columns.Item(2).Width = 43
                    .Columns.Item(2).ReadOnly = True
                    .Columns.Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End With

                ld_TotalpieChart = 0
                ' Uses the same divide-and-round calculation as the type grid, guarded the same
                ' way against a zero total.
                ld_TotalpieChart = dt_BookChart.Compute("Sum(Enquiry)", "")

                If ld_TotalpieChart <> 0 Then
                    For Each grdRow As DataGridViewRow In grdBookLossCancelEnq.Rows
                        grdRow.Cells.Item(2).Value = Math.Round(((grdRow.Cells.Item(1).Value) / ld_TotalpieChart) * 100, 2)
                    Next
                End If

            Else
                ' Clears the status chart and grid when the query returns nothing.
                ultraPieBookLossCacelEnq.EmptyChartText = "Data not available"
                ultraPieBookLossCacelEnq.DataSource = Nothing
                grdBookLossCancelEnq.DataSource = Nothing
            End If

        Catch ex As Exception
            ' Any failure in a query, a conversion or the grid set-up ends the whole refresh with
            ' this one message box.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' Setting the numeric locals to Nothing resets them to 0. Clearing local references
            ' does not unbind the charts and grids, which still hold their DataTables.
            ls_SQl = Nothing
            ll_Count = Nothing
            ll_Amount = Nothing
            dt_LineChart = Nothing
            dt_TypeAmount = Nothing
            ls_Max = Nothing
        End Try
    End Sub
#End Region

End Class
