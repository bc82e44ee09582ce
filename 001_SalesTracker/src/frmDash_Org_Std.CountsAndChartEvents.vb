' Fills the dashboard's summary labels and its lead pie chart with enquiry figures for the current
' month, and sets how the charts look when they have no data. Each wp_Fill_* method follows the
' same path. It takes the month bounds from clsApp.DatePeriod.Current.Month, builds SQL text with
' ClsConditionBuilder (set BaseQuery, Add conditions, then GetQuery), runs it through
' clsDataStore.Access and writes the result to its own label or chart. The fill methods share no
' state except the form's controls, and each writes different controls, so they can run in any
' order. Most methods show a wait cursor, do their work in a Try, report any exception in a
' message box titled SalesTracker and then restore the arrow cursor.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles

Partial Public Class frmDash_Org_Std
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The designer-built labels and charts exist only after InitializeComponent, so it must run
    ''' before any other code touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

#Region " Fill Dashboard Section2 [LeadDetails] "

    ''' <summary>
    ''' Counts enquiries with status 2 whose enqStatusDate falls in the current month. It then sums
    ''' enqAmount over the same filter and shows both values in the lost labels.
    ''' </summary>
    Private Sub wp_Fill_Lost()

        Me.Cursor = Cursors.WaitCursor
        Try
            '_____________________________________________
            'Purpose: Show the LostEnquiry Details (lblLostLeads,Amount)
            '            the funtion will fill labels (members defined)
            '------------------------------
            Dim lngLostLeads As Long
            Dim lngLostAmount As Long

            Dim datStart As Date
            Dim datEnd As Date
            Dim cons As New ClsConditionBuilder
            ' Month fills datStart and datEnd by reference, and both queries below use that same
            ' pair, so the count and the amount always cover the same rows.
            clsApp.DatePeriod.Current.Month(datStart, datEnd)

            Dim Sql As String
            ' COUNT gives 0 when no rows match, so this query needs no null guard, unlike the SUM
            ' below, which SQL returns as NULL over an empty set.
            Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 2 "
            cons.BaseQuery = Sql
            cons.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Sql = cons.GetQuery
            lngLostLeads = clsDataStore.Access.GetSingleValue(Sql)

            ' A new builder is made for the sum query, so it starts from its own base text and
            ' carries only the one date condition added to it.
            cons = Nothing
            cons = New ClsConditionBuilder
            Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 2 "
            cons.BaseQuery = Sql
            cons.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Sql = cons.GetQuery
            ' The result is converted to Long on assignment, so a sum with a fraction is rounded
            ' to a whole number, to the even one on a tie: 1234.5 becomes 1234 and 1235.5 becomes
            ' 1236.
            lngLostAmount = clsDataStore.Access.GetSingleValue(Sql)

            lblLostLeads.Text = lngLostLeads
            ' The last placeholder is 0, so a zero amount shows as "0", not an empty label.
            lblLostAmount.Text = Format(lngLostAmount, "##,##,##,##0")

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        ' The cursor is reset after End Try rather than in a Finally, but because the Catch
        ' handles every exception, this line still runs after a failed query.
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Counts enquiries with status 0 and an empID above 0 whose next follow-up date is today or
    ''' earlier, or is not set at all.
    ''' </summary>
    Private Sub wp_Fill_FupPending()

        Me.Cursor = Cursors.WaitCursor
        Try
            '_____________________________________________
            'Purpose: Show the FupPending Details (lblPendingLeads)
            '            the funtion will fill labels (members defined)
            '------------------------------
            Dim lngPendingLeads As Long
            Dim conDetails As New ClsConditionBuilder, conFup As New ClsConditionBuilder
            Dim strSqlData As String, strSqlFup As String, Sql As String

            '1. Build the Query

            Sql = " SELECT " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
                  " WHERE enqStatus_syscID = 0 "
            conDetails.BaseQuery = Sql
            conDetails.Add("empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            strSqlData = conDetails.GetQuery

            '2. Build the condition for followup on and before TODAY_DATE_ONLY
            conFup.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ' conFup is given no base query, and its GetQuery text is used only as a condition
            ' fragment inside the wrapper below. Now.Date drops the time of day, so the bound is
            ' the start of today.
            strSqlFup = conFup.GetQuery

            '3. Add the Pending->Followup conditioning to the details
            strSqlFup = " AND (" & strSqlFup & " Or Enquiry.enqNextFupDate Is Null) "
            ' The OR sits inside the parentheses so the null test pairs only with the date test.
            ' Without them, AND would bind tighter, and enquiries with no follow-up date would be
            ' counted whatever their status or empID.
            strSqlData = strSqlData & strSqlFup
            lngPendingLeads = clsDataStore.Access.GetSingleValue(strSqlData)

            lblPendingLeads.Text = lngPendingLeads

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Counts Followup rows whose fupDate falls in the current month. These are rows, not distinct
    ''' enquiries, so any record with several follow-ups that month adds one for each.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()

        Me.Cursor = Cursors.WaitCursor
        Try
            '_____________________________________________
            'Purpose: Show the Contacted Details (lblContactLeads)
            '            the funtion will fill labels (members defined)
            '------------------------------
            Dim lngContactedLeads As Long

            Dim datStart As Date
            Dim datEnd As Date
            Dim cons As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(datStart, datEnd)

            Dim Sql As String
            Sql = " SELECT COUNT(fupID) FROM Followup "
            cons.BaseQuery = Sql
            cons.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Sql = cons.GetQuery

            lngContactedLeads = clsDataStore.Access.GetSingleValue(Sql)
            lblContactLeads.Text = lngContactedLeads

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Counts enquiries whose empID is exactly 0. The query carries no date condition, so the count
    ''' covers every such enquiry. It is the complement of the empID &gt; 0 test in the pending
    ''' count, and a negative empID falls in neither.
    ''' </summary>
    Private Sub wp_Fill_Unassigned()

        Me.Cursor = Cursors.WaitCursor
        Try
            '_____________________________________________
            'Purpose: Show the UnAssign Details (lblUnassignLeads)
            '            the funtion will fill labels (members defined)
            '------------------------------
            Dim datStart As Date
            Dim datEnd As Date
            clsApp.DatePeriod.Current.Month(datStart, datEnd)

            Dim strSql As String
            strSql = "SELECT COUNT(enqID) FROM Enquiry WHERE empID=0 "
            Dim lngUnassignLeads As Long
            lngUnassignLeads = clsDataStore.Access.GetSingleValue(strSql)

            lblUnassignLeads.Text = lngUnassignLeads

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Closing goes through wp_Close, and any exception it raises is shown in a message box instead
    ''' of escaping the click handler.
    ''' </summary>
    Private Sub btnDashExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region " Chart (Pie And Bar) "
    ''' <summary>
    ''' Replaces the chart's message for empty or unusable data with a centred, dark grey "No Data."
    ''' in a fixed 12 pt bold font. FontSizeBestFit is turned off so the chart keeps that size
    ''' instead of rescaling it. The handlers below repeat these exact settings for the other
    ''' charts.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Same "No Data." label settings, applied to the follow-up pie chart.
    ''' </summary>
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    Private Sub ucPieChartClosure_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Same "No Data." label settings, applied to the revenue chart.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

#End Region

#Region " Refresh Button "
    ''' <summary>
    ''' Refreshes through wp_Fill without setting the cursor here. Any exception that escapes
    ''' wp_Fill is reported by the message box below.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        Try
            wp_Fill()

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

