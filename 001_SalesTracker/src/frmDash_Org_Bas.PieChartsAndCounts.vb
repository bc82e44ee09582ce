' Fills the dashboard form's lead counters, amount labels and lead pie chart from the Enquiry and
' Followup tables. Each fill routine follows the same steps. It sets a wait cursor and gets the
' current-month date range where it needs one. It then builds SQL through a ClsConditionBuilder,
' runs it through clsDataStore.Access, and writes the result into a label or the chart's
' DataSource. Each shown routine catches its own exceptions and shows a message box, so one
' failing query does not stop wp_Fill from running the rest. The five lead pie-chart routines all
' write to the same chart, label and title field, so whichever runs last decides what the chart
' shows.
Imports Infragistics.Win.UltraWinChart
Partial Public Class frmDash_Org_Bas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before any fill routine, because those routines write
    ''' straight to labels and charts that it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Refreshes every counter and chart in a fixed order, and is also rerun by the refresh
    ''' picture. The outer Try only sees errors that escape a called routine, because each shown
    ''' routine already reports its own.
    ''' </summary>
    Public Sub wp_Fill()
        Try
            wp_Fill_New()
            wp_Fill_Open()
            wp_Fill_Won()
            wp_Fill_Lost()
            wp_Fill_Cancel()
            wp_Fill_FupPending()
            wp_Fill_FupContacted()
            wp_Fill_Unassigned()
            wp_Fill_RevenueChart()
            wp_Fill_Piechart_LeadProducts()
            wp_Fill_Piechart_Closure()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the lead pie chart with this month's enquiries grouped by lead type. It also sets both
    ''' the visible label and ws_PieChartTitle_Lead to "Lead Type" so they match the chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Dim cls As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Lead Type"
            ws_PieChartTitle_Lead = "Lead Type"
            ' The two dates are passed in here and used below as the Between bounds, so every
            ' count in this routine is limited to the current month's range.
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            ' The LEFT JOIN keeps enquiries that have no type, which come back as one group with a
            ' null name. The % column is the constant 0.01 on every row and is not computed in
            ' this query.
            Dim ls_Sql As String = " SELECT usrChild.usrcName AS [Lead Type],Count(Enquiry.enqID) AS [Count]," & _
            " 0.01 AS [%] FROM Enquiry" & _
            " LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID "
            cls.BaseQuery = ls_Sql
            ' Limits the rows to enquiries whose enqDate falls within the month range, so the
            ' chart counts leads created this month.
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ' GROUP BY and ORDER BY are appended after GetQuery so they follow the date condition
            ' the builder added. Putting them into BaseQuery instead would place them ahead of
            ' that condition.
            ls_Sql = ls_Sql & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Dim dt As DataTable
            dt = clsDataStore.Access.FillStatement(ls_Sql)
            If dt.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null name first.
                If dt.Rows(0).IsNull("Lead Type") Then
                    ' Replaces the null group name with readable text so the pie slice for
                    ' enquiries without a type gets a label.
                    dt.Rows(0).Item("Lead Type") = " - No-Lead-Type - "
                End If
            End If

            ' The same chart control is shared by the Region, Source, Priority and Stage routines,
            ' so calling any of them replaces this table.
            Me.ucPieChartLead.DataSource = dt
            ' This only drops the local reference, and the chart keeps the table it was bound to
            ' above.
            dt = Nothing
            cls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same steps as the lead-type chart, except that it joins on enqRegion_usrcID and names the
    ''' column and title "Region".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Dim cls As New ClsConditionBuilder
        Try

            Me.lblPchartLead.Text = "Region"
            ws_PieChartTitle_Lead = "Region"
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String = " SELECT usrChild.usrcName AS [Region],Count(Enquiry.enqID) AS [Count]," & _
            " 0.01 AS [%] FROM Enquiry" & _
            " LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ls_Sql = ls_Sql & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Dim dt As DataTable
            dt = clsDataStore.Access.FillStatement(ls_Sql)
            If dt.Rows.Count > 0 Then
                ' The null-name row sorts first under the ORDER BY, so checking only row 0 is
                ' enough to relabel enquiries with no region.
                If dt.Rows(0).IsNull("Region") Then
                    dt.Rows(0).Item("Region") = " - No-Region - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dt
            dt = Nothing
            cls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Same steps as the lead-type chart, except that it joins on enqSource_usrcID and labels the
    ''' chart "Source".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Dim cls As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Source"
            ws_PieChartTitle_Lead = "Source"
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String = " SELECT usrChild.usrcName AS [Source],Count(Enquiry.enqID) AS [Count]," & _
            " 0.01 AS [%] FROM Enquiry" & _
            " LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ls_Sql = ls_Sql & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Dim dt As DataTable
            dt = clsDataStore.Access.FillStatement(ls_Sql)
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("Source") Then
                    dt.Rows(0).Item("Source") = " - No-Source - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dt
            dt = Nothing
            cls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Same steps as the lead-type chart, except that it joins on enqPriority_usrcID and labels the
    ''' chart "Priority".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Dim cls As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Priority"
            ws_PieChartTitle_Lead = "Priority"
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String = " SELECT usrChild.usrcName AS [Priority],Count(Enquiry.enqID) AS [Count]," & _
            " 0.01 AS [%] FROM Enquiry" & _
            " LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ls_Sql = ls_Sql & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Dim dt As DataTable
            dt = clsDataStore.Access.FillStatement(ls_Sql)
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("Priority") Then
                    dt.Rows(0).Item("Priority") = " - No-Priority - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dt
            dt = Nothing
            cls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same steps as the lead-type chart, except that it joins on enqStage_usrcID and labels the
    ''' chart "Stage". Enquiries with no stage are shown as " - No-Stage - ".
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Dim cls As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Stage"
            ws_PieChartTitle_Lead = "Stage"
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String = " SELECT usrChild.usrcName AS [Stage],Count(Enquiry.enqID) AS [Count]," & _
            " 0.01 AS [%] FROM Enquiry" & _
            " LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ls_Sql = ls_Sql & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Dim dt As DataTable
            dt = clsDataStore.Access.FillStatement(ls_Sql)
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("Stage") Then
                    dt.Rows(0).Item("Stage") = " - No-Stage - "
                End If
            End If

            Me.ucPieChartLead.DataSource = dt
            dt = Nothing
            cls = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Shows how many enquiries were created this month and what they add up to in enqAmount. It
    ''' uses two separate single-value queries over the same enqDate range.
    ''' </summary>
    Private Sub wp_Fill_New()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Dim lamt As Long
            Dim lcnt As Long
            Dim cls As New ClsConditionBuilder
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            ' The scalar result is assigned to a Long, so the label always gets a whole number.
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            cls = Nothing
            ' A new builder is made for the sum query instead of reusing the first one, which
            ' already holds the count's base query and date condition.
            cls = New ClsConditionBuilder
            ' SUM over zero matching rows yields NULL in SQL, so the sum is wrapped with 0 as its
            ' fallback. This keeps a month with no enquiries from failing the Long assignment.
            ls_Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry "
            cls.BaseQuery = ls_Sql
            cls.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lamt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblNewLeads.Text = lcnt
            ' The last digit placeholder is "0", so an amount of 0 prints as "0", not an empty
            ' label. The commas only switch on grouping, and the group sizes come from
            ' the current culture, so 1234567 shows as "1,234,567" under en-US.
            Me.lblNewAmount.Text = Format(lamt, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts all enquiries with status 0 and totals their enqAmount. Unlike the other counters,
    ''' this one applies no date range, so open leads from any month are included.
    ''' </summary>
    Private Sub wp_Fill_Open()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cls As New ClsConditionBuilder
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 0"
            ' No condition is added, so GetQuery works only from the base query and its existing
            ' WHERE clause.
            cls.BaseQuery = ls_Sql
            ls_Sql = cls.GetQuery
            Dim lcnt As Long = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            cls = Nothing
            cls = New ClsConditionBuilder
            ls_Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 0 "
            cls.BaseQuery = ls_Sql
            ls_Sql = cls.GetQuery
            Dim lamt As Long = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblOpenLeads.Text = lcnt
            ' Uses the same number format as the other amount labels, so zero shows as "0" rather
            ' than an empty label.
            Me.lblOpenAmount.Text = Format(lamt, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts enquiries with the Won status this month and totals enqBookedAmount for them. The
    ''' lost and cancelled counters total enqAmount instead.
    ''' </summary>
    Private Sub wp_Fill_Won()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Dim lamt As Long
            Dim lcnt As Long
            Dim cls As New ClsConditionBuilder
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Won
            cls.BaseQuery = ls_Sql
            ' Filters on enqStatusDate rather than enqDate, so a lead created in an earlier month
            ' still counts if it was won in this month's range.
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            cls = Nothing
            cls = New ClsConditionBuilder
            ' Both queries use the same status and date filter, so the count and the amount always
            ' describe the same set of enquiries.
            ls_Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", 0) & " FROM Enquiry" & _
                     " WHERE enqStatus_syscID =  " & eSysChild.Won
            cls.BaseQuery = ls_Sql
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lamt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblWonLeads.Text = lcnt
            Me.lblWonAmount.Text = Format(lamt, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same as the won counter with the Lost status. It totals enqAmount and filters on
    ''' enqStatusDate within the current month.
    ''' </summary>
    Private Sub wp_Fill_Lost()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Dim lamt As Long
            Dim lcnt As Long
            Dim cls As New ClsConditionBuilder
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Lost
            cls.BaseQuery = ls_Sql
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            cls = Nothing
            cls = New ClsConditionBuilder
            ls_Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry" & _
                     " WHERE enqStatus_syscID =  " & eSysChild.Lost
            cls.BaseQuery = ls_Sql
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lamt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblLostLeads.Text = lcnt
            Me.lblLostAmount.Text = Format(lamt, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same as the lost counter, but for the Cancel status, writing to the cancel labels.
    ''' </summary>
    Private Sub wp_Fill_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Dim lamt As Long
            Dim lcnt As Long
            Dim cls As New ClsConditionBuilder
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel
            cls.BaseQuery = ls_Sql
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            cls = Nothing
            cls = New ClsConditionBuilder
            ls_Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry" & _
                     " WHERE enqStatus_syscID =  " & eSysChild.Cancel
            cls.BaseQuery = ls_Sql
            cls.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)
            ls_Sql = cls.GetQuery
            lamt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblCancelLeads.Text = lcnt
            Me.lblCancelAmount.Text = Format(lamt, "##,##,##,##0")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts open (status 0) enquiries that have an employee and whose next follow-up date is
    ''' today or earlier, or not set at all. The result goes to the pending label.
    ''' </summary>
    Private Sub wp_Fill_FupPending()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lcntf As Long
            Dim lcnt1 As New ClsConditionBuilder
            Dim lcnt2 As New ClsConditionBuilder
            Dim ls_Sql As String
            '======================================================================
            ls_Sql = " SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
             " WHERE enqStatus_syscID = 0 "
            lcnt1.BaseQuery = ls_Sql

            ' empID greater than 0 leaves out unassigned enquiries, which wp_Fill_Unassigned
            ' counts on its own as empID = 0.
            lcnt1.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ls_Sql = lcnt1.GetQuery
            Dim sqlt As String
            ' This builder has no base query. Its output is used only as a condition fragment
            ' spliced into the first query below. Now.Date drops the time, so a follow-up due any
            ' time today counts as pending.
            lcnt2.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            sqlt = lcnt2.GetQuery
            ' The IS NULL test sits inside the same parentheses as the date test. An open,
            ' assigned lead with a follow-up due yesterday or today counts, and so does one with
            ' no follow-up date. One due tomorrow does not count.
            sqlt = " AND (" & sqlt & " Or Enquiry.enqNextFupDate Is Null) "
            ls_Sql = ls_Sql & sqlt
            lcntf = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblPendingLeads.Text = lcntf
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts Followup rows whose fupDate falls in the current month. These are follow-up records,
    ''' not distinct enquiries, so a lead contacted twice adds 2.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Dim lcnt As Long
            Dim cls As New ClsConditionBuilder
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = " SELECT COUNT(fupID) FROM Followup "
            cls.BaseQuery = ls_Sql

            ' The month range here applies to fupDate, while the enquiry counters filter on
            ' enqDate or enqStatusDate.
            cls.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtsfrom, dtsto, True)

            ls_Sql = cls.GetQuery()
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblContactLeads.Text = lcnt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts every enquiry with empID = 0, over all dates and statuses, and shows the total in the
    ''' unassigned label.
    ''' </summary>
    Private Sub wp_Fill_Unassigned()
        Me.Cursor = Cursors.WaitCursor
        Dim dtsfrom As DateTime
        Dim dtsto As DateTime
        Try
            Call clsApp.DatePeriod.Current.Month(dtsfrom, dtsto)
            Dim lcnt As Long
            Dim ls_Sql As String

            '======================================================================
            ls_Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE empID=0 "
            ' The SQL is fixed, so it is run directly without going through a condition builder.
            lcnt = clsDataStore.Access.GetSingleValue(ls_Sql)
            '======================================================================
            Me.lblUnassignLeads.Text = lcnt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Passes the close to wp_Close, with a wait cursor while it runs and a message box if it
    ''' throws.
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

    ''' <summary>
    ''' The chart raises this when it cannot plot its data source, for example an empty table from a
    ''' month with no enquiries. It replaces the chart's default message with a centred grey "No
    ''' Data." label.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning best fit off keeps the fixed 12-point bold font instead of letting the chart
            ' resize the text to fit.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "No Data." styling as the lead chart. It has no Handles clause, so it runs
    ''' only if it is attached to a chart with AddHandler.
    ''' </summary>
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same "No Data." styling as the other charts. Like the follow-up handler, it has no Handles
    ''' clause.
    ''' </summary>
    Private Sub ucPieChartClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Gives the revenue chart the same centred grey "No Data." label when it receives data it
    ''' cannot plot.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the full dashboard fill, so every counter and chart is queried again rather than just
    ''' the one on screen.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        Try
            Call wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The closure pie chart gets the same "No Data." label styling as the other charts when its
    ''' data cannot be plotted.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
