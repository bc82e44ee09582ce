' Fills the organisation dashboard. On load it blanks the summary labels, formats the grids and
' calls wp_Fill, which refreshes the counts, the grids and whichever revenue and pie charts are
' currently selected. The chosen chart is remembered only in the caption labels lblRevenueChart,
' lblPchartLead, lblPchartFupType and lblPchartClosure: each chart fill method writes its own
' caption text, and wp_Fill picks the method to rerun by matching that text. Each chart query
' starts from a written SELECT, gets a date range from ClsConditionBuilder, runs through
' clsDataStore.Access.FillStatement, and the resulting DataTable is bound to a chart. Errors are
' shown in a message box instead of propagating.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart


Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

#Region " Fill RevenueChart "

    ''' <summary>
    ''' Builds the daily revenue chart for the current month. It first prepares one zero-revenue row
    ''' per day from the 1st up to today. It then copies the summed won amounts per day from the
    ''' database onto the matching rows. Only after that are the end labels decorated and the table
    ''' bound. Days without won enquiries therefore still appear as zero bars instead of gaps.
    ''' </summary>
    Private Sub wp_Fill_RevenueChart_Daily()
        Me.Cursor = Cursors.WaitCursor

        Try

            ' This caption is also the state that wp_Fill reads to decide which revenue chart to
            ' rebuild, so it must stay exactly "Daily ..." to match the Select Case there.
            lblRevenueChart.Text = "Daily ..."
            Me.chtRevenue.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            Me.chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            Me.chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None

            'For x Axis
            Dim ld_WonDay As Date
            Dim ld_CurrentObj As Date
            Dim ld_ToDayObj As Date
            Dim YE_StartDay As Integer
            Dim YE_EndDay As Integer
            Dim YE_Month As Integer


            Dim lo_CC As New ClsConditionBuilder

            'By Daily
            ' Gather data for the chart

            Dim lo_Dt_Revenue As New DataTable
            Dim lo_Dt_Ind As New DataTable

            ' WonDay is a string column because the SQL returns DATENAME text and the first and
            ' last labels later gain a month suffix. Revenue is Double so it can hold the summed
            ' booked amount.
            lo_Dt_Ind.Columns.Add("WonDay", GetType(String))
            lo_Dt_Ind.Columns.Add("Revenue", GetType(Double))

            ' ld_ToDayObj is the first day of the current month and ld_CurrentObj is today, so the
            ' placeholder rows and the query both cover the month to date. For example, on the
            ' 15th the range is day 1 to day 15 and the loop below makes 15 rows.
            ld_ToDayObj = New Date(Now.Year, Now.Month, 1)

            ld_CurrentObj = Today.Date
            ld_WonDay = ld_ToDayObj

            ' YE_StartDay is therefore always 1. The loop depends on this, because it only
            ' advances ld_WonDay from the second pass on.
            YE_StartDay = ld_ToDayObj.Date.Day
            YE_EndDay = ld_CurrentObj.Date.Day
            YE_Month = ld_ToDayObj.Month

            Dim Dr_Dataview As DataRow
            ' Each pass adds a placeholder row for one day with Revenue 0. The first pass keeps
            ' ld_WonDay on the 1st and later passes step one day forward. On the 15th the WonDay
            ' values run "1", "2" … "15", with the Integer day stored as text in the string
            ' column.
            For ln_Day As Integer = YE_StartDay To YE_EndDay
                'Next date
                If ln_Day > 1 Then ld_WonDay = ld_WonDay.AddDays(1)
                Dim YE_WonDay As Integer = ld_WonDay.Day

                Dr_Dataview = lo_Dt_Ind.NewRow
                Dr_Dataview.Item("WonDay") = YE_WonDay
                Dr_Dataview.Item("Revenue") = 0
                lo_Dt_Ind.Rows.Add(Dr_Dataview)
                Dr_Dataview = Nothing
            Next

            Dim ls_Sql As String

            ' DATENAME(DAY, ...) returns the day of the month as text with no leading zero, which
            ' lets it compare equal to the WonDay strings of the placeholder rows.
            ls_Sql = " SELECT DATENAME(DAY,enqStatusDate) as [WonDay], " & _
                        "Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"

            lo_CC.BaseQuery = ls_Sql

            'include Won
            lo_CC.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1)
            ' Together with the status condition just added, only won enquiries whose status date
            ' lies between the 1st and today are summed. The range uses the same two dates as the
            ' placeholder loop, so every returned day has a row to land on.
            lo_CC.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_ToDayObj, ld_CurrentObj)

            ' The grouping is appended after GetQuery so that it follows the WHERE clause built
            ' from the conditions.
            ls_Sql = lo_CC.GetQuery & " GROUP BY enqStatusDate "

            lo_Dt_Revenue = clsDataStore.Access.FillStatement(ls_Sql)

            'Pass to the indicators table
            Dim Dr_Ind As DataRow
            Dim Dr_Rev As DataRow
            ' This nested scan copies each database day's total onto the placeholder row with the
            ' same WonDay text, and days the query does not return keep their 0. The match works
            ' only while WonDay is still the bare day number, which is why the month suffix is
            ' added afterwards.
            For Each Dr_Rev In lo_Dt_Revenue.Rows
                For Each Dr_Ind In lo_Dt_Ind.Rows
                    If Dr_Ind.Item("WonDay") = Dr_Rev.Item("WonDay") Then
                        Dr_Ind.Item("Revenue") = Dr_Rev.Item("Revenue")
                    End If
                Next
            Next

            Dim i As Integer

            i = 0

            ' Only the first and last rows (i = 0 and Count - 1) get the three-letter month
            ' abbreviation appended, so the axis shows the month at both ends while the middle
            ' days stay bare numbers. On the 1st of the month there is a single row that is both
            ' first and last, and the single If appends the suffix to it once.
            For Each Dr_Ind In lo_Dt_Ind.Rows
                If i = 0 Or i = lo_Dt_Ind.Rows.Count - 1 Then
                    Dr_Ind.Item("WonDay") &= " " & MonthName(YE_Month).Substring(0, 3)
                End If
                Dr_Ind = Nothing
                i += 1
            Next

            Me.chtRevenue.DataSource = lo_Dt_Ind
            Me.chtRevenue.DataBind()

            Dim total As Long
            ' Compute returns the Double sum as an Object, and assigning it to Long rounds it. A
            ' month with no won revenue gives 0, as does a sum below 0.5. In either case the
            ' chart's data source is set to Nothing after binding.
            total = lo_Dt_Ind.Compute("SUM(Revenue)", "")

            If total = 0 Then
                Me.chtRevenue.DataSource = Nothing
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' This line is reached both after success and after a caught error, so the wait cursor set
        ' at the top is restored on either path.
        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Form Level"

    ''' <summary>
    ''' Pressing Escape asks for confirmation and closes only on Yes. Any other key does nothing
    ''' here.
    ''' </summary>
    Private Sub frmDash_Org_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            'Close
            If e.KeyValue = Keys.Escape Then
                Dim ln_Result As Long
                ln_Result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ln_Result = MsgBoxResult.Yes Then wp_Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Load runs in this order: labels are blanked and the month caption is set, the grids are
    ''' formatted, wp_Fill loads the data, wp_CheckViewRights runs on the filled form, and the form
    ''' is maximised last.
    ''' </summary>
    Private Sub frmDash_Org_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try

            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Me.lblNewLeads.Text = ""
            Me.lblOpenLeads.Text = ""
            Me.lblWonLeads.Text = ""
            Me.lblLostLeads.Text = ""
            Me.lblPendingLeads.Text = ""
            Me.lblContactLeads.Text = ""
            Me.lblQuotLeads.Text = ""
            ' The "MMM yyyy" format gives today's abbreviated month and four-digit year, matching
            ' the month-to-date ranges the queries use.
            Me.lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            wp_FormatGrid()
            wp_FormatGrid_TopPerformer_Team()

            wp_Fill()

            wp_CheckViewRights()

            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Fill"

    ''' <summary>
    ''' This is the public entry point for a full refresh and can be called again after load. Counts
    ''' and grids are always refilled, while each chart area is rebuilt only for the variant whose
    ''' caption text is currently showing.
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
            wp_Fill_Quotation()
            wp_Fill_Unassigned()
            wp_Fill_GridTopPerformer_Employee()
            wp_Fill_GridTopPerformer_Team()

            ' The Case strings must match exactly the captions written by the chart fill methods.
            ' A caption that matches no case leaves that chart as it is.
            Select Case Me.lblRevenueChart.Text
                Case "Monthly ..."
                    wp_Fill_RevenueChart_Monthly()
                Case "Daily ..."
                    wp_Fill_RevenueChart_Daily()
            End Select


            Select Case Me.lblPchartLead.Text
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

            ' Only one follow-up variant is listed here, so this area refreshes only while its
            ' caption reads "Follow Up Type ...".
            Select Case Me.lblPchartFupType.Text
                Case "Follow Up Type ..."
                    wp_Fill_Piechart_FUPType()
            End Select

            Select Case Me.lblPchartClosure.Text
                Case "Closure ..."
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

#End Region

#Region " Double CLick Open Leads "

    ''' <summary>
    ''' Opens the current month's cancelled leads in a zoom detail window. It exits early with a
    ''' warning when the cancel count label shows 0. If CDbl cannot parse the label text, it raises
    ''' an error that the Catch reports.
    ''' </summary>
    Private Sub wp_Dash_Lead_Cancel()
        Try
            Dim lo_CC As New ClsConditionBuilder

            If CDbl(lblCancelLeads.Text) = 0 Then
                MsgBox("No Cancel Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If


            Dim ld_FromDt As Date
            Dim ld_ToDt As Date

            ' The two locals are passed to clsApp.DatePeriod.Current.Month, which is relied on to
            ' fill them with the current month's first and last dates.
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            Dim ls_SQL As String

            ' Status 3 is fixed in the base WHERE clause. The lookup tables are LEFT JOINed, so a
            ' lead with no matching customer, reason, region, source, type, employee or team still
            ' appears with blank columns. usrChild is joined several times under different
            ' aliases, one per lookup column.
            ls_SQL = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                        ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer]," & _
                        "Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                        " CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                        " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Cancel Date],enqRefferredby AS [Referred By], " & _
                        " Enquiry.enqStatusRemarks AS [Cancel Notes], enqAmount AS [Amount], Region.usrcName AS Region, " & _
                        " Employee.empName AS [Assigned To],T1.tName AS [Team]  FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                        " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                        " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                        " WHERE Enquiry.enqStatus_syscID = 3 "


            lo_CC.BaseQuery = ls_SQL

            ' The date filter is on enqStatusDate rather than enqDate. GetQuery is relied on to
            ' join it onto the WHERE clause that the base query already contains.
            lo_CC.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)

            ls_SQL = lo_CC.GetQuery

            ' A new frmZoomDetails replaces whatever ObjectForm.go_frmZoomDetails held before. Its
            ' title, query, export permission and MDI parent are all set before Show.
            ObjectForm.go_frmZoomDetails = New frmZoomDetails

            ObjectForm.go_frmZoomDetails.pTitle = "Cancel Leads"
            ObjectForm.go_frmZoomDetails.pQuery = ls_SQL
            ObjectForm.go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            ObjectForm.go_frmZoomDetails.Focus()
            ObjectForm.go_frmZoomDetails.MdiParent = ow_Main
            ObjectForm.go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ObjectForm.go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Piechart"

    ''' <summary>
    ''' Lead-type pie: counts the enquiries dated this month (by enqDate) per lead type and binds
    ''' the table to ucPieChartLead. The caption and ws_PieChartTitle_Lead are set first to record
    ''' which lead pie is showing.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Lead Type ..."
            ws_PieChartTitle_Lead = "Lead Type"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ' Each row holds the type name, the enquiry count and a constant 0.01 in [%]. Because
            ' of the LEFT JOIN, enquiries with no matching type form one group whose name is NULL.
            ls_SQL = " SELECT usrChild.usrcName AS [Lead Type]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                ' Row 0 is where the NULL-named group lands. Relabelling it " - NONE - " gives
                ' that slice a readable name, and an empty result skips the check.
                If lo_Dt.Rows(0).IsNull("Lead Type") = True Then
                    lo_Dt.Rows(0).Item("Lead Type") = " - NONE - "
                End If
            End If


            Me.ucPieChartLead.DataSource = lo_Dt
            ' Clearing the locals does not affect the chart, which keeps its own reference to the
            ' table through DataSource.
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works the same way as the lead-type pie but is keyed on enqRegion_usrcID. It shares
    ''' ucPieChartLead and lblPchartLead, so it replaces whichever lead pie was showing.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Region ..."
            ws_PieChartTitle_Lead = "Region"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ls_SQL = " SELECT usrChild.usrcName AS [Region]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Region") = True Then
                    lo_Dt.Rows(0).Item("Region") = " - NONE - "
                End If
            End If


            Me.ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, keyed on enqSource_usrcID. The caption "Source ..." must match its case in
    ''' wp_Fill even though the method name is spelled differently.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Source ..."
            ws_PieChartTitle_Lead = "Source"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ls_SQL = " SELECT usrChild.usrcName AS [Source]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ' ORDER BY puts the NULL group first, so the check below looks at
            ' row 0 only.
            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Source") = True Then
                    lo_Dt.Rows(0).Item("Source") = " - NONE - "
                End If
            End If


            Me.ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Priority variant of the lead pie, grouping this month's enquiries by enqPriority_usrcID.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Priority ..."
            ws_PieChartTitle_Lead = "Priority"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ls_SQL = " SELECT usrChild.usrcName AS [Priority]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Priority") = True Then
                    lo_Dt.Rows(0).Item("Priority") = " - NONE - "
                End If
            End If


            Me.ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Stage variant, grouping by enqStage_usrcID. Like the other lead pies, it selects enquiries
    ''' by enqDate, not by status date.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Stage ..."
            ws_PieChartTitle_Lead = "Stage"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ls_SQL = " SELECT usrChild.usrcName AS [Stage]," & _
                     "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                     "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ' ORDER BY puts the NULL group first, so the check below looks at
            ' row 0 only.
            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Stage") = True Then
                    lo_Dt.Rows(0).Item("Stage") = " - NONE - "
                End If
            End If


            Me.ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Follow-up pie: counts Followup rows per fupType_usrcID within the current month by fupDate
    ''' and binds them to ucPieChartFollowUp. The choice is recorded in lblPchartFupType and
    ''' ws_PieChartTitle_FollowUp.
    ''' </summary>
    Private Sub wp_Fill_Piechart_FUPType()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartFupType.Text = "Follow Up Type ..."
            ws_PieChartTitle_FollowUp = "Follow Up Type"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ls_SQL = " SELECT usrChild.usrcName AS [Follow Up Type]," & _
                     "Count(Fup.fupID) AS [Count], 0.01 AS [%] " & _
                     "FROM Followup AS Fup LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID "

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ' ORDER BY puts the NULL group first, so the check below looks at
            ' row 0 only.
            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Follow Up Type") = True Then
                    lo_Dt.Rows(0).Item("Follow Up Type") = " - NONE - "
                End If
            End If


            Me.ucPieChartFollowUp.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closure pie: counts enquiries per status name whose status date falls in the current month,
    ''' and binds them to ucPcClosure.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartClosure.Text = "Closure ..."
            ws_PieChartTitle_Closure = "Closure"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ' The condition sysChild.syscID > 0 also drops enquiries with no sysChild match,
            ' because NULL does not satisfy the comparison. GetQuery has to join the date
            ' condition onto this existing WHERE clause.
            ls_SQL = "SELECT sysChild.syscName AS [Status]," & _
                       "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                       "FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & _
                       " WHERE sysChild.syscID > " & 0

            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ls_SQL &= " GROUP BY sysChild.syscName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Status") = True Then
                    lo_Dt.Rows(0).Item("Status") = " - NONE - "
                End If
            End If


            Me.ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Won-reason pie: among won enquiries whose status date is in the current month, it counts per
    ''' enqReason_usrcID. It shares ucPcClosure and lblPchartClosure with the closure pie, so
    ''' showing one replaces the other.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Won()
        Me.Cursor = Cursors.WaitCursor
        Dim lo_CC As New ClsConditionBuilder
        Try
            Me.lblPchartClosure.Text = "Won ..."
            ws_PieChartTitle_Closure = "Won"
            Dim lo_Dt As DataTable
            Dim ls_SQL As String

            Dim ld_FromDt As Date
            Dim ld_ToDt As Date
            clsApp.DatePeriod.Current.Month(ld_FromDt, ld_ToDt)

            ' In Visual Basic, concatenating eSysChild.Won with a string inserts its numeric
            ' value, so the SQL compares enqStatus_syscID with a number.
            ls_SQL = "SELECT usrChild.usrcName AS [Won Reason]," & _
                        "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                         "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                         " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Won


            lo_CC.BaseQuery = ls_SQL
            lo_CC.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_FromDt, ld_ToDt)
            ls_SQL = lo_CC.GetQuery

            ls_SQL &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Won Reason") = True Then
                    lo_Dt.Rows(0).Item("Won Reason") = " - NONE - "
                End If
            End If

            Me.ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CC = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
