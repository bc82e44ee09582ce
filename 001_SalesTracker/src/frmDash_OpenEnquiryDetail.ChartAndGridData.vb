' Loads the dashboard's enquiry charts and grids for enquiries whose enqStatus_syscID is 0. The
' data is scoped either to one employee (wl_EmpID) or, when that is 0, to a team (wl_TeamID). For
' each of six views it builds a SQL string in the shared ls_SQL field, fills a fresh DataTable
' through clsDataStore.Access.FillStatement, and binds the result to a chart or grid; the date and
' source queries pick Access-style or SQL Server-style syntax from lg_Edition. Each of the three
' grids gets a zero % column from SQL, which is filled in afterwards by walking the bound grid
' rows against a DataTable.Compute total, so a grid must be bound before its percentage loop runs.
Partial Public Class frmDash_OpenEnquiryDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Runs every query in sequence inside one Try. The first exception, such as a failing
    ''' statement or a Compute result that cannot convert to Double, skips all later views, while
    ''' views already bound keep their data. When both wl_EmpID and wl_TeamID are 0, nothing is
    ''' queried or bound.
    ''' </summary>
    Private Sub wp_FillData()
        Try
            ' Each view has its own table, so a control bound earlier is not refilled by a later
            ' query. dt_ProductValue1 feeds the pie chart and dt_ProductValue feeds the value
            ' grid.
            Dim dt_LineChart As New DataTable()
            Dim dt_Source As New DataTable()
            Dim dt_Source1 As New DataTable()
            Dim dt_ProdCount As New DataTable()
            Dim dt_Prod As New DataTable()
            Dim dt_ProductValue As New DataTable()
            Dim dt_ProductValue1 As New DataTable()
            ' Grand total shared by all three percentage passes; it is reassigned from Compute
            ' before each use.
            Dim TotalSum As Double = 0.0

            ' The employee scope takes precedence: the team queries run only when wl_EmpID is 0
            ' and wl_TeamID is not.
            If wl_EmpID <> 0 Then
                Select Case lg_Edition
                    ' Access-style SQL: format() turns enqDate into dd-MMM-yyyy text that becomes
                    ' the date label. Grouping is by enqDate and employee, and because the WHERE
                    ' fixes one employee, this yields one count per distinct enqDate value. If
                    ' lg_Edition matches neither case, ls_SQL keeps whatever text it last held.
                    Case 1, 3, 4, 6
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry]" & _
                                 ", format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date]" & _
                                 " FROM(Enquiry)" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID"

                    ' SQL Server-style SQL: convert with style 111 renders the date as yyyy/mm/dd
                    ' text in place of format().
                    Case 5, 7
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry]" & _
                                 ", convert(varchar,Enquiry.enqDate,111) AS [Date]" & _
                                 " FROM Enquiry" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID"
                End Select
                ' Result columns are Enquiry (the count) and Date (the text label); the axis code
                ' below reads the Enquiry column by name.
                clsDataStore.Access.FillStatement(ls_SQL, dt_LineChart)
                ' The axis settings sit inside this test because Max over an empty table yields
                ' DBNull, which cannot have 1 added to it.
                If dt_LineChart.Rows.Count > 0 Then
                    ultraLineNewEnqChart.DataSource = dt_LineChart

                    ultraLineNewEnqChart.DataBind()

                    ' Applied after DataBind. SwapRowsAndColumns changes how the bound table's
                    ' rows and columns are read into the chart, and the visible scroll scale lets
                    ' the X axis scroll when there are many dates.
                    ultraLineNewEnqChart.Data.SwapRowsAndColumns = True
                    ultraLineNewEnqChart.Axis.X.ScrollScale.Visible = True
                    ' A custom range type makes the chart use the RangeMin and RangeMax set below
                    ' instead of sizing the Y axis itself.
                    ultraLineNewEnqChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                    ' The Y axis tops out one above the highest count, so the peak point does not
                    ' touch the frame. For counts 2, 5 and 3, Max is 5 and the axis runs from 0 to
                    ' 6. Compute returns an Object, and the + 1 is worked out late bound.
                    ultraLineNewEnqChart.Axis.Y.RangeMax = dt_LineChart.Compute("Max(Enquiry)", "") + 1
                    ultraLineNewEnqChart.Axis.Y.RangeMin = 0

                Else
                    ' With no rows, the chart is left unbound rather than bound to an empty table.
                    ultraLineNewEnqChart.DataSource = Nothing
                End If

                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Counts enquiries per source name from usrChild. The LEFT JOIN keeps
                        ' enquiries whose source has no match, and iif(isnull(...)) turns their
                        ' null name into a single space so they form one group.
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry]" & _
                                 ", iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName)" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " AND Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY usrChild.usrcName"
                    ' The same source counts, with SQL Server's two-argument isnull mapping a null
                    ' name to a space.
                    Case 5, 7
                        ls_SQL = "SELECT Count(Enquiry.enqID) AS [Total Number of Enquiry]" & _
                                 ", isnull(usrChild.usrcName,' ')" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " AND Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY usrChild.usrcName"

                End Select
                ' The second column comes back without an alias; the chart takes dt_Source as it
                ' is.
                clsDataStore.Access.FillStatement(ls_SQL, dt_Source)
                If dt_Source.Rows.Count > 0 Then
                    ultraSourceChart.DataSource = dt_Source
                Else
                    ultraSourceChart.DataSource = Nothing
                End If

                'Source counts grid
                ls_SQL = String.Empty
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Grid version of the source counts, in the order name, count, %. cdbl(0)
                        ' makes the % column a Double holding zero, so the percentages written
                        ' later are fractional numbers. The grid layout and the percentage loop
                        ' address these columns by position 0, 1 and 2, so this order has to hold.
                        ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source Name]" & _
                                 ", Count(Enquiry.enqID) AS [Count]" & _
                                 ",cdbl(0) AS [%]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY usrChild.usrcName"

                    Case 5, 7
                        ' cast(0 AS float) gives the same floating-point zero column in SQL Server
                        ' syntax.
                        ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Source Name]" & _
                                 ", Count(Enquiry.enqID) AS [Count]" & _
                                 ",cast(0 AS float) AS [%]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID = " & wl_EmpID & _
                                 " GROUP BY usrChild.usrcName"
                End Select
                ' The resulting column names are Source Name, Count and %; Count is the name the
                ' Compute below relies on.
                clsDataStore.Access.FillStatement(ls_SQL, dt_Source1)
                If dt_Source1.Rows.Count > 0 Then
                    grdSource.DataSource = dt_Source1
                    ' Layout by position: column 0 is the name at 200 wide, column 1 the count,
                    ' and column 2 the percentage; the numeric columns are right-aligned.
                    With grdSource
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    ' Compute sums the Count column of the bound table, and the Object result
                    ' converts to Double. With source counts 3 and 1, TotalSum is 4.
                    TotalSum = dt_Source1.Compute("Sum(Count)", "")
                    ' A zero total skips the loop, so each % keeps the zero from the query instead
                    ' of a division by zero.
                    If TotalSum <> 0 Then
                        ' The loop walks the grid's rows rather than the table's, so it only works
                        ' after the DataSource assignment above.
                        For Each R As DataGridViewRow In grdSource.Rows()
                            ' The row's share of the total in percent, rounded to two decimals. 3
                            ' of 4 gives Math.Round(0.75 * 100, 2) = 75, 1 of 4 gives 25, and 1 of
                            ' 3 gives 33.33.
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If

                Else
                    ' With no rows, the grid is unbound and its layout and percentage steps are
                    ' skipped.
                    grdSource.DataSource = Nothing
                End If

                ' Counts enquiry-product lines per product name. This and the other product
                ' queries use one syntax for every edition. Because the WHERE tests Enquiry
                ' columns, lines whose enquiry is not found drop out despite the LEFT JOIN. Count
                ' runs over EnquiryProduct rows, so an enquiry listing the same product on two
                ' lines adds 2.
                ls_SQL = "SELECT Count(EnquiryProduct.enqID) AS [Total Number of Enquiry]" & _
                         ", Product.prodName" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And Enquiry.empID = " & wl_EmpID & _
                         " GROUP BY Product.prodName"
                clsDataStore.Access.FillStatement(ls_SQL, dt_Prod)
                ' Unlike the source chart, this chart gets an explicit DataBind right after its
                ' DataSource is set.
                If dt_Prod.Rows.Count > 0 Then
                    ultraProdCountChart.DataSource = dt_Prod
                    ultraProdCountChart.DataBind()
                Else
                    ultraProdCountChart.DataSource = Nothing
                End If

                'Product count grid
                ls_SQL = "SELECT  Product.prodName AS [Product Name]" & _
                         ", Count(EnquiryProduct.enqID) AS [Count]" & _
                         ",0.0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And Enquiry.empID = " & wl_EmpID & _
                         " GROUP BY Product.prodName"
                ' The product grid table holds Product Name, Count and a 0.0 % column, in the
                ' positions that the layout and percentage code below rely on.
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProdCount)
                If dt_ProdCount.Rows.Count > 0 Then
                    grdProductCount.DataSource = dt_ProdCount
                    With grdProductCount
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 56
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    ' The next line overwrites this value with the product total, so the source
                    ' grid's total plays no part in these percentages.
                    TotalSum = 0.0
                    TotalSum = dt_ProdCount.Compute("Sum(Count)", "")
                    If TotalSum <> 0 Then
                        ' Same rounding as the source grid: a product with 7 of 8 lines shows
                        ' Math.Round(87.5, 2) = 87.5.
                        For Each R As DataGridViewRow In grdProductCount.Rows()
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If

                Else
                    grdProductCount.DataSource = Nothing
                End If

                ' Sums epAmount per product name for the pie chart, using the same joins and
                ' filter as the product counts.
                ls_SQL = "SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND Enquiry.empID=" & wl_EmpID & _
                         " GROUP BY Product.prodName"
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProductValue1)

                ' The chart is set to pie type on every fill, before binding, whether or not any
                ' rows come back.
                ultraProductValueChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
                If dt_ProductValue1.Rows.Count > 0 Then
                    ultraProductValueChart.DataSource = dt_ProductValue1
                    ultraProductValueChart.DataBind()
                Else
                    ultraProductValueChart.DataSource = Nothing
                End If

                'product value grid
                ls_SQL = "SELECT Product.prodName AS [Product Name]" & _
                         ", Sum(EnquiryProduct.epAmount) AS [Value]" & _
                         ", 0.0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND Enquiry.empID=" & wl_EmpID & _
                         " GROUP BY Product.prodName"
                ' The value grid table holds Product Name, the summed amount as Value, and a 0.0 %
                ' column.
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProductValue)
                If dt_ProductValue.Rows.Count > 0 Then
                    grdProductValue.DataSource = dt_ProductValue
                    With grdProductValue
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 56
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    TotalSum = 0.0
                    ' Here the total is the sum of amounts rather than counts. Values 300 and 100
                    ' give TotalSum 400, and the loop then shows 75 and 25.
                    TotalSum = dt_ProductValue.Compute("Sum(Value)", "")
                    If TotalSum <> 0 Then
                        For Each R As DataGridViewRow In grdProductValue.Rows()
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If

                Else
                    grdProductValue.DataSource = Nothing
                End If

            ElseIf wl_TeamID <> 0 Then
                ' Team scope: each query unions two row sets for the same team id, one for
                ' employees listed in TeamEmployee and one for employees listed in Team. An outer
                ' query then adds up the two sets' figures so that each key appears once.
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' The inner selects count per enqDate and employee, with the date as
                        ' dd-MMM-yyyy text. The outer SUM with GROUP BY Date merges all employees
                        ' and both sets into one total per date label. In this syntax the derived
                        ' table has no alias.
                        ls_SQL = " SELECT SUM(Enquiry1) AS [Enquiry],Date FROM ( SELECT Count(Enquiry.enqID) AS [Enquiry1]" & _
                                 ", format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date]" & _
                                 " FROM Enquiry" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID" & _
                                 " UNION ALL " & _
                                 " SELECT Count(Enquiry.enqID) AS [Enquiry1]" & _
                                 ", format(Enquiry.enqDate,'dd-MMM-yyyy') AS [Date]" & _
                                 " FROM Enquiry" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID)" & _
                                 " GROUP BY Date"
                    Case 5, 7
                        ' The same merge in SQL Server syntax; SQL Server requires a derived table
                        ' to carry an alias, hence AS T.
                        ls_SQL = " SELECT SUM(Enquiry1) AS [Enquiry],Date FROM ( SELECT Count(Enquiry.enqID) AS [Enquiry1]" & _
                                 ", convert(varchar,Enquiry.enqDate,111) AS [Date]" & _
                                 " FROM Enquiry" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID" & _
                                 " UNION ALL " & _
                                 " SELECT Count(Enquiry.enqID) AS [Enquiry1]" & _
                                 ", convert(varchar,Enquiry.enqDate,111) AS [Date]" & _
                                 " FROM Enquiry" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                 " GROUP BY Enquiry.enqDate,Enquiry.EmpID) AS T" & _
                                 " GROUP BY Date"

                End Select
                ' Same binding and Y-axis setup as the employee branch. The outer query names its
                ' total Enquiry, so the Max(Enquiry) Compute still finds the column.
                clsDataStore.Access.FillStatement(ls_SQL, dt_LineChart)
                If dt_LineChart.Rows.Count > 0 Then
                    ultraLineNewEnqChart.DataSource = dt_LineChart
                    ultraLineNewEnqChart.DataBind()
                    ultraLineNewEnqChart.Data.SwapRowsAndColumns = True
                    ultraLineNewEnqChart.Axis.X.ScrollScale.Visible = True
                    ultraLineNewEnqChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                    ' For daily team totals 4 and 9, the axis runs from 0 to 10.
                    ultraLineNewEnqChart.Axis.Y.RangeMax = dt_LineChart.Compute("Max(Enquiry)", "") + 1
                    ultraLineNewEnqChart.Axis.Y.RangeMin = 0

                Else
                    ultraLineNewEnqChart.DataSource = Nothing
                End If

                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Team source counts: each half returns the source text, with a null name
                        ' as a space, together with its count. The outer SUM per Source adds the
                        ' halves, so a source with 2 enquiries from the TeamEmployee half and 1
                        ' from the Team half shows 3.
                        ls_SQL = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry],Source" & _
                                 " FROM( SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 " iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And  " & _
                                 " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                 " GROUP BY usrChild.usrcName" & _
                                 " UNION ALL " & _
                                 " SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 " iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Source]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And " & _
                                 " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                 " GROUP BY usrChild.usrcName)" & _
                                 " GROUP BY Source"

                    Case 5, 7
                        ' SQL Server form using two-argument isnull and the AS T alias.
                        ls_SQL = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry],Source" & _
                                 " FROM( SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 " isnull(usrChild.usrcName,' ') AS [Source]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And  " & _
                                 " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                 " GROUP BY usrChild.usrcName" & _
                                 " UNION ALL " & _
                                 " SELECT Count(Enquiry.enqID) AS [TotalNumberofEnquiry], " & _
                                 " isnull(usrChild.usrcName,' ') AS [Source]" & _
                                 " FROM Enquiry" & _
                                 " LEFT JOIN usrChild" & _
                                 " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                                 " WHERE Enquiry.enqStatus_syscID = 0" & _
                                 " And " & _
                                 " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                 " GROUP BY usrChild.usrcName) AS T" & _
                                 " GROUP BY Source"

                End Select
                clsDataStore.Access.FillStatement(ls_SQL, dt_Source)
                If dt_Source.Rows.Count > 0 Then
                    ultraSourceChart.DataSource = dt_Source

                Else
                    ultraSourceChart.DataSource = Nothing
                End If

                ' Cleared before the edition switch, so an unmatched edition runs an empty
                ' statement here rather than repeating the chart query.
                ls_SQL = String.Empty

                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Grid form of the team source counts. The inner rows carry Count1 and a
                        ' 0.0 % that the outer query does not select. The outer query returns
                        ' Source Name, the summed Count and a fresh cdbl(0) %, matching the
                        ' employee grid's column names and order.
                        ls_SQL = "SELECT SourceName AS [Source Name],SUM(Count1) AS [Count],cdbl(0) AS [%]" & _
                         " FROM ( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [SourceName]" & _
                         ", Count(Enquiry.enqID) AS [Count1],0.0 AS [%]" & _
                         " FROM Enquiry" & _
                         " LEFT JOIN usrChild" & _
                         " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") " & _
                         " GROUP BY usrChild.usrcName" & _
                         " UNION ALL " & _
                         " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [SourceName]" & _
                         ", Count(Enquiry.enqID) AS [Count1],0.0 AS [%]" & _
                         " FROM Enquiry" & _
                         " LEFT JOIN usrChild" & _
                         " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                         " GROUP BY usrChild.usrcName)" & _
                         " GROUP BY SourceName"
                    Case 5, 7
                        ' The same grid query in SQL Server syntax, with a 0.0 % column and the AS
                        ' T alias.
                        ls_SQL = "SELECT SourceName AS [Source Name],SUM(Count1) AS [Count],0.0 AS [%]" & _
                        " FROM ( SELECT isnull(usrChild.usrcName,' ') AS [SourceName]" & _
                        ", Count(Enquiry.enqID) AS [Count1],0.0 AS [%]" & _
                        " FROM Enquiry" & _
                        " LEFT JOIN usrChild" & _
                        " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                        " WHERE Enquiry.enqStatus_syscID = 0" & _
                        " And Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") " & _
                        " GROUP BY usrChild.usrcName" & _
                        " UNION ALL " & _
                        " SELECT isnull(usrChild.usrcName,' ') AS [SourceName]" & _
                        ", Count(Enquiry.enqID) AS [Count1],0.0 AS [%]" & _
                        " FROM Enquiry" & _
                        " LEFT JOIN usrChild" & _
                        " ON Enquiry.enqSource_usrcID = usrChild.usrcID" & _
                        " WHERE Enquiry.enqStatus_syscID = 0" & _
                        " And Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                        " GROUP BY usrChild.usrcName) AS T" & _
                        " GROUP BY SourceName"

                End Select

                ' Same three-column layout and percentage pass as the employee source grid.
                clsDataStore.Access.FillStatement(ls_SQL, dt_Source1)
                If dt_Source1.Rows.Count > 0 Then
                    grdSource.DataSource = dt_Source1
                    With grdSource
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    ' The outer column is named Count, so Sum(Count) works the same way in both
                    ' branches. Team totals 6 and 2 give TotalSum 8 and shares of 75 and 25.
                    TotalSum = dt_Source1.Compute("Sum(Count)", "")
                    If TotalSum <> 0 Then
                        For Each R As DataGridViewRow In grdSource.Rows()
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If

                Else
                    grdSource.DataSource = Nothing
                End If

                ' Team product counts in one syntax for every edition. Per-product counts from
                ' both halves are summed under ProductName and returned as Total Number of Enquiry
                ' and Product Name.
                ls_SQL = "SELECT SUM(TotalNumberofEnquiry) AS [Total Number of Enquiry],ProductName AS [Product Name] FROM ( SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], Product.prodName AS [ProductName]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And  Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") GROUP BY Product.prodName" & _
                         " UNION ALL " & _
                         " SELECT Count(EnquiryProduct.enqID) AS [TotalNumberofEnquiry], Product.prodName AS [ProductName]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And  Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") GROUP BY Product.prodName) AS T GROUP BY ProductName"
                ' The team product count chart is bound and DataBind called just as in the
                ' employee branch.
                clsDataStore.Access.FillStatement(ls_SQL, dt_Prod)
                If dt_Prod.Rows.Count > 0 Then
                    ultraProdCountChart.DataSource = dt_Prod
                    ultraProdCountChart.DataBind()
                Else
                    ultraProdCountChart.DataSource = Nothing
                End If

                ' Team product grid: the outer columns are Product Name, the summed Count and a
                ' 0.0 %, keeping the positions the layout below expects.
                ls_SQL = "SELECT ProductName AS [Product Name],SUM(count1) AS [Count],0.0 AS [%]" & _
                         " FROM ( SELECT  Product.prodName AS [ProductName]" & _
                         ",  Count(EnquiryProduct.enqID) AS [Count1],0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And  Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                         " GROUP BY Product.prodName" & _
                         " UNION ALL " & _
                         " SELECT  Product.prodName AS [ProductName]" & _
                         ",  Count(EnquiryProduct.enqID) AS [Count1],0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID = 0" & _
                         " And  Enquiry.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") " & _
                         " GROUP BY Product.prodName) AS T GROUP BY ProductName"
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProdCount)
                If dt_ProdCount.Rows.Count > 0 Then
                    grdProductCount.DataSource = dt_ProdCount
                    With grdProductCount
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 56
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    TotalSum = 0.0
                    ' The total counts lines from both halves after the outer merge; product
                    ' counts 5 and 15 give 20, and the shares are 25 and 75.
                    TotalSum = dt_ProdCount.Compute("Sum(Count)", "")
                    If TotalSum <> 0 Then
                        For Each R As DataGridViewRow In grdProductCount.Rows()
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If
                Else
                    grdProductCount.DataSource = Nothing
                End If

                ' Team product values: amounts are summed per product in each half, then again per
                ' ProductName, giving Value and Product Name for the pie chart.
                ls_SQL = "SELECT SUM(SumOfepAmount) AS [Value],ProductName AS [Product Name] FROM( SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS [ProductName]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND  Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") GROUP BY Product.prodName" & _
                         " UNION ALL " & _
                         " SELECT  Sum(EnquiryProduct.epAmount) AS SumOfepAmount,Product.prodName AS [ProductName]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND  Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") GROUP BY Product.prodName) AS T GROUP BY ProductName"
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProductValue1)

                ' Set on this path as well, because a call that takes the team branch never
                ' reaches the employee branch's assignment.
                ultraProductValueChart.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
                If dt_ProductValue1.Rows.Count > 0 Then
                    ultraProductValueChart.DataSource = dt_ProductValue1
                    ultraProductValueChart.DataBind()
                Else
                    ultraProductValueChart.DataSource = Nothing
                End If

                'product value grid
                ls_SQL = "SELECT ProductName AS [Product Name],SUM(Value1) AS [Value],0.0 AS [%]" & _
                         " FROM ( SELECT Product.prodName AS [ProductName]" & _
                         ", Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                         " GROUP BY Product.prodName" & _
                         " UNION ALL " & _
                         " SELECT Product.prodName AS [ProductName], Sum(EnquiryProduct.epAmount) AS [Value1], 0 AS [%]" & _
                         " FROM (EnquiryProduct" & _
                         " LEFT JOIN Enquiry" & _
                         " ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                         " LEFT JOIN Product" & _
                         " ON EnquiryProduct.prodID = Product.prodID" & _
                         " WHERE Enquiry.enqStatus_syscID=0" & _
                         " AND Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                         " GROUP BY Product.prodName) AS T GROUP BY ProductName"
                ' The team value grid has Product Name, the summed Value and a 0.0 % column, and
                ' is handled like the employee value grid.
                clsDataStore.Access.FillStatement(ls_SQL, dt_ProductValue)
                If dt_ProductValue.Rows.Count > 0 Then
                    grdProductValue.DataSource = dt_ProductValue
                    With grdProductValue
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 56
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With

                    TotalSum = 0.0
                    ' Total of Value across all products. Amounts 250.5 and 749.5 give 1000, so
                    ' the shares are 25.05 and 74.95.
                    TotalSum = dt_ProductValue.Compute("Sum(Value)", "")
                    If TotalSum <> 0 Then
                        For Each R As DataGridViewRow In grdProductValue.Rows()
                            R.Cells(2).Value = Math.Round((R.Cells(1).Value / TotalSum) * 100, 2)
                        Next
                    End If
                Else
                    grdProductValue.DataSource = Nothing
                End If
            End If

        Catch ex As Exception
            ' Shows only the exception message under the application title. Nothing is rethrown,
            ' and views not yet reached keep their previous state.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

End Class
