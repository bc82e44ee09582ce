' Fills the dashboard's closure pie charts, top-performer grid and summary count and amount labels
' from the database. Each fill method builds SQL text, passes it through a ClsConditionBuilder
' that attaches conditions such as the current month's range from clsApp.DatePeriod, runs it
' through clsDataStore.Access and binds the result to one control. The Stage, Won, Lost and Cancel
' methods all write to ucPieChartLead, lblPchartLead and ws_PieChartTitle_Lead, so whichever of
' them runs last decides what that chart shows. Each fill method shows a wait cursor, reports any
' exception in a message box instead of rethrowing, then restores the arrow cursor. The refresh
' and exit buttons hand off to wp_Fill and wp_Close.
#Region "Imports Statements"

Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Excel = Microsoft.Office.Interop.Excel

#End Region

Partial Public Class frmDash_Org_Pro
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stage chart: counts enquiries per stage name from usrChild and binds the groups to the
    ''' shared lead chart. The title and label are set before the query runs, so they change even if
    ''' the query later fails.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Stage"
            ws_PieChartTitle_Lead = "Stage"

            ' The period bounds come from this call through the two date variables, which then
            ' bound every date condition in this method.
            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            ' Each group carries the same constant 0.01 in the % column; nothing in this method
            ' computes a percentage from Count.
            pQuery = " SELECT usrChild.usrcName AS [Stage],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID "

            pWhereCls.BaseQuery = pQuery
            ' Filtering on enqDate counts enquiries created this month, whatever stage they are in
            ' now; the Won, Lost, Cancel and Closure charts filter on enqStatusDate instead.
            pWhereCls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            ' GROUP BY and ORDER BY are appended only after GetQuery because the date condition
            ' must land in the WHERE clause, and SQL requires WHERE to come before GROUP BY.
            pQuery &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"


            Dim pTable As DataTable

            ' A month with no enquiries gives a table with no rows; the Count guard below then
            ' skips the relabel, and the empty table is still bound.
            pTable = clsDataStore.Access.FillStatement(pQuery)

            ' The LEFT JOIN gives a null name to enquiries whose stage has no match. ORDER BY
            ' puts that group first, so only the first row is checked and relabelled.
            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Stage") = True Then
                    pTable.Rows(0).Item("Stage") = " - No-Stage - "
                End If
            End If

            ' Binding replaces whatever Won, Lost or Cancel last put into this chart. Setting
            ' pTable to Nothing below clears only the local variable; the chart keeps its data
            ' source.
            Me.ucPieChartLead.DataSource = pTable

            pTable = Nothing
            pWhereCls = Nothing

        Catch ex As Exception
            ' The error is shown and swallowed, so the caller carries on, and the cursor line
            ' after End Try runs either way.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follow-up type chart: counts Followup rows dated this month per type name and binds them to
    ''' ucPieChartFollowUp, which no other method in this class fills.
    ''' </summary>
    Private Sub wp_Fill_Piechart_FUPType()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            lblPchartFupType.Text = "Follow Up Type"
            ws_PieChartTitle_FollowUp = "Follow Up Type"

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            ' Grouping on the usrChild name rather than the ID means two types that share a name
            ' merge into one slice.
            pQuery = " SELECT usrChild.usrcName AS [Follow Up Type],Count(Fup.fupID) AS [Count], 0.01 AS [%] FROM Followup AS Fup LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID "

            pWhereCls.BaseQuery = pQuery
            pWhereCls.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            pQuery &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Follow Up Type") = True Then
                    ' A follow-up whose type has no match in usrChild is grouped under a null
                    ' name, which ORDER BY puts in the first row, shown as NONE.
                    pTable.Rows(0).Item("Follow Up Type") = " - NONE - "
                End If
            End If

            Me.ucPieChartFollowUp.DataSource = pTable

            pTable = Nothing
            pWhereCls = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closure chart: counts enquiries per status, keeping only statuses whose ID is above
    ''' Constants.eSTATUS.Working and whose status date falls in the current month. Unlike the
    ''' lead-chart methods, it sets no title or label text.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            pQuery = "SELECT sysChild.syscName AS [Status]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry " & _
                     "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID  " & _
                     "WHERE sysChild.syscID > " & Constants.eSTATUS.Working & " "

            pWhereCls.BaseQuery = pQuery
            ' enqStatusDate places an enquiry in the month of its status date, not the month it
            ' was created.
            pWhereCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            ' Only GROUP BY is added here, so the slices arrive in whatever order the database
            ' returns them.
            pQuery &= " GROUP BY sysChild.syscName"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Status") = True Then
                    pTable.Rows(0).Item("Status") = " - NONE - "
                End If
            End If

            Me.ucPcClosure.DataSource = pTable

            pTable = Nothing
            pWhereCls = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Won chart: counts enquiries with status Won whose status date is in this month, grouped by
    ''' reason name, and takes over ucPieChartLead with the title "Won".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Won()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Won"
            ws_PieChartTitle_Lead = "Won"

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            ' The Lost and Cancel charts read the same enqReason_usrcID column, so only the status
            ' filter decides which kind of reason is counted.
            pQuery = "SELECT usrChild.usrcName AS [Won Reason]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry " & _
                     "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID  " & _
                     "WHERE Enquiry.enqStatus_syscID=" & Constants.eLEADSTATUS.Won

            pWhereCls.BaseQuery = pQuery
            pWhereCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            pQuery &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Won Reason") = True Then
                    pTable.Rows(0).Item("Won Reason") = " - No-Won-Reason - "
                End If
            End If
            ' Stage, Lost and Cancel also write to ucPieChartLead; the last of these to run is the
            ' one the user sees.
            Me.ucPieChartLead.DataSource = pTable
            pTable = Nothing
            pWhereCls = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lost chart: works like the Won chart but filters on Constants.eLEADSTATUS.Lost. Only the
    ''' filter, the column alias and the null label differ, so a change to one of these three
    ''' methods should be mirrored in the others.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Lost()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Lost"
            ws_PieChartTitle_Lead = "Lost"

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            pQuery = "SELECT usrChild.usrcName AS [Lost Reason]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry " & _
                     "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID  " & _
                     "WHERE Enquiry.enqStatus_syscID=" & Constants.eLEADSTATUS.Lost

            pWhereCls.BaseQuery = pQuery
            pWhereCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            pQuery &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Lost Reason") = True Then
                    pTable.Rows(0).Item("Lost Reason") = " - No-Lost-Reason - "
                End If
            End If

            Me.ucPieChartLead.DataSource = pTable

            pTable = Nothing
            pWhereCls = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Cancel chart: counts Cancel-status enquiries per reason for the current month. The IsNull
    ''' check and the relabel must use the exact alias [Cancel Reason]; a different name makes
    ''' DataRow throw, and the error surfaces through the Catch.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Cancel()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date

        Dim pWhereCls As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Cancel"
            ws_PieChartTitle_Lead = "Cancel"

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            pQuery = "SELECT usrChild.usrcName AS [Cancel Reason]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry " & _
                     "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID  " & _
                     "WHERE Enquiry.enqStatus_syscID=" & Constants.eLEADSTATUS.Cancel

            pWhereCls.BaseQuery = pQuery
            pWhereCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pWhereCls.GetQuery
            pQuery &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            If pTable.Rows.Count > 0 Then
                If pTable.Rows(0).IsNull("Cancel Reason") = True Then
                    pTable.Rows(0).Item("Cancel Reason") = " - No-Cancel-Reason - "
                End If
            End If

            Me.ucPieChartLead.DataSource = pTable

            pTable = Nothing
            pWhereCls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Ranks active employees by the total booked amount on enquiries won this month and binds them
    ''' to grdTopPerformerEmployee, highest revenue first.
    ''' </summary>
    Private Sub wp_Fill_GridTopPerformer_Employee()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date
        Try

            Dim pWhere As New ClsConditionBuilder

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String
            ' The base text ends in " AND ", so the builder is given an empty base and its output
            ' is concatenated after this text to continue the WHERE clause.
            pQuery = "SELECT emp.EmpName AS [Employee], Sum(enq.enqBookedAmount) as [Revenue] " & _
                     "FROM Employee emp LEFT JOIN Enquiry enq ON emp.empID=enq.empID  WHERE emp.empIsActive =" & ClsValueParser.BooleanValue(True) & " AND "
            pWhere.BaseQuery = ""
            ' These conditions test Enquiry columns in WHERE, which drops the rows the LEFT JOIN
            ' leaves unmatched. Only employees with at least one enquiry won this month appear; an
            ' active employee with no wins this month gets no row rather than a zero.
            pWhere.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Constants.eLEADSTATUS.Won, Nothing, True)
            pWhere.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)

            ' Grouping by name only means two active employees with the same EmpName are summed
            ' into one row.
            pQuery = pQuery & pWhere.GetQuery & " GROUP BY EmpName ORDER BY Sum(enq.enqBookedAmount) DESC"

            Dim pTable As DataTable
            pTable = clsDataStore.Access.FillStatement(pQuery)

            grdTopPerformerEmployee.DataSource = pTable

            ' Column 0 is Employee and column 1 is Revenue, in SELECT order; reordering the SELECT
            ' would move these width and font settings onto the other column.
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(0).Width = 300

            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.SizeInPoints = 10
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.SizeInPoints = 10

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' New enquiries: counts the enquiries whose enqDate falls in the current month and sums their
    ''' enqAmount into lblNewLeads and lblNewAmount.
    ''' </summary>
    Private Sub wp_Fill_New()
        Me.Cursor = Cursors.WaitCursor

        Dim pDateFirst As Date
        Dim pDateLast As Date
        Try
            Dim pNoOfEnquiries As Long
            Dim pTotalAmount As Long
            Dim pCondCls As New ClsConditionBuilder

            clsApp.DatePeriod.Current.Month(pDateFirst, pDateLast)

            Dim pQuery As String

            pQuery = "SELECT COUNT(enqID) FROM Enquiry "
            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)
            pCondCls = Nothing

            ' The second query gets a fresh builder with its own date condition, so the conditions
            ' added for the count are not reused.
            pCondCls = New ClsConditionBuilder
            pQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry "


            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDateFirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            ' Assigning to a Long rounds a fractional total to a whole number; for example, 1500.6
            ' becomes 1501.
            pTotalAmount = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblNewLeads.Text = pNoOfEnquiries
            ' The custom format groups digits with the culture's separator and always shows at
            ' least one digit: 1234567 displays as 1,234,567 under a culture that groups by
            ' threes, and 0 displays as 0.
            Me.lblNewAmount.Text = Format(pTotalAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Open enquiries: counts every enquiry whose status is Constants.eSTATUS.Open and sums its
    ''' enqAmount. No date range is applied, so these figures cover all time rather than the current
    ''' month.
    ''' </summary>
    Private Sub wp_Fill_Open()
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim pNoOfEnquiries As Long
            Dim pTotalAmount As Long
            Dim pCondCls As New ClsConditionBuilder

            Dim pQuery As String

            pQuery = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & Constants.eSTATUS.Open
            ' No condition is added to this builder, so GetQuery starts from the status filter
            ' alone.
            pCondCls.BaseQuery = pQuery
            pQuery = pCondCls.GetQuery

            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)
            pCondCls = Nothing

            pCondCls = New ClsConditionBuilder
            pQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = " & Constants.eSTATUS.Open & " "

            pCondCls.BaseQuery = pQuery
            pQuery = pCondCls.GetQuery

            pTotalAmount = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblOpenLeads.Text = pNoOfEnquiries
            Me.lblOpenAmount.Text = Format(pTotalAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Won: counts Won enquiries whose enqStatusDate is in the current month. The amount sums
    ''' enqBookedAmount, whereas New, Open and Lost sum enqAmount.
    ''' </summary>
    Private Sub wp_Fill_Won()
        Me.Cursor = Cursors.WaitCursor

        Dim pDatefirst As Date
        Dim pDateLast As Date
        Try

            Dim pNoOfEnquiries As Long
            Dim pTotalAmount As Long
            Dim pCondCls As New ClsConditionBuilder

            clsApp.DatePeriod.Current.Month(pDatefirst, pDateLast)

            Dim pQuery As String

            pQuery = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & Constants.eLEADSTATUS.Won & " "
            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery
            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)
            pCondCls = Nothing

            pCondCls = New ClsConditionBuilder
            pQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = " & Constants.eLEADSTATUS.Won & " "
            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery
            pTotalAmount = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblWonLeads.Text = pNoOfEnquiries
            Me.lblWonAmount.Text = Format(pTotalAmount, "##,##,##,##0")


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lost: counts Lost enquiries and sums their enqAmount, both limited to a status date in the
    ''' current month, and shows the results in lblLostLeads and lblLostAmount.
    ''' </summary>
    Private Sub wp_Fill_Lost()
        Me.Cursor = Cursors.WaitCursor

        Dim pDatefirst As Date
        Dim pDateLast As Date
        Try

            Dim pNoOfEnquiries As Long
            Dim pTotalAmount As Long
            Dim pCondCls As New ClsConditionBuilder

            clsApp.DatePeriod.Current.Month(pDatefirst, pDateLast)

            Dim pQuery As String

            pQuery = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & Constants.eLEADSTATUS.Lost & " "

            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)
            pCondCls = Nothing

            pCondCls = New ClsConditionBuilder
            pQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = " & Constants.eLEADSTATUS.Lost & " "
            pCondCls.BaseQuery = pQuery
            pCondCls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pTotalAmount = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblLostLeads.Text = pNoOfEnquiries
            Me.lblLostAmount.Text = Format(pTotalAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Pending follow-ups: counts open enquiries that have an employee (empID above 0) and whose
    ''' next follow-up date is today or earlier, or not set at all. No month range applies.
    ''' </summary>
    Private Sub wp_Fill_FupPending()
        Me.Cursor = Cursors.WaitCursor

        Dim pNoOfEnquiries As Long
        Dim pCondCls As New ClsConditionBuilder
        Dim pCondCls2 As ClsConditionBuilder

        Dim pQuery As String
        Dim pQuery2 As String
        Try

            pCondCls2 = New ClsConditionBuilder
            pQuery = " SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
                     " WHERE enqStatus_syscID = " & Constants.eLEADSTATUS.Open & " "

            pCondCls.BaseQuery = pQuery
            pCondCls.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            pQuery = pCondCls.GetQuery

            ' Now.Date drops the time of day, so the comparison is against today's date at
            ' midnight.
            pCondCls2.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            pQuery2 = pCondCls2.GetQuery()
            ' The parentheses keep the OR inside the AND. SQL binds AND before OR, so without them
            ' "status AND empID AND date OR null-date" would count every enquiry with no next
            ' follow-up date, whatever its status or employee.
            pQuery2 = " AND (" & pQuery2 & " Or Enquiry.enqNextFupDate Is Null) "
            pQuery &= pQuery2


            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblPendingLeads.Text = pNoOfEnquiries

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Contacted: counts every Followup row dated in the current month, so an enquiry followed up
    ''' three times adds 3, not 1.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()
        Me.Cursor = Cursors.WaitCursor

        Dim pDatefirst As Date
        Dim pDateLast As Date
        Try

            Dim pNoOfEnquiries As Long
            Dim pCondCls As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(pDatefirst, pDateLast)

            Dim pQuery As String

            pQuery = " SELECT COUNT(fupID) FROM Followup "
            pCondCls.BaseQuery = pQuery
            pCondCls.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblContactLeads.Text = pNoOfEnquiries
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Quotations: counts QuotationHeader rows dated this month and sums their qhNetAmount into
    ''' lblQuotLeads and lblQuotAmount.
    ''' </summary>
    Private Sub wp_Fill_Quotation()
        Me.Cursor = Cursors.WaitCursor

        Dim pDatefirst As Date
        Dim pDateLast As Date
        Try

            Dim pNoOfQuotations As Long
            Dim pTotalAmount As Long
            Dim pCondCls As New ClsConditionBuilder

            clsApp.DatePeriod.Current.Month(pDatefirst, pDateLast)

            Dim pQuery As String

            pQuery = " SELECT COUNT(qhID) FROM QuotationHeader "

            pCondCls.BaseQuery = pQuery
            pCondCls.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pNoOfQuotations = clsDataStore.Access.GetSingleValue(pQuery)

            pCondCls = New ClsConditionBuilder
            pQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(qhNetAmount)", 0) & " FROM QuotationHeader "

            pCondCls.BaseQuery = pQuery
            pCondCls.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, pDatefirst, pDateLast, True)
            pQuery = pCondCls.GetQuery

            pTotalAmount = clsDataStore.Access.GetSingleValue(pQuery)

            Me.lblQuotLeads.Text = pNoOfQuotations
            Me.lblQuotAmount.Text = Format(pTotalAmount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unassigned: counts all enquiries with empID 0 across all dates, since the query uses no
    ''' condition builder. The pending count excludes this same value with empID &gt; 0, so pending
    ''' follow-ups never include these enquiries.
    ''' </summary>
    Private Sub wp_Fill_Unassigned()
        Me.Cursor = Cursors.WaitCursor

        Dim pDatefirst As Date
        Dim pDateLast As Date
        Try

            clsApp.DatePeriod.Current.Month(pDatefirst, pDateLast)

            Dim pNoOfEnquiries As Long
            Dim pQuery As String

            pQuery = "SELECT COUNT(enqID) FROM Enquiry WHERE empID=0 "
            pNoOfEnquiries = clsDataStore.Access.GetSingleValue(pQuery)
            Me.lblUnassignLeads.Text = pNoOfEnquiries

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Refresh hands off to wp_Fill; any exception that escapes it is reported here, and the arrow
    ''' cursor is restored afterwards.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Exit hands off to wp_Close, with the same error and cursor handling as refresh.
    ''' </summary>
    Private Sub btnDashExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderers are assigned after InitializeComponent because the designer code creates
        ' cmsEnquiry and cmsFollowUp there; assigning them earlier would hit Nothing.
        cmsEnquiry.Renderer = New ClsToolbarRenderer()
        cmsFollowUp.Renderer = New ClsToolbarRenderer()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    ''' <summary>
    ''' Raised by the chart when its bound data cannot be drawn; the chart then shows this centred
    ''' gray text instead of a pie.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Drawing.Font("Microsoft Sans Serif", 12, Drawing.FontStyle.Bold)
            ' Turning best fit off keeps the 12-point size set above instead of letting the chart
            ' rescale the message.
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same styling as the lead chart's handler; keep the two in step if the message or
    ''' font changes.
    ''' </summary>
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Drawing.Font("Microsoft Sans Serif", 12, Drawing.FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
