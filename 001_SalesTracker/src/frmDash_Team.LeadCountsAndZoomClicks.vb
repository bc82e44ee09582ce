' Fills the team dashboard's lead counters, amount labels and closure pie chart from the Enquiry,
' Followup and QuotationHeader tables, and handles the clicks that change the team, refresh the
' figures or drill into a counter. Each fill method writes a SQL string and sets it as the
' BaseQuery of a ClsConditionBuilder. It then adds a team filter on wl_Title_TeamID and, in most
' cases, a current-month range from clsApp.DatePeriod, and runs the text from GetQuery through
' clsDataStore.Access. The form-level team id is the shared state: lblTitleTeam_Click changes it
' through a dialog, then calls wp_setTitle and wp_Fill so the heading and figures follow the new
' team. Each method shows a wait cursor, reports any exception in a SalesTracker message box and
' restores the arrow cursor afterwards.
Imports System.Data.SqlClient
Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

    'piechart

    'Title Bar

    Private Sub wp_Fill_Piechart_Lost()

        ' Take the current-month bounds from clsApp.DatePeriod.Current.Month and feed them to the
        ' Between condition on enqStatusDate, so the chart covers Lost enquiries whose status date
        ' falls in that month.
        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim wobj_Cmd As New ClsConditionBuilder

        Dim wobj_Dt As DataTable

        Dim ws_Query As String

        '------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor

        Try

            'Display name above piechart
            lblPchartClosure.Text = "Lost ..."

            'Set pie chart heading
            ws_PieChartTitle_Closure = "Lost"

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' Groups Lost enquiries by the name of their reason row in usrChild. The LEFT JOIN
            ' keeps enquiries whose enqReason_usrcID matches no usrChild row; those get a NULL
            ' name, and GROUP BY puts them all in one group, so the result has at most one NULL
            ' row. The alias Lost Reason is used again in the null check below, so a rename must
            ' change both places.
            ws_Query = "SELECT usrChild.usrcName AS [Lost Reason]," _
                & "Count(Enquiry.enqID) AS [Count]," _
                & " 0.01 AS [%]" _
                & " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " _
                & " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Lost


            'Condition
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            ' The team and date conditions go onto a base query that already has a WHERE clause,
            ' and GROUP BY is appended only after GetQuery, because in SQL the conditions must
            ' come before GROUP BY.
            ws_Query = wobj_Cmd.GetQuery

            'Group by
            ws_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            ' FillStatement returns one row per reason name with its enquiry count, already sorted
            ' by name.
            wobj_Dt = clsDataStore.Access.FillStatement(ws_Query)

            'Cosmetics
            'Replace null with - NONE -
            If wobj_Dt.Rows.Count > 0 Then
                ' Only the first row is checked because the ascending ORDER BY on usrcName puts a
                ' NULL group first on SQL Server, where NULL sorts lowest. Example: reasons NULL,
                ' Price and Timing come back as rows 0, 1 and 2, and only row 0 is relabelled.
                If wobj_Dt.Rows(0).IsNull("Lost Reason") = True Then

                    ' This changes only the in-memory table that the chart shows; nothing is
                    ' written back to the database.
                    wobj_Dt.Rows(0)("Lost Reason") = " - NONE - "

                End If
            End If

            'Fill chart
            ucPcClosure.DataSource = wobj_Dt

            ' Clearing the locals does not free the table, because ucPcClosure.DataSource still
            ' refers to it, so the chart keeps its data after the method returns.
            wobj_Dt = Nothing
            wobj_Cmd = Nothing

        Catch ex As Exception

            ' Any failure in building or running the query lands here. Steps already done stay
            ' done: the label already reads Lost ... even when the query fails.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        ' Placed after the Try block so the arrow cursor comes back whether the query succeeded or
        ' the error was shown.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same steps as wp_Fill_Piechart_Lost, but for enquiries with the Cancel status. Both write
    ''' lblPchartClosure, ws_PieChartTitle_Closure and ucPcClosure, so whichever of the two runs
    ''' last decides what the closure chart shows.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Cancel()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim wobj_Cmd As New ClsConditionBuilder()

        Dim wobj_Dt As DataTable

        Dim ws_Query As String

        '------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor

        Try

            'Display name above piechart
            lblPchartClosure.Text = "Cancel ..."

            'Set pie chart heading
            ws_PieChartTitle_Closure = "Cancel"

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' The alias Cancel Reason must match the column name used in the null check below.
            ' Apart from that, the query has the same shape as the Lost chart, including the LEFT
            ' JOIN that yields a single NULL-named group for enquiries without a matching reason
            ' row.
            ws_Query = "SELECT usrChild.usrcName AS [Cancel Reason]," _
                & "Count(Enquiry.enqID) AS [Count]," _
                & " 0.01 AS [%]" _
                & " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " _
                & " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Cancel

            'Condition
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            ws_Query = wobj_Cmd.GetQuery

            'Group by
            ws_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            wobj_Dt = clsDataStore.Access.FillStatement(ws_Query)

            'Cosmetics
            'Replace null with - NONE -
            If wobj_Dt.Rows.Count > 0 Then
                ' As in the Lost chart, only row 0 can hold the NULL group, because of the
                ' ascending ORDER BY on usrcName.
                If wobj_Dt.Rows(0).IsNull("Cancel Reason") = True Then

                    wobj_Dt.Rows(0)("Cancel Reason") = " - NONE - "

                End If
            End If

            'Fill chart
            ucPcClosure.DataSource = wobj_Dt

            wobj_Dt = Nothing
            wobj_Cmd = Nothing

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Lets the user pick the team that every dashboard query filters on, with the dialog's
    ''' employee choice hidden.
    ''' </summary>
    Private Sub lblTitleTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblTitleTeam.Click

        Try
            'Dialog Box
            Dim wobj_SetTitleTeam As New frmSetTitleTeam

            ' The dialog opens on the current team, so pressing OK without changing anything keeps
            ' the same team id.
            wobj_SetTitleTeam.pTeamID = wl_Title_TeamID
            wobj_SetTitleTeam.pEmployee_IsVisible = False

            ' ShowDialog blocks until the dialog closes. Its properties can still be read
            ' afterwards because the form is not disposed until the end of this method.
            wobj_SetTitleTeam.ShowDialog()

            'Reset Title Bar
            If wobj_SetTitleTeam.pIsOkAction = True Then
                ' Only an OK result changes the team; cancelling leaves wl_Title_TeamID and the
                ' title untouched and skips the reload. Both the id and the name are taken from
                ' the dialog so the heading and the queries agree. wp_setTitle runs before
                ' wp_Fill, so the heading already names the new team while the counters reload.
                wl_Title_TeamID = wobj_SetTitleTeam.pTeamID
                ws_Title_TeamName = wobj_SetTitleTeam.pTeamName

                'Set title bar
                wp_setTitle()

                'Refresh
                wp_Fill()

            End If

            ' Dispose comes after pTeamID and pTeamName have been read; moving it earlier would
            ' mean reading them from a disposed form.
            wobj_SetTitleTeam.Dispose()
            wobj_SetTitleTeam = Nothing

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Counts the team's enquiries in the current month and sums their enqAmount. Each of the two
    ''' queries gets its own ClsConditionBuilder with its own BaseQuery.
    ''' </summary>
    Private Sub wp_Fill_New()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim ll_Count As Long
        Dim ll_Amount As Long

        Dim ws_Query As String
        Dim wobj_Cmd As ClsConditionBuilder

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' This base query has no WHERE clause of its own. The period is tested on enqDate,
            ' whereas the Won and Lost counters test enqStatusDate.
            ws_Query = "SELECT COUNT(enqID) FROM Enquiry "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            'Release
            wobj_Cmd = Nothing

            '----------------------------------------------------------------------------------------
            'Total Amount

            wobj_Cmd = New ClsConditionBuilder

            ' SUM over no matching rows gives NULL in SQL, so the SUM is wrapped with 0 as the
            ' null fallback and the result can be stored in a Long. Example: a team with no
            ' enquiries this month shows 0 leads and an amount of 0.
            ws_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Amount = clsDataStore.Access.GetSingleValue(ws_Query)


            ' The Long becomes label text through implicit conversion. ll_Amount got its value the
            ' same way from the Object that GetSingleValue returns, and that conversion rounds any
            ' fraction to the nearest whole number, with ties going to even: 1234.5 becomes 1234
            ' and 1235.5 becomes 1236.
            lblNewLeads.Text = ll_Count
            ' In .NET the commas in this pattern only switch on grouping, and the group sizes come
            ' from the current culture. Under en-US, 1234567 shows as "1,234,567". The
            ' last placeholder is 0, so an amount of 0 shows as "0", not an empty label.
            lblNewAmount.Text = Format(ll_Amount, "##,##,##,##0")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts and sums the team's enquiries whose enqStatus_syscID is 0. The query has no date
    ''' range, so the Open figures cover every such lead, not just those from the current month.
    ''' </summary>
    Private Sub wp_Fill_Open()

        Dim ll_Count As Long
        Dim ll_Amount As Long

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            'Changed queries to find based on enqstatus instead of joining with enquiryAction. This is a quick fix. wp_Fill_lead
            'is based on assumption that Open leads are those with no closed statuses in the queues assigned to the lead. To get the correct count
            'as shown in grid we use now this logic based on enqstatus


            wobj_Cmd = New ClsConditionBuilder

            ' Status 0 is written here as a literal, while Won and Lost use eSysChild members. A
            ' change to that value must also be made in the amount query below and in
            ' wp_Fill_FupPending.
            ws_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 0 "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            'Release
            wobj_Cmd = Nothing

            '--------------------------------------------------------------------------------
            'Amount

            wobj_Cmd = New ClsConditionBuilder

            ' Sums enqAmount over the same status-0 rows as the count, with 0 as the fallback when
            ' the team has none.
            ws_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 0 "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Amount = clsDataStore.Access.GetSingleValue(ws_Query)

            lblOpenLeads.Text = ll_Count
            lblOpenAmount.Text = Format(ll_Amount, "##,##,##,##0")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts the team's Won enquiries whose enqStatusDate falls in the current month. The amount
    ''' is the sum of enqBookedAmount, not the enqAmount that the New, Open and Lost counters use.
    ''' </summary>
    Private Sub wp_Fill_Won()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim ll_Count As Long
        Dim ll_Amount As Long

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' Concatenating eSysChild.Won inserts its numeric value, so the base query already
            ' ends in a WHERE clause before the builder adds the team and date conditions.
            ws_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Won

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            'Release
            wobj_Cmd = Nothing

            '----------------------------------------------------------------------------------------
            'Amount

            wobj_Cmd = New ClsConditionBuilder

            ' SUM skips NULLs, so a Won lead with no enqBookedAmount adds to the count above but
            ' adds nothing to this total.
            ws_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Won

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Amount = clsDataStore.Access.GetSingleValue(ws_Query)


            lblWonLeads.Text = ll_Count
            lblWonAmount.Text = Format(ll_Amount, "##,##,##,##0")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Mirrors wp_Fill_Won for the Lost status but sums enqAmount. It uses the same status, team
    ''' and enqStatusDate month filters as wp_Fill_Piechart_Lost.
    ''' </summary>
    Private Sub wp_Fill_Lost()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim ll_Count As Long
        Dim ll_Amount As Long

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ws_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Lost

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            'Release
            wobj_Cmd = Nothing

            '----------------------------------------------------------------------------------------
            'Amount

            wobj_Cmd = New ClsConditionBuilder

            ws_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Lost

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Amount = clsDataStore.Access.GetSingleValue(ws_Query)


            lblLostLeads.Text = ll_Count
            lblLostAmount.Text = Format(ll_Amount, "##,##,##,##0")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts the team's enquiries with empID 0. The query has no date or status condition, so
    ''' every unassigned lead of the team is counted, whatever its age or status.
    ''' </summary>
    Private Sub wp_Fill_Unassigned()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim ll_Count As Long

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' Here empID 0 marks an unassigned lead; wp_Fill_FupPending uses the opposite test,
            ' empID greater than 0.
            ws_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE empID=0 "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            lblUnassignLeads.Text = ll_Count

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts the team's assigned enquiries with status 0 whose next follow-up date is today or
    ''' earlier, or that have no follow-up date at all. One builder produces the full lead query;
    ''' the other produces only the date comparison, which is wrapped by hand below.
    ''' </summary>
    Private Sub wp_Fill_FupPending()

        Dim ll_Count As Long

        Dim wobj_CmdLead As ClsConditionBuilder
        Dim wobj_CmdDate As ClsConditionBuilder

        Dim ws_Date As String
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_CmdLead = New ClsConditionBuilder
            ' wobj_CmdDate is given no BaseQuery; its GetQuery output is used later as a bare
            ' condition fragment.
            wobj_CmdDate = New ClsConditionBuilder

            'Only open (01) Enquiries are considered for pending followups
            'since closed ones are taken out (bug fix No 740)
            ws_Query = " SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " _
                & " WHERE enqStatus_syscID = 0 "

            'Lead Condition
            wobj_CmdLead.BaseQuery = ws_Query

            'Add
            wobj_CmdLead.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Add - Assigned 
            wobj_CmdLead.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)

            'Assign
            ws_Query = wobj_CmdLead.GetQuery

            '-----------------------------------------------------------------------------
            'Condition - Date

            'Condition
            wobj_CmdDate.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)

            'Assign
            ws_Date = wobj_CmdDate.GetQuery()
            ' The parentheses keep the OR inside the date test. Without them the SQL would read as
            ' (status AND team AND assigned AND date) OR no date, and would count null-date
            ' enquiries of every team and status. The fragment starts with AND, so it needs the
            ' WHERE that the status-0 base query supplies. Example: a lead due yesterday, due
            ' today or with no date counts; one due tomorrow does not.
            ws_Date = " AND (" & ws_Date & " Or Enquiry.enqNextFupDate Is Null) "

            '-----------------------------------------------------------------------
            ws_Query &= ws_Date

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            lblPendingLeads.Text = ll_Count

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts Followup rows dated in the current month for the team's enquiries. Every row counts,
    ''' so a lead contacted three times this month adds 3, not 1.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim ll_Count As Long

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String

        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' The LEFT JOIN brings in the enquiry under the alias enq, so the team condition below
            ' must name its column as enq.tID.
            ws_Query = " SELECT COUNT(fupID) FROM Followup " _
                & " LEFT JOIN Enquiry AS enq ON Followup.enqID=enq.enqID "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Condition
            wobj_Cmd.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Load Date Period
            wobj_Cmd.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            lblContactLeads.Text = ll_Count

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts quotation headers whose qhDate is in the current month for the team and sums their
    ''' qhNetAmount. It reads QuotationHeader alone, with no join to Enquiry.
    ''' </summary>
    Private Sub wp_Fill_Quotation()

        Dim ll_Count As Long
        Dim ll_Amount As Long

        Dim wdt_FromDate As Date
        Dim wdt_ToDate As Date

        Dim wobj_Cmd As ClsConditionBuilder
        Dim ws_Query As String


        Me.Cursor = Cursors.WaitCursor

        Try

            wobj_Cmd = New ClsConditionBuilder

            '----------------------------------------------------------------------------------------
            'Load Date Period
            clsApp.DatePeriod.Current.Month(wdt_FromDate, wdt_ToDate)

            ' The team condition below uses an unqualified tID, which is unambiguous only while
            ' QuotationHeader is the single table in the query.
            ws_Query = " SELECT COUNT(qhID) FROM QuotationHeader "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Load Date Period
            wobj_Cmd.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Add Team
            wobj_Cmd.Add("tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Count = clsDataStore.Access.GetSingleValue(ws_Query)

            'Release
            wobj_Cmd = Nothing

            '----------------------------------------------------------------------------------------
            'Amount

            wobj_Cmd = New ClsConditionBuilder

            ' Uses the same filters as the count; a month with no quotations gives 0 through the
            ' null fallback.
            ws_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(qhNetAmount)", 0) & " FROM QuotationHeader "

            'Add
            wobj_Cmd.BaseQuery = ws_Query

            'Load Date Period
            wobj_Cmd.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wdt_FromDate, wdt_ToDate, True)

            'Add Team
            wobj_Cmd.Add("tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            'Assign
            ws_Query = wobj_Cmd.GetQuery

            'Fill
            ll_Amount = clsDataStore.Access.GetSingleValue(ws_Query)


            lblQuotLeads.Text = ll_Count
            lblQuotAmount.Text = Format(ll_Amount, "##,##,##,##0")

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Reloads every counter for the current team through wp_Fill. The wait cursor covers the whole
    ''' call, and any exception that escapes wp_Fill is shown here.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Call wp_Fill()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Drill-down from the New counter. Only the Enterprise edition opens the detail view; for any
    ''' other lg_Edition value the Select Case has no matching branch, so the double-click does
    ''' nothing.
    ''' </summary>
    Private Sub lblNewLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Lead_New()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same Enterprise-only gate as the New counter, here opening wp_Dash_Lead_Open.
    ''' </summary>
    Private Sub lblOpenLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Lead_Open()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the Won leads behind lblWonLeads.
    ''' </summary>
    Private Sub lblWonLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWonLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Lead_Won()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the Lost leads behind lblLostLeads.
    ''' </summary>
    Private Sub lblLostLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLostLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Lead_Lost()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the unassigned leads counted by wp_Fill_Unassigned.
    ''' </summary>
    Private Sub lblUnassignLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblUnassignLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Lead_UnAssinged()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the pending follow-ups counted by wp_Fill_FupPending.
    ''' </summary>
    Private Sub lblPendingLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPendingLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Followup_Pending()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the follow-ups counted by wp_Fill_FupContacted.
    ''' </summary>
    Private Sub lblContactLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_FollowUp_Contacted()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enterprise-only drill-down into the quotations counted by wp_Fill_Quotation.
    ''' </summary>
    Private Sub lblQuotLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuotLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case modLogin.lg_Edition

                Case modLogin.enumEdition.Enterprise
                    wp_Dash_Quotation()

            End Select

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
