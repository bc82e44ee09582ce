' Fills a dashboard of booked enquiries (enqStatus_syscID = 1) for one employee and a date range:
' a per-date count chart, and reason, product-count and product-value pies, each with a grid.
' wp_Fill runs four queries in a fixed order. Each query takes an edition-specific SQL text
' (Jet/Access functions iif, cdbl and format for editions 1, 3, 4 and 6; SQL Server isnull and
' convert for 5 and 7), adds employee and date filters through a ClsConditionBuilder, and then
' appends a GROUP BY. The sections share the form-level fields ls_SQL, lg_Edition and wl_EmpID,
' and one Try block covers all of them.
Partial Public Class frmDash_BookedEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Each section binds its controls only when its query returns rows; otherwise it sets their
    ''' DataSource to Nothing, so results from an earlier run are not left on screen.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        ' Four new tables are made on each call, so no earlier rows can remain in a result.
        Dim ldt_Summary As New DataTable
        Dim ldt_Reason As New DataTable
        Dim ldt_ProductCount As New DataTable
        Dim ldt_ProductValue As New DataTable
        ' One running total is reused by the three percentage sections, and each section resets it
        ' before use.
        Dim wl_Total As Double = 0
        Dim lo_ConBuilder As New ClsConditionBuilder()

        ls_FromDate = Format(dtpFromDate.Value, "yyyy/MM/dd")
        ls_ToDate = Format(dtpToDate.Value, "yyyy/MM/dd")
        Try
            ' An edition outside these cases leaves ls_SQL as it was before this call, and that
            ' text becomes the base query.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The date comes back as dd-MMM-yyyy text, so the chart's X axis shows string
                    ' labels.
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] " & _
                     "FROM(Enquiry) " & _
                     "WHERE Enquiry.enqStatus_syscID = 1 "

                Case 5, 7
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], convert(varchar,Enquiry.enqStatusDate,103) AS [Date] " & _
                        "FROM Enquiry " & _
                        "WHERE Enquiry.enqStatus_syscID = 1 "
            End Select

            lo_ConBuilder.BaseQuery = ls_SQL
            ' Equality needs a single value, so the upper-bound argument is Nothing; the Between
            ' filter on the next line uses both picker values.
            lo_ConBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            lo_ConBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_ConBuilder.GetQuery
            ' GROUP BY has to follow the conditions the builder adds, so it is appended only after
            ' GetQuery.
            ls_SQL = ls_SQL & " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Summary)

            If ldt_Summary.Rows.Count > 0 Then
                ultraBookEnquiryChart.DataSource = ldt_Summary
                ultraBookEnquiryChart.DataBind()
                ultraBookEnquiryChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                ' The axis top is one more than the largest daily count, giving headroom: a peak
                ' of 7 enquiries draws a 0 to 8 axis.
                ultraBookEnquiryChart.Axis.Y.RangeMax = ldt_Summary.Compute("Max(Enquiry)", "") + 1
                ultraBookEnquiryChart.Axis.Y.RangeMin = 0
                ultraBookEnquiryChart.Axis.X.ScrollScale.Visible = True
                ultraBookEnquiryChart.Axis.Y.ScrollScale.Visible = True
            Else
                ultraBookEnquiryChart.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            ' A fresh builder stops the previous section's conditions from carrying into this
            ' query.
            lo_ConBuilder = New ClsConditionBuilder()

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' A missing reason becomes a single space, so enquiries without a reason group
                    ' under one blank label. The zero double column gives the grid a numeric %
                    ' slot to fill in later.
                    ls_SQL = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason]," & _
                        "Count(Enquiry.enqID) AS [Enquiry],cdbl(0) AS [%] FROM Enquiry " & _
                        "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                        "WHERE Enquiry.enqStatus_syscID = 1 "

                Case 5, 7
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Reason]," & _
                         "Count(Enquiry.enqID) AS [Enquiry],convert(float,0) AS [%] " & _
                         "FROM Enquiry LEFT JOIN usrChild " & _
                         "ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                         "WHERE Enquiry.enqStatus_syscID = 1 "
            End Select

            lo_ConBuilder.BaseQuery = ls_SQL
            lo_ConBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            lo_ConBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_ConBuilder.GetQuery()
            ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Reason)

            If ldt_Reason.Rows.Count > 0 Then
                ultraPieReasonChart.DataSource = ldt_Reason
                ultraPieReasonChart.DataBind()

                grdBookReason.DataSource = ldt_Reason
                With grdBookReason
                    .Columns(0).Width = 278
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 50
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 50
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                wl_Total = 0
                ' Sum of the per-reason counts. The zero check skips the division when the sum is
                ' zero.
                wl_Total = ldt_Reason.Compute("Sum(Enquiry)", "")
                If wl_Total <> 0 Then
                    For Each GridRows As DataGridViewRow In grdBookReason.Rows
                        ' Percentage of the total, rounded to two places. For example, counts 3
                        ' and 1 give a total of 4 and show 75 and 25.
                        GridRows.Cells(2).Value = Math.Round(GridRows.Cells(1).Value / wl_Total * 100, 2)
                    Next GridRows
                End If
            Else
                ultraPieReasonChart.DataSource = Nothing
                grdBookReason.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            lo_ConBuilder = New ClsConditionBuilder()

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The right joins keep every order line. The WHERE on Enquiry then drops lines
                    ' whose enquiry is missing or not booked. The count is of order lines per
                    ' product name, so one enquiry with two lines for the same product counts 2.
                    ls_SQL = "SELECT iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [Product Name]," & _
                        "Count(OrderProduct.enqID) AS [Count],cdbl(0) AS [%] FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) " & _
                        "ON Product.prodID = OrderProduct.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 1 "

                Case 5, 7
                    ls_SQL = "SELECT isnull(Product.prodName,' ') AS [Product Name]," & _
                        "Count(OrderProduct.enqID) AS [Count],convert(float,0) AS [%] " & _
                        "FROM Product RIGHT JOIN " & _
                        "(Enquiry RIGHT JOIN OrderProduct ON  Enquiry.enqID = OrderProduct.enqID) " & _
                        "ON Product.prodID = OrderProduct.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 1 "
            End Select

            lo_ConBuilder.BaseQuery = ls_SQL
            lo_ConBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            lo_ConBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_ConBuilder.GetQuery()
            ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ProductCount)

            If ldt_ProductCount.Rows.Count > 0 Then
                ultraPieProductChart.DataSource = ldt_ProductCount
                ultraPieProductChart.DataBind()

                grdProductCount.DataSource = ldt_ProductCount
                With grdProductCount
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With

                wl_Total = 0
                ' Every group holds at least one order line whose enqID matched a booked enquiry,
                ' so the total is at least 1 whenever rows exist.
                wl_Total = ldt_ProductCount.Compute("Sum(Count)", "")

                ' For example, products counted 2, 1 and 1 give a total of 4 and show 50, 25 and
                ' 25.
                For Each GridRows As DataGridViewRow In grdProductCount.Rows
                    GridRows.Cells(2).Value = Math.Round(GridRows.Cells(1).Value / wl_Total * 100, 2)
                Next GridRows
            Else
                ultraPieProductChart.DataSource = Nothing
                grdProductCount.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            lo_ConBuilder = New ClsConditionBuilder()

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' Same joins as the count query, but this one sums opAmount per product name.
                    ' Amounts can sum to zero, which is why the division below is guarded.
                    ls_SQL = "SELECT  iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [Name],Sum(OrderProduct.opAmount) AS [ProductValue],cdbl(0) AS [%] " & _
                                "FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct " & _
                                "ON Enquiry.enqID =  OrderProduct.enqID) " & _
                                "ON Product.prodID = OrderProduct.prodID " & _
                                "WHERE Enquiry.enqStatus_syscID = 1"
                Case 5, 7
                    ls_SQL = "SELECT isnull(Product.prodName,' ') AS [Name]," & _
                                "Sum(OrderProduct.opAmount) AS [ProductValue],convert(float,0) AS [%] " & _
                                "FROM Product RIGHT JOIN (Enquiry RIGHT JOIN OrderProduct " & _
                                "ON Enquiry.enqID =  OrderProduct.enqID) " & _
                                "ON Product.prodID = OrderProduct.prodID " & _
                                "WHERE Enquiry.enqStatus_syscID = 1"
            End Select
            lo_ConBuilder.BaseQuery = ls_SQL
            lo_ConBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
            lo_ConBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_ConBuilder.GetQuery()
            ls_SQL = (ls_SQL & " GROUP BY Product.prodName")
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ProductValue)

            If ldt_ProductValue.Rows.Count > 0 Then
                ultraPieProductValue.DataSource = ldt_ProductValue
                ultraPieProductValue.DataBind()

                grdProductValue.DataSource = ldt_ProductValue
                With grdProductValue
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                wl_Total = 0
                ' Share of total value. For example, amounts of 150 and 50 give 75 and 25.
                wl_Total = ldt_ProductValue.Compute("Sum(ProductValue)", "")
                If wl_Total <> 0 Then
                    For Each GridRows As DataGridViewRow In grdProductValue.Rows
                        GridRows.Cells(2).Value = Math.Round(GridRows.Cells(1).Value / wl_Total * 100, 2)
                    Next
                End If
            Else
                ultraPieProductValue.DataSource = Nothing
                grdProductValue.DataSource = Nothing
            End If
        Catch ex As Exception
            ' An exception in any section stops the remaining sections, while controls already
            ' bound by earlier sections keep their data.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Has no body, so calling it through ITransaction leaves the form unchanged.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub

End Class
