' Drives the team dashboard form: closing it, retitling it on resize, styling its top-performer
' grid, setting the export flag and filling a monthly revenue chart. The exit button closes the
' form through wp_Close, and FormClosing then clears the shared ObjectForm.go_frmDash_Team slot.
' wp_Fill_RevenueChart_Monthly first builds a zero-filled table of thirteen months. It then
' queries summed booked amounts for the team, copies each result into the matching month row and
' binds the table to chtRevenue. Every handler catches its own exceptions and shows the message in
' a critical message box titled "SalesTracker".
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Data.Style
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Data


Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so chart events can be handled; wp_Fill_RevenueChart_Monthly sets its
    ''' data source and axis behaviour.
    ''' </summary>
    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' The wait cursor is set before closing and reset afterwards, because the Catch shows the
    ''' error and does not rethrow.
    ''' </summary>
    Private Sub btnDashExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    '********************************************************************************
    ' Close the form
    '********************************************************************************
    Private Sub wp_Close()
        Try
            ' Close raises FormClosing, which clears the shared form reference before the form
            ' goes away.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The title is reapplied on every client size change, passing this form and the fixed caption
    ''' "Team Dashboard".
    ''' </summary>
    Private Sub frmDash_Team_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            BasCommon.gp_SetFormTitle(Me, "Team Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub frmDash_Team_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ' Clears the shared slot so it no longer refers to this closing form.
            ObjectForm.go_frmDash_Team = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_CheckViewRights()
        Try
            Dim lb_CanView As Boolean = False
            'CHECK VIEW RIGHTS OF USERS.
            modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_DASHBOARD, lb_CanView)
            ' Whatever view right comes back also becomes the export-to-Excel permission.
            wb_CanExportToExcel = lb_CanView
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    '***************************************************************************************
    ' Format grid
    '***************************************************************************************
    Private Sub wp_FormatGrid()

        Try
            ' Clicking a row selects nothing, because row and cell selection types are None; the
            ' near-white colour used for backgrounds, borders and hot-tracking keeps active and
            ' hovered cells looking like ordinary ones.
            grdTopPerformer.DisplayLayout.Override.DefaultRowHeight = 30
            grdTopPerformer.DisplayLayout.Override.CellClickAction = CellClickAction.RowSelect
            grdTopPerformer.DisplayLayout.Override.SelectTypeRow = SelectType.None
            grdTopPerformer.DisplayLayout.Override.SelectTypeCell = SelectType.None
            grdTopPerformer.DisplayLayout.GroupByBox.Hidden = True

            grdTopPerformer.DisplayLayout.Appearance.BackColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Appearance.ForeColor = Color.Black
            grdTopPerformer.DisplayLayout.Override.RowAppearance.BackColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(251, 251, 250)


            grdTopPerformer.DisplayLayout.CellHottrackInvalidationStyle = CellHottrackInvalidationStyle.Always
            grdTopPerformer.DisplayLayout.Bands(0).GroupHeadersVisible = False

            grdTopPerformer.DisplayLayout.Override.ActiveCellAppearance.BackColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.ActiveCellAppearance.ForeColor = Color.Black
            grdTopPerformer.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.CellAppearance.TextTrimming = TextTrimming.Character
            grdTopPerformer.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.FixedRowAppearance.BorderColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.FixedCellAppearance.BorderColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Override.FixedRowCellAppearance.BorderColor = Color.FromArgb(251, 251, 250)

            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.BackColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.BackGradientStyle = GradientStyle.None
            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.ForeColor = Color.FromArgb(64, 64, 64)
            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.Bold = DefaultableBoolean.True
            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.FontData.SizeInPoints = 10
            grdTopPerformer.DisplayLayout.Bands(0).Override.HeaderAppearance.BorderColor = Color.FromArgb(251, 251, 250)

            grdTopPerformer.DisplayLayout.Bands(0).Override.HotTrackCellAppearance.BackColor = Color.FromArgb(251, 251, 250)
            grdTopPerformer.DisplayLayout.Bands(0).Override.HotTrackRowCellAppearance.BackColor = Color.FromArgb(251, 251, 250)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' The cursor is reset to Arrow whether or not the styling succeeded.
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Revenue Chart"
    '********************************************************************************
    ' add revenue chart monthly
    '********************************************************************************
    Private Sub wp_Fill_RevenueChart_Monthly()
        Cursor = Cursors.WaitCursor

        Try
            lblRevenueChart.Text = "Monthly ..."
            ' The Y axis range is left automatic so it scales to the largest monthly revenue.
            chtRevenue.Axis.Y.RangeType = AxisRangeType.Automatic
            chtRevenue.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.None
            chtRevenue.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.None
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim lb_DtWon As New DataTable
            Dim ld_on As DataRow

            Dim dtChartRevenue As New DataTable
            dtChartRevenue.Columns.Add("WonMonth", GetType(String))
            dtChartRevenue.Columns.Add("WonYear", GetType(String))
            dtChartRevenue.Columns.Add("WonMonthYear", GetType(String))
            dtChartRevenue.Columns.Add("Revenue", GetType(Double))

            ' With today being the 15th of March, this gives the 15th of March last year; its
            ' month and year are kept and rebuilt below as the first of that month.
            Dim ldtStartWonDate As Date = Today.AddMonths(-12)
            Dim liStartWonMonth As Integer = ldtStartWonDate.Month
            Dim liStartWonYear As Integer = ldtStartWonDate.Year
            Dim llDayOfMonth As Long = CLng(ldtStartWonDate.Date.Day)

            ' Starting on day 1 makes the query include that whole first month rather than only
            ' the part from the same day number onward.
            ldtStartWonDate = CDate(CStr(liStartWonYear) & "/" & CStr(liStartWonMonth) & "/01")
            Dim ldtEndWonDate As Date = Today


            Dim ldtWon As Date = ldtStartWonDate
            ' The loop runs 0 To 12 inclusive, giving 13 rows; from March last year that is March
            ' last year through March this year, each starting at zero so months with no sales
            ' still plot.
            For liCtr As Integer = 0 To 12
                If liCtr > 0 Then ldtWon = ldtWon.AddMonths(1)
                Dim liMonth As Integer = ldtWon.Month

                ld_on = dtChartRevenue.NewRow
                ' WonMonth holds the three-letter month name, such as "Mar"; WonMonthYear adds the
                ' last two digits of the year, such as "Mar 23", and is the label the chart shows.
                ld_on("WonMonth") = MonthName(liMonth, False).Substring(0, 3)
                ld_on("WonYear") = ldtWon.Year
                ld_on("WonMonthYear") = MonthName(liMonth, False).Substring(0, 3) & " " & CStr(ldtWon.Year).Substring(2, 2)
                ld_on("Revenue") = 0
                dtChartRevenue.Rows.Add(ld_on)
                ld_on = Nothing
            Next


            Dim ls_Sql As String

            ' Results are aliased WonMonth, WonYear and Revenue so they line up with the local
            ' table's columns for the merge below.
            ls_Sql = " SELECT " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") _
                & " as WonMonth,Year(enqStatusDate) as WonYear,Sum(enq.enqBookedAmount) AS [Revenue] FROM Enquiry enq"
            lo_ConditionBuilder.BaseQuery = ls_Sql
            ' Restricts the query to this team's enquiries, to status id 1, and to status dates
            ' from the first of the start month up to today.
            lo_ConditionBuilder.Add("enq.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_ConditionBuilder.Add("enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 1, Nothing, True)
            lo_ConditionBuilder.Add("enq.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldtStartWonDate, ldtEndWonDate, True)

            ls_Sql = lo_ConditionBuilder.GetQuery
            ' The GROUP BY repeats the same month expression and year as the SELECT, giving one
            ' summed row per month and year.
            ls_Sql = ls_Sql & " GROUP BY " & ClsFieldParser.FormatDateField("enqStatusDate", ClsFieldParser.dateformat.MMM, "") _
                & ",Year(enqStatusDate)"

            lb_DtWon = clsDataStore.Access.FillStatement(ls_Sql)


            ' Each query row is matched to the table row with the same month abbreviation and
            ' year, so FormatDateField with MMM must produce the same text as MonthName truncated
            ' to three letters, or the revenue stays zero.
            For Each wonRow As DataRow In lb_DtWon.Rows
                For Each DRChartRevenue As DataRow In dtChartRevenue.Rows
                    If DRChartRevenue("WonMonth") = wonRow("WonMonth") And DRChartRevenue("WonYear") = wonRow("WonYear") Then
                        DRChartRevenue("Revenue") = wonRow("Revenue")
                    End If
                Next
            Next

            ' Only WonMonthYear (the label) and Revenue (the value) are left for the chart to
            ' bind.
            dtChartRevenue.Columns.Remove("WonMonth")
            dtChartRevenue.Columns.Remove("WonYear")
            chtRevenue.DataSource = dtChartRevenue

            chtRevenue.DataBind()
            ' CLng rounds the 13-month total, so a total below 0.5 also counts as zero; in that
            ' case the data source is cleared instead of charting a flat line.
            Dim llAmount As Long = CLng(dtChartRevenue.Compute("SUM(Revenue)", ""))
            If llAmount = 0 Then
                chtRevenue.DataSource = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub



#End Region
End Class
