' Fills a sales dashboard for one team, wl_TeamID, from the Enquiry, Followup and
' EnquiryAttachment tables. wp_FillTeamData builds a series of SQL strings and runs them through
' Access one after another. Each query is a UNION ALL of a branch that finds employees through
' TeamEmployee and a branch that finds them through Team. An outer select then sums or groups the
' combined rows. Date filters come from a clsConditionBuilder, and raw SQL is appended to its
' GetQuery output. The results go to a line chart, pairs of count and amount text boxes, two pie
' charts and two grids, and one shared Try shows any failure in a message box.
#Region "Imports"

Imports PririLio
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.UltraChart.Data
Imports SalesTracker.clsDataStore


#End Region


Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

#Region "Definitions"

#End Region

#Region "wizardpage 1"
    ''' <summary>
    ''' Fills every figure on the dashboard for team wl_TeamID. Most figures cover dtpFromDate to
    ''' dtpToDate, but the open count, the pending follow-ups and both pie charts ignore that range.
    ''' Each query has two branches, one for employees found through TeamEmployee and one for
    ''' employees found through Team under the same TID. They are joined with a union, and the outer
    ''' select sums whatever rows the UNION returns.
    ''' </summary>
    Private Sub wp_FillTeamData()
        Dim i As Integer = 0
        Dim dbReading As Double = 0
        Dim dt As New DataTable
        Dim dt1 As New DataTable
        Dim dt2 As New DataTable
        Dim dt3 As New DataTable
        ' Holds the column total for a pie chart. It is the divisor that turns each grid row's
        ' count into a percentage.
        Dim scale As Double = 0
        Dim scalefilter As String = "max(enquiry)"
        Dim cf As clsConditionBuilder = New clsConditionBuilder
        Dim Query As String
        Dim query2 As String
        Dim query3 As String
        Try

            Me.lblFrom.Focus()
            query2 = String.Empty

            query3 = String.Empty


            ' A fresh builder is made for each branch, so the date condition added to one branch
            ' does not carry into the next.
            cf = New clsConditionBuilder
            ' The date is formatted as text, day, month name and year joined by "-", and the outer
            ' GROUP BY works on that formatted text rather than on the raw date. Each inner select
            ' also gives the raw date (enqDay), by which the outer select orders the days.
            query2 = "select sum( CountOfenqID) as EnqID," + ClsFieldParser.FormatDateField("enqDate", ClsFieldParser.dateformat.ddMMMyyyy, "-") + " AS [Date] FROM( SELECT Count(Enquiry.enqID) AS CountOfenqID," + ClsFieldParser.FormatDateField("Enquiry.enqDate", ClsFieldParser.dateformat.ddMMMyyyy, "-") + " AS [enqDate], Enquiry.enqDate AS [enqDay] FROM Enquiry"
            cf.BaseQuery = query2
            ' The From and To pickers limit this query to enquiries created in the range. The last
            ' argument and the exact SQL the builder writes are left to clsConditionBuilder.
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' The appended text starts with AND, so it expects the builder's output to end in a
            ' WHERE condition already. Grouping by date and EmpID gives one row per employee per
            ' day. An employee under this TID in both TeamEmployee and Team has rows from both
            ' branches, and UNION ALL keeps both.
            query2 = query2 + " AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") GROUP BY Enquiry.enqDate,Enquiry.EmpID UNION ALL "

            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS CountOfenqID," + ClsFieldParser.FormatDateField("Enquiry.enqDate", ClsFieldParser.dateformat.ddMMMyyyy, "-") + " AS [enqDate], Enquiry.enqDate AS [enqDay]  FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            ' The closing parenthesis ends the derived table A opened in query2. Sorting by the
            ' formatted text would be alphabetical, so "01-Mar" would come before "15-Feb".
            ' MIN(enqDay) puts the days in calendar order instead. If one employee has 3 enquiries
            ' on a day in the first branch and another has 2 in the second branch, the outer row
            ' for that day shows 5.
            query3 = query3 + " AND Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ") GROUP BY Enquiry.enqDate,Enquiry.EmpID) AS A GROUP BY enqDate ORDER BY MIN(enqDay)"

            Query = query2 + query3

            ' dt receives one row per formatted day, with columns EnqID and Date. The line chart
            ' binds to that table.
            Access.FillStatement(Query, dt)


            If dt.Rows.Count > 0 Then

                Me.LineChartEnquiry.DataSource = dt
                Me.LineChartEnquiry.DataBind()
                ' A custom Y range from 0 to the largest daily total keeps the axis fitted to the
                ' data. If the busiest day had 12 enquiries, the axis runs from 0 to 12.
                Me.LineChartEnquiry.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                Me.LineChartEnquiry.Axis.Y.RangeMin = 0.0
                Me.LineChartEnquiry.Axis.Y.RangeMax = dt.Compute("Max(EnqID)", "")
                ' Swaps how the chart reads the bound table's rows and columns, so the daily rows
                ' are plotted along the X axis.
                Me.LineChartEnquiry.Data.SwapRowsAndColumns = True

                LineChartEnquiry.Axis.X.ScrollScale.Visible = True

            Else
                ' With no rows, the chart is unbound and shows a text message, so data from an
                ' earlier call is not left on screen.
                Me.LineChartEnquiry.DataSource = Nothing
                Me.LineChartEnquiry.EmptyChartText = "Data not available"

            End If
            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            ' New-enquiry count for the range. Each branch returns one Count row, and the outer
            ' sum adds the two rows.
            query2 = "select sum(CountOfenqID) as EnqID from (SELECT Count(Enquiry.enqID) AS CountOfenqID  FROM Enquiry"
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            query2 = query2 + " AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "


            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND  Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) As A"

            i = 0
            dbReading = 0
            Query = query2 + query3

            ' The summed count is read as a single value and stored in the Integer i before it
            ' goes into the text box.
            i = Access.GetSingleValue(Query)

            Me.txtNewEnqCount.Text = i

            ' A new table is used for each amount query, so the row 0 read below comes only from
            ' the next result.
            dt1 = New DataTable

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty
            cf = New clsConditionBuilder
            ' Same pattern as the count query, but it sums enqAmount for enquiries created in the
            ' range.
            query2 = "select Sum(Amount) AS Amount from (SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            query2 = query2 + " AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "


            cf = New clsConditionBuilder
            query3 = " SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND  Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS A"

            Query = query2 + query3

            Access.FillStatement(Query, dt1)


            If dt1.Rows.Count > 0 Then

                ' SUM over no matching rows gives NULL, and the box then shows 0. If the table has
                ' no rows at all, the box keeps its previous text.
                If Not IsDBNull(dt1.Rows(0)(0)) Then
                    dbReading = dt1.Rows(0)(0)
                    Me.txtNewEnqAmt.Text = dbReading
                Else
                    Me.txtNewEnqAmt.Text = 0
                End If
            End If


            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty


            cf = New clsConditionBuilder
            query2 = "select sum(CountOfenqID) as EnqID from (SELECT Count(Enquiry.enqID) AS CountOfenqID  FROM Enquiry"
            cf.BaseQuery = query2
            ' This filters on enqStatusDate, not enqDate. Status figures count enquiries whose
            ' status changed in the range, whenever they were created.
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Rows with enqStatus_syscID=1 feed txtBookCount and txtBookedAmt. The status filter
            ' must sit in both branches, because the outer select only sums what they return.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=1 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "


            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=1 AND  Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) As A"

            i = 0
            dbReading = 0
            Query = query2 + query3

            i = Access.GetSingleValue(Query)

            Me.txtBookCount.Text = i

            dt1 = New DataTable

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty
            cf = New clsConditionBuilder
            query2 = "select Sum(Amount) AS Amount from (SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Sums enqAmount for the same status-1 rows that the count above covers, with the same
            ' date column and the same branches.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=1 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "

            cf = New clsConditionBuilder
            query3 = " SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=1 AND Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS A"

            Query = query2 + query3

            Access.FillStatement(Query, dt1)


            If dt1.Rows.Count > 0 Then

                If Not IsDBNull(dt1.Rows(0)(0)) Then
                    dbReading = dt1.Rows(0)(0)
                    Me.txtBookedAmt.Text = dbReading
                Else
                    Me.txtBookedAmt.Text = 0
                End If
            End If

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            query2 = "select sum(CountOfenqID) as EnqID from (SELECT Count(Enquiry.enqID) AS CountOfenqID  FROM Enquiry"
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Same as the status-1 count, with status 2. It feeds txtLostCount.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=2 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "

            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=2 AND  Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) as a"
            i = 0
            dbReading = 0

            Query = query2 + query3

            i = Access.GetSingleValue(Query)

            Me.txtLostCount.Text = i

            dt1 = New DataTable

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            query2 = "select Sum(Amount) AS Amount from (SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Amount for status 2 over the status-date range. It feeds txtLostAmt.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=2 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "

            cf = New clsConditionBuilder
            query3 = " SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=2 AND Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) as a"

            Query = query2 + query3

            Access.FillStatement(Query, dt1)


            If dt1.Rows.Count > 0 Then

                If Not IsDBNull(dt1.Rows(0)(0)) Then
                    dbReading = dt1.Rows(0)(0)
                    Me.txtLostAmt.Text = dbReading
                Else
                    Me.txtLostAmt.Text = 0
                End If
            End If


            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            query2 = "select sum(CountOfenqID) as EnqID from (SELECT Count(Enquiry.enqID) AS CountOfenqID  FROM Enquiry "
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Same as the status-1 count, with status 3. It feeds txtCancelCount.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=3 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "

            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry"
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=3 AND  Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) as a"

            Query = query2 + query3
            i = 0
            dbReading = 0

            i = Access.GetSingleValue(Query)

            Me.txtCancelCount.Text = i

            dt1 = New DataTable

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            query2 = "select Sum(Amount) AS Amount from (SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry "
            cf.BaseQuery = query2
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query2 = cf.GetQuery()

            ' Amount for status 3 over the status-date range. It feeds txtCancelAmt.
            query2 = query2 + " AND Enquiry.enqStatus_syscID=3 AND  Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") union all "

            cf = New clsConditionBuilder
            query3 = " SELECT Sum(Enquiry.enqAmount) AS Amount FROM Enquiry "
            cf.BaseQuery = query3
            cf.Add("Enquiry.enqStatusDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()

            query3 = query3 + " AND Enquiry.enqStatus_syscID=3 AND Enquiry.empid IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) as a"

            Query = query2 + query3

            Access.FillStatement(Query, dt1)


            If dt1.Rows.Count > 0 Then

                If Not IsDBNull(dt1.Rows(0)(0)) Then
                    dbReading = dt1.Rows(0)(0)
                    Me.txtCancelAmt.Text = dbReading
                Else
                    Me.txtCancelAmt.Text = 0
                End If
            End If
            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            ' Pending follow-ups ignore the From and To pickers. The base query already has a
            ' WHERE for status 0, and the builder adds a condition that enqNextFupDate is on or
            ' before today's date.
            query2 = "SELECT sum(count) AS [EnqCount] FROM( SELECT Count(Enquiry.enqID) AS [Count] FROM Enquiry " & _
                     " WHERE(Enquiry.enqStatus_syscID = 0)"

            cf.BaseQuery = query2
            ' LesserThanEquals uses only the first value, so Nothing is passed as the second
            ' bound. Now.Date drops the time, so a follow-up due at any time today is counted.
            cf.Add("Enquiry.enqNextFupDate", clsConditionBuilder.ComparisionOperator.LesserThanEquals, clsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

            query2 = cf.GetQuery()

            query2 = query2 + " And Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") Union All"


            cf = New clsConditionBuilder
            query3 = " SELECT Count(Enquiry.enqID) AS [Count] FROM Enquiry " & _
                     " WHERE(Enquiry.enqStatus_syscID = 0)"

            cf.BaseQuery = query3
            cf.Add("Enquiry.enqNextFupDate", clsConditionBuilder.ComparisionOperator.LesserThanEquals, clsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

            query3 = cf.GetQuery()

            query3 = query3 + " And Enquiry.empid IN (SELECT empID FROM Team WHERE TID =" & wl_TeamID & ")) as a"

            Query = query2 + query3

            i = 0
            dbReading = 0

            i = Access.GetSingleValue(Query)

            Me.txtPendingFollowupCount.Text = i

            dt1 = New DataTable

            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty

            cf = New clsConditionBuilder
            ' The amount counterpart of the pending count. It sums enqAmount for status-0
            ' enquiries whose next follow-up is today or earlier.
            query2 = "SELECT SUM(Amount) AS [Amount] FROM( SELECT SUM(Enquiry.enqAmount) AS [Amount] FROM Enquiry " & _
                     " WHERE(Enquiry.enqStatus_syscID = 0)"

            cf.BaseQuery = query2
            cf.Add("Enquiry.enqNextFupDate", clsConditionBuilder.ComparisionOperator.LesserThanEquals, clsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

            query2 = cf.GetQuery()

            query2 = query2 + " And Enquiry.empid IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") Union All"


            cf = New clsConditionBuilder
            query3 = " SELECT SUM(Enquiry.enqAmount) AS [Amount] FROM Enquiry " & _
                     " WHERE(Enquiry.enqStatus_syscID = 0)"

            cf.BaseQuery = query3
            cf.Add("Enquiry.enqNextFupDate", clsConditionBuilder.ComparisionOperator.LesserThanEquals, clsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

            query3 = cf.GetQuery()

            query3 = query3 + " And Enquiry.empid IN (SELECT empID FROM Team WHERE TID =" & wl_TeamID & ")) as a"

            Query = query2 + query3

            Access.FillStatement(Query, dt1)


            If dt1.Rows.Count > 0 Then

                If Not IsDBNull(dt1.Rows(0)(0)) Then
                    dbReading = dt1.Rows(0)(0)
                    Me.txtPendingFollowupAmount.Text = dbReading
                Else
                    Me.txtPendingFollowupAmount.Text = 0
                End If
            End If
            Query = String.Empty


            ' Open count is built without the builder and without any date filter. It counts every
            ' status-0 enquiry of the team's employees, whatever its dates.
            Query = "SELECT sum(CountOfenqID) as [CountEnq] FROM( SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry " & _
            " WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN " & _
            " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") UNION ALL SELECT Count(Enquiry.enqID) AS CountOfenqID FROM Enquiry " & _
            " WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID IN " & _
            " (SELECT empID FROM Team WHERE TID=" & wl_TeamID & ")) as a"

            i = 0
            dbReading = 0

            i = Access.GetSingleValue(Query)
            Me.txtOpenCount.Text = i
            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty


            cf = New clsConditionBuilder
            ' Follow-up count over the range. This query counts rows in Followup, not enquiries,
            ' and matches employees on Followup.empID.
            query2 = "SELECT Sum(CountOfenqID) AS [Count] FROM ( SELECT Count(Followup.enqID) AS CountOfenqID FROM Followup WHERE " & _
                     "Followup.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            cf.BaseQuery = query2
            cf.Add("Followup.fupDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)

            query2 = cf.GetQuery()

            query2 = query2 + " UNION ALL "

            query3 = " SELECT Count(Followup.enqID) AS CountOfenqID FROM Followup WHERE " & _
            "Followup.empID IN (SELECT empID FROM Team WHERE TID=" & wl_TeamID & ")"
            ' cf is not renewed before this branch. The same builder gets the new base query plus
            ' a second fupDate condition on top of the one added for the first branch.
            cf.BaseQuery = query3
            cf.Add("Followup.fupDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)
            query3 = cf.GetQuery()


            ' Only the derived table is closed here. The outer sum has no GROUP BY, so it returns
            ' one row.
            query3 = query3 + ") as a"

            Query = query2 + query3
            i = 0

            i = Access.GetSingleValue(Query)

            Me.txtFollowupCount.Text = i
            Query = String.Empty
            query2 = String.Empty
            query3 = String.Empty


            cf = New clsConditionBuilder
            ' Counts attachments dated in the range. The WHERE on Enquiry.empID drops attachments
            ' with no matching Enquiry row, because their empID is NULL and fails the IN test.
            query2 = " SELECT Sum(CountOfenqID) AS [Count] FROM ( SELECT Count(EnquiryAttachment.enqID) AS CountOfenqID" & _
            " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID WHERE Enquiry.empID IN " & _
            " (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            cf.BaseQuery = query2
            cf.Add("EnquiryAttachment.eaDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)

            query2 = cf.GetQuery()

            query2 = query2 + " UNION ALL "

            cf = New clsConditionBuilder
            query3 = " SELECT Count(EnquiryAttachment.enqID) AS CountOfenqID" & _
            " FROM EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID WHERE Enquiry.empID IN " & _
            " (SELECT empID FROM Team WHERE TID=" & wl_TeamID & ")"

            cf.BaseQuery = query3
            cf.Add("EnquiryAttachment.eaDate", clsConditionBuilder.ComparisionOperator.Between, clsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Me.dtpToDate.Value, True)

            query3 = cf.GetQuery()

            query3 = query3 + ") as a"

            i = 0

            Query = query2 + query3


            i = Access.GetSingleValue(Query)
            Me.txtAttachmentCount.Text = i

            Query = String.Empty

            ' Enquiry-type pie, with no date filter. Each branch groups by type name, and the
            ' outer GROUP BY merges the two branches' rows for the same type. FieldIsNull replaces
            ' a missing type name, so enquiries with no usrChild match fall into one group. The
            ' [%] column starts at 0.0 and is filled in the grid below.
            Query = " SELECT EnquiryType,sum(enquiry1) AS [Enquiry],0.0 as [%] FROM( SELECT " & _
            ClsFieldParser.FieldIsNull("usrChild.usrcName", "") & " AS [EnquiryType], count(Enquiry.enqID) As [Enquiry1],0 AS [%] FROM Enquiry LEFT JOIN usrChild ON" & _
            " Enquiry.enqType_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID IN  (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
            " Group by usrChild.usrcName UNION ALL " & _
            " SELECT " & ClsFieldParser.FieldIsNull("usrChild.usrcName", "") & " AS [EnquiryType], count(Enquiry.enqID) As [Enquiry1],0 AS [%]  FROM Enquiry LEFT JOIN usrChild ON" & _
            " Enquiry.enqType_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID IN  (SELECT empID FROM Team WHERE TID=" & wl_TeamID & ") Group by usrChild.usrcName )" & _
            " as a GROUP BY Enquirytype ORDER BY Enquirytype"

            Access.FillStatement(Query, dt2)

            If dt2.Rows.Count > 0 Then

                Me.ultraPieTypeOfEnquiry.DataSource = dt2
                Me.ultraPieTypeOfEnquiry.DataBind()
                ' The pie and the grid share dt2, so the grid lists the same rows that the chart
                ' draws.
                Me.grdEnquiryTypes.DataSource = dt2

                With Me.grdEnquiryTypes
                    ' The column settings rely on the select's order: type name, count,
                    ' percentage.
                    .Columns(0).HeaderText = " "
                    .Columns(0).Width = 150
                    .Columns(0).ReadOnly = True
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).HeaderText = " "
                    .Columns(1).Width = 49
                    .Columns(1).ReadOnly = True
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 36
                    .Columns(2).ReadOnly = True
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End With
                scale = 0
                ' scale is the total count across all rows.
                scale = dt2.Compute("Sum(Enquiry)", "")
                ' When the total is 0, the division is skipped and every percentage stays at its
                ' placeholder value.
                If scale <> 0 Then
                    For Each row As DataGridViewRow In grdEnquiryTypes.Rows
                        ' Each row's share is count divided by total, times 100, rounded to two
                        ' places. Counts 30 and 10 give a total of 40, so the rows show 75 and 25.
                        row.Cells(2).Value = Math.Round((row.Cells(1).Value / scale) * 100, 2)
                    Next
                End If

            Else
                Me.ultraPieTypeOfEnquiry.DataSource = Nothing
                Me.grdEnquiryTypes.DataSource = Nothing
                Me.ultraPieTypeOfEnquiry.EmptyChartText = "Data not available"
            End If
            Query = String.Empty

            ' Status pie, with no date filter. The WHERE on sysChild.syspID=1 also drops enquiries
            ' with no matching sysChild row, because that column is NULL for them. The two
            ' branches are merged by status name, as in the type pie.
            Query = " SELECT Status,Sum(Enquiry1) AS [Enquiry],0.0 AS [%] FROM ( SELECT " & _
            ClsFieldParser.FieldIsNull("sysChild.syscName", "") & " AS [Status], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%]" & _
            " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID WHERE sysChild.syspID=1 And " & _
            " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ") GROUP BY sysChild.syscName UNION ALL " & _
            " SELECT " & ClsFieldParser.FieldIsNull("sysChild.syscName", "") & " AS [Status], Count(Enquiry.enqID) AS [Enquiry1],0 AS [%] FROM" & _
            " Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID WHERE sysChild.syspID=1 And " & _
            " Enquiry.empID IN (SELECT empID FROM Team WHERE TID=" & wl_TeamID & ") GROUP BY sysChild.syscName) as a GROUP BY Status ORDER BY Status"

            Access.FillStatement(Query, dt3)

            If dt3.Rows.Count > 0 Then

                Me.ultraPieBookLossCacelEnq.DataSource = dt3
                Me.ultraPieBookLossCacelEnq.DataBind()
                Me.grdBookLossCancelEnq.DataSource = dt3
                With Me.grdBookLossCancelEnq
                    .Columns(0).HeaderText = " "
                    .Columns(0).Width = 100
                    .Columns(0).ReadOnly = True
                    .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Columns(1).HeaderText = " "
                    .Columns(1).Width = 50
                    .Columns(1).ReadOnly = True
                    .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    .Columns(2).Width = 36
                    .Columns(2).ReadOnly = True
                    .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                End With
                scale = 0
                ' Same percentage step as the type grid, applied to dt3 and grdBookLossCancelEnq.
                scale = dt3.Compute("Sum(Enquiry)", "")
                If scale <> 0 Then
                    For Each row As DataGridViewRow In grdBookLossCancelEnq.Rows
                        row.Cells(2).Value = Math.Round((row.Cells(1).Value / scale) * 100, 2)
                    Next

                End If

            Else
                ' With no rows, the pie and its grid are both unbound, and the chart shows a text
                ' message.
                Me.ultraPieBookLossCacelEnq.EmptyChartText = "Data not available"
                Me.ultraPieBookLossCacelEnq.DataSource = Nothing
                Me.grdBookLossCancelEnq.DataSource = Nothing
            End If


        Catch ex As Exception
            ' One Try covers every figure. A failing query stops the method there, and boxes or
            ' charts after it keep their earlier contents.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

#End Region

End Class
