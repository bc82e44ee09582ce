' Fills the dashboard's summary labels, closure pie chart and top-performer grids from the
' Enquiry, Followup, QuotationHeader, Employee and Team tables, and sends double-clicks on the
' count labels to drill-down views. Most fill methods follow the same path. They take the current
' month's start and end dates from clsApp.DatePeriod, build a SQL string, and let a
' ClsConditionBuilder add the date range. They then run it through clsDataStore.Access and write
' the result into a label, the chart or a grid. Every method shows the wait cursor, reports any
' exception in a message box instead of passing it up, and then sets the arrow cursor again. The
' two pie-chart methods write the same title label, the shared ws_PieChartTitle_Closure field and
' the same chart.
Imports ZipHelper
Imports System.Math
Imports System.Runtime.InteropServices
Imports ZipHelper.ZipHelper
Imports Microsoft.Office.Interop


Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the closure pie chart with this month's lost enquiries, one slice per reason name. The
    ''' label and the shared ws_PieChartTitle_Closure field are set before the query runs, so they
    ''' already read Lost even if the query then fails and the chart keeps whatever data it had.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Lost()

        Me.Cursor = Cursors.WaitCursor

        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        Dim lc_cond As New ClsConditionBuilder

        Try

            Dim ls_query As String


            lblPchartClosure.Text = "Lost ..."
            ws_PieChartTitle_Closure = "Lost"

            ' Month fills both dates by reference; they are not assigned anywhere else, so the
            ' range used in the condition below is whatever this call supplies.
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)

            Dim ldt_CategoryNamePie As DataTable

            ' Count(Enquiry.enqID) gives the number of enquiries per reason, while the [%] column
            ' is the constant 0.01 on every row and nothing in this method recomputes it. The
            ' status filter is the eSysChild.Lost value joined into the text.
            ls_query = "SELECT usrChild.usrcName AS [Lost Reason]," & _
                        "Count(Enquiry.enqID) AS [Count]," & _
                        " 0.01 AS [%] " & _
                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                        " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Lost

            lc_cond.BaseQuery = ls_query
            ' The filter is on enqStatusDate, not enqDate, so an enquiry counts in the month of
            ' its status date rather than the month it was created.
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)

            ls_query = lc_cond.GetQuery

            ' GROUP BY and ORDER BY are appended only after GetQuery has returned, because SQL
            ' needs the date condition in the WHERE part ahead of them; putting them in BaseQuery
            ' would place the builder's condition after the grouping.
            ls_query = ls_query + " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            ldt_CategoryNamePie = clsDataStore.Access.FillStatement(ls_query)

            ' The row count check protects the Rows(0) access below when the month has no lost
            ' enquiries at all.
            If ldt_CategoryNamePie.Rows.Count > 0 Then
                ' The LEFT JOIN leaves usrcName null for enquiries whose reason has no usrChild
                ' row, and GROUP BY gathers all of them into one null group. Only the first row is
                ' checked; the ORDER BY puts that group first, so it is relabelled " - NONE - ".
                If ldt_CategoryNamePie.Rows(0).IsNull("Lost Reason") Then
                    ldt_CategoryNamePie.Rows(0).Item("Lost Reason") = " - NONE - "
                End If
            End If

            ' Assigning the table rebinds ucPcClosure, so a month with no lost enquiries binds an
            ' empty table instead of leaving the old slices in place.
            ucPcClosure.DataSource = ldt_CategoryNamePie

            ldt_CategoryNamePie = Nothing

            lc_cond = Nothing

        Catch ex As Exception
            ' The exception is shown and swallowed, so the caller carries on and the cursor reset
            ' after the Try still runs.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the lost-reason chart, but filtered on eSysChild.Cancel and with a [Cancel
    ''' Reason] column. It overwrites the same title text, title field and chart, so whichever of
    ''' the two ran last is what the user sees.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Cancel()

        Me.Cursor = Cursors.WaitCursor

        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        Dim lc_cond As New ClsConditionBuilder

        Try

            Dim ls_query As String


            lblPchartClosure.Text = "Cancel ..."
            ws_PieChartTitle_Closure = "Cancel"

            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)

            Dim ldt_CategoryNamePie As DataTable

            ls_query = "SELECT usrChild.usrcName AS [Cancel Reason]," & _
                        "Count(Enquiry.enqID) AS [Count]," & _
                        " 0.01 AS [%] " & _
                        " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                        " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Cancel

            lc_cond.BaseQuery = ls_query
            ' As with lost enquiries, the month is judged by enqStatusDate.
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)

            ls_query = lc_cond.GetQuery

            ' Grouping is appended after GetQuery so the date condition stays inside the WHERE
            ' part.
            ls_query = ls_query + " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            ldt_CategoryNamePie = clsDataStore.Access.FillStatement(ls_query)

            If ldt_CategoryNamePie.Rows.Count > 0 Then
                ' Only row 0 is tested for a null reason; the ORDER BY on usrcName puts the null
                ' group first, and renaming it to " - NONE - " gives that group a visible name.
                If ldt_CategoryNamePie.Rows(0).IsNull("Cancel Reason") Then
                    ldt_CategoryNamePie.Rows(0).Item("Cancel Reason") = " - NONE - "
                End If
            End If

            ucPcClosure.DataSource = ldt_CategoryNamePie

            ldt_CategoryNamePie = Nothing
            lc_cond = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills the employee grid with each active employee's summed enqBookedAmount for enquiries
    ''' with status code 1 whose enqStatusDate falls in the current month, highest revenue first.
    ''' </summary>
    Private Sub wp_Fill_GridTopPerformer_Employee()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        Try
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)

            ' The text ends in AND and BaseQuery is empty, and GetQuery's output is joined
            ' straight after it. The statement is therefore valid only when that output is bare
            ' condition text without its own WHERE.
            Dim ls_query As String = "SELECT emp.EmpName AS [Employee], Sum(enq.enqBookedAmount) as [Revenue]" & _
                " FROM Employee emp LEFT JOIN Enquiry enq ON emp.empID=enq.empID " & _
                " WHERE emp.empIsActive =" & ClsValueParser.BooleanValue(True) & _
                " AND "

            lc_cond.BaseQuery = ""
            lc_cond.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            ' The date column carries the enq alias because Employee and Enquiry are both in the
            ' FROM clause.
            lc_cond.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)

            ' Grouping is by EmpName alone, so two active employees with the same name are merged
            ' into one row with their revenues added together. ORDER BY uses the Revenue alias of
            ' the Sum.
            ls_query = ls_query & lc_cond.GetQuery & " GROUP BY EmpName ORDER BY Revenue DESC"

            grdTopPerformerEmployee.DataSource = clsDataStore.Access.FillStatement(ls_query)
            ' Layout is set only after DataSource is assigned, because the band's columns come
            ' from the bound table. Column 0 is the name and column 1 the revenue, matching the
            ' SELECT order.
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(0).Width = 300
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.SizeInPoints = 10
            grdTopPerformerEmployee.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.SizeInPoints = 10
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Team version of the employee grid: sums enqBookedAmount per team for enquiries with status
    ''' code 1 whose enqStatusDate is in the current month. Unlike the employee query there is no
    ''' active-flag filter.
    ''' </summary>
    Private Sub wp_Fill_GridTopPerformer_Team()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        Try
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)


            ' The text ends in Where with BaseQuery empty, so the builder's bare conditions follow
            ' it directly.
            Dim ls_query As String = " SELECT t.tName AS [Team], " & _
            "Sum(enq.enqBookedAmount) AS Revenue " & _
            " FROM Team AS t LEFT JOIN Enquiry enq ON enq.tID= t.tID Where "


            lc_cond.BaseQuery = ""
            lc_cond.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            lc_cond.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ' Grouping by tName merges teams that share a name, as the employee grid does with
            ' names.
            ls_query = ls_query & lc_cond.GetQuery & "GROUP BY tName ORDER BY Revenue DESC "

            grdTopPerformerTeam.DataSource = clsDataStore.Access.FillStatement(ls_query)
            grdTopPerformerTeam.DisplayLayout.Bands(0).Columns(0).Width = 300
            grdTopPerformerTeam.DisplayLayout.Bands(0).Columns(0).CellAppearance.FontData.SizeInPoints = 10
            grdTopPerformerTeam.DisplayLayout.Bands(0).Columns(1).CellAppearance.FontData.SizeInPoints = 10
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts enquiries created this month, judged by enqDate rather than status date, and sums
    ''' their enqAmount into the two New labels.
    ''' </summary>
    Private Sub wp_Fill_New()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            Dim ll_Leads As Long
            Dim ll_Amount As Long
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            '--Retrieve corresponding values---------------------
            Dim ls_query As String = "SELECT COUNT(enqID) FROM Enquiry "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ' The result is converted implicitly to Long; COUNT always returns one row, so this
            ' value is never null.
            ll_Leads = clsDataStore.Access.GetSingleValue(ls_query)
            ' A fresh builder is used for the amount query so the count query's date condition is
            ' not carried into it.
            lc_cond = Nothing
            lc_cond = New ClsConditionBuilder()
            ' The SUM goes through FieldIsNull with 0 as the fallback. When the month has no
            ' enquiries SUM yields NULL, and converting that to the Long below would throw,
            ' leaving both labels unchanged and showing a message box.
            ls_query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_Amount = clsDataStore.Access.GetSingleValue(ls_query)
            ' Both labels are written only after both queries succeed, so a failure in either
            ' leaves the previous figures on screen. The Long becomes the label text through
            ' implicit conversion.
            lblNewLeads.Text = ll_Leads
            ' The last placeholder is 0, so an amount of 0 prints as "0" rather than an empty label.
            lblNewAmount.Text = Format$(ll_Amount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts every enquiry with status code 0 and sums their enqAmount, with no date range, so
    ''' these figures cover such enquiries from any month.
    ''' </summary>
    Private Sub wp_Fill_Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Removed closed date criteria since when the status is Open there is no closed date
            Dim ll_Leads As Long
            Dim ll_Amount As Long
            Dim lc_cond As New ClsConditionBuilder
            ' No conditions are added to this builder, so the status filter lives entirely in the
            ' base text.
            Dim ls_query As String = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 0"
            lc_cond.BaseQuery = ls_query
            ls_query = lc_cond.GetQuery
            ll_Leads = clsDataStore.Access.GetSingleValue(ls_query)
            lc_cond = Nothing
            lc_cond = New ClsConditionBuilder()
            ' The fallback of 0 keeps the Long assignment below working when no enquiry has status
            ' code 0.
            ls_query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 0 "
            lc_cond.BaseQuery = ls_query
            ls_query = lc_cond.GetQuery
            ll_Amount = clsDataStore.Access.GetSingleValue(ls_query)
            lblOpenLeads.Text = ll_Leads
            ' Group separators follow the current culture's group size, not the comma positions in
            ' the pattern; under en-US, 1234567 prints as 1,234,567.
            lblOpenAmount.Text = Format$(ll_Amount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts enquiries with status code 1 whose enqStatusDate is in the current month. The amount
    ''' is the sum of enqBookedAmount, unlike the New, Open and Lost figures, which sum enqAmount.
    ''' </summary>
    Private Sub wp_Fill_Won()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            Dim ll_Leads As Long
            Dim ll_Amount As Long
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            '--Retrieve corresponding values---------------------
            Dim ls_query As String = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 1 "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_Leads = clsDataStore.Access.GetSingleValue(ls_query)
            lc_cond = Nothing
            ' New builder for the amount query, as in wp_Fill_New, so the first date condition is
            ' not added twice.
            lc_cond = New ClsConditionBuilder()
            ls_query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 1 "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_Amount = clsDataStore.Access.GetSingleValue(ls_query)
            lblWonLeads.Text = ll_Leads
            lblWonAmount.Text = Format$(ll_Amount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as wp_Fill_Won with status code 2 and enqAmount as the summed field. The number
    ''' is written into the text here while the lost pie chart uses eSysChild.Lost, so the two count
    ''' the same enquiries only when that member has the value 2.
    ''' </summary>
    Private Sub wp_Fill_Lost()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            Dim ll_Leads As Long
            Dim ll_Amount As Long
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            '--Retrieve corresponding values---------------------
            Dim ls_query As String = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 2 "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_Leads = clsDataStore.Access.GetSingleValue(ls_query)
            lc_cond = Nothing
            lc_cond = New ClsConditionBuilder()
            ls_query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 2 "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_Amount = clsDataStore.Access.GetSingleValue(ls_query)
            lblLostLeads.Text = ll_Leads
            lblLostAmount.Text = Format$(ll_Amount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts enquiries with status code 0, an empID greater than 0, and a next follow-up date that
    ''' is today or earlier, or not set at all. No month range is applied, so overdue follow-ups
    ''' from any earlier date are included.
    ''' </summary>
    Private Sub wp_Fill_FupPending()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ll_PendingFupNo As Long
        Dim ls_query, ls_str As String
        Dim err As Exception
        Dim lc_cond As ClsConditionBuilder
        Dim lc_cond_fup As ClsConditionBuilder
        Try
            lc_cond = New ClsConditionBuilder()
            lc_cond_fup = New ClsConditionBuilder()
            ' COUNT is wrapped in FieldIsNull as well, though COUNT already gives 0 rather than
            ' NULL when no rows match.
            ls_query = " SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
            " WHERE enqStatus_syscID = 0 "
            lc_cond.BaseQuery = ls_query
            ' The empID > 0 condition leaves out enquiries with empID 0, which are the ones
            ' wp_Fill_Unassigned counts.
            lc_cond.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ls_query = lc_cond.GetQuery
            ' This second builder has no BaseQuery, so its GetQuery result is only the date
            ' condition, which is wrapped by hand below. Now.Date drops the time of day, so the
            ' bound is today at midnight.
            lc_cond_fup.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ls_str = lc_cond_fup.GetQuery
            ' The parentheses are required: SQL binds AND tighter than OR, so without them the OR
            ' would stand on its own and count every enquiry with no next follow-up date, whatever
            ' its status or empID.
            ls_str = " AND (" & ls_str & " Or Enquiry.enqNextFupDate Is Null) "
            ls_query = ls_query & ls_str
            ll_PendingFupNo = clsDataStore.Access.GetSingleValue(ls_query)
            lblPendingLeads.Text = ll_PendingFupNo
        Catch err
            MsgBox(err.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts Followup rows whose fupDate falls in the current month. It counts follow-up records,
    ''' not distinct enquiries, so one enquiry followed up three times in the month adds 3.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            Dim ll_ContactedFup As Long
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            Dim ls_query As String = " SELECT COUNT(fupID) FROM Followup "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_ContactedFup = clsDataStore.Access.GetSingleValue(ls_query)
            lblContactLeads.Text = ll_ContactedFup
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts QuotationHeader rows dated this month by qhDate and sums their qhNetAmount, using a
    ''' fresh builder for each of the two queries.
    ''' </summary>
    Private Sub wp_Fill_Quotation()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            Dim ll_QuotNo, ll_QuotAmount As Long
            Dim lc_cond As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            Dim ls_query As String = " SELECT COUNT(qhID) FROM QuotationHeader "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_QuotNo = clsDataStore.Access.GetSingleValue(ls_query)
            lc_cond = New ClsConditionBuilder()
            ' The fallback of 0 lets a month without quotations show 0 instead of failing the Long
            ' conversion.
            ls_query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(qhNetAmount)", 0) & " FROM QuotationHeader "
            lc_cond.BaseQuery = ls_query
            lc_cond.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)
            ls_query = lc_cond.GetQuery
            ll_QuotAmount = clsDataStore.Access.GetSingleValue(ls_query)
            lblQuotLeads.Text = ll_QuotNo
            lblQuotAmount.Text = Format$(ll_QuotAmount, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts every enquiry whose empID is 0, with no date condition, so the figure covers all
    ''' months.
    ''' </summary>
    Private Sub wp_Fill_Unassigned()
        Me.Cursor = Cursors.WaitCursor
        '--Variables----------
        Dim ld_StartDate As DateTime
        Dim ld_EndDate As DateTime
        '------------------------------
        Try
            clsApp.DatePeriod.Current.Month(ld_StartDate, ld_EndDate)
            Dim ll_UnassignedNo As Long
            Dim ls_query As String = "SELECT COUNT(enqID) FROM Enquiry WHERE empID=0 "
            ' The query text goes straight to GetSingleValue; no condition builder is involved.
            ll_UnassignedNo = clsDataStore.Access.GetSingleValue(ls_query)
            lblUnassignLeads.Text = ll_UnassignedNo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Control: All"

#Region "Control: Refresh Button - Click"  '----------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Reloads the whole dashboard through wp_Fill. Any exception that reaches this handler is
    ''' shown, and the arrow cursor is set again afterwards.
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

#End Region 'Control: Refresh Button - Click  '------------------------------------------------------------------------------------------------

#Region "Control: Exit Button - Click"  '----------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Closes the dashboard through wp_Close, showing any exception instead of letting it escape
    ''' the event handler.
    ''' </summary>
    Private Sub btnDashExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDashExit.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region 'Control: Exit Button - Click  '------------------------------------------------------------------------------------------------

#End Region 'Control: All

#Region "Control: lblNewLeads"

    '------------------------------------------------------------------------------------------------------------------------------------------

#Region "Control: lblNewLeads - DoubleClick()"  '--------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Opens the new-leads drill-down only when lg_Edition is 5; for any other value the
    ''' double-click does nothing.
    ''' </summary>
    Private Sub lblNewLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_New()
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region 'Control: lblNewLeads - DoubleClick()  '----------------------------------------------------------------------------------------

#End Region 'Control: lblNewLeads

#Region "Control: lblOpenLeads"  '--------------------------------------------------------------------------------------------------------------

#Region "Control: lblOpenLeads - Click()"  '------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the drill-down behind the Open count.
    ''' </summary>
    Private Sub lblOpenLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5
                    wp_Dash_Lead_Open()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region '--Control: lblOpenLeads - Click()  '---------------------------------------------------------------------------------------------

#End Region 'Control: lblOpenLeads  '----------------------------------------------------------------------------------------------------------

#Region "Control: lblWonLeads"  '--------------------------------------------------------------------------------------------------------------

#Region "Control: lblWonLeads - Click()"  '-------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the drill-down behind the Won count.
    ''' </summary>
    Private Sub lblWonLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWonLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_Won()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region '--Control: lblWonLeads - Click()  '----------------------------------------------------------------------------------------------

#End Region 'Control: lblWonLeads   '----------------------------------------------------------------------------------------------------------

#Region "Control: lblLostLeads"  '--------------------------------------------------------------------------------------------------------------

#Region "Control: lblLostLeads - Click()"  '------------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the drill-down behind the Lost count.
    ''' </summary>
    Private Sub lblLostLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLostLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_Lost()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region '--Control: lblLostLeads - Click()  '---------------------------------------------------------------------------------------------

#End Region 'Control: lblLostLeads  '----------------------------------------------------------------------------------------------------------

#Region "Control: lblPendingLeads"  '----------------------------------------------------------------------------------------------------------

#Region "Control: lblPendingLeads - Click()-"  '-------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the pending follow-up drill-down behind lblPendingLeads.
    ''' </summary>
    Private Sub lblPendingLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPendingLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Followup_Pending()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region '--Control: lblPendingLeads - Click()-  '-----------------------------------------------------------------------------------------

#End Region 'Control: lblPendingLeads  '------------------------------------------------------------------------------------------------------

#Region "Control: lblContactLeads"  '----------------------------------------------------------------------------------------------------------

#Region "Control: lblContactLeads - Click()"  '---------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the contacted follow-up drill-down.
    ''' </summary>
    Private Sub lblContactLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_FollowUp_Contacted()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region '--Control: lblContactLeads - Click()  '-------------------------------------------------------------------------------------------

#End Region 'Control: lblContactLeads  '------------------------------------------------------------------------------------------------------

#Region "Control: lblQuotLeads"  '--------------------------------------------------------------------------------------------------------------

#Region "Control: lblQuotLeads - Click()"  '-----------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the quotation drill-down behind the quotation count.
    ''' </summary>
    Private Sub lblQuotLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuotLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Quotation()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region '--Control: lblQuotLeads - Click()  '--------------------------------------------------------------------------------------------

#End Region 'Control: lblQuotLeads   '---------------------------------------------------------------------------------------------------------

#Region "Control: lblUnassignLeads"  '---------------------------------------------------------------------------------------------------------

#Region "Control: lblUnassignLeads - Click()"  '-------------------------------------------------------------------------------------------

    ''' <summary>
    ''' Same edition check; opens the drill-down behind the unassigned count from
    ''' wp_Fill_Unassigned.
    ''' </summary>
    Private Sub lblUnassignLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUnassignLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_UnAssinged()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region '--Control: lblUnassignLeads - Click()  '----------------------------------------------------------------------------------------

#End Region 'Control: lblUnassignLeads  '-----------------------------------------------------------------------------------------------------

End Class
