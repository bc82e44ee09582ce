' Code for an organization dashboard form that fills its charts and sets export rights when
' loaded, and manages resizing and closing. On load it clears the lead count labels, shows the
' current month, calls wp_Fill and then wp_CheckViewRights, and maximizes the window.
' wp_Fill_RevenueChart builds thirteen zero-revenue months, overlays summed booked amounts from
' the Enquiry table, and binds the result to chtRevenue. Escape asks before closing, and closing
' clears the shared ObjectForm reference. Each handler shows any exception in a message box and
' carries on instead of rethrowing.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.Misc
Imports Infragistics.UltraChart.Shared.Styles

Partial Public Class frmDash_Org_Bas
    Inherits System.Windows.Forms.Form

    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPieChartLead As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Every resize of the client area reapplies the form title through gp_SetFormTitle.
    ''' </summary>
    Private Sub frmDash_Org_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor

        Try
            gp_SetFormTitle(Me, "Organization Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub wp_CheckViewRights()
        Try
            Dim lb_HaveRights As Boolean

            ' The flag starts False, so export stays disabled unless wf_CheckModuleRights turns it
            ' on.
            lb_HaveRights = False
            Call wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD, lb_HaveRights)

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '   Set variables
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            wb_CanExportToExcel = lb_HaveRights

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Fill_RevenueChart()
        Me.Cursor = Cursors.WaitCursor
        Try
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.None
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.None

            Dim lo_Query As New ClsConditionBuilder
            Dim ls_Sql As String

            Dim ldt_WorkTable As New DataTable
            Dim ldt_FillMonths As New DataTable

            ldt_FillMonths.Columns.Add("WonMonth", GetType(String))
            ldt_FillMonths.Columns.Add("WonYear", GetType(String))
            ldt_FillMonths.Columns.Add("WonMonthYear", GetType(String))
            ldt_FillMonths.Columns.Add("Revenue", GetType(Double))

            ' Goes back a year and then snaps to day 1 of that month. For example, from the 15th
            ' of a month the start becomes the 1st of the same month one year earlier.
            Dim ldt_PrevStartMonth As Date = Today.AddMonths(-12)
            Dim li_ActualMonth As Integer = ldt_PrevStartMonth.Month
            Dim li_ActualYear As Integer = ldt_PrevStartMonth.Year
            Dim li_ActualDay As Long = ldt_PrevStartMonth.Date.Day
            ldt_PrevStartMonth = li_ActualYear & "/" & li_ActualMonth & "/" & "01"

            Dim ldt_CurrentMonth As Date = Today
            Dim ldt_Month As Date = ldt_PrevStartMonth
            Dim i As Integer

            ' Thirteen passes, 0 through 12, cover the start month through the current month
            ' inclusive.
            For i = 0 To 12
                ' The first pass keeps the start month, and each later pass moves ahead one month.
                If i > 0 Then
                    ldt_Month = ldt_Month.AddMonths(1)
                End If

                Dim li_MonthNumber As Integer = ldt_Month.Month
                Dim ldr_NewRow As DataRow = ldt_FillMonths.NewRow

                ldr_NewRow.Item("WonMonth") = MonthName(li_MonthNumber, False).Substring(0, 3)
                ldr_NewRow.Item("WonYear") = ldt_Month.Year
                ' The chart label is the abbreviation plus the last two digits of the year, so the
                ' same month in different years gets a distinct label.
                ldr_NewRow.Item("WonMonthYear") = MonthName(li_MonthNumber, False).Substring(0, 3) & " " & CStr(ldt_Month.Year).Substring(2, 2)
                ' Months with no sales keep this zero, so the chart always shows all thirteen
                ' months.
                ldr_NewRow.Item("Revenue") = 0
                ldt_FillMonths.Rows.Add(ldr_NewRow)
                ldr_NewRow = Nothing

            Next

            'get all sold leads
            ls_Sql = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") & " as WonMonth," &
                    "Year(enqStatusDate) as WonYear," &
                    "Sum(enq.enqBookedAmount) AS [Revenue] " &
                    "FROM Enquiry enq"

            lo_Query.BaseQuery = ls_Sql

            ' Only enquiries whose status id equals 1 are summed.
            lo_Query.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            ' The range runs from the 1st of the start month to today, matching the months
            ' pre-filled above.
            lo_Query.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_PrevStartMonth, ldt_CurrentMonth, True)

            ' Grouping by month abbreviation and year gives one revenue total per month, which the
            ' loop below copies into the matching pre-filled row.
            ls_Sql = lo_Query.GetQuery() & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") &
                        ",Year(enqStatusDate)"

            ldt_WorkTable = clsDataStore.Access.FillStatement(ls_Sql)

            ' For each queried total, every pre-filled row is checked, and the one with the same
            ' month and year takes the revenue.
            For Each ldr_EnqRow As DataRow In ldt_WorkTable.Rows

                For Each ldr_EmptyRow As DataRow In ldt_FillMonths.Rows

                    If ldr_EmptyRow.Item("WonMonth") = ldr_EnqRow.Item("WonMonth") _
                        And ldr_EmptyRow.Item("WonYear") = ldr_EnqRow.Item("WonYear") Then
                        ldr_EmptyRow.Item("Revenue") = ldr_EnqRow.Item("Revenue")
                    End If
                Next
            Next

            ' Dropping the match keys leaves only the WonMonthYear label and Revenue for the chart
            ' to bind.
            ldt_FillMonths.Columns.Remove("WonMonth")
            ldt_FillMonths.Columns.Remove("WonYear")


            chtRevenue.DataSource = ldt_FillMonths
            chtRevenue.DataBind()

            ' The sum is converted to Long. When the total is zero, the data source is cleared so
            ' the chart shows nothing rather than a flat zero series.
            Dim LongAmount As Long = ldt_FillMonths.Compute("SUM(Revenue)", "")
            If LongAmount = 0 Then
                chtRevenue.DataSource = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmDash_Org_Bas_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clearing the shared reference means code that checks it sees no open dashboard after
            ' this form closes.
            ObjectForm.go_frmDash_Org_Bas = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmDash_Org_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim lnum_result As Long
            ' Key value 27 is Escape.
            If e.KeyValue = 27 Then
                lnum_result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lnum_result = MsgBoxResult.Yes Then
                    wp_Close()
                End If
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

    Private Sub frmDash_Org_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            lblNewLeads.Text = ""
            lblOpenLeads.Text = ""
            lblWonLeads.Text = ""
            lblLostLeads.Text = ""
            lblPendingLeads.Text = ""
            lblContactLeads.Text = ""
            lblCancelLeads.Text = ""

            ' The month label uses the current date in "MMM yyyy" form.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            ' wp_Fill runs before the rights check, so wb_CanExportToExcel is only set after the
            ' data has been filled.
            wp_Fill()
            wp_CheckViewRights()

            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

End Class