#End Region

#Region " Pie Chart "

    ''' <summary>
    ''' Builds one row per product name, holding the total quantity on enquiries dated in the
    ''' current month plus a constant 0.01 column named %. The table is then bound to the lead pie
    ''' chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadProducts()


        Me.Cursor = Cursors.WaitCursor
        Dim cons As New ClsConditionBuilder
        Dim datStart As Date
        Dim datEnd As Date
        Try
            clsApp.DatePeriod.Current.Month(datStart, datEnd)
            Dim sql As String
            sql = " SELECT prod.prodName AS [Product],SUM(ep.epQuantity) AS [SUM], 0.01 AS [%]" & _
                  " FROM (EnquiryProduct as ep  LEFT JOIN Product as prod ON ep.prodID = prod.prodID) " & _
                  " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "
            cons.BaseQuery = sql
            cons.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            sql = cons.GetQuery
            ' GROUP BY and ORDER BY are appended after GetQuery so that they follow whatever
            ' condition text the builder adds to the base query.
            sql = sql & " GROUP BY prod.prodName order by prod.prodName"
            Dim dt As DataTable = clsDataStore.Access.FillStatement(sql)

            If dt.Rows.Count > 0 Then
                ' Product lines with no matching Product row are grouped under a NULL name. ORDER
                ' BY puts that group first, so only the first row is checked.
                If dt.Rows(0).IsNull("Product") = True Then
                    dt.Rows(0)("Product") = " - NONE - "
                End If
            End If

            ' Setting DataSource replaces whatever the chart showed before. Clearing dt and cons
            ' afterwards only drops the local references; the chart still holds its own reference
            ' to the table.
            Me.ucPieChartLead.DataSource = dt
            dt = Nothing
            cons = Nothing

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    ''' <summary>
    ''' Same "No Data." label settings, applied to the closure chart.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Works like the lost fill, but for status eSysChild.Cancel, and writes the cancel labels.
    ''' Both queries take the status from that enum member, so they stay in step if it changes.
    ''' </summary>
    Private Sub wp_Fill_Cancel()

        Me.Cursor = Cursors.WaitCursor
        Try
            '_____________________________________________
            'Purpose: Show the CancelledEnquiry Details (lblCancelLeads,Amount)
            '            the funtion will fill labels (members defined)
            '------------------------------
            Dim lngCancelLeads As Long
            Dim lngCancelAmount As Long

            Dim datStart As Date
            Dim datEnd As Date
            Dim cons As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(datStart, datEnd)

            Dim Sql As String
            ' COUNT already yields 0 on no matching rows, so only the SUM query below needs the
            ' null wrapper.
            Sql = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = " & eSysChild.Cancel
            cons.BaseQuery = Sql
            cons.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Sql = cons.GetQuery
            lngCancelLeads = clsDataStore.Access.GetSingleValue(Sql)

            cons = Nothing
            cons = New ClsConditionBuilder
            Sql = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID =  " & eSysChild.Cancel
            cons.BaseQuery = Sql
            cons.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Sql = cons.GetQuery
            ' As with the lost amount, assigning to Long rounds any fraction in the summed amount
            ' to a whole number.
            lngCancelAmount = clsDataStore.Access.GetSingleValue(Sql)

            lblCancelLeads.Text = lngCancelLeads
            ' As with the lost amount, a zero total shows as "0" because the pattern ends in a 0
            ' placeholder.
            lblCancelAmount.Text = Format(lngCancelAmount, "##,##,##,##0")

        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Hovering over the lead chart gives it keyboard focus. The wait cursor is replaced by the
    ''' arrow as soon as Focus returns, so it shows only briefly.
    ''' </summary>
    Private Sub ucPieChartLead_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ucPieChartLead.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            ucPieChartLead.Focus()
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same focus-on-hover behaviour for the closure chart.
    ''' </summary>
    Private Sub ucPcClosure_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ucPcClosure.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.ucPcClosure.Focus()
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same focus-on-hover behaviour for the follow-up chart.
    ''' </summary>
    Private Sub ucPieChartFollowUp_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ucPieChartFollowUp.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            ucPieChartFollowUp.Focus()
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
