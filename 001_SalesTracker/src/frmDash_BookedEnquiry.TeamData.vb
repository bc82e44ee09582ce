' Fills the team view of the booked-enquiry dashboard from four queries: bookings per day for a
' chart, and bookings by reason, product count and product value for three pie charts, each with a
' matching grid. Every query is limited to enquiries with enqStatus_syscID = 1, to employees of
' team wl_TeamID, and to the range in dtpFromDate and dtpToDate. Each query has the same shape: an
' outer SELECT over a UNION ALL of two grouped inner selects, one taking employees from
' TeamEmployee and one from Team. Each inner select gets its date condition from its own
' ClsConditionBuilder. lg_Edition picks which of two sets of SQL functions the text is written
' with.
Imports PririLio
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Styles
Partial Public Class frmDash_BookedEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Global Variables"
#End Region

#Region "Local Functions"
    ''' <summary>
    ''' Runs the four sections in order inside one Try. Each section clears the SQL strings and the
    ''' builder, runs its query, and then either binds the result or clears its controls. The
    ''' percentage columns are written into grid cells after binding, so they depend on the grid
    ''' showing the query's columns in order: name, amount, %.
    ''' </summary>
    Private Sub wp_FillTeamData()
        Dim ldtb_ChartData As New DataTable
        Dim ldtb_ReasonData As New DataTable
        Dim ldtb_ProductData As New DataTable
        Dim ldtb_ProductValueData As New DataTable
        Dim ld_Sum As Double = 0
        Dim lcls_Condition As New ClsConditionBuilder
        Dim ls_SQLYear As String = ""
        Dim ls_SQLMonth As String = ""
        Try

            ' Editions 1, 3, 4 and 6 get text written with format(), iif() and cdbl(). Editions 5
            ' and 7 get convert() with style 103 (dd/mm/yyyy), isnull() and cast(). Any other
            ' value leaves ls_SQLYear empty, so the builder starts from an empty base query.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' This string opens the outer SELECT and its FROM ( subquery. The parenthesis
                    ' is closed only by the text appended to ls_SQLMonth, so neither string is
                    ' complete SQL until the two are joined.
                    ls_SQLYear = "SELECT SUM(Enquiry1)AS [Enquiry],Date FROM (SELECT Count(Enquiry.enqID) AS [Enquiry1], format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLYear = "SELECT SUM(Enquiry1)AS [Enquiry],Date FROM (SELECT Count(Enquiry.enqID) AS [Enquiry1], convert(varchar,Enquiry.enqStatusDate,103) AS [Date] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLYear
            ' A Between condition on enqStatusDate using both picker values. The same call is
            ' repeated for every inner select, so both halves of each union cover the same date
            ' range.
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLYear = lcls_Condition.GetQuery
            ' Inner rows are grouped by the raw timestamp and the employee, so one day can produce
            ' several rows. The outer GROUP BY Date then sums them per formatted day. For example,
            ' two employees who each book 3 on the same day give inner rows 3 and 3, and one outer
            ' row with Enquiry 6.
            ls_SQLYear = ls_SQLYear + " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID UNION ALL "

            ' A new builder starts the second inner select with its own base query and a single
            ' date condition.
            lcls_Condition = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' This half takes employee ids from Team instead of TeamEmployee. UNION ALL
                    ' keeps duplicate rows, so an enquiry matched by both subqueries adds to the
                    ' day's total once from each half.
                    ls_SQLMonth = " SELECT Count(Enquiry.enqID) AS [Enquiry1], format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonth = " SELECT Count(Enquiry.enqID) AS [Enquiry1], convert(varchar,Enquiry.enqStatusDate,103) AS [Date] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLMonth
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonth = lcls_Condition.GetQuery
            ls_SQLMonth = ls_SQLMonth + " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID) AS tblBooked GROUP BY Date"

            ' The joined text has no ORDER BY, so the database decides the order of the dates the
            ' chart receives.
            ls_SQL = ls_SQLYear & ls_SQLMonth

            'Get Data According to Query
            clsDataStore.Access.FillStatement(ls_SQL, ldtb_ChartData)
            ' An empty result sets DataSource to Nothing, so the chart does not keep showing the
            ' previous team's or range's data.
            If ldtb_ChartData.Rows.Count > 0 Then
                ultraBookEnquiryChart.DataSource = ldtb_ChartData
                ultraBookEnquiryChart.DataBind()

                ultraBookEnquiryChart.Axis.Y.RangeType = AxisRangeType.Custom
                ' Compute returns the largest daily total, and one is added as headroom. For
                ' example, a busiest day of 7 bookings gives a Y axis from 0 to 8.
                ultraBookEnquiryChart.Axis.Y.RangeMax = ldtb_ChartData.Compute("Max(Enquiry)", "") + 1
                ultraBookEnquiryChart.Axis.Y.RangeMin = 0

                ' Both scroll scales are turned on so that a long date range can still be browsed
                ' on the chart.
                ultraBookEnquiryChart.Axis.X.ScrollScale.Visible = True
                ultraBookEnquiryChart.Axis.Y.ScrollScale.Visible = True
            Else
                ultraBookEnquiryChart.DataSource = Nothing
            End If

            '----------------------------------------------------------
            ls_SQL = String.Empty
            ls_SQLYear = String.Empty
            ls_SQLMonth = String.Empty
            ' The reason section reuses the same variables, so they are cleared and the builder is
            ' replaced first.
            lcls_Condition = New ClsConditionBuilder

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The LEFT JOIN keeps enquiries that have no reason, and these are named ' '.
                    ' cdbl(0) makes the outer [%] column a floating-point placeholder so the grid
                    ' can later hold decimal percentages. The inner 0 AS [%] is not selected by
                    ' the outer query.
                    ls_SQLYear = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],cdbl(0) AS [%] FROM (SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                             " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLYear = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],cast(0 as float) AS [%] FROM (SELECT isnull(usrChild.usrcName,' ') AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                             " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLYear
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLYear = lcls_Condition.GetQuery
            ' The inner select groups by usrcName, so all missing reasons fall into one NULL
            ' group. The outer select then groups them under ' ' together with the second half of
            ' the union.
            ls_SQLYear = ls_SQLYear + " GROUP BY usrChild.usrcName UNION ALL "

            lcls_Condition = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQLMonth = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                             " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonth = "SELECT isnull(usrChild.usrcName,' ') AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                             " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLMonth
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonth = lcls_Condition.GetQuery
            ls_SQLMonth = ls_SQLMonth + " GROUP BY usrChild.usrcName) AS tblBooked GROUP BY reason"

            ls_SQL = ls_SQLYear & ls_SQLMonth

            'Get Data According to Query
            clsDataStore.Access.FillStatement(ls_SQL, ldtb_ReasonData)
            If ldtb_ReasonData.Rows.Count > 0 Then
                ultraPieReasonChart.DataSource = ldtb_ReasonData
                ultraPieReasonChart.DataBind()

                ' The same table feeds both the pie chart and the grid, so the percentages written
                ' into the grid cells below are also what the grid's rows hold.
                grdBookReason.DataSource = ldtb_ReasonData
                With grdBookReason
                    ' Column 0 is the reason name, column 1 the count and column 2 the percentage.
                    ' For column 1, the second alignment assignment is the one that stays in
                    ' effect.
                    .Columns(0).Width = 278
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 50
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 50
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With

                ld_Sum = 0
                ' Compute sums the merged counts from both halves of the union, giving the
                ' denominator for the percentages.
                ld_Sum = ldtb_ReasonData.Compute("Sum(Enquiry)", "")
                ' When the total is zero the loop is skipped, and every % cell keeps the 0
                ' placeholder.
                If ld_Sum <> 0 Then
                    For Each lgrd_Row As DataGridViewRow In grdBookReason.Rows
                        ' Each row's share of the total is rounded to two decimals. For example,
                        ' counts 3 and 1 give a total of 4, so the rows show 75 and 25.
                        lgrd_Row.Cells(2).Value = Math.Round((lgrd_Row.Cells(1).Value / ld_Sum) * 100, 2)
                    Next
                End If

            Else
                ultraPieReasonChart.DataSource = Nothing
                grdBookReason.DataSource = Nothing
            End If

            '----------------------------------------------------------
            ls_SQL = String.Empty
            ls_SQLMonth = String.Empty
            ls_SQLYear = String.Empty
            lcls_Condition = New ClsConditionBuilder

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The RIGHT JOINs keep every OrderProduct row, the WHERE filter on Enquiry
                    ' columns drops lines that have no booked enquiry, and lines with no matching
                    ' product are named ' '. This counts order lines, not distinct enquiries, so
                    ' one enquiry with two lines for the same product adds 2.
                    ls_SQLYear = " SELECT ProductName,Sum(Count1) AS [Count],cdbl(0) AS [%] FROM (SELECT iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [ProductName], Count(OrderProduct.enqID) AS [Count1],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLYear = " SELECT ProductName,Sum(Count1) AS [Count],cast(0 as float) AS [%] FROM (SELECT isnull(Product.prodName,' ') AS [ProductName], Count(OrderProduct.enqID) AS [Count1],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLYear
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLYear = lcls_Condition.GetQuery
            ' Grouping by the raw prodName in the inner select matches the outer grouping on its
            ' alias ProductName, apart from the NULL names, which become ' '.
            ls_SQLYear = ls_SQLYear + " GROUP BY Product.prodName UNION ALL "

            lcls_Condition = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQLMonth = " SELECT iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [ProductName], Count(OrderProduct.enqID) AS [Count1],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonth = " SELECT isnull(Product.prodName,' ') AS [ProductName], Count(OrderProduct.enqID) AS [Count1],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLMonth
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonth = lcls_Condition.GetQuery
            ls_SQLMonth = ls_SQLMonth + " GROUP BY Product.prodName) AS tblBooked GROUP BY ProductName"

            ls_SQL = ls_SQLYear & ls_SQLMonth

            'Get Data According to Query
            clsDataStore.Access.FillStatement(ls_SQL, ldtb_ProductData)
            If ldtb_ProductData.Rows.Count > 0 Then

                ultraPieProductChart.DataSource = ldtb_ProductData
                ultraPieProductChart.DataBind()

                ' This grid uses narrower name and wider count columns than the reason grid. The
                ' same column order (name, count, %) is assumed by the loop below.
                grdProductCount.DataSource = ldtb_ProductData
                With grdProductCount
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With

                ld_Sum = 0
                ' The product counts are summed over all rows to get the total used for the
                ' percentages.
                ld_Sum = ldtb_ProductData.Compute("Sum(Count)", "")

                ' Each product's count is turned into a percentage rounded to two places. For
                ' example, counts 5, 3 and 2 give a total of 10, so the rows show 50, 30 and 20.
                For Each lgrd_Row As DataGridViewRow In grdProductCount.Rows
                    lgrd_Row.Cells(2).Value = Math.Round((lgrd_Row.Cells(1).Value / ld_Sum) * 100, 2)
                Next
            Else
                ultraPieProductChart.DataSource = Nothing
                grdProductCount.DataSource = Nothing
            End If

            '----------------------------------------------------------
            ls_SQL = String.Empty
            ls_SQLMonth = String.Empty
            ls_SQLYear = String.Empty
            lcls_Condition = New ClsConditionBuilder

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The product-value query uses the same joins as the count query, but sums
                    ' opAmount per product, so each share is weighted by amount and not by the
                    ' number of lines.
                    ls_SQLYear = " SELECT Name, SUM(ProductValue) as [Value],cdbl(0) AS [%] FROM ( SELECT iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [Name], Sum(OrderProduct.opAmount) AS [ProductValue],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON Enquiry.enqID =  OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                 " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLYear = " SELECT Name, SUM(ProductValue) as [Value],cast(0 as float) AS [%] FROM ( SELECT isnull(Product.prodName,' ') AS [Name], Sum(OrderProduct.opAmount) AS [ProductValue],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON Enquiry.enqID =  OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                 " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select


            lcls_Condition.BaseQuery = ls_SQLYear
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLYear = lcls_Condition.GetQuery
            ' There is no space after UNION ALL here, but ls_SQLMonth begins with a space, so the
            ' joined text is still separated correctly.
            ls_SQLYear = ls_SQLYear + " GROUP BY Product.prodName UNION ALL"

            lcls_Condition = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQLMonth = " SELECT iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [Name], Sum(OrderProduct.opAmount) AS [ProductValue],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON Enquiry.enqID =  OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonth = " SELECT isnull(Product.prodName,' ') AS [Name], Sum(OrderProduct.opAmount) AS [ProductValue],0 AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON Enquiry.enqID =  OrderProduct.enqID) ON Product.prodID = OrderProduct.prodID WHERE Enquiry.enqStatus_syscID = 1 And  Enquiry.empID IN " & _
                                  " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            lcls_Condition.BaseQuery = ls_SQLMonth
            lcls_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                               dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonth = lcls_Condition.GetQuery
            ls_SQLMonth = ls_SQLMonth + " GROUP BY Product.prodName) AS tblBooked GROUP BY Name"

            ls_SQL = ls_SQLYear & ls_SQLMonth

            'Get Data According to Query
            clsDataStore.Access.FillStatement(ls_SQL, ldtb_ProductValueData)
            If ldtb_ProductValueData.Rows.Count > 0 Then
                ultraPieProductValue.DataSource = ldtb_ProductValueData
                ultraPieProductValue.DataBind()

                grdProductValue.DataSource = ldtb_ProductValueData
                With grdProductValue
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With

                ld_Sum = 0
                ' The denominator is the total amount across products. For example, values 300 and
                ' 100 give shares of 75 and 25.
                ld_Sum = ldtb_ProductValueData.Compute("Sum(Value)", "")

                ' As in the reason grid, a zero total leaves the percentage placeholders at 0
                ' instead of dividing.
                If ld_Sum <> 0 Then
                    For Each lgrd_Row As DataGridViewRow In grdProductValue.Rows
                        lgrd_Row.Cells(2).Value = Math.Round((lgrd_Row.Cells(1).Value / ld_Sum) * 100, 2)
                    Next
                End If
            Else
                ultraPieProductValue.DataSource = Nothing
                grdProductValue.DataSource = Nothing
            End If

        Catch ex As Exception
            ' An exception in any section shows its message and skips the remaining sections.
            ' Controls already bound keep the new data, and later ones keep whatever they showed
            ' before.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Transaction Function"
    ''' <summary>
    ''' With an empty body, the function returns the Boolean default, False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    ''' <summary>
    ''' The add, clear, delete and edit members of ITransaction have empty bodies, so calling them
    ''' has no effect on this form.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub
#End Region


End Class
