' Builds and runs four SQL queries over enquiries with status id 2 for the team wl_TeamID, limited
' to the range between the two date pickers. Each result is bound to an Infragistics chart, and
' three of them are also bound to a DataGridView whose percentage column is filled in code. Each
' query is a UNION ALL of two halves, one matching employees through TeamEmployee and the other
' through Team. An outer query then regroups and sums the two halves. Each half gets its date
' condition from a fresh ClsConditionBuilder, lg_Edition picks the SQL dialect for three of the
' queries, and the grid-styling routines rely on being called after their grid is bound.
Partial Public Class frmDash_LossEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ' Holds the SQL to queries

#Region "Methods"

    ''' <summary>
    ''' Fills all the team data.
    ''' </summary>
    ''' <remarks>
    ''' 1. Fill Dataset for the team's lost enquiries,
    ''' 2. Checks whether the dataset has any records
    '''    a. If yes, 
    '''       i. Then bind the chart and get the total 
    '''      ii. Iterate through the grid to calculate 
    '''          the percentage of the sub total and set the value
    '''    b. If no records, set the value for chart and grid to Nothing.
    ''' </remarks>
    Private Sub wp_FillTeamData()

        'Declare data table variables to hold the dataset
        Dim ldt_LossEnquiry As New DataTable
        Dim ldt_LossReason As New DataTable
        Dim ldt_ProductCount As New DataTable
        Dim ldt_ProductValue As New DataTable
        Dim ldr_Loop As DataGridViewRow
        ' Reused as the denominator for each of the three percentage passes and reset before each
        ' one.
        Dim ll_TotalValue As Double = 0
        ' A new builder is created for every query half, so a condition added to one half is never
        ' carried into the next.
        Dim Condition As ClsConditionBuilder
        ' These hold the first half of the query being built, which ends in UNION ALL, and the
        ' second half, which closes the derived table; ls_SQL receives their concatenation.
        Dim ls_SubSQL As String = String.Empty
        Dim ls_SubUnionSQL As String = String.Empty

        'Loss Enquiry Timely Chart
        Condition = New ClsConditionBuilder()

        ' An exception in any section skips all later sections, while charts and grids already
        ' bound by earlier sections keep their data.
        Try
            ' Initialize the SQL
            ls_SQL = String.Empty

            ' When lg_Edition matches none of the listed cases, ls_SubSQL stays empty and the
            ' builder is given an empty base query.
            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' The inner query counts enquiries per raw status date and employee and turns
                    ' the date into day-month-year text. The derived table opened by this FROM (
                    ' is closed only by the text appended to the second half.
                    ls_SubSQL = "SELECT SUM(Enquiry1)AS [Enquiry],Date " & _
                                "FROM (SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
                                "format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN" & _
                            "(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ' Same shape as the branch above, but the date text comes from CONVERT style
                    ' 111 (yyyy/mm/dd), so the Date labels differ between dialects.
                    ls_SubSQL = "SELECT SUM(Enquiry1)AS [Enquiry],Date " & _
                                "FROM (SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
                                "convert(varchar,Enquiry.enqStatusDate,111) AS [Date] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN" & _
                            "(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select
            ' The date range is applied to each half separately, because each half filters its own
            ' enquiries before the union.
            Condition.BaseQuery = ls_SubSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubSQL = Condition.GetQuery()
            ' GROUP BY is appended after GetQuery, so it follows whatever condition text the
            ' builder produced. UNION ALL keeps duplicate rows from both halves, and the outer SUM
            ' then adds them.
            ls_SubSQL += " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID UNION ALL "
            Condition = New ClsConditionBuilder()

            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' The second half matches employees through the Team table instead of
                    ' TeamEmployee. It must return the same two columns in the same order as the
                    ' first inner select for the UNION ALL to line up.
                    ls_SubUnionSQL = " SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
                                    "format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN" & _
                            "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ls_SubUnionSQL = " SELECT Count(Enquiry.enqID) AS [Enquiry1], " & _
                                    "convert(varchar,Enquiry.enqStatusDate,111) AS [Date] " & _
                            "FROM Enquiry " & _
                            "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN" & _
                            "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select
            Condition.BaseQuery = ls_SubUnionSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubUnionSQL = Condition.GetQuery()
            ' Closes the derived table and regroups by the formatted date text, so rows for the
            ' same day from both halves, employees or timestamps collapse into one. Example: a day
            ' with 3 from the first half and 2 from the second gives one row with Enquiry = 5.
            ls_SubUnionSQL += " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID) AS tblLoss GROUP BY Date"

            ls_SQL = ls_SubSQL & ls_SubUnionSQL

            'Fill the dataset
            clsDataStore.Access.FillStatement(ls_SQL, ldt_LossEnquiry)
            ' An empty result clears the chart instead of binding it, so data from an earlier team
            ' or range is not left showing.
            If ldt_LossEnquiry.Rows.Count > 0 Then
                ultraLossEnquiryChart.DataSource = ldt_LossEnquiry
                ultraLossEnquiryChart.DataBind()
                ultraLossEnquiryChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                ' Fixes the Y axis from zero to one above the largest daily count; a maximum of 7
                ' gives an axis from 0 to 8. Compute returns an Object, which is converted
                ' implicitly here.
                ultraLossEnquiryChart.Axis.Y.RangeMax = ldt_LossEnquiry.Compute("Max(Enquiry)", "") + 1
                ultraLossEnquiryChart.Axis.Y.RangeMin = 0
            Else
                ultraLossEnquiryChart.DataSource = Nothing
            End If

            'Loss Reason Pie chart
            ls_SQL = String.Empty
            ' Each section resets all three query strings and the builder, so no text from the
            ' previous chart leaks into the next query.
            ls_SubSQL = String.Empty
            ls_SubUnionSQL = String.Empty
            Condition = New ClsConditionBuilder()

            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' The outer cdbl(0) gives the % column a floating type, so the grid can later
                    ' hold fractional percentages; the inner 0 AS [%] is never selected outward.
                    ' Enquiries with no matching reason come through the LEFT JOIN as null and iif
                    ' maps them to a single space.
                    ls_SubSQL = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],cdbl(0)AS [%] FROM (" & _
                                "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], " & _
                                       "Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] " & _
                                "FROM Enquiry LEFT JOIN " & _
                                    "usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                                "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                                " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ' CAST(0 AS float) and isnull play the same roles here as cdbl and iif do in
                    ' the other branch.
                    ls_SubSQL = "SELECT Reason,Sum(Enquiry1) AS [Enquiry],CAST(0 AS float) AS [%] FROM (" & _
                                "SELECT isnull(usrChild.usrcName,' ') AS [Reason], " & _
                                       "Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] " & _
                                "FROM Enquiry LEFT JOIN " & _
                                    "usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                                "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                                " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select
            Condition.BaseQuery = ls_SubSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubSQL = Condition.GetQuery()
            ' The inner query groups on raw usrcName, but the outer one groups on the Reason
            ' alias, so unnamed reasons (a space) from both halves merge into one row.
            ls_SubSQL += " GROUP BY usrChild.usrcName UNION ALL "
            Condition = New ClsConditionBuilder()

            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' This column list must mirror the first inner select exactly, including the
                    ' unused [%] column, or the union fails.
                    ls_SubUnionSQL = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason], " & _
                                       "Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] " & _
                                "FROM Enquiry LEFT JOIN " & _
                                    "usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                                "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                                " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ls_SubUnionSQL = "SELECT  isnull(usrChild.usrcName,' ') AS [Reason], " & _
                                       "Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] " & _
                                "FROM Enquiry LEFT JOIN " & _
                                    "usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                                "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                                " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            Condition.BaseQuery = ls_SubUnionSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubUnionSQL = Condition.GetQuery()
            ' The outer grouping on reason adds each reason's counts from both employee sources
            ' into the Enquiry column.
            ls_SubUnionSQL += " GROUP BY usrChild.usrcName) AS tblLoss GROUP BY reason"

            ls_SQL = ls_SubSQL & ls_SubUnionSQL

            'Fill the dataset
            clsDataStore.Access.FillStatement(ls_SQL, ldt_LossReason)
            ' The same table feeds both the pie chart and the grid, so the grid lists the chart's
            ' figures.
            If ldt_LossReason.Rows.Count > 0 Then
                ultraPieReasonChart.DataSource = ldt_LossReason
                ultraPieReasonChart.DataBind()
                grdLossReason.DataSource = ldt_LossReason
                ' Styling runs only after DataSource is set, because it indexes columns 0 to 2,
                ' which come from the bound table.
                wp_AddTableStyles_Reason()

                ' The loop writes each row's share into column 2 as Enquiry / total * 100, rounded
                ' to two places; 3 of 8 gives 37.5. The zero check skips the loop when the sum is
                ' 0, so no division by zero produces NaN or Infinity. Cell values are Objects and
                ' are resolved at run time.
                ll_TotalValue = 0
                ' Get the total
                ll_TotalValue = ldt_LossReason.Compute("Sum(Enquiry)", "")
                ' Check if it is zero
                If Not ll_TotalValue = 0 Then
                    ' Iterate through datagrid
                    For Each ldr_Loop In grdLossReason.Rows
                        ' Add percentage|Value*100/Total in the percentage column
                        ldr_Loop.Cells(2).Value = Math.Round((ldr_Loop.Cells(1).Value / ll_TotalValue) * 100, 2)
                    Next
                End If
            Else
                ' On an empty result both the chart and the grid are cleared, leaving no stale
                ' rows.
                ultraPieReasonChart.DataSource = Nothing
                grdLossReason.DataSource = Nothing
            End If

            'Product Loss bar chart
            ls_SQL = String.Empty
            ls_SubSQL = String.Empty
            ls_SubUnionSQL = String.Empty
            Condition = New ClsConditionBuilder()

            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' The RIGHT JOIN keeps every EnquiryProduct row, but the WHERE tests on
                    ' Enquiry columns drop rows with no matching enquiry. An enquiry with several
                    ' products is counted once for each product.
                    ls_SubSQL = " SELECT ProductName,Sum(Count1) AS [Count],cdbl(0) AS [%] FROM ( " & _
                          "SELECT  iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [ProductName], count(Enquiry.enqID) AS [Count1],0 AS [%] " & _
                        "FROM (Enquiry RIGHT JOIN " & _
                              "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                              "Product ON EnquiryProduct.prodID = Product.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                            " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ls_SubSQL = " SELECT ProductName,Sum(Count1) AS [Count],CAST(0 AS float) AS [%] FROM ( " & _
                          "SELECT isnull(Product.prodName,' ') AS [ProductName], count(Enquiry.enqID) AS [Count1],0 AS [%] " & _
                        "FROM (Enquiry RIGHT JOIN " & _
                              "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                              "Product ON EnquiryProduct.prodID = Product.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                            " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select

            Condition.BaseQuery = ls_SubSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubSQL = Condition.GetQuery()
            ' Inner grouping is by raw prodName and outer grouping by the ProductName alias, so
            ' unnamed products (a space) from both halves merge into one row.
            ls_SubSQL += " GROUP BY Product.prodName UNION ALL "
            Condition = New ClsConditionBuilder()

            Select Case lg_Edition
                ' In case of Access and DB2 databases
                Case 1, 3, 4, 6
                    ' The second half matches employees through Team and returns the same three
                    ' columns as the first inner select.
                    ls_SubUnionSQL = " SELECT  iif(isnull(Product.prodName)=true,' ',Product.prodName) AS [ProductName], count(Enquiry.enqID) AS [Count1],0 AS [%] " & _
                        "FROM (Enquiry RIGHT JOIN " & _
                              "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                              "Product ON EnquiryProduct.prodID = Product.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                            " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                ' In case of SQL and SQL Mobile
                Case 5, 7
                    ls_SubUnionSQL = " SELECT isnull(Product.prodName,' ') AS [ProductName], count(Enquiry.enqID) AS [Count1],0 AS [%] " & _
                        "FROM (Enquiry RIGHT JOIN " & _
                              "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                              "Product ON EnquiryProduct.prodID = Product.prodID " & _
                        "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                            " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select
            Condition.BaseQuery = ls_SubUnionSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubUnionSQL = Condition.GetQuery()
            ' The outer query sums each product's counts from both halves into the Count column.
            ls_SubUnionSQL += " GROUP BY Product.prodName) AS tblLoss GROUP BY ProductName"

            ls_SQL = ls_SubSQL & ls_SubUnionSQL

            'Fill the dataset
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ProductCount)
            If ldt_ProductCount.Rows.Count > 0 Then
                ultraPieProductChart.DataSource = ldt_ProductCount
                ultraPieProductChart.DataBind()
                grdLossProduct.DataSource = ldt_ProductCount
                ' This grid gets the same widths and alignment as the product value grid.
                wp_AddTableStyles_ProductCount()

                ' This is the same percentage pass as for reasons, with Count as the total; counts
                ' of 2, 3 and 5 give 20, 30 and 50.
                ll_TotalValue = 0
                ' Get the total
                ll_TotalValue = ldt_ProductCount.Compute("Sum(Count)", "")
                ' Check if it is zero
                If Not ll_TotalValue = 0 Then
                    ' Iterate through datagrid
                    For Each ldr_Loop In grdLossProduct.Rows
                        ' Add percentage|Value*100/Total in the percentage column
                        ldr_Loop.Cells(2).Value = Math.Round((ldr_Loop.Cells(1).Value / ll_TotalValue) * 100, 2)
                    Next
                End If
            Else
                ultraPieProductChart.DataSource = Nothing
                grdLossProduct.DataSource = Nothing
            End If

            'Product Value pie chart
            ls_SQL = String.Empty
            ls_SubSQL = String.Empty
            ls_SubUnionSQL = String.Empty
            Condition = New ClsConditionBuilder()


            ' Unlike the other three sections, there is no lg_Edition switch here, so one SQL text
            ' serves every edition. prodName has no null wrapper, so an unnamed product keeps a
            ' null ProductName. The inner query sums epAmount per product instead of counting
            ' enquiries, and 0.0 gives the % column a decimal type.
            ls_SubSQL = " SELECT ProductName,Sum(Count1) AS [Value],0.0 AS [%] FROM ( " & _
                      "SELECT  Product.prodName AS [ProductName],Sum(EnquiryProduct.epAmount) AS [Count1], 0 AS [%] " & _
                    "FROM (Enquiry RIGHT JOIN " & _
                          "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                          "Product ON EnquiryProduct.prodID = Product.prodID " & _
                    "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                        " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            Condition.BaseQuery = ls_SubSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubSQL = Condition.GetQuery()
            ls_SubSQL += " GROUP BY Product.prodName UNION ALL "
            Condition = New ClsConditionBuilder()
            ' The second half pulls amounts for employees listed in Team, with the same three
            ' columns as the first inner select.
            ls_SubUnionSQL = " SELECT  Product.prodName AS [ProductName],Sum(EnquiryProduct.epAmount) AS [Count1], 0 AS [%] " & _
                    "FROM (Enquiry RIGHT JOIN " & _
                          "EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN " & _
                          "Product ON EnquiryProduct.prodID = Product.prodID " & _
                    "WHERE Enquiry.enqStatus_syscID = 2 And  Enquiry.empID IN " & _
                        " (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            Condition.BaseQuery = ls_SubUnionSQL

            'Add conditions
            Condition.Add("Enquiry.enqStatusDate", _
                          ClsConditionBuilder.ComparisionOperator.Between, _
                          ClsConditionBuilder.DataType.DateType, _
                          dtpFromDate.Value, dtpToDate.Value, True)

            'Get the Query
            ls_SubUnionSQL = Condition.GetQuery()
            ' The outer sum adds each product's amounts from both halves into the Value column.
            ls_SubUnionSQL += " GROUP BY Product.prodName) AS tblLoss GROUP BY ProductName"

            ls_SQL = ls_SubSQL & ls_SubUnionSQL

            'Fill the dataset
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ProductValue)

            If ldt_ProductValue.Rows.Count > 0 Then
                ultraPieProductValue.DataSource = ldt_ProductValue
                ultraPieProductValue.DataBind()
                grdProductValue.DataSource = ldt_ProductValue
                wp_AddTableStyles_ProductValue()

                ' These percentages are shares of total amount, not of enquiry count; amounts of
                ' 150 and 50 give 75 and 25.
                ll_TotalValue = 0
                ' Get the total
                ll_TotalValue = ldt_ProductValue.Compute("Sum(Value)", "")
                ' Check if it is zero
                If Not ll_TotalValue = 0 Then
                    ' Iterate through datagrid
                    For Each ldr_Loop In grdProductValue.Rows
                        ' Add percentage|Value*100/Total in the percentage column
                        ldr_Loop.Cells(2).Value = Math.Round((ldr_Loop.Cells(1).Value / ll_TotalValue) * 100, 2)
                    Next
                End If
            Else
                ultraPieProductValue.DataSource = Nothing
                grdProductValue.DataSource = Nothing
            End If
        Catch exp As Exception
            ' The message box is the only handling; the method then returns normally, with later
            ' sections left unrun.
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Styles the grid
    ''' </summary>
    Private Sub wp_AddTableStyles_Reason()
        ' Columns 0 to 2 are indexed directly, so the grid must already be bound to a table with
        ' at least three columns. With fewer, the index throws and the catch shows the message.
        Try
            With grdLossReason
                .Columns(0).Width = 278
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 50
                ' This alignment replaces the MiddleLeft set just above, so the count column ends
                ' up right-aligned.
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 50
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Styles the grid
    ''' </summary>
    Private Sub wp_AddTableStyles_ProductValue()
        ' Column 1 is wider here than in the reason grid, and the same MiddleLeft-then-MiddleRight
        ' order leaves it right-aligned.
        Try
            With grdProductValue
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Styles the grid
    ''' </summary>
    Private Sub wp_AddTableStyles_ProductCount()
        ' Uses the same widths as the product value grid and likewise depends on the grid already
        ' holding three bound columns.
        Try
            With grdLossProduct
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

End Class
