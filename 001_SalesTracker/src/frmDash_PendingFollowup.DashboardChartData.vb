Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.UltraChart.Shared.Styles


Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction


#Region "Load Data On Dashboard"

    ''' <summary>
    ''' Fills every chart and grid with enquiries whose status id is 0 and whose next follow-up date
    ''' is today. A non-zero wl_EmpID limits the data to that employee. Otherwise a non-zero
    ''' wl_TeamID selects a team. When both are zero nothing is queried and every control keeps what
    ''' it already had. Each section runs its own query into its own DataTable.
    ''' </summary>
    Private Sub wp_FillData()

        ' One query text is built, run and reset per section. Each section overwrites it or starts
        ' from an empty string. The team branch builds its text from two separate halves instead.
        Dim l_strSQLQuery As String = String.Empty
        ' Source chart table: one row per source name, with the count in the first column and the
        ' name in the second. In team mode the name column is aliased Source; in individual mode
        ' it has no alias at all.
        Dim dtSource As New DataTable
        ' Product count chart table: the count of product lines first and the product name second,
        ' in both modes.
        Dim dtProducts As New DataTable
        ' Source grid table. Both modes return the name, Count and [%] in that order, which is the
        ' order the grid code indexes by position.
        Dim dtRefereeList As New DataTable
        ' Product count grid table: Product Name, Count and a [%] placeholder in both modes.
        Dim dtProductCount As New DataTable
        ' Product value pie table: the summed epAmount first and the product name second, in both
        ' modes.
        Dim dtProductValue As New DataTable
        ' Product value grid table: Product Name, Value and [%]. The percentage total reads Value
        ' by name in both modes.
        Dim dtProductValueList As New DataTable
        ' Region grid table. Its number column is named Count in individual mode and Value in team
        ' mode, so the two totals read different names.
        Dim dtRegionList As New DataTable
        ' Region pie table: the count first and the region name second, in both modes.
        Dim dtRegion As New DataTable
        ' Line chart table: one row per stored enqDate, with its count and a text Date column. All
        ' nine tables are new on each call and at most one mode's branch runs, so each table is
        ' filled at most once per call.
        Dim dtEnquiries As New DataTable

        ' Holds the sum of one grid's count or value column. It is recomputed for each grid before
        ' that grid's percentages are written.
        Dim storeTotal As Double = 0
        ' This builder serves only the first individual-mode query. Every later query in either
        ' mode is preceded by New ClsConditionBuilder, so each builder carries one base query and
        ' one date condition.
        Dim cnd As New ClsConditionBuilder

        ' An exception raised by any fill, Compute call or cell write leaves the Try at once. The
        ' sections after the failing one are then not reached in that call.
        Try
            ' Each of the nine queries in this branch appends the same pair of terms after
            ' GetQuery. One is an equality on Enquiry.empID with the number written straight into
            ' the SQL text. The other is a GROUP BY that fits that section's columns.
            If wl_EmpID <> 0 Then
                ' Editions 1, 3, 4 and 6 run Access SQL (iif, isnull(x)=true, format, cdbl).
                ' Editions 5 and 7 run T-SQL (isnull(x, y), convert). Any other edition leaves the
                ' base query empty. Each pair of branches must return the same columns, in the
                ' same order and with the same names, because the binding code below does not look
                ' at the edition.
                Select Case lg_Edition

                    ' The Date column holds each group's stored enqDate as text. enqNextFupDate is
                    ' not selected, because the builder's condition makes it the same day on every
                    ' row. Count(Enquiry.enqID) counts the rows in each enqDate group.
                    Case 1, 3, 4, 6 'Agency

                        ' The date comes back as text: 'dd-MMM-yyyy' here, and style 111
                        ' (yyyy/mm/dd) on the T-SQL side. In both editions the Date column is a
                        ' string, not a date value.
                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS [Count]," &
                               "format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date] " &
                               "FROM(Enquiry) " &
                               "WHERE Enquiry.enqStatus_syscID = 0 "

                    ' CONVERT to varchar with no length uses the T-SQL default length of 30. That
                    ' is enough for the ten characters that style 111 produces.
                    Case 5, 7 'Corporate

                        ' Both branches alias their two columns Count and Date, so the table has
                        ' the same column names whichever edition filled it.
                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS [Count]," &
                                      "convert(varchar,Enquiry.enqDate,111) AS [Date] " &
                                      "FROM Enquiry " &
                                      "WHERE Enquiry.enqStatus_syscID = 0 "

                End Select


                ' The builder takes the base query and adds the condition that enqNextFupDate
                ' equals today's date. Now.Date drops the time part. GetQuery returns the base
                ' query and the condition as one string.
                cnd.BaseQuery = l_strSQLQuery

                ' Now.Date is read again for every query. Each section compares against the date
                ' at the moment its condition is added, so a call that crosses midnight can filter
                ' different sections on different days.
                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                        ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                ' From here on the text is a plain string. The remaining terms are joined by
                ' concatenation, and the builder is not asked for this query again.
                l_strSQLQuery = cnd.GetQuery()

                ' The employee filter and GROUP BY are appended after GetQuery so that the GROUP
                ' BY follows every WHERE condition, including the builder's date condition. The
                ' base query already ends inside a WHERE clause, so this text starts with AND.
                ' Grouping by the stored enqDate gives one row per distinct stored value. With a
                ' single empID, the EmpID term does not split rows further.
                l_strSQLQuery = l_strSQLQuery & " And Enquiry.empID =" & wl_EmpID &
                   " GROUP BY Enquiry.enqDate,Enquiry.EmpID"

                ' The filled table takes its column names from the SQL aliases. Renaming Count or
                ' Date in either edition changes what the chart receives.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtEnquiries)

                ' An empty result sets the data source to Nothing, so the chart does not keep data
                ' bound by an earlier call.
                If dtEnquiries.Rows.Count > 0 Then
                    ' DataSource is set before DataBind, so DataBind works on this call's table.
                    ' The chart is bound only when rows came back.
                    ultraLinePendingEnqChart.DataSource = dtEnquiries
                    ultraLinePendingEnqChart.DataBind()
                    ' The swap is set after DataBind, on the chart's data object. The DataTable
                    ' itself keeps Count and Date as its columns.
                    ultraLinePendingEnqChart.Data.SwapRowsAndColumns = True
                    ' The text is cleared again after the If, so the next section starts from an
                    ' empty string whether or not rows came back.
                    l_strSQLQuery = String.Empty
                Else
                    ultraLinePendingEnqChart.DataSource = Nothing
                End If

                ' Each query gets a new builder instead of reusing the last one, which already
                ' holds a base query and a date condition.
                cnd = New ClsConditionBuilder
                ' If lg_Edition matches none of the cases below, that Select assigns nothing. This
                ' clearing then leaves the base query empty instead of reusing the previous
                ' section's text.
                l_strSQLQuery = String.Empty

                ' Source chart query: enquiries counted per source name.
                Select Case lg_Edition

                    ' Counts are grouped by the source joined through enqSource_usrcID. The name
                    ' expression has no alias, so only its position, second after the count,
                    ' places it in the table.
                    Case 1, 3, 4, 6 'Agency

                        ' The LEFT JOIN keeps enquiries with no matching source. Their null name
                        ' becomes a single space, so those enquiries still get a labelled row.
                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry]," &
                                        "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID " &
                                        "WHERE Enquiry.enqStatus_syscID = 0"


                    ' These are the same two columns as in the Access branch. The count is aliased
                    ' [Total Number of Enquiry], and the unaliased name has a null turned into a
                    ' single space by isnull.
                    Case 5, 7 'Corporate

                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry]," &
                                        "isnull(usrChild.usrcName,' ')" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID " &
                                        "WHERE Enquiry.enqStatus_syscID = 0"

                End Select

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                l_strSQLQuery = cnd.GetQuery

                ' The GROUP BY uses the raw usrcName, not the replaced expression. So every
                ' enquiry with no matching source, or with a null name, falls into one group shown
                ' as a single space. Example: three such enquiries give one row with a count of 3
                ' and the name ' '.
                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID = " & wl_EmpID &
                                      " GROUP BY usrChild.usrcName"


                ' The filled table has the count as its first column and the name as its second.
                ' The source chart gets the same order in team mode.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtSource)

                If dtSource.Rows.Count > 0 Then
                    ultraSourceChart.DataSource = dtSource
                Else
                    ultraSourceChart.DataSource = Nothing
                End If
                ' The text is reset before the grid query, so the next Select starts from an empty
                ' string even if no edition case matches.
                l_strSQLQuery = String.Empty

                cnd = New ClsConditionBuilder

                ' Source grid query: the same grouping as the chart, but with the name first and a
                ' third placeholder column for the percentage.
                Select Case lg_Edition

                    Case 1, 3, 4, 6 'Agency

                        ' [%] comes back as a zero placeholder and is filled in below once the
                        ' total is known. cdbl(0) makes it a Double column so the written
                        ' percentage keeps its decimals.
                        l_strSQLQuery = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)AS [Source Name], Count(Enquiry.enqID)" &
                                    " AS [Count],cdbl(0)AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                    " WHERE Enquiry.enqStatus_syscID = 0"

                    Case 5, 7 'Corporate

                        ' The T-SQL placeholder is the literal 0.0, a decimal rather than an
                        ' integer. So the [%] column can hold the fractional shares written later.
                        l_strSQLQuery = "SELECT isnull(usrChild.usrcName,' ')AS [Source Name], Count(Enquiry.enqID)" &
                               " AS [Count],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                               " WHERE Enquiry.enqStatus_syscID = 0"

                End Select

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                l_strSQLQuery = cnd.GetQuery

                ' This is the same GROUP BY as the chart query, so the grid and the chart show the
                ' same source groups and counts.
                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID = " & wl_EmpID &
                                     " GROUP BY usrChild.usrcName"


                ' The grid code below indexes columns 0, 1 and 2 as name, count and percentage.
                ' The total reads the column named Count. This query must keep those three columns
                ' in that order, with that alias.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtRefereeList)
                ' Formatting happens inside the If, after binding. It runs only when the table has
                ' rows and is bound to the grid, and it indexes the columns the bound table
                ' supplies.
                If dtRefereeList.Rows.Count > 0 Then
                    grdSource.DataSource = dtRefereeList
                    With grdSource
                        ' Column 0 holds the name and gets most of the width. Columns 1 and 2 hold
                        ' numbers and are narrower.
                        .Columns(0).Width = 200
                        ' The MiddleLeft set here is replaced by MiddleRight two lines down, so
                        ' the count column ends up right-aligned. The same pair of settings
                        ' appears in every grid block of this method.
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' In this grid the percentage column is 54 wide in both modes. The
                        ' individual product grids use 58.
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    ' An empty filter sums every row. The percentages are written after binding
                    ' because the grid rows exist only once DataSource is set.
                    storeTotal = dtRefereeList.Compute("Sum(Count)", "")

                    ' Each row's percentage is its count over the total times 100, rounded to two
                    ' decimals. Math.Round rounds halves to even by default. Example: counts 3, 5
                    ' and 12 give a total of 20 and percentages of 15, 25 and 60, and a count of 1
                    ' out of 3 gives 33.33. The zero check stops a zero total from producing NaN
                    ' or Infinity in the percentage cells.
                    If storeTotal <> 0 Then
                        ' The loop walks the grid rows, not the table rows. It reads the count
                        ' from cell 1 and writes into cell 2 of the same row, so each written
                        ' share belongs to the row its count came from.
                        For Each row As DataGridViewRow In grdSource.Rows
                            ' Example: a count of 7 out of a total of 9 gives 7 / 9 * 100 =
                            ' 77.777..., which is written as 77.78. The count cell holds an
                            ' Object, so the division is resolved at run time.
                            row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                        Next
                    End If
                Else
                    ' Setting DataSource to Nothing unbinds the grid. A call that finds no rows
                    ' therefore does not leave the previous call's list on screen.
                    grdSource.DataSource = Nothing
                End If
                ' The text is reset before the product queries, which have no edition branch and
                ' assign it directly.
                l_strSQLQuery = String.Empty

                ' Product count chart query: product lines of matching enquiries, counted per
                ' product name.
                cnd = New ClsConditionBuilder

                ' This text has no edition branch, so it must stay valid in both Access SQL and
                ' T-SQL. Access needs the first join in brackets when a query has two joins. The
                ' WHERE conditions on Enquiry columns drop product lines with no matching enquiry,
                ' so only matched rows are counted. Counting EnquiryProduct.enqID counts product
                ' lines, not distinct enquiries, so an enquiry that lists the same product twice
                ' counts twice for it.
                l_strSQLQuery = "SELECT Count(EnquiryProduct.enqID) AS [Total Number of Enquiry]," &
                                " Product.prodName" &
                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                " WHERE Enquiry.enqStatus_syscID = 0"

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                l_strSQLQuery = cnd.GetQuery

                ' Unlike the source and region queries, this name gets no null replacement. Lines
                ' whose product is not in Product share one group whose name stays null.
                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID = " & wl_EmpID & " GROUP BY Product.prodName"


                ' The count comes first and the name second, the same order as the team-mode
                ' product chart query.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtProducts)

                If dtProducts.Rows.Count > 0 Then
                    ' DataBind follows DataSource, as it does for the line chart.
                    ultraProdCountChart.DataSource = dtProducts
                    ultraProdCountChart.DataBind()
                Else
                    ultraProdCountChart.DataSource = Nothing
                End If

                l_strSQLQuery = String.Empty

                cnd = New ClsConditionBuilder

                ' One text serves both editions. So the [%] placeholder here is the literal 0.0,
                ' not cdbl(0) or an edition-specific form.
                l_strSQLQuery = "SELECT  Product.prodName AS [Product Name], Count(EnquiryProduct.enqID)" &
                                " AS [Count],0.0 AS [%] FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                " WHERE Enquiry.enqStatus_syscID = 0"


                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                l_strSQLQuery = cnd.GetQuery

                ' This is the same grouping as the chart above, so the grid rows match the chart's
                ' groups and counts.
                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID = " & wl_EmpID & " GROUP BY Product.prodName"


                ' The grid code reads column 1 as the count and column 2 as the share by position.
                ' The total reads Count by name. Both the column order and the alias must
                ' therefore stay as they are.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductCount)

                If dtProductCount.Rows.Count > 0 Then
                    grdProductCount.DataSource = dtProductCount
                    With grdProductCount
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        ' This grid's percentage column is 58 wide, 4 more than in the source and
                        ' region grids.
                        .Columns(2).Width = 58
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    storeTotal = 0
                    ' Compute needs a column with the exact name Count. The [Count] alias in the
                    ' query supplies it.
                    storeTotal = dtProductCount.Compute("Sum(Count)", "")

                    If storeTotal <> 0 Then
                        For Each row As DataGridViewRow In grdProductCount.Rows
                            ' Same share formula as the source grid. Example: counts of 1, 1 and 2
                            ' give a total of 4 and shares of 25, 25 and 50.
                            row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                        Next
                    End If
                Else
                    ' With no rows the grid is unbound, so an earlier call's product list is not
                    ' left showing.
                    grdProductCount.DataSource = Nothing
                End If

                l_strSQLQuery = String.Empty

                ' Product value chart query: the summed epAmount per product name, for the
                ' matching enquiries only.
                cnd = New ClsConditionBuilder

                ' Sums epAmount per product name. Product lines whose product is missing from
                ' Product fall into one group with a null name.
                l_strSQLQuery = "SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName" &
                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                " WHERE Enquiry.enqStatus_syscID=0"

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                l_strSQLQuery = cnd.GetQuery

                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID=" & wl_EmpID &
                                                " GROUP BY Product.prodName"

                ' The amount comes first and the name second. The team query keeps this order for
                ' the same chart.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductValue)

                ' The chart type is set on every call, before the empty check. The chart is
                ' therefore a pie chart even when no rows come back and its data source is
                ' cleared.
                ultraProductValueChart.ChartType = ChartType.PieChart

                If dtProductValue.Rows.Count > 0 Then
                    ultraProductValueChart.DataSource = dtProductValue
                    ultraProductValueChart.DataBind()
                Else
                    ultraProductValueChart.DataSource = Nothing
                End If

                l_strSQLQuery = String.Empty

                cnd = New ClsConditionBuilder

                ' Value grid query: the name, the summed amount aliased Value, and the 0.0
                ' placeholder, in one text for both editions.
                l_strSQLQuery = "SELECT Product.prodName AS [Product Name], Sum(EnquiryProduct.epAmount) AS [Value], 0.0 AS [%]" &
                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                " WHERE Enquiry.enqStatus_syscID=0"

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                l_strSQLQuery = cnd.GetQuery

                l_strSQLQuery = l_strSQLQuery & "  AND Enquiry.empID=" & wl_EmpID &
                                                " GROUP BY Product.prodName"

                ' The loop below reads cell 1 as the amount and writes cell 2. So the amount must
                ' stay the second column and the placeholder the third.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductValueList)
                If dtProductValueList.Rows.Count > 0 Then
                    grdProductValue.DataSource = dtProductValueList
                    With grdProductValue
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 58
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    storeTotal = 0
                    ' Percentages in this grid are shares of the summed amount, so the total reads
                    ' the column named Value rather than Count.
                    storeTotal = dtProductValueList.Compute("Sum(Value)", "")

                    If storeTotal <> 0 Then
                        For Each row As DataGridViewRow In grdProductValue.Rows
                            ' Example: amounts of 1000, 250 and 750 give a total of 2000 and
                            ' shares of 50, 12.5 and 37.5.
                            row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                        Next
                    End If
                Else
                    grdProductValue.DataSource = Nothing
                End If

                l_strSQLQuery = String.Empty

                cnd = New ClsConditionBuilder

                ' Region chart query: enquiries counted per region name.
                Select Case lg_Edition

                    Case 1, 3, 4, 6 'Agency

                        ' Region data uses the same usrChild table as source data, but is joined
                        ' through enqRegion_usrcID instead of enqSource_usrcID.
                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS CountOfenqID, iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                        " WHERE Enquiry.enqStatus_syscID=0"

                    Case 5, 7 'Corporate

                        ' The count comes first, aliased CountOfenqID, and the unaliased region
                        ' name second, matching the Access branch.
                        l_strSQLQuery = "SELECT Count(Enquiry.enqID) AS CountOfenqID,isnull(usrChild.usrcName,' ')" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                        " WHERE Enquiry.enqStatus_syscID=0"

                End Select

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                l_strSQLQuery = cnd.GetQuery

                ' Grouping by the raw usrcName puts every enquiry with no matching region, or with
                ' a null name, into one slice shown as a single space.
                l_strSQLQuery = l_strSQLQuery & " AND Enquiry.empID=" & wl_EmpID &
                                                " GROUP BY usrChild.usrcName"

                clsDataStore.Access.FillStatement(l_strSQLQuery, dtRegion)
                If dtRegion.Rows.Count > 0 Then
                    ' DataBind follows DataSource, as it does for the other charts bound in this
                    ' method.
                    ultraPieRegion.DataSource = dtRegion
                    ultraPieRegion.DataBind()
                Else
                    ultraPieRegion.DataSource = Nothing
                End If

                l_strSQLQuery = String.Empty

                cnd = New ClsConditionBuilder

                ' Region grid query: the name first, then Count and the [%] placeholder.
                Select Case lg_Edition

                    Case 1, 3, 4, 6 'Agency

                        ' The region name column has no alias, so only its position ties it to
                        ' grid column 0.
                        l_strSQLQuery = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName),Count(Enquiry.enqID) AS [Count],cdbl(0) AS [%]" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                        " WHERE Enquiry.enqStatus_syscID=0"

                    Case 5, 7

                        ' As in the Access branch, the name column has no alias. The [%]
                        ' placeholder is 0.0 here and cdbl(0) there.
                        l_strSQLQuery = "SELECT isnull(usrChild.usrcName,' '),Count(Enquiry.enqID) AS [Count],0.0 AS [%]" &
                                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                        " WHERE Enquiry.enqStatus_syscID=0"

                End Select

                cnd.BaseQuery = l_strSQLQuery

                cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                 ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                l_strSQLQuery = cnd.GetQuery

                ' This is the same grouping as the region chart, so the grid rows and the pie
                ' slices share their groups.
                l_strSQLQuery = l_strSQLQuery & " AND  Enquiry.empID=" & wl_EmpID &
                                                " GROUP BY usrChild.usrcName"


                ' The table is read by position for the name, count and share, and by the name
                ' Count for the total.
                clsDataStore.Access.FillStatement(l_strSQLQuery, dtRegionList)

                If dtRegionList.Rows.Count > 0 Then
                    grdRegion.DataSource = dtRegionList
                    With grdRegion
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                    End With
                    storeTotal = 0
                    ' In individual mode this grid's count column is aliased Count, so the total
                    ' reads Count here.
                    storeTotal = dtRegionList.Compute("Sum(Count)", "")

                    If storeTotal <> 0 Then
                        ' Example: region counts of 2, 3 and 7 give a total of 12 and shares of
                        ' 16.67, 25 and 58.33.
                        For Each row As DataGridViewRow In Me.grdRegion.Rows
                            row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                        Next
                    End If
                Else
                    grdRegion.DataSource = Nothing
                End If


                ' The query text is set to Nothing rather than String.Empty. Nothing later in this
                ' branch reads it.
                l_strSQLQuery = Nothing

            Else
                '**************************************************
                '*****************TEAMWISE********************
                '**************************************************
                If wl_TeamID <> 0 Then
                    ' Team mode runs every section as a union of two halves, one for TeamEmployee
                    ' members and one for Team members, summed per group by an outer query.
                    l_strSQLQuery = String.Empty

                    ' Holds the first half of each team query: the outer SELECT, the opening of
                    ' its derived table and the TeamEmployee part, ending in UNION ALL.
                    Dim TotalEmployeeEnquiries As String = String.Empty
                    ' Holds the second half of each team query: the Team part, the closing bracket
                    ' with the TeamData alias and the outer GROUP BY.
                    Dim TotalCreatedTeamEnquiries As String = String.Empty

                    ' A new builder is created for each half, so the date condition added for one
                    ' half never appears in the other.
                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' Team queries wrap a union in an outer SELECT that sums the inner
                            ' counts per formatted date, so a day found in both halves becomes one
                            ' row. Example: inner counts of 4 and 2 for the same day give one row
                            ' with Count 6.
                            TotalEmployeeEnquiries = "SELECT SUM(Count1) AS [Count],Date FROM (" &
                               " SELECT Count(Enquiry.enqID) AS [Count1],format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date] " &
                               "FROM Enquiry " &
                               "WHERE Enquiry.enqStatus_syscID = 0 "
                        ' T-SQL requires an alias on a derived table. The AS TeamData appended to
                        ' the second half supplies it for every team query.
                        Case 5, 7 'Corporate
                            TotalEmployeeEnquiries = "SELECT SUM(Count1) AS [Count],Date FROM (" &
                                         " SELECT Count(Enquiry.enqID) AS [Count1],convert(varchar,Enquiry.enqDate,111) AS [Date] " &
                                         "FROM Enquiry " &
                                         "WHERE Enquiry.enqStatus_syscID = 0 "
                    End Select
                    ' BaseQuery gets the whole prefix, including the outer SELECT and "FROM (".
                    ' That prefix ends inside the inner WHERE clause, so the date condition lands
                    ' in the inner query, where enqNextFupDate can be seen.
                    cnd.BaseQuery = TotalEmployeeEnquiries
                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalEmployeeEnquiries = cnd.GetQuery

                    ' This half takes enquiries of the employees listed for the team in
                    ' TeamEmployee.
                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " And Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                                " GROUP BY Enquiry.enqDate,Enquiry.EmpID" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' The text starts with a space because it is appended straight after
                            ' UNION ALL, with nothing between them.
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID) AS [Count1],format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date] " &
                               "FROM Enquiry " &
                               "WHERE Enquiry.enqStatus_syscID = 0 "
                        Case 5, 7 'Corporate
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID) AS [Count1],convert(varchar,Enquiry.enqDate,111) AS [Date] " &
                                         "FROM Enquiry " &
                                         "WHERE Enquiry.enqStatus_syscID = 0 "
                    End Select
                    cnd.BaseQuery = TotalCreatedTeamEnquiries
                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    ' After GetQuery this half still lacks its empID term, the closing bracket and
                    ' the outer GROUP BY. The next statement appends them.
                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    ' This half takes enquiries of the employees listed for the team in Team. The
                    ' closing bracket ends the derived table opened by the first half.
                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries &
                                                " And Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                                " GROUP BY Enquiry.enqDate,Enquiry.EmpID) AS TeamData" & " GROUP BY Date"

                    ' The first string opens a derived table with "FROM (" and ends with UNION
                    ' ALL. The second string supplies the other half, closes the bracket and adds
                    ' the outer GROUP BY. Neither string is valid SQL alone, so they must be
                    ' joined in this order. The same pairing is used by every team query below.
                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    ' The outer query's Count and Date aliases match the individual query, so the
                    ' line chart gets the same columns in both modes.
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtEnquiries)
                    If dtEnquiries.Rows.Count > 0 Then
                        ultraLinePendingEnqChart.DataSource = dtEnquiries
                        ultraLinePendingEnqChart.DataBind()
                        ' As in individual mode, the swap is set after DataBind, on the chart's
                        ' data object.
                        ultraLinePendingEnqChart.Data.SwapRowsAndColumns = True
                        l_strSQLQuery = String.Empty
                    Else
                        ultraLinePendingEnqChart.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    ' If lg_Edition matches no case in the next Select, nothing is assigned.
                    ' Emptying both halves here keeps the previous section's text out of the next
                    ' query.
                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' The inner count is aliased TotalNumberofEnquiry, without spaces. The
                            ' outer query sums it back under [Total Number of Enquiry], the
                            ' heading used in individual mode. The outer Source refers to the
                            ' inner alias.
                            TotalEmployeeEnquiries = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry],Source FROM ( SELECT Count(Enquiry.enqID)" &
                                                    " AS [TotalNumberofEnquiry]," &
                                                    "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source]" &
                                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                        Case 5, 7 'Corporate
                            TotalEmployeeEnquiries = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry],Source FROM ( SELECT Count(Enquiry.enqID)" &
                                                    " AS [TotalNumberofEnquiry]," &
                                                    "isnull(usrChild.usrcName,' ') AS [Source]" &
                                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                    End Select

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalEmployeeEnquiries = cnd.GetQuery

                    ' Each half groups per source for its own employee list, and the outer GROUP
                    ' BY Source merges the groups. Example: a source with 3 enquiries in the
                    ' TeamEmployee half and 2 in the Team half becomes one row with 5.
                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                                                      " GROUP BY usrChild.usrcName" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' A union takes its column names from its first half. This half only
                            ' has to match the first in column count and order.
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID)" &
                                                    " AS [TotalNumberofEnquiry]," &
                                                    "iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source]" &
                                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                        Case 5, 7 'Corporate
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID)" &
                                                    " AS [TotalNumberofEnquiry]," &
                                                    "isnull(usrChild.usrcName,' ') AS [Source]" &
                                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                    End Select

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    ' The outer grouping uses the inner alias Source, which holds the name after
                    ' null replacement. So the no-source groups from both halves become one row
                    ' named by a single space.
                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                               " GROUP BY usrChild.usrcName) AS TeamData" & " GROUP BY Source"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    ' The table has the count first and the source name second, the same order the
                    ' chart gets in individual mode.
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtSource)
                    If dtSource.Rows.Count > 0 Then
                        ultraSourceChart.DataSource = dtSource
                    Else
                        ultraSourceChart.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty
                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Source grid in team mode: the name, the summed count and the placeholder, in
                    ' the order the grid indexes.
                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' The outer [Count] alias is what the total below sums. The inner [%]
                            ' is not selected by the outer query, so the outer cdbl(0) supplies
                            ' the placeholder.
                            TotalEmployeeEnquiries = "SELECT SourceName AS [Source Name],Sum(Count1)" &
                                                    " AS [Count],cdbl(0) AS [%] FROM ( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)AS [SourceName], Count(Enquiry.enqID)" &
                                                    " AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                        Case 5, 7 'Corporate
                            ' The T-SQL outer query adds its own 0.0 placeholder. The inner Count1
                            ' values are summed into [Count], the name the total reads.
                            TotalEmployeeEnquiries = "SELECT SourceName AS [Source Name],Sum(Count1)" &
                                                    " AS [Count],0.0 AS [%] FROM ( SELECT isnull(usrChild.usrcName,' ')AS [SourceName], Count(Enquiry.enqID)" &
                                                    " AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                    End Select
                    cnd.BaseQuery = TotalEmployeeEnquiries
                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalEmployeeEnquiries = cnd.GetQuery()

                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                          " GROUP BY usrChild.usrcName" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' This half has the same three columns as the first half, SourceName,
                            ' Count1 and [%], so the union lines them up by position.
                            TotalCreatedTeamEnquiries = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)AS [SourceName], Count(Enquiry.enqID)" &
                                                    " AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                        Case 5, 7 'Corporate
                            TotalCreatedTeamEnquiries = " SELECT isnull(usrChild.usrcName,' ')AS [SourceName], Count(Enquiry.enqID)" &
                                                    " AS [Count1],0.0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID = 0"
                    End Select

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    ' The outer GROUP BY uses SourceName, an alias created inside the derived
                    ' table, so the grid gets one row per displayed name.
                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                          " GROUP BY usrChild.usrcName) AS TeamData" & " GROUP BY SourceName"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    ' This table fills the same grid as in individual mode and keeps the same
                    ' three-column layout.
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtRefereeList)

                    If dtRefereeList.Rows.Count > 0 Then
                        grdSource.DataSource = dtRefereeList
                        With grdSource
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 54
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                        End With
                        ' The total is the sum of the outer Count column, which already adds both
                        ' halves. So each share is out of the whole team's count.
                        storeTotal = dtRefereeList.Compute("Sum(Count)", "")

                        If storeTotal <> 0 Then
                            For Each row As DataGridViewRow In Me.grdSource.Rows
                                ' Example: source counts of 5 and 15 give a total of 20 and shares
                                ' of 25 and 75.
                                row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                            Next
                        End If
                    Else
                        grdSource.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Product count chart in team mode. As in individual mode, one text serves
                    ' both editions.
                    cnd = New ClsConditionBuilder

                    ' The outer query keeps the individual query's column order, count first and
                    ' name second, so the chart gets the same layout in both modes.
                    TotalEmployeeEnquiries = " SELECT SUM(TotalNumberofEnquiry) AS [TotalNumberofEnquiry],ProductName AS [Product Name]" &
                                             " FROM ( SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], Product.prodName AS ProductName" &
                                             " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                             " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                             " WHERE Enquiry.enqStatus_syscID = 0"

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    TotalEmployeeEnquiries = cnd.GetQuery

                    ' Each half counts product lines per product name for its own employee list.
                    ' The outer query sums them per ProductName.
                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                             " GROUP BY Product.prodName" & " UNION ALL"

                    cnd = New ClsConditionBuilder

                    TotalCreatedTeamEnquiries = " SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], Product.prodName AS ProductName" &
                                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                                " WHERE Enquiry.enqStatus_syscID = 0"

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    ' The outer GROUP BY uses ProductName, the inner alias of prodName. Product
                    ' lines with no product in Product have a null name and form one group there
                    ' too.
                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                               " GROUP BY Product.prodName) AS TeamData" & " GROUP BY ProductName"

                    ' The two halves are joined in order, and only the joined text is valid SQL.
                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtProducts)
                    If dtProducts.Rows.Count > 0 Then
                        ultraProdCountChart.DataSource = dtProducts
                        ultraProdCountChart.DataBind()
                    Else
                        ultraProdCountChart.DataSource = Nothing
                    End If
                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    cnd = New ClsConditionBuilder
                    ' The outer columns are Product Name, Count and a 0.0 [%]. The inner 0 AS [%]
                    ' of each half is not selected by the outer query.
                    TotalEmployeeEnquiries = "SELECT ProductName AS [Product Name],SUM(Count1) AS [Count],0.0 AS [%] FROM ( SELECT " &
                                            " Product.prodName AS [ProductName], Count(EnquiryProduct.enqID) AS [Count1],0 AS [%] FROM (EnquiryProduct LEFT JOIN Enquiry" &
                                            " ON EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                            " WHERE Enquiry.enqStatus_syscID = 0"

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                    TotalEmployeeEnquiries = cnd.GetQuery

                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                                                      " GROUP BY Product.prodName" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    ' This half has the same three columns as the first, in the same order, so the
                    ' union lines them up by position.
                    TotalCreatedTeamEnquiries = " SELECT  Product.prodName AS [ProductName], Count(EnquiryProduct.enqID) AS [Count1],0 AS [%] FROM (EnquiryProduct" &
                                            " LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID)  LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                            " WHERE Enquiry.enqStatus_syscID = 0"

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                    TotalCreatedTeamEnquiries = cnd.GetQuery


                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                               " GROUP BY Product.prodName) AS TeamData" & " GROUP BY ProductName"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductCount)
                    If dtProductCount.Rows.Count > 0 Then
                        grdProductCount.DataSource = dtProductCount
                        With grdProductCount
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            ' In this grid the count column is 100 wide and the percentage column
                            ' 38. The individual product grid uses 80 and 58.
                            .Columns(1).Width = 100
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 38
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With

                        storeTotal = 0
                        ' Sum(Count) reads the outer alias, which holds the combined count of both
                        ' halves.
                        storeTotal = dtProductCount.Compute("Sum(Count)", "")

                        If storeTotal <> 0 Then
                            For Each row As DataGridViewRow In grdProductCount.Rows
                                ' Example: product counts of 3 and 5 give a total of 8 and shares
                                ' of 37.5 and 62.5.
                                row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                            Next
                        End If
                    Else
                        grdProductCount.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Product value chart in team mode. One text serves both editions, as in
                    ' individual mode.
                    cnd = New ClsConditionBuilder

                    ' The outer query keeps the individual query's order, amount first and name
                    ' second, for the pie chart.
                    TotalEmployeeEnquiries = " SELECT SUM(SumOfepAmount) AS [Value],ProductName AS [Product Name] FROM (" &
                                            " SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS ProductName" &
                                            " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                            " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                            " WHERE Enquiry.enqStatus_syscID=0"

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    TotalEmployeeEnquiries = cnd.GetQuery

                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND  Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                             " GROUP BY Product.prodName" & " UNION ALL"

                    cnd = New ClsConditionBuilder

                    TotalCreatedTeamEnquiries = " SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS ProductName" &
                                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                                " WHERE Enquiry.enqStatus_syscID=0"

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    TotalCreatedTeamEnquiries = cnd.GetQuery()

                    ' The outer SUM adds the inner sum of each half. Example: 400 from the
                    ' TeamEmployee half and 600 from the Team half for one product give one slice
                    ' of 1000.
                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") " &
                                                " GROUP BY Product.prodName) AS TeamData" & " GROUP BY ProductName"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductValue)

                    ' As in individual mode, the pie type is set before the empty check.
                    ultraProductValueChart.ChartType = ChartType.PieChart

                    If dtProductValue.Rows.Count > 0 Then
                        ultraProductValueChart.DataSource = dtProductValue
                        ultraProductValueChart.DataBind()
                    Else
                        ultraProductValueChart.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Product value grid in team mode: the name, the summed amount as [Value] and
                    ' the placeholder.
                    cnd = New ClsConditionBuilder

                    ' The outer [Value] alias is the column the percentage total sums below.
                    TotalEmployeeEnquiries = " SELECT ProductName AS [Product Name],SUM(Value1) AS [Value],0.0 AS [%] FROM( " &
                                             " SELECT Product.prodName AS [ProductName], Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%]" &
                                             " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                             " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                             " WHERE Enquiry.enqStatus_syscID=0"

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    ' GetQuery and the appended terms form one expression here. The result is the
                    ' same text as the two-step form used elsewhere.
                    TotalEmployeeEnquiries = cnd.GetQuery & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                             " GROUP BY Product.prodName" & " UNION ALL"

                    cnd = New ClsConditionBuilder

                    TotalCreatedTeamEnquiries = " SELECT Product.prodName AS [ProductName], Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%]" &
                                                " FROM (EnquiryProduct LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " &
                                                " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID" &
                                                " WHERE Enquiry.enqStatus_syscID=0"

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                     ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)


                    ' This half likewise joins GetQuery's result with its empID term, the closing
                    ' bracket and the outer GROUP BY ProductName in one expression.
                    TotalCreatedTeamEnquiries = cnd.GetQuery & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                                " GROUP BY Product.prodName) AS TeamData" & " GROUP BY ProductName"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtProductValueList)
                    If dtProductValueList.Rows.Count > 0 Then
                        grdProductValue.DataSource = dtProductValueList
                        With grdProductValue
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 58
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With

                        storeTotal = 0
                        ' The outer query aliases the summed amount [Value], and that is the
                        ' column read by name here.
                        storeTotal = dtProductValueList.Compute("Sum(Value)", "")

                        If storeTotal <> 0 Then
                            For Each row As DataGridViewRow In grdProductValue.Rows
                                ' Example: values of 120 and 80 give a total of 200 and shares of
                                ' 60 and 40.
                                row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                            Next
                        End If
                    Else
                        grdProductValue.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Region pie in team mode: each half counts enquiries per region for its own
                    ' employee list.
                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' The outer query sums the per-employee region counts, so a region
                            ' present in both halves becomes one slice.
                            TotalEmployeeEnquiries = "SELECT SUM(CountOfenqID) AS [Value],Region FROM ( " &
                                                    " SELECT Count(Enquiry.enqID) AS CountOfenqID, " &
                                                    " iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region] FROM Enquiry LEFT JOIN usrChild" &
                                                    " ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID=0"
                        Case 5, 7 'Corporate
                            ' This is the T-SQL form of the same prefix, with isnull replacing the
                            ' iif expression.
                            TotalEmployeeEnquiries = "SELECT SUM(CountOfenqID) AS [Value],Region FROM ( " &
                                                    " SELECT Count(Enquiry.enqID) AS CountOfenqID, " &
                                                    " isnull(usrChild.usrcName,' ') AS [Region] FROM Enquiry LEFT JOIN usrChild" &
                                                    " ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID=0"
                    End Select
                    cnd.BaseQuery = TotalEmployeeEnquiries
                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalEmployeeEnquiries = cnd.GetQuery

                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                              " GROUP BY usrChild.usrcName" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID) AS CountOfenqID, " &
                                                    " iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region] FROM Enquiry LEFT JOIN usrChild" &
                                                    " ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID=0"
                        Case 5, 7 'Corporate
                            TotalCreatedTeamEnquiries = " SELECT Count(Enquiry.enqID) AS CountOfenqID, " &
                                                    " isnull(usrChild.usrcName,' ') AS [Region] FROM Enquiry LEFT JOIN usrChild" &
                                                    " ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID=0"
                    End Select

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                            " GROUP BY usrChild.usrcName) AS TeamData" & " GROUP BY Region"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    ' The count comes first, aliased Value, and Region second. These are the same
                    ' positions as the individual region chart, where the count is named
                    ' CountOfenqID.
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtRegion)
                    If dtRegion.Rows.Count > 0 Then
                        ultraPieRegion.DataSource = dtRegion
                        ultraPieRegion.DataBind()
                    Else
                        ultraPieRegion.DataSource = Nothing
                    End If

                    l_strSQLQuery = String.Empty

                    TotalEmployeeEnquiries = String.Empty
                    TotalCreatedTeamEnquiries = String.Empty

                    ' Region grid in team mode: Region, the summed count as [Value] and the
                    ' placeholder.
                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            ' The outer query renames the summed count to [Value]. The percentage
                            ' total below depends on that alias.
                            TotalEmployeeEnquiries = "SELECT  Region,SUM(CountOfenqID)AS [Value],cdbl(0) AS [%] FROM (" &
                                                    " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region], Count(Enquiry.enqID)" &
                                                    " AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                    " WHERE Enquiry.enqStatus_syscID=0"
                        Case 5, 7 'Corporate
                            TotalEmployeeEnquiries = "SELECT  Region,SUM(CountOfenqID)AS [Value],0.0 AS [%] FROM (" &
                                                     " SELECT isnull(usrChild.usrcName,' ') AS [Region], Count(Enquiry.enqID)" &
                                                     " AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                     " WHERE Enquiry.enqStatus_syscID=0"
                    End Select

                    cnd.BaseQuery = TotalEmployeeEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalEmployeeEnquiries = cnd.GetQuery

                    TotalEmployeeEnquiries = TotalEmployeeEnquiries & " AND Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" &
                                              " GROUP BY usrChild.usrcName" & " UNION ALL"

                    cnd = New ClsConditionBuilder
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Agency
                            TotalCreatedTeamEnquiries = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Region], Count(Enquiry.enqID)" &
                                                   " AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                   " WHERE Enquiry.enqStatus_syscID=0"
                        Case 5, 7 'Corporate
                            TotalCreatedTeamEnquiries = " SELECT isnull(usrChild.usrcName,' ') AS [Region], Count(Enquiry.enqID)" &
                                                   " AS CountOfenqID,0 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID" &
                                                   " WHERE Enquiry.enqStatus_syscID=0"
                    End Select

                    cnd.BaseQuery = TotalCreatedTeamEnquiries

                    cnd.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals,
                            ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

                    TotalCreatedTeamEnquiries = cnd.GetQuery

                    TotalCreatedTeamEnquiries = TotalCreatedTeamEnquiries & " AND Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" &
                                                " GROUP BY usrChild.usrcName) AS TeamData" & "  GROUP BY Region"

                    l_strSQLQuery = TotalEmployeeEnquiries & TotalCreatedTeamEnquiries

                    ' The grid reads column 1 as the count and column 2 as the share by position.
                    ' The total reads Value by name.
                    clsDataStore.Access.FillStatement(l_strSQLQuery, dtRegionList)

                    If dtRegionList.Rows.Count > 0 Then
                        grdRegion.DataSource = dtRegionList
                        With grdRegion
                            ' The name column is 220 wide here, 20 more than in the individual
                            ' region grid.
                            .Columns(0).Width = 220
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 54
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        storeTotal = 0
                        ' The team region list names its number column Value, unlike the
                        ' individual region list, which names it Count. The total must read the
                        ' matching name.
                        storeTotal = dtRegionList.Compute("Sum(Value)", "")

                        If storeTotal <> 0 Then
                            For Each row As DataGridViewRow In Me.grdRegion.Rows
                                ' Example: region counts of 4 and 4 give a total of 8 and shares
                                ' of 50 and 50.
                                row.Cells(2).Value = Math.Round((row.Cells(1).Value / storeTotal) * 100, 2)
                            Next
                        End If
                    Else
                        grdRegion.DataSource = Nothing
                    End If

                    ' As at the end of the individual branch, the query text is set to Nothing and
                    ' not read again.
                    l_strSQLQuery = Nothing

                End If
            End If

        Catch ex As Exception
            ' Clearing the tables, rather than replacing them, removes the rows from any grid
            ' already bound to one of them. A failure part-way through then does not leave earlier
            ' grids filled while later ones are empty.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' Clear removes the rows but keeps the columns, so a grid or chart bound to a table
            ' earlier in this call stays bound to an empty table. Tables that were not filled
            ' before the failure are already empty.
            dtSource.Clear()
            dtProducts.Clear()
            dtRefereeList.Clear()
            dtProductCount.Clear()
            dtProductValue.Clear()
            dtProductValueList.Clear()
            dtRegionList.Clear()
            dtRegion.Clear()
            dtEnquiries.Clear()
        End Try

    End Sub

#End Region

End Class
