' Fills the team view of a cancelled-enquiry dashboard for the team in wl_TeamID. It makes four
' passes: cancellations per day, per reason, per product count and per product amount. Each pass
' builds one SQL statement from two fragments joined by UNION ALL: one covers employees listed in
' TeamEmployee for the team, the other employees in Team. Each fragment is filtered to status 3
' and the date-picker range. The result is bound to a chart and, for the last three passes, to a
' grid that is styled and given a client-side percentage column. The method reads form state set
' elsewhere (lg_Edition, wl_TeamID, the date pickers, ls_SQL).
Imports SalesTracker.Common
Imports SalesTracker.Constants
Imports SalesTracker.Database.ClsCreators
Imports System.Data.SqlClient

Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Core.Primitives


Partial Public Class frmDash_CancelEnquiry
    Inherits System.Windows.Forms.Form

#Region "DECLARATION"

#End Region

#Region "Team"
    ''' <summary>
    ''' Runs the four passes in a fixed order inside one Try. A query that returns no rows clears
    ''' that pass's chart and grid instead of binding them. The locals ld_TotalcancelbyProduct,
    ''' ls_QuryEnqCount and ls_QuryReasonCount are reused across passes and reset between them.
    ''' </summary>
    Private Sub wp_FillTeamData()
        Dim ldsEnquiryCount As New DataTable
        Dim ldsReasonCount As New DataTable
        Dim ldsProductCount As New DataTable
        Dim ldsProductValue As New DataTable


        Dim ld_TotalcancelbyProduct As Double = 0
        Dim ls_QuryEnqCount As String = ""
        Dim ls_QuryReasonCount As String = ""

        Dim lCondBuilder As ClsConditionBuilder

        lCondBuilder = New ClsConditionBuilder


        'Truncate the time value
        ls_FromDate = Format(dtpFromDate.Value, "yyyy/MM/dd")
        ' Together with the line above, this keeps only the date part of the pickers as
        ' "yyyy/MM/dd" text in form-level fields. The queries below hand the picker values
        ' themselves to the condition builder, not these strings.
        ls_ToDate = Format(dtpToDate.Value, "yyyy/MM/dd")

        'Set up the SQL statement
        Try

            ls_SQL = ""

            ' Both branches yield the same columns but use different SQL functions. Editions 1, 3,
            ' 4 and 6 use format(); editions 5 and 7 use convert(varchar, ..., 103). For any other
            ' edition value, ls_QuryEnqCount stays empty.
            Select Case lg_Edition


                Case 1, 3, 4, 6

                    ' This fragment opens the derived table with "FROM (". The parenthesis is
                    ' closed only by the second fragment's GROUP BY text, so the two strings must
                    ' be concatenated in this order.
                    ls_QuryEnqCount = "" & _
" SELECT Sum(Enquiry1) AS [Enquiry],Date" & _
" FROM (" & _
" SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
" format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date]" & _
" FROM Enquiry" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7

                    ls_QuryEnqCount = "" & _
" SELECT Sum(Enquiry1) AS [Enquiry],Date" & _
" FROM (" & _
" SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
" convert(varchar,Enquiry.enqStatusDate,103) AS [Date]" & _
" FROM Enquiry" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            End Select


            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryEnqCount

            ' The builder adds the Between condition on enqStatusDate to BaseQuery, and GetQuery
            ' returns the combined text. The GROUP BY is appended after the builder output so that
            ' it follows the WHERE clause.
            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryEnqCount = lCondBuilder.GetQuery
            ' Inner rows are grouped per status date and employee. UNION ALL keeps every row from
            ' both fragments, so an employee present in both TeamEmployee and Team for this team
            ' adds counts twice.
            ls_QuryEnqCount = ls_QuryEnqCount & "" & _
" GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID" & _
" UNION ALL "

            lCondBuilder = New ClsConditionBuilder

            'query for enquriy count in each team
            Select Case lg_Edition

                Case 1, 3, 4, 6

                    ' Second half of the union. It has the same column names and types as the
                    ' first fragment, but takes employees from Team instead of TeamEmployee.
                    ls_QuryReasonCount = "" & _
" SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
" format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date]" & _
" FROM Enquiry" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7

                    ls_QuryReasonCount = "" & _
" SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
" convert(varchar,Enquiry.enqStatusDate,103) AS [Date]" & _
" FROM Enquiry" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"


            End Select

            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryReasonCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryReasonCount = lCondBuilder.GetQuery
            ' Closes the derived table and sums per formatted Date text. Example: rows (2,
            ' 05-Mar-2020) and (3, 05-Mar-2020) become one row with Enquiry = 5.
            ls_QuryReasonCount = ls_QuryReasonCount & "" & _
" GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID)" & _
" GROUP BY Date"


            ' The first fragment ends with "UNION ALL " and the second supplies the closing
            ' parenthesis and outer GROUP BY, so only this order forms one valid statement.
            ls_SQL = ls_QuryEnqCount & ls_QuryReasonCount

            clsDataStore.Access.FillStatement(ls_SQL, ldsEnquiryCount)


            If ldsEnquiryCount.Rows.Count > 0 Then
                ultraCancelEnquiryChart.DataSource = ldsEnquiryCount
                ultraCancelEnquiryChart.DataBind()
                ultraCancelEnquiryChart.Axis.Y.RangeType = AxisRangeType.Custom
                ' The Y axis is fixed to run from zero to one above the largest daily total, so
                ' the highest point never touches the top edge. Example: a maximum of 7 gives
                ' RangeMax 8.
                ultraCancelEnquiryChart.Axis.Y.RangeMax = ldsEnquiryCount.Compute("Max(Enquiry)", "") + 1
                ultraCancelEnquiryChart.Axis.Y.RangeMin = 0
                ultraCancelEnquiryChart.Axis.X.ScrollScale.Visible = True
                ultraCancelEnquiryChart.Axis.Y.ScrollScale.Visible = True
            Else
                ' With no rows, the chart loses its binding instead of keeping the previous
                ' range's data.
                ultraCancelEnquiryChart.DataSource = Nothing
            End If


            ls_SQL = String.Empty
            ls_QuryReasonCount = String.Empty
            ls_QuryEnqCount = String.Empty

            lCondBuilder = New ClsConditionBuilder

            Select Case lg_Edition

                Case 1, 3, 4, 6

                    ' The outer [%] is cast to a double so the grid column can later hold
                    ' fractional percentages. The inner 0 AS [%] is not read by the outer select.
                    ' The RIGHT JOIN with usrChild supplies the reason name, and a null name is
                    ' replaced by a single space.
                    ls_QuryReasonCount = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],cdbl(0) AS [%]" & _
" FROM (" & _
" SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%]" & _
" FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

                Case 5, 7

                    ls_QuryReasonCount = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],cast(0 as float) AS [%]" & _
" FROM (" & _
" SELECT  isnull(usrChild.usrcName,' ') AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%]" & _
" FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            End Select

            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryReasonCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryReasonCount = lCondBuilder.GetQuery
            ls_QuryReasonCount = ls_QuryReasonCount & "" & _
" GROUP BY usrChild.usrcName" & _
" UNION ALL "

            ' Fresh builder for the Team half of the reason query. Its text closes the derived
            ' table as A and groups the summed counts by Reason.
            lCondBuilder = New ClsConditionBuilder

            Select Case lg_Edition

                Case 1, 3, 4, 6
                    ls_QuryEnqCount = "" & _
" SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%]" & _
" FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN  (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_QuryEnqCount = "" & _
" SELECT  isnull(usrChild.usrcName,' ') AS [Reason], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%]" & _
" FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN  (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            End Select


            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryEnqCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryEnqCount = lCondBuilder.GetQuery

            ls_QuryEnqCount = ls_QuryEnqCount & "" & _
" GROUP BY usrChild.usrcName) AS A GROUP BY Reason"


            ' Same pattern as the daily query: the "UNION ALL" fragment first, then the fragment
            ' that closes the derived table.
            ls_SQL = ls_QuryReasonCount & ls_QuryEnqCount

            'Fill in the data table
            clsDataStore.Access.FillStatement(ls_SQL, ldsReasonCount)

            If ldsReasonCount.Rows.Count > 0 Then
                ultraPieReasonChart.DataSource = ldsReasonCount
                ultraPieReasonChart.DataBind()
                grdCancelReason.DataSource = ldsReasonCount
                ' Column widths can only be set after DataSource is assigned, because the grid's
                ' columns come from the bound table.
                wp_AddTableStyles_Reason()


                ld_TotalcancelbyProduct = 0
                ' The grand total of cancelled enquiries across all reasons is the divisor for
                ' each row's share.
                ld_TotalcancelbyProduct = ldsReasonCount.Compute("Sum(Enquiry)", "")

                If ld_TotalcancelbyProduct <> 0 Then
                    For Each dgr As DataGridViewRow In grdCancelReason.Rows
                        ' Cells(1) holds the reason count and Cells(2) the [%] column. Example: 3
                        ' of a total of 8 gives Math.Round(37.5, 2) = 37.5. The zero check above
                        ' avoids dividing by a total of 0.
                        dgr.Cells(2).Value = Math.Round((dgr.Cells(1).Value / ld_TotalcancelbyProduct) * 100, 2)
                    Next
                End If
            Else
                grdCancelReason.DataSource = Nothing
                ultraPieReasonChart.DataSource = Nothing
            End If


            ls_SQL = String.Empty
            ls_QuryReasonCount = String.Empty
            ls_QuryEnqCount = String.Empty


            lCondBuilder = New ClsConditionBuilder


            ' The product-count query has no edition switch, so both editions run the same text.
            ' The 0.0 literal gives [%] a fractional type. Products come through EnquiryProduct,
            ' so an enquiry with several products counts once per product.
            ls_QuryReasonCount = "SELECT ProductName AS [Product Name], Sum(Count) AS [Count],0.0 AS [%]" & _
" FROM (" & _
" SELECT  Product.prodName AS [ProductName],count(Enquiry.enqID) AS [Count],0 AS [%]" & _
" FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"


            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryReasonCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryReasonCount = lCondBuilder.GetQuery
            ls_QuryReasonCount = ls_QuryReasonCount & "" & _
" GROUP BY Product.prodName" & _
" UNION ALL "

            ls_QuryEnqCount = " SELECT  Product.prodName AS [ProductName],count(Enquiry.enqID) AS [Count],0 AS [%]" & _
" FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN  (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryEnqCount

            ' The same builder instance is reused for this fragment after BaseQuery is replaced,
            ' rather than creating a new one as the earlier passes do.
            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryEnqCount = lCondBuilder.GetQuery

            ls_QuryEnqCount = ls_QuryEnqCount & "" & _
" GROUP BY Product.prodName) AS A GROUP BY ProductName"

            ls_SQL = ls_QuryReasonCount & ls_QuryEnqCount


            'Fill in the data table
            clsDataStore.Access.FillStatement(ls_SQL, ldsProductCount)

            If ldsProductCount.Rows.Count > 0 Then
                ultraPieProductChart.DataSource = ldsProductCount
                ultraPieProductChart.DataBind()
                grdCancelProduct.DataSource = ldsProductCount
                wp_AddTableStyles_ProductCount()

                ld_TotalcancelbyProduct = 0
                ' The total count across products is the divisor for the percentage loop below.
                ld_TotalcancelbyProduct = ldsProductCount.Compute("Sum(Count)", "")

                For Each dgr As DataGridViewRow In grdCancelProduct.Rows
                    ' Same share calculation as the reason grid. Example: 5 of 20 gives 25.
                    dgr.Cells(2).Value = Math.Round((dgr.Cells(1).Value / ld_TotalcancelbyProduct) * 100, 2)
                Next
            Else
                ultraPieProductChart.DataSource = Nothing
                grdCancelProduct.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            ls_QuryReasonCount = String.Empty
            ls_QuryEnqCount = String.Empty

            lCondBuilder = New ClsConditionBuilder

            ' Same shape as the count query, but sums EnquiryProduct.epAmount. The result keeps
            ' the column name Count, so the styling routine and the percentage code work unchanged
            ' on amounts.
            ls_QuryReasonCount = "SELECT ProductName AS [Product Name],Sum(Count) AS [Count],0.0 AS [%]" & _
" FROM (" & _
" SELECT Product.prodName AS [ProductName],Sum(EnquiryProduct.epAmount) AS [Count],0 AS [%]" & _
" FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"


            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryReasonCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryReasonCount = lCondBuilder.GetQuery
            ls_QuryReasonCount = ls_QuryReasonCount & "" & _
" GROUP BY Product.prodName" & _
" UNION ALL "

            ' Team half of the amount query. It has the same columns as the TeamEmployee half so
            ' the UNION ALL lines up.
            ls_QuryEnqCount = " SELECT Product.prodName AS [ProductName],Sum(EnquiryProduct.epAmount) AS [Count],0 AS [%]" & _
" FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" & _
" WHERE Enquiry.enqStatus_syscID = 3 And " & _
" Enquiry.empID IN  (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            'Where Condition 

            lCondBuilder.BaseQuery = ls_QuryEnqCount

            lCondBuilder.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_QuryEnqCount = lCondBuilder.GetQuery
            ls_QuryEnqCount = ls_QuryEnqCount & "" & _
" GROUP BY Product.prodName) AS A GROUP BY ProductName"

            ls_SQL = ls_QuryReasonCount & ls_QuryEnqCount


            'Fill in the data table
            clsDataStore.Access.FillStatement(ls_SQL, ldsProductValue)

            If ldsProductValue.Rows.Count > 0 Then
                ultraPieProductValue.DataSource = ldsProductValue
                ultraPieProductValue.DataBind()
                grdProductValue.DataSource = ldsProductValue
                wp_AddTableStyles_ProductValue()

                ld_TotalcancelbyProduct = 0
                ' A Sum over amounts returns DBNull when every amount is null. That case leaves
                ' the total at 0, and the zero check below then skips the percentage loop.
                If Not IsDBNull(ldsProductValue.Compute("Sum(Count)", "")) Then
                    ld_TotalcancelbyProduct = ldsProductValue.Compute("Sum(Count)", "")
                End If

                If ld_TotalcancelbyProduct <> 0 Then
                    For Each dgr As DataGridViewRow In grdProductValue.Rows
                        ' Each product's share of the total amount. Example: 250 of 1000 gives 25.
                        dgr.Cells(2).Value = Math.Round((dgr.Cells(1).Value / ld_TotalcancelbyProduct) * 100, 2)
                    Next
                End If

            Else
                ultraPieProductValue.DataSource = Nothing
                grdProductValue.DataSource = Nothing
            End If

        Catch excError As Exception

            ' Any failure in one pass ends the method with a message box. Charts and grids already
            ' filled by earlier passes keep their new data, while later ones keep whatever they
            ' showed before.
            MsgBox(excError.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Sizes the reason grid after binding. Column 0 is the reason text; the count and [%] columns
    ''' end up right-aligned, because the later alignment assignment replaces the earlier one. The
    ''' method assumes at least three bound columns.
    ''' </summary>
    Private Sub wp_AddTableStyles_Reason()
        Try
            With grdCancelReason
                .Columns(0).Width = 279
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 50
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 50
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Styles the product-amount grid with the same layout as the product-count grid: a 200-wide
    ''' name column, then right-aligned amount and [%] columns.
    ''' </summary>
    Private Sub wp_AddTableStyles_ProductValue()
        Try
            With grdProductValue
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the product-count grid after it is bound. Index 2 is the [%] column that the
    ''' percentage loop fills.
    ''' </summary>
    Private Sub wp_AddTableStyles_ProductCount()
        Try
            With grdCancelProduct
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch excError As Exception
            MsgBox(excError.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region


End Class
