' Builds the team dashboard. On load it finds the logged-in employee's first active team and
' stores it in wl_Title_TeamID and ws_Title_TeamName, then wp_Fill refreshes the lead counters,
' the top-performer grid and four charts. Every chart query is scoped to that team ID, and most
' are also scoped to the current month. Each chart-fill method writes its own caption into a
' label, and wp_Fill reads those labels back to choose which variant of each chart to rebuild, so
' the label text also records the chart choice. Team resolution must run before any fill, because
' the queries read wl_Title_TeamID.
Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Plots revenue per day from the first of the current month through today. It first builds a
    ''' skeleton table with one zero-revenue row per day, so days without revenue still appear as
    ''' bars, and then copies the queried totals onto the matching days.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart_Daily()

        Me.Cursor = Cursors.WaitCursor

        Dim l_loop As Int32

        Try
            lblRevenueChart.Text = "Daily ..."

            ' The Y range is left automatic so the scale follows the largest daily total, and the
            ' label layout behavior is switched off on both axes.
            Me.chtRevenue.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            Me.chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            Me.chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None

            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim dtb_Revenue As New DataTable
            Dim dtb_Skeleton As New DataTable

            ' WonDay is a string column so it can be compared with the DATENAME text from the
            ' query and can later carry a month suffix such as "1 Mar".
            dtb_Skeleton.Columns.Add("WonDay", GetType(System.String))
            dtb_Skeleton.Columns.Add("Revenue", GetType(System.Double))

            ' The start is always day 1 of the current month, so l_StartDay is 1 and the loop
            ' below yields one row per elapsed day, for example 17 rows on the 17th.
            Dim ld_StartDate As New DateTime(Now.Year, Now.Month, 1)
            Dim ld_EndDate As DateTime = Today.Date
            Dim ld_tempDate As Date = ld_StartDate

            Dim l_StartDay As Int32 = ld_StartDate.Date.Day
            Dim l_EndDay As Int32 = ld_EndDate.Date.Day
            Dim l_Month As Integer = ld_StartDate.Month
            Dim l_Day As Integer

            Dim ldr_Row As DataRow

            'Beginning : Populating Datatable with EndDate (CurrentDate)
            For l_loop = l_StartDay To l_EndDay

                ' On the first pass (l_loop = 1) the date stays on the first of the month, and
                ' each later pass steps one day forward, which keeps ld_tempDate in step with
                ' l_loop.
                If l_loop > 1 Then ld_tempDate = ld_tempDate.AddDays(1)
                l_Day = ld_tempDate.Day

                ldr_Row = dtb_Skeleton.NewRow()
                ' The integer day goes into a string column and becomes text such as "5", the same
                ' form DATENAME returns.
                ldr_Row("WonDay") = l_Day
                ldr_Row("Revenue") = 0

                dtb_Skeleton.Rows.Add(ldr_Row)

                ldr_Row = Nothing
            Next
            'End : Populating Datatable with EndDate (CurrentDate)

            Dim ls_sql As String = " SELECT DATENAME(DAY,enqStatusDate) as [WonDay], Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"
            ' The base query sums booked amounts per day-of-month name, and the builder appends
            ' the filters added next.
            lo_ConditionBuilder.BaseQuery = ls_sql

            ' Restricts the rows to the current team, to status ID 1, and to a status date inside
            ' the month-to-date range.
            lo_ConditionBuilder.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            lo_ConditionBuilder.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_StartDate, ld_EndDate, True)

            ' GROUP BY is appended after GetQuery so that it follows the WHERE clause the builder
            ' produced.
            ls_sql = lo_ConditionBuilder.GetQuery & " GROUP BY enqStatusDate "

            dtb_Revenue = clsDataStore.Access.FillStatement(ls_sql)

            ' This nested loop copies each queried total onto the skeleton row with equal WonDay
            ' text; when several result rows share a WonDay, the last one visited overwrites the
            ' earlier ones.
            For Each ldr_Row In dtb_Revenue.Rows
                For Each Skeleton_Row As DataRow In dtb_Skeleton.Rows
                    ' Both sides are Object values compared under late binding, and since both
                    ' columns hold text, "5" matches "5".
                    If Skeleton_Row("WonDay") = ldr_Row("WonDay") Then
                        Skeleton_Row("Revenue") = ldr_Row("Revenue")
                    End If
                Next
            Next

            ' Labels the first and last bars with the month abbreviation, for example "1 Mar" and
            ' "17 Mar", and leaves the middle days as bare numbers.
            Dim l_RecCount = 0

            For Each SecondLoop_Row As DataRow In dtb_Skeleton.Rows
                ' When today is the 1st there is only one row; index 0 passes both tests, but they
                ' sit in a single If, so the suffix is appended once.
                If l_RecCount = 0 Or l_RecCount = dtb_Skeleton.Rows.Count - 1 Then
                    SecondLoop_Row("WonDay") = SecondLoop_Row("WonDay") & " " & MonthName(l_Month).Substring(0, 3)
                End If

                ' Setting the loop variable to Nothing clears only the local reference; the table
                ' row is unaffected.
                SecondLoop_Row = Nothing
                l_RecCount = l_RecCount + 1
            Next

            ' The chart is bound before the total check, so it is populated first and then unbound
            ' if there is nothing to show.
            Me.chtRevenue.DataSource = dtb_Skeleton
            Me.chtRevenue.DataBind()

            ' Compute returns the sum as an Object, which is converted to Long, so a total of 0.4
            ' becomes 0 and also clears the chart. A month with no revenue likewise clears it
            ' instead of showing a row of empty bars.
            Dim total As Long = dtb_Skeleton.Compute("SUM(Revenue)", "")
            If total = 0 Then
                Me.chtRevenue.DataSource = Nothing
            End If
        Catch ex As Exception
            ' Any failure, including a database error from FillStatement, is shown in a message
            ' box, and the cursor reset below runs either way because it sits after the Try block.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation and closes through wp_Close only on Yes; any other key is
    ''' ignored. Keystrokes made while a child control has focus reach this handler only when the
    ''' form's KeyPreview is enabled.
    ''' </summary>
    Private Sub frmDash_Team_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            If e.KeyValue = Keys.Escape Then
                ' The MsgBoxResult is stored in a Long and compared with vbYes.
                Dim ll_Ans As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Ans = vbYes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here: the team must be resolved before wp_setTitle and wp_Fill, because both
    ''' read wl_Title_TeamID. View rights are applied after the data is filled, and the window is
    ''' maximized last.
    ''' </summary>
    Private Sub frmDash_Team_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            ' The counter labels are blanked so that no design-time text shows if a fill step
            ' fails.
            Me.lblNewLeads.Text = ""
            Me.lblOpenLeads.Text = ""
            Me.lblWonLeads.Text = ""
            Me.lblLostLeads.Text = ""
            Me.lblCancelLeads.Text = ""
            Me.lblPendingLeads.Text = ""
            Me.lblContactLeads.Text = ""
            Me.lblQuotLeads.Text = ""
            ' Shows today's month as an abbreviated month name with a four-digit year.
            Me.lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            wp_set_Title_onLoad()

            wp_setTitle()
            wp_FormatGrid()
            wp_Fill()

            wp_CheckViewRights()

            Me.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Runs the first-team lookup under its own wait cursor and error handler, so a failure there
    ''' is reported but does not stop the rest of Load.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor

        Try

            wp_set_Team_FirstTeam()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Loads the employee's team into the shared wl_Title_TeamID and ws_Title_TeamName fields,
    ''' which every query on this form filters by.
    ''' </summary>
    Private Sub wp_set_Team_FirstTeam()
        Dim dtb_Team_Name As New DataTable
        Me.Cursor = Cursors.WaitCursor

        Try

            ' Picks the employee's first active team by name. If the employee has none,
            ' wl_Title_TeamID stays 0.
            Dim sql As String = "SELECT Top 1 tID,tName from Team WHERE empID=" & gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True) & " order by tName "
            ' The employee ID and the active flag from ClsValueParser are concatenated into the
            ' SQL text, and TOP 1 with ORDER BY tName returns the alphabetically first team.
            dtb_Team_Name = clsDataStore.Access.FillStatement(sql)

            ' Both fields are set from the same row, so the title name always belongs to the ID
            ' used in the queries.
            If dtb_Team_Name.Rows.Count > 0 Then
                wl_Title_TeamID = dtb_Team_Name.Rows(0)("tID")
                ws_Title_TeamName = dtb_Team_Name.Rows(0)("tName")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Shows the team name only when a team was found; when the ID is 0 the title label keeps its
    ''' existing text.
    ''' </summary>
    Private Sub wp_setTitle()
        Me.Cursor = Cursors.WaitCursor

        Try

            If wl_Title_TeamID <> 0 Then
                Me.lblTitleTeam.Text = "Team : " & ws_Title_TeamName
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Public, so other code can refresh the whole dashboard. It runs every counter and grid fill,
    ''' then redraws each chart in the variant its label currently names.
    ''' </summary>
    Public Sub wp_Fill()

        Try

            ' These fills run in sequence inside one Try, so an exception escaping any of them
            ' skips the remaining fills and all the chart refreshes.
            wp_Fill_New()
            wp_Fill_Open()
            wp_Fill_Won()
            wp_Fill_Lost()
            wp_Fill_Cancel()
            wp_Fill_FupPending()
            wp_Fill_FupContacted()
            wp_Fill_Quotation()
            wp_Fill_Unassigned()
            wp_Fill_GridTopPerformer()

            ' Fill pie chart 

            Select Case Me.lblPchartLead.Text

                ' Each case string must match exactly what the corresponding fill method writes
                ' into lblPchartLead, including the trailing " ...". Label text that matches no
                ' case leaves this chart as it was.
                Case "Products ..."
                    wp_Fill_Piechart_LeadProducts()
                Case "Region ..."
                    wp_Fill_Piechart_Region()
                Case "Lead Type ..."
                    wp_Fill_Piechart_LeadType()

                Case "Source ..."
                    wp_Fill_Piechart_Soruce()
                Case "Priority ..."
                    wp_Fill_Piechart_Priority()
                Case "Stage ..."
                    wp_Fill_Piechart_Stage()

            End Select

            ' Fill Follow Up by Type piechart

            Select Case Me.lblPchartFupType.Text

                Case "Follow-Up Type ..."
                    ' Only one follow-up chart variant exists, so this case either refreshes it
                    ' or, if the label holds other text, leaves it untouched.
                    wp_Fill_Piechart_FUPType()

            End Select

            ' Fill Revenue Chart

            Select Case Me.lblRevenueChart.Text

                Case ("Monthly ...")
                    ' The Monthly case calls the other revenue variant, and the Daily case
                    ' rebuilds the month-to-date chart above.
                    wp_Fill_RevenueChart_Monthly()

                Case ("Daily ...")
                    wp_Fill_RevenueChart_Daily()

            End Select

            ' Fill Closure pie chart
            Select Case Me.lblPchartClosure.Text

                Case "Closure ..."
                    ' All four closure variants draw into ucPcClosure and are selected by the text
                    ' in lblPchartClosure.
                    wp_Fill_Piechart_Closure()
                Case "Won ..."
                    wp_Fill_Piechart_Won()
                Case "Lost ..."
                    wp_Fill_Piechart_Lost()
                Case "Cancel ..."
                    wp_Fill_Piechart_Cancel()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#Region " Piechart LeadType "

    ''' <summary>
    ''' Counts this month's team enquiries grouped by lead type name and binds them to the lead pie
    ''' chart. The Region, Source, Priority and Stage methods below repeat this pattern with a
    ''' different lookup column and caption.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            ' This label text is the key wp_Fill later switches on to redraw the same variant, so
            ' it must stay identical to the case string there.
            lblPchartLead.Text = "Lead Type ..."
            ws_PieChartTitle_Lead = "Lead Type"

            ' The start and end dates are declared without values and then used as the query
            ' range, so this call is relied on to set both to the current month.
            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' The LEFT JOIN keeps enquiries whose type ID matches no usrChild row, and these group
            ' under a NULL name. The constant 0.01 fills the [%] column in every row.
            ls_Sql = " SELECT usrChild.usrcName AS [Lead Type],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            ' Adds the team filter and the enquiry-date range, which the builder turns into the
            ' WHERE clause of the base query.
            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            ' SQL Server sorts NULL first in ascending order, so any NULL group lands in row 0 and
            ' only that row needs the " - NONE - " label. An empty result skips the check.
            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Lead Type") Then
                    dtb_ChartData.Rows(0)("Lead Type") = " - NONE - "
                End If
            End If

            ' Setting DataSource is enough here; unlike the revenue chart, no DataBind call
            ' follows.
            Me.ucPieChartLead.DataSource = dtb_ChartData

            ' Clearing these locals drops only this method's references; the chart keeps its
            ' reference to the bound table.
            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Region "

    ''' <summary>
    ''' Follows the same pattern as the lead type chart, grouped by enquiry region.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartLead.Text = "Region ..."
            ws_PieChartTitle_Lead = "Region"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' Joins usrChild through enqRegion_usrcID, so the names shown are region names.
            ls_Sql = " SELECT usrChild.usrcName AS [Region],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Region") Then
                    dtb_ChartData.Rows(0)("Region") = " - NONE - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Source "

    ''' <summary>
    ''' Follows the same pattern, grouped by enquiry source; the method name is spelled as wp_Fill
    ''' calls it.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartLead.Text = "Source ..."
            ws_PieChartTitle_Lead = "Source"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ls_Sql = " SELECT usrChild.usrcName AS [Source],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Source") Then
                    dtb_ChartData.Rows(0)("Source") = " - NONE - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Priority "

    ''' <summary>
    ''' Follows the same pattern, grouped by enquiry priority.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartLead.Text = "Priority ..."
            ws_PieChartTitle_Lead = "Priority"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ls_Sql = " SELECT usrChild.usrcName AS [Priority],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Priority") Then
                    dtb_ChartData.Rows(0)("Priority") = " - NONE - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Stage "

    ''' <summary>
    ''' Follows the same pattern, grouped by enquiry stage; the chart title stored here is lowercase
    ''' "stage" while the label reads "Stage ...".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartLead.Text = "Stage ..."
            ws_PieChartTitle_Lead = "stage"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ls_Sql = " SELECT usrChild.usrcName AS [Stage],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Stage") Then
                    dtb_ChartData.Rows(0)("Stage") = " - NONE - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart FollowUp Type "

    ''' <summary>
    ''' Counts this month's follow-ups per follow-up type for the current team and binds them to the
    ''' follow-up pie chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_FUPType()

        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartFupType.Text = "Follow-Up Type ..."
            ws_PieChartTitle_FollowUp = "Follow Up Type"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' Follow-ups are the rows being counted; Enquiry is joined only to reach tID for the
            ' team filter.
            ls_Sql = " SELECT usrChild.usrcName AS [Follow Up Type],Count(Fup.fupID) AS [Count], 0.01 AS [%] FROM Followup AS Fup LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID " & _
                        " LEFT JOIN Enquiry on Enquiry.enqID=Fup.enqID "
            lo_ConditionBuilder.BaseQuery = ls_Sql

            ' Follow-ups with no matching enquiry get a NULL tID and fail this equality, so they
            ' drop out despite the LEFT JOIN.
            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' The month range applies to the follow-up date, not to the enquiry date.
            lo_ConditionBuilder.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Follow Up Type") Then
                    dtb_ChartData.Rows(0)("Follow Up Type") = " - NONE - "
                End If
            End If

            Me.ucPieChartFollowUp.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Closure "

    ''' <summary>
    ''' Counts the team's enquiries by status name, for enquiries whose status date falls in the
    ''' current month, and feeds the closure pie chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartClosure.Text = "Closure ..."
            ws_PieChartTitle_Closure = "Closure"

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' The base query already ends in its own WHERE, keeping only rows whose sysChild ID is
            ' above 0, and the builder's conditions come after it. An enquiry with no matching
            ' sysChild row has a NULL syscID and fails that filter, so the NULL check below finds
            ' no such rows.
            ls_Sql = "SELECT sysChild.syscName AS [Status],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                "FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID  " & _
                "WHERE sysChild.syscID > " & 0
            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' The status date, not the enquiry date, decides which month an enquiry's closure is
            ' counted in.
            lo_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY sysChild.syscName order by sysChild.syscName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Status") Then
                    dtb_ChartData.Rows(0)("Status") = " - NONE - "
                End If
            End If

            Me.ucPcClosure.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Piechart Won "

    ''' <summary>
    ''' Counts this month's won team enquiries by reason name for the closure pie chart, using the
    ''' same label-key pattern as the other variants.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Won()
        Me.Cursor = Cursors.WaitCursor

        Dim ls_Sql As String
        Dim ldt_StartDate As Date
        Dim ldt_EndDate As Date

        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim dtb_ChartData As DataTable

        Try

            lblPchartClosure.Text = "Won ..."
            ws_PieChartTitle_Closure = "Won"
            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' Rows are restricted to the Won status from eSysChild, and reasons come from usrChild
            ' through enqReason_usrcID. Won enquiries without a reason group under NULL and are
            ' labelled " - NONE - " below.
            ls_Sql = "SELECT usrChild.usrcName AS [Won Reason],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID  " & _
            "WHERE Enquiry.enqStatus_syscID=" & eSysChild.Won

            lo_ConditionBuilder.BaseQuery = ls_Sql

            lo_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' As with the closure chart, the month is judged by enqStatusDate.
            lo_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql += " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            dtb_ChartData = clsDataStore.Access.FillStatement(ls_Sql)

            If dtb_ChartData.Rows.Count > 0 Then
                If dtb_ChartData.Rows(0).IsNull("Won Reason") Then
                    dtb_ChartData.Rows(0)("Won Reason") = " - NONE - "
                End If
            End If

            ' This variant shares ucPcClosure with the other closure variants, so it replaces
            ' whichever one was shown.
            Me.ucPcClosure.DataSource = dtb_ChartData

            dtb_ChartData = Nothing
            lo_ConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region


End Class
