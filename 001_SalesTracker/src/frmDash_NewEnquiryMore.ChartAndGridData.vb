' Fills the enquiry dashboard's charts and grids for one employee or one team over the range
' picked in dtpFromDate and dtpToDate. The work runs in nine sections in a fixed order: daily
' trend, source, product count and product value, then region, each as a chart followed by a grid,
' except that the daily trend has only a chart. Each section builds SQL text, with
' ClsConditionBuilder adding the date range, and runs it through clsDataStore.Access.FillStatement
' into a local DataTable. That table is then bound to an Infragistics chart or a DataGridView, and
' each grid then gets a percentage column worked out on the client. The form fields wl_EmpID,
' wl_TeamID, lg_Edition and ls_SQL choose the mode and the SQL dialect and carry the query text,
' and one Try block covers all sections, so the first failure stops the ones after it.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data

Partial Public Class frmDash_NewEnquiryMore
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Employee mode wins when wl_EmpID is non-zero, and team mode is used only when wl_EmpID is
    ''' zero and wl_TeamID is not. When both are zero no branch builds a statement, so ls_SQL stays
    ''' empty and each fill is handed an empty string. In team mode every query is two inner SELECTs
    ''' joined by UNION ALL and wrapped in an outer SELECT that sums per key. The first inner SELECT
    ''' takes employees from TeamEmployee and the second takes them from Team.
    ''' </summary>
    Private Sub wp_FillData()
        Dim ldt_ChartNewEnq As New DataTable
        Dim ldt_ChartSource As New DataTable
        Dim ldt_GridSource2 As New DataTable
        Dim ldt_ChartProdCount As New DataTable
        Dim ldt_GridProdCount As New DataTable
        Dim ldt_ChartProdValue As New DataTable
        Dim ldt_GridProdValue As New DataTable
        Dim ldt_ChartRegion As New DataTable
        Dim ldt_GridRegion As New DataTable
        ' Holds the grand total of column 1 of whichever grid is being worked on; it is reused by
        ' the four grid sections and divides every row's value to give its percentage.
        Dim ldb_CalcTotal As Double = 0.0
        ' A fresh builder is made before every query, so date conditions from an earlier query
        ' never carry over into the next one.
        Dim lcls_Conditions As New ClsConditionBuilder
        ' In team mode these hold the two inner SELECTs; the first also opens the outer summing
        ' SELECT and the second closes it, so they must be joined first-then-second.
        Dim ls_1stQuery As String
        Dim ls_2ndQuery As String
        Try
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            ' ls_SQL is not declared here, so it is form-level state shared with other members; it
            ' is cleared first so that a stale statement from an earlier call is not reused.
            ls_SQL = String.Empty

            'FOR DAILY TREND CHART
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' lg_Edition picks the SQL dialect: 1, 3, 4 and 6 get Access syntax (format, iif,
                ' isnull(x)=true, cdbl) and 5 and 7 get SQL Server syntax (convert, two-argument
                ' isnull). For any other value ls_SQL stays empty and only the builder's
                ' conditions are applied to it.
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' In Access syntax the date is shown as text such as 05-Mar-2024, and each
                        ' row counts the enquiries in one group.
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], " & _
                                 "format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date] FROM(Enquiry)"
                    Case 5, 7
                        ' Style 111 of SQL Server's convert renders the date as yyyy/mm/dd text,
                        ' so the two dialects label the same day differently on the X axis.
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], " & _
                                 "convert(varchar,Enquiry.enqDate,111) AS [Date] FROM Enquiry"
                End Select

                lcls_Conditions.BaseQuery = ls_SQL
                ' Limits the enquiries to the range picked in the two date pickers; every query in
                ' this method gets the same condition, so all charts and grids cover one period.
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ' Only the daily trend adds the employee filter through the builder; the other
                ' employee queries write WHERE(Enquiry.empID = …) straight into the base text.
                lcls_Conditions.Add("Enquiry.EmpID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
                ls_SQL = lcls_Conditions.GetQuery
                ' With a single employee fixed, grouping on enqDate and EmpID gives one row per
                ' distinct enqDate value.
                ls_SQL = ls_SQL & " GROUP BY Enquiry.enqDate,Enquiry.EmpID"

            ElseIf Not wl_TeamID = 0 Then
                ' Team branch: the outer SELECT sums the per-employee daily counts from both inner
                ' queries and regroups them by the formatted date text.
                lcls_Conditions = New ClsConditionBuilder
                ' The opening "FROM (" starts a derived table that is only closed by the text
                ' appended to ls_2ndQuery, so this string is never valid SQL on its own.
                ls_1stQuery = " SELECT Sum(Enquiry1) AS [Enquiry],Date FROM (  SELECT Count(Enquiry.enqID) AS [Enquiry1]," & _
                              ClsFieldParser.FormatDateField("Enquiry.enqDate", ClsFieldParser.dateformat.yyyyMMdd, "/") & _
                              " AS [Date] FROM Enquiry"
                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ' The team filter is joined with AND, which relies on the built query already
                ' holding a WHERE clause for the date range. The trailing UNION ALL keeps
                ' duplicate rows, so counts from both inner queries add up rather than merge.
                ls_1stQuery = ls_1stQuery & " AND Enquiry.EmpID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") GROUP BY Enquiry.enqDate,Enquiry.EmpID UNION ALL"

                lcls_Conditions = New ClsConditionBuilder
                ' Same shape as the first inner SELECT: the same FormatDateField call, so Date
                ' values from both halves match in text and group together in the outer query.
                ls_2ndQuery = " SELECT Count(Enquiry.enqID) AS [Enquiry1]," & _
                              ClsFieldParser.FormatDateField("Enquiry.enqDate", ClsFieldParser.dateformat.yyyyMMdd, "/") & _
                              " AS [Date] FROM Enquiry"
                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ' ")AS A" closes the derived table opened in ls_1stQuery. GROUP BY Date then
                ' merges rows: for example, 4 enquiries from one half and 2 from the other on the
                ' same day give one row of 6.
                ls_2ndQuery = ls_2ndQuery & " AND Enquiry.EmpID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") GROUP BY Enquiry.enqDate,Enquiry.EmpID)AS A GROUP BY Date"
                ' The order of concatenation matters: the opening outer SELECT has to come first
                ' and the closing parenthesis last.
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' Runs the statement into a new DataTable. Any exception raised here jumps to the
            ' Catch, and the later sections are skipped.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ChartNewEnq)
            'Display chart
            If ldt_ChartNewEnq.Rows.Count > 0 Then
                ' The chart is bound only when there are rows; otherwise it is cleared below, so
                ' the chart from an earlier period does not stay on screen.
                ultraLineNewEnqChart.DataSource = ldt_ChartNewEnq
                ultraLineNewEnqChart.DataBind()
                ' Set after DataBind so that the Enquiry counts are plotted against the Date
                ' values along the X axis, with the scroll bar shown for long ranges.
                ultraLineNewEnqChart.Data.SwapRowsAndColumns = True
                ultraLineNewEnqChart.Axis.X.ScrollScale.Visible = True
                ' A custom Y range starting at zero with a max one above the largest count keeps
                ' the peak point from touching the top edge. For example, a busiest day of 7
                ' enquiries gives RangeMax 8.
                ultraLineNewEnqChart.Axis.Y.RangeType = AxisRangeType.Custom
                ' Compute returns an Object; the + 1 is late-bound on the numeric maximum of the
                ' Enquiry column.
                ultraLineNewEnqChart.Axis.Y.RangeMax = ldt_ChartNewEnq.Compute("Max(Enquiry)", "") + 1
                ultraLineNewEnqChart.Axis.Y.RangeMin = 0
            Else
                ' Clearing the DataSource leaves the chart empty for a period with no enquiries.
                ultraLineNewEnqChart.DataSource = Nothing
            End If

            'FOR SOURCE CHART
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ls_SQL = String.Empty
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Counts enquiries per source name. The LEFT JOIN keeps enquiries that
                        ' have no source, which are grouped under a single-space name. The name
                        ' column carries no alias, so its header is left to the database.
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry], " & _
                                 "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) FROM Enquiry LEFT JOIN usrChild ON " & _
                                 "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                    Case 5, 7
                        ' SQL Server form of the same query: isnull(x,' ') stands in for Access's
                        ' iif(isnull(x)=true,' ',x).
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry], " & _
                                            "isnull(usrChild.usrcName,' ') FROM Enquiry LEFT JOIN usrChild ON " & _
                                            "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_SQL
                ' The base already has its WHERE on the employee, and the date range is added to
                ' it through the builder.
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ' Grouping is by the raw usrcName, so all enquiries without a source fall into one
                ' NULL group, which is shown as a single space.
                ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ls_SQL = String.Empty
                ls_1stQuery = String.Empty
                ls_2ndQuery = String.Empty
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Team source query: the outer SELECT sums TotalNumberofEnquiry per
                        ' Source. The derived table opened here is closed by ls_2ndQuery.
                        ls_1stQuery = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry], Source FROM ( SELECT " & _
                                 "Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) " & _
                                 "AS [Source] FROM Enquiry LEFT JOIN usrChild ON " & _
                                 "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN (SELECT empID" & _
                                 " FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                    Case 5, 7
                        ls_1stQuery = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry], Source FROM ( SELECT " & _
                                            "Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                            "isnull(usrChild.usrcName,' ') AS [Source] FROM Enquiry LEFT JOIN usrChild ON " & _
                                            "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN (SELECT empID" & _
                                 " FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ' UNION ALL keeps rows from both halves even when they are identical, so a source
                ' with 4 enquiries in the first half and 2 in the second sums to 6 in the outer
                ' query.
                ls_1stQuery = ls_1stQuery & " GROUP BY usrChild.usrcName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Second half of the team query, with employees taken from Team instead of
                        ' TeamEmployee; its column aliases must match the first half for the
                        ' union.
                        ls_2ndQuery = " SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) " & _
                                 "AS [Source] FROM Enquiry LEFT JOIN usrChild ON " & _
                                 "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN (SELECT empID FROM" & _
                                 " Team WHERE TID  =" & wl_TeamID & ")"
                    Case 5, 7
                        ls_2ndQuery = " SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry]," & _
                                            "isnull(usrChild.usrcName,' ') AS [Source] FROM Enquiry LEFT JOIN usrChild ON " & _
                                            "Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN (SELECT empID FROM" & _
                                 " Team WHERE TID  =" & wl_TeamID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ' Closes the derived table and regroups by the Source alias; the inner GROUP BY
                ' still uses the raw usrcName.
                ls_2ndQuery = ls_2ndQuery & " GROUP BY usrChild.usrcName) AS A GROUP BY Source"

                ' Joined first-then-second so the parentheses balance.
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' The source chart reuses ls_SQL, which the branches above have just replaced.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ChartSource)
            'Display chart
            If ldt_ChartSource.Rows.Count > 0 Then
                ' Bound without a DataBind call, unlike the trend, product and region charts.
                ultraSourceChart.DataSource = ldt_ChartSource
            Else
                ultraSourceChart.DataSource = Nothing
            End If

            'FOR SOURCE GRID
            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty

            ' Source grid: same grouping as the source chart, but with a named Source Name column
            ' first and a zero [%] column last, for the percentage loop below to fill.
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' cdbl(0) makes the placeholder a Double in Access, so the cell can take
                        ' fractional percentages such as 33.33.
                        ls_SQL = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source Name], " & _
                                 " Count(Enquiry.enqID) AS [Count],cdbl(0) AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                    Case 5, 7
                        ls_SQL = " SELECT isnull(usrChild.usrcName,' ') AS [Source Name], " & _
                                 " Count(Enquiry.enqID) AS [Count],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                End Select
                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' The outer SELECT chooses its own columns, so the inner [%] columns are
                        ' only carried along to keep the union's column counts equal.
                        ls_1stQuery = "SELECT SourceName AS [Source Name],SUM(Count1) As [Count],cdbl(0) AS [%] FROM ( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [SourceName], " & _
                                 " Count(Enquiry.enqID) AS [Count1],cdbl(0) AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                    Case 5, 7
                        ' SQL Server form; the outer 0.0 makes [%] a decimal, while the inner 0 is
                        ' dropped by the outer SELECT.
                        ls_1stQuery = "SELECT SourceName AS [Source Name],SUM(Count1) As [Count],0.0 AS [%] FROM ( SELECT isnull(usrChild.usrcName,' ') AS [SourceName], " & _
                                 " Count(Enquiry.enqID) AS [Count1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                End Select
                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ls_1stQuery = ls_1stQuery & " GROUP BY usrChild.usrcName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' The second half writes 0.0 here for both editions; only the outer
                        ' query's [%] reaches the grid.
                        ls_2ndQuery = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [SourceName], " & _
                                 " Count(Enquiry.enqID) AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                    Case 5, 7
                        ls_2ndQuery = " SELECT isnull(usrChild.usrcName,' ') AS [SourceName], " & _
                                 " Count(Enquiry.enqID) AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                                 " Enquiry.enqSource_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                End Select
                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ' Closes the derived table and regroups by SourceName, so a source that appears in
                ' both halves becomes one grid row.
                ls_2ndQuery = ls_2ndQuery & " GROUP BY usrChild.usrcName) AS A GROUP BY SourceName"
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' The results go into a separate table from the source chart's, because the grid needs
            ' the extra [%] column and a different column order.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_GridSource2)
            If ldt_GridSource2.Rows.Count > 0 Then
                grdSource.DataSource = ldt_GridSource2
                With grdSource
                    ' The layout by position assumes the order name, count, percent. Changing the
                    ' SELECT column order would change which column gets which width and
                    ' alignment.
                    .Columns(0).Width = 200
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ' DataTable.Compute adds up the Count column over all bound rows; CDbl turns the
                ' returned Object into the divisor used below.
                ldb_CalcTotal = CDbl(ldt_GridSource2.Compute("Sum(Count)", ""))

                ' Guards the division: with a zero total the [%] cells keep the zero the query put
                ' there.
                If Not ldb_CalcTotal = 0 Then
                    '% per row
                    Dim r_DataGridViewRow As DataGridViewRow
                    For Each r_DataGridViewRow In grdSource.Rows
                        ' Writes each row's share of the total, rounded to two places. For
                        ' example, counts 3, 5 and 2 with a total of 10 give 30, 50 and 20, and 1
                        ' out of 3 gives 33.33. The division is late-bound on the cell's Object
                        ' value.
                        r_DataGridViewRow.Cells(2).Value = Math.Round(((r_DataGridViewRow.Cells(1).Value / ldb_CalcTotal) * 100), 2)
                    Next
                End If
            Else
                ' With no rows the grid is unbound, so no sizing or percentage work runs.
                grdSource.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            'FOR PRODUCT COUNT CHART
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' Counts EnquiryProduct rows per product name. The date range and employee filter
                ' reach through the LEFT JOIN to Enquiry, and the LEFT JOIN to Product keeps lines
                ' whose product has no match. This query has no edition switch, so all editions
                ' run the same text.
                ls_SQL = "SELECT Count(EnquiryProduct.enqID) AS [Total Number of Enquiry], " & _
                        "Product.prodName FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                        "EnquiryProduct.prodID = Product.prodID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' Team product count: the outer SELECT sums TotalNumberofEnquiry per prodName over
                ' both inner halves.
                ls_1stQuery = "SELECT Sum(TotalNumberofEnquiry) AS [Total Number of Enquiry],prodName FROM ( SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], " & _
                        "Product.prodName AS [prodName] FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                        "EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ls_1stQuery = ls_1stQuery & " GROUP BY Product.prodName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                ' The second half does not alias Product.prodName itself; the outer GROUP BY
                ' prodName still matches because the union takes its column names from the first
                ' SELECT.
                ls_2ndQuery = " SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], " & _
                        "Product.prodName FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                        "EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ' Closes the derived table opened in ls_1stQuery and merges the two halves per
                ' product name.
                ls_2ndQuery = ls_2ndQuery & " GROUP BY Product.prodName) AS A GROUP BY prodName"
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' Fills the product count chart table; the chart's type is left as set elsewhere,
            ' unlike the product value chart below.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ChartProdCount)
            'Display chart
            If ldt_ChartProdCount.Rows.Count > 0 Then
                ' DataBind is called right after setting the DataSource so the chart draws the new
                ' rows at once.
                ultraProdCountChart.DataSource = ldt_ChartProdCount
                ultraProdCountChart.DataBind()
            Else
                ultraProdCountChart.DataSource = Nothing
            End If

            'FOR PRODUCT COUNT GRID
            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' Product count grid: name, count and a zero [%] column, with the same joins and
                ' filters as the chart query above.
                ls_SQL = "SELECT  Product.prodName AS [Product Name]," & _
                         " Count(EnquiryProduct.enqID) AS [Count],0.0 AS [%] FROM (EnquiryProduct LEFT JOIN Enquiry ON" & _
                         " EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                         "EnquiryProduct.prodID = Product.prodID WHERE(Enquiry.empID = " & wl_EmpID & ")"
                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' The outer query renames ProductName back to [Product Name] and Count1 to
                ' [Count], the names the Compute and the layout below expect.
                ls_1stQuery = "SELECT ProductName AS [Product Name],Sum(Count1) AS [Count],0.0 AS [%] FROM ( SELECT  Product.prodName AS [ProductName]," & _
                         " Count(EnquiryProduct.enqID) AS [Count1],0 AS [%] FROM (EnquiryProduct LEFT JOIN Enquiry ON" & _
                         " EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                         "EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ls_1stQuery = ls_1stQuery & " GROUP BY Product.prodName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                ls_2ndQuery = " SELECT  Product.prodName AS [ProductName]," & _
                         " Count(EnquiryProduct.enqID) AS [Count1],0 AS [%] FROM (EnquiryProduct LEFT JOIN Enquiry ON" & _
                         " EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON " & _
                         "EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ls_2ndQuery = ls_2ndQuery & " GROUP BY Product.prodName) AS A GROUP BY ProductName"
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' Runs the product grid query; its [Count] column feeds the Sum below.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_GridProdCount)
            If ldt_GridProdCount.Rows.Count > 0 Then
                grdProductCount.DataSource = ldt_GridProdCount
                With grdProductCount
                    .Columns(0).Width = 200
                    ' Column 1's alignment is set twice; the later MiddleRight setting is the one
                    ' that holds, and column 0 keeps the grid's default alignment.
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ldb_CalcTotal = 0.0
                ' The total is reset and then computed over this grid's own table, so no value
                ' carries over from the source grid.
                ldb_CalcTotal = CDbl(ldt_GridProdCount.Compute("Sum(Count)", ""))

                If Not ldb_CalcTotal = 0 Then
                    '% per row
                    Dim r_DataGridViewRow As DataGridViewRow
                    For Each r_DataGridViewRow In grdProductCount.Rows
                        ' Same percentage rule as the source grid: for example, 12 of 48 product
                        ' lines gives 25.
                        r_DataGridViewRow.Cells(2).Value = Math.Round(((r_DataGridViewRow.Cells(1).Value / ldb_CalcTotal) * 100), 2)
                    Next
                End If
            Else
                grdProductCount.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            'FOR PRODUCT VALUE CHART
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' Sums epAmount per product, so the chart shows money value rather than the number
                ' of lines.
                ls_SQL = "SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' The outer Sum has no alias, so the value column's name is left to the database,
                ' while ProductName keeps its alias.
                ls_1stQuery = "SELECT Sum(sumofepAmount),ProductName FROM ( SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS ProductName FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ls_1stQuery = ls_1stQuery & " GROUP BY Product.prodName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                ls_2ndQuery = " SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS ProductName FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ls_2ndQuery = ls_2ndQuery & " GROUP BY Product.prodName) AS A GROUP BY ProductName"
                ' Joined in order so that the derived table opened in the first half is closed by
                ' the second.
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' Runs the product value query for the pie chart.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ChartProdValue)
            ' The chart type is forced to a pie on every call, before the empty check, so an empty
            ' period still leaves the control in pie mode.
            ultraProductValueChart.ChartType = ChartType.PieChart
            'Display chart
            If ldt_ChartProdValue.Rows.Count > 0 Then
                ' Each product becomes a slice sized by its summed amount.
                ultraProductValueChart.DataSource = ldt_ChartProdValue
                ultraProductValueChart.DataBind()
            Else
                ultraProductValueChart.DataSource = Nothing
            End If

            'FOR PRODUCT VALUE GRID
            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty

            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' Product value grid: name, summed amount as [Value] and a zero [%] column, filled
                ' per product as in the chart query.
                ls_SQL = "SELECT Product.prodName AS [Product Name], Sum(EnquiryProduct.epAmount) AS [Value], 0.0 AS [%] FROM" & _
                          " (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                ' The outer query sums Value1 from both team halves into [Value];
                ' Compute("Sum(Value)") below depends on that alias.
                ls_1stQuery = "SELECT ProductName AS [Product Name],Sum(value1) AS [Value],0.0 AS [%] FROM ( SELECT Product.prodName AS [ProductName], Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%] FROM" & _
                          " (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ls_1stQuery = ls_1stQuery & " GROUP BY Product.prodName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                ls_2ndQuery = " SELECT Product.prodName AS [ProductName], Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%] FROM" & _
                          " (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)" & _
                          "  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ls_2ndQuery = ls_2ndQuery & " GROUP BY Product.prodName) AS A GROUP BY ProductName"
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If
            ' Runs the product value grid query into its own table.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_GridProdValue)
            If ldt_GridProdValue.Rows.Count > 0 Then
                grdProductValue.DataSource = ldt_GridProdValue
                With grdProductValue
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
                ldb_CalcTotal = 0.0
                ' Sums the money column, so percentages are shares of value, not of counts.
                ldb_CalcTotal = CDbl(ldt_GridProdValue.Compute("Sum(Value)", ""))
                If Not ldb_CalcTotal = 0 Then
                    '% per row
                    Dim r_DataGridViewRow As DataGridViewRow
                    For Each r_DataGridViewRow In grdProductValue.Rows
                        ' For example, a product worth 1234.5 out of a total of 3000 shows 41.15.
                        r_DataGridViewRow.Cells(2).Value = Math.Round(((r_DataGridViewRow.Cells(1).Value / ldb_CalcTotal) * 100), 2)
                    Next
                End If
            Else
                ' Clears the grid for a period with no product lines.
                grdProductValue.DataSource = Nothing
            End If

            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            'FOR REGION CHART
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Region works like the source section, but joins usrChild on
                        ' enqRegion_usrcID, so the same lookup table supplies region names.
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS CountOfenqID, iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                    Case 5, 7
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS CountOfenqID, isnull(usrChild.usrcName,' ') FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ' Enquiries with no region are grouped as NULL and shown under a single-space
                ' name.
                ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"
            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Team region chart: the outer query sums CountOfenqID into [Count] per
                        ' Region across both halves.
                        ls_1stQuery = "SELECT Sum(CountOfenqID) AS [Count],Region FROM ( SELECT Count(Enquiry.enqID) AS CountOfenqID, iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region] FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

                    Case 5, 7
                        ls_1stQuery = "SELECT Sum(CountOfenqID) AS [Count],Region FROM ( SELECT Count(Enquiry.enqID) AS CountOfenqID,isnull(usrChild.usrcName,' ') AS [Region] FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ' UNION ALL joins this half with the Team-based half built next.
                ls_1stQuery = ls_1stQuery & " GROUP BY usrChild.usrcName UNION ALL "

                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ls_2ndQuery = " SELECT Count(Enquiry.enqID) AS CountOfenqID, iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region] FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                    Case 5, 7
                        ls_2ndQuery = " SELECT Count(Enquiry.enqID) AS CountOfenqID,isnull(usrChild.usrcName,' ') AS [Region] FROM Enquiry LEFT JOIN usrChild ON" & _
                                            " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                End Select

                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ' Closes the derived table; rows with the same Region text from either half are
                ' merged by the outer GROUP BY.
                ls_2ndQuery = ls_2ndQuery & " GROUP BY usrChild.usrcName) AS A GROUP BY Region"
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If

            ' Runs the region chart query.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_ChartRegion)
            'Display chart
            If ldt_ChartRegion.Rows.Count > 0 Then
                ' Each region becomes a slice sized by its enquiry count.
                ultraPieRegion.DataSource = ldt_ChartRegion
                ultraPieRegion.DataBind()
            Else
                ultraPieRegion.DataSource = Nothing
            End If

            'FOR REGION GRID
            ls_SQL = String.Empty
            ls_1stQuery = String.Empty
            ls_2ndQuery = String.Empty
            If Not wl_EmpID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Region grid: the name column is unaliased, so its header text comes from
                        ' the database. [Value] is a count here, not money.
                        ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName),Count(Enquiry.enqID) AS [Value],cdbl(0) AS [%] FROM Enquiry LEFT JOIN usrChild ON " & _
                                 "Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                    Case 5, 7
                        ls_SQL = "SELECT isnull(usrChild.usrcName,' '),Count(Enquiry.enqID) AS [Value],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON " & _
                                 "Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE (Enquiry.empID=" & wl_EmpID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_SQL
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_SQL = lcls_Conditions.GetQuery
                ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"

            ElseIf Not wl_TeamID = 0 Then
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ls_1stQuery = "SELECT Region,Sum(CountOfenqID) AS [Value],cdbl(0) AS [%] FROM ( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS Region,Count(Enquiry.enqID) AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                          " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                    Case 5, 7
                        ' Team version for SQL Server; the outer 0.0 [%] is the column the loop
                        ' fills.
                        ls_1stQuery = "SELECT Region,Sum(CountOfenqID) AS [Value],0.0 AS [%] FROM ( SELECT isnull(usrChild.usrcName,' ') AS Region,Count(Enquiry.enqID) AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                          " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_1stQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_1stQuery = lcls_Conditions.GetQuery
                ' The UNION ALL is added after the builder has finished its conditions, so it
                ' comes after the first half's GROUP BY.
                ls_1stQuery = ls_1stQuery & " GROUP BY usrChild.usrcName UNION ALL "
                lcls_Conditions = New ClsConditionBuilder
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ls_2ndQuery = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS Region,Count(Enquiry.enqID) AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                          " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

                    Case 5, 7
                        ls_2ndQuery = " SELECT isnull(usrChild.usrcName,' ') AS Region,Count(Enquiry.enqID) AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
                          " Enquiry.enqRegion_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                End Select

                lcls_Conditions.BaseQuery = ls_2ndQuery
                lcls_Conditions.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
                ls_2ndQuery = lcls_Conditions.GetQuery
                ls_2ndQuery = ls_2ndQuery & " GROUP BY usrChild.usrcName) AS A GROUP BY Region"
                ' Joined first-then-second so the parentheses balance.
                ls_SQL = ls_1stQuery & ls_2ndQuery
            End If
            ' Runs the region grid query.
            clsDataStore.Access.FillStatement(ls_SQL, ldt_GridRegion)
            If ldt_GridRegion.Rows.Count > 0 Then
                grdRegion.DataSource = ldt_GridRegion
                ldb_CalcTotal = 0.0
                ' The total is the sum of the per-region counts.
                ldb_CalcTotal = CDbl(ldt_GridRegion.Compute("Sum(Value)", ""))

                Dim r_DataGridViewRow As DataGridViewRow
                For Each r_DataGridViewRow In grdRegion.Rows
                    ' Here the percentages are written before the columns are laid out, and the
                    ' loop is not wrapped in a total check. For example, regions with 6 and 2
                    ' enquiries give 75 and 25.
                    r_DataGridViewRow.Cells(2).Value = Math.Round(((r_DataGridViewRow.Cells(1).Value / ldb_CalcTotal) * 100), 2)
                Next

                ' Same positional layout as the other grids; column 1 ends up right-aligned
                ' because of the second setting.
                With grdRegion
                    .Columns(0).Width = 200
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).Width = 80
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 54
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                End With
            Else
                ' Unbinds the grid for a period with no enquiries.
                grdRegion.DataSource = Nothing
            End If

            ' Releases the shared statement text once every section has run.
            ls_SQL = Nothing

        Catch ex As Exception
            ' Any failure in any section lands here: the message is shown and the remaining
            ' sections are skipped, while controls bound before the failure keep their new data.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' These assignments only drop the method's own references to the tables; controls
            ' already bound keep the tables they were given.
            ldt_ChartNewEnq = Nothing
            ldt_ChartSource = Nothing
            ldt_GridSource2 = Nothing
            ldt_ChartProdCount = Nothing
            ldt_GridProdCount = Nothing
            ldt_ChartProdValue = Nothing
            ldt_GridProdValue = Nothing
            ldt_ChartRegion = Nothing
            ldt_GridRegion = Nothing
            ldb_CalcTotal = 0.0
        End Try
    End Sub

End Class
