' Shows one employee's figures for the current month on a dashboard: lost enquiries, quotations,
' pending and contacted follow-ups. Each fill method builds SQL through ClsConditionBuilder, using
' the month bounds from clsApp.DatePeriod.Current.Month and ObjectForm.gl_EmpID as filters. It
' runs the query with clsDataStore.Access.GetSingleValue and writes the scalar into a label. Load
' clears the labels, sets the month caption, then calls wp_Fill and wp_CheckViewRights before
' maximizing, and the refresh picture calls wp_Fill again. Context-menu items redraw the two pie
' charts or open a chart's data in frmMISZoom, and closing clears the shared
' ObjectForm.go_frmDash_My_Pro reference.
Imports Microsoft.Office.Interop

Partial Public Class frmDash_My_Pro
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Global Variables "

#Region " Dashboard - Export To Excel "
    ''' <summary>
    ''' Passed to frmMISZoom as pCanExportToPng by both zoom handlers, so the zoom window gets the
    ''' same permission; as a Boolean field it starts out False.
    ''' </summary>
    Private wb_CanExportToExcel As Boolean
    ''' <summary>
    ''' Titles given to the zoom window as pTitle, one for each pie chart; the lead chart uses the
    ''' first and the follow-up chart the second.
    ''' </summary>
    Private ws_PieChartTitle_Lead As String
    Private ws_PieChartTitle_FollowUp As String
#End Region

    ''' <summary>
    ''' Its DataSource is read as a DataTable when zooming, and its InvalidDataReceived event is
    ''' handled in the Piechart region.
    ''' </summary>
    Private WithEvents ucPieChartLead As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lblNewLeads As System.Windows.Forms.Label
    Friend WithEvents lblOpenLeads As System.Windows.Forms.Label
    Friend WithEvents lblWonLeads As System.Windows.Forms.Label
    Friend WithEvents lblLostLeads As System.Windows.Forms.Label
    Friend WithEvents lblLostAmount As System.Windows.Forms.Label
    Private WithEvents ucPieChartFollowUp As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lblQuotLeads As System.Windows.Forms.Label
    Friend WithEvents lblPendingLeads As System.Windows.Forms.Label
    Friend WithEvents lblContactLeads As System.Windows.Forms.Label
    Friend WithEvents cmsFollowUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmsEnquiry As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label

#End Region

#Region " ITransaction Members "

#Region " Lost "

    ''' <summary>
    ''' Runs two queries with identical filters (status code 2, enqStatusDate within the current
    ''' month, empID equal to the logged-in employee). The count goes to lblLostLeads and the amount
    ''' total to lblLostAmount, so both labels describe the same set of rows.
    ''' </summary>
    Private Sub wp_Fill_Lost()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Count of Enquiry'.
            Dim dtStartDate, dtEndDate As DateTime

            Dim lo_CondBuild As New ClsConditionBuilder
            ' The two DateTime variables are declared but not assigned before this call, and both
            ' queries below use them, so this call supplies the month's start and end. Reusing
            ' them keeps the count and the sum on the same range.
            clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            ' The base query already contains WHERE with the status test, so the builder's
            ' conditions refine that filter rather than starting one.
            Dim ls_BaseQuery As String = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 2 "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate)
            lo_CondBuild.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery
            ' COUNT always returns a number, even when no rows match (0), so CLng can convert it;
            ' any database or conversion error jumps to the Catch and leaves the labels unchanged.
            Dim li_Count As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))

            'Sum of Amount'.
            lo_CondBuild = Nothing
            ' A new builder is created so the sum query is built from scratch instead of on top of
            ' the count query's base text and conditions.
            lo_CondBuild = New ClsConditionBuilder

            ' SUM over no matching rows yields NULL, so the sum is passed through FieldIsNull with
            ' 0; the CLng below needs a number.
            ls_BaseQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 2 "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate)
            lo_CondBuild.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery
            ' CLng rounds any fractional total to a whole number, with halves going to the even
            ' neighbour: 1234.5 becomes 1234 and 1235.5 becomes 1236.
            Dim li_Sum As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))

            'Assign the value & format'.
            lblLostLeads.Text = li_Count
            ' The last placeholder is 0, so a zero sum shows as "0" rather than an empty label.
            ' The commas only switch grouping on; group sizes come from the current
            ' culture, so under en-US 1234567 shows as 1,234,567.
            lblLostAmount.Text = Format(li_Sum, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' The cursor is restored after the Try block, so it returns to the arrow whether the
        ' queries succeeded or the Catch showed an error.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Enquiry - Follow-Up "
    'Piechart on the left hand side.
    Private Sub wp_Fill_FupPending()
        Me.Cursor = Cursors.WaitCursor
        ' Counts enquiries with status code 0 for the current employee whose next follow-up date
        ' is today or earlier, or not set at all. Unlike the other fills, it has no month range,
        ' so overdue items from earlier months are included.
        Try
            Dim lo_CondBuild_Enq As New ClsConditionBuilder
            Dim ls_BaseQuery_Enq As String = ""

            Dim lo_CondBuild As New ClsConditionBuilder
            Dim ls_BaseQuery As String = " SELECT  " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
                                        " WHERE enqStatus_syscID = 0 "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery

            ' This second builder has no BaseQuery and receives only the date condition, so
            ' GetQuery gives just that test for wrapping below. Now().Date drops the time of day,
            ' so everything scheduled for today counts as pending.
            lo_CondBuild_Enq.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now().Date)
            ls_BaseQuery_Enq = lo_CondBuild_Enq.GetQuery
            ' The parentheses keep the OR inside the date test. Without them, "A AND B OR C" would
            ' be read as "(A AND B) OR C", and every enquiry with a null follow-up date would be
            ' counted regardless of status or employee.
            ls_BaseQuery_Enq = " AND (" & ls_BaseQuery_Enq & " Or Enquiry.enqNextFupDate Is Null) "

            ' Appended after GetQuery, so it relies on the built query already ending in a WHERE
            ' clause, which the base query's status test guarantees.
            ls_BaseQuery = ls_BaseQuery & ls_BaseQuery_Enq

            Dim li_Count As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))
            lblPendingLeads.Text = li_Count

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts follow-up rows dated within the current month whose linked enquiry belongs to the
    ''' current employee, and writes the result to lblContactLeads.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Count of Follow-Ups'.
            Dim dtStartDate, dtEndDate As DateTime

            Dim lo_CondBuild As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            ' Although this is a LEFT JOIN, the enq.empID condition cannot match a NULL.
            ' Follow-ups without a matching enquiry therefore drop out, just as they would with an
            ' inner join.
            Dim ls_BaseQuery As String = " SELECT COUNT(fupID) FROM Followup  LEFT JOIN Enquiry AS enq ON Followup.enqID=enq.enqID "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate)
            lo_CondBuild.Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery
            Dim li_Count As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))
            lblContactLeads.Text = li_Count

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Quotation "

    ''' <summary>
    ''' Same two-query pattern as the lost figures, applied to QuotationHeader: quotations dated
    ''' within the current month for the current employee. There is no status filter, so every
    ''' quotation in range is counted and summed.
    ''' </summary>
    Private Sub wp_Fill_Quotation()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Count of Quotation'.
            Dim dtStartDate, dtEndDate As DateTime

            Dim lo_CondBuild As New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            ' The alias Quot must stay, because the employee condition below refers to Quot.empID.
            Dim ls_BaseQuery As String = " SELECT COUNT(qhID) FROM QuotationHeader AS Quot "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate)
            lo_CondBuild.Add("Quot.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery
            Dim li_Count As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))

            'Sum of Amount'.
            lo_CondBuild = Nothing
            lo_CondBuild = New ClsConditionBuilder

            ' FieldIsNull with 0 covers a month with no quotations, where SUM(qhNetAmount) returns
            ' NULL and CLng would fail.
            ls_BaseQuery = "SELECT " & ClsFieldParser.FieldIsNull("SUM(qhNetAmount)", 0) & " FROM QuotationHeader AS Quot "
            lo_CondBuild.BaseQuery = ls_BaseQuery
            lo_CondBuild.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate)
            lo_CondBuild.Add("Quot.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID)

            ls_BaseQuery = lo_CondBuild.GetQuery
            Dim li_Sum As Long = CLng(clsDataStore.Access.GetSingleValue(ls_BaseQuery))

            'Assign the value & format'.
            lblQuotLeads.Text = li_Count
            ' Same rounding and grouping as the lost amount: the total is rounded to a whole
            ' number by CLng and shown with at least one digit.
            lblQuotAmount.Text = Format(li_Sum, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


    ''' <summary>
    ''' Required by ITransaction, but the body is empty, so a call through the interface does
    ''' nothing; this form fills itself through wp_Fill on load and refresh.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

#End Region

    ''' <summary>
    ''' Runs on every change of client size, including the maximize at the end of Load, and sets the
    ''' caption through gp_SetFormTitle each time.
    ''' </summary>
    Private Sub frmDash_My_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "My Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region " Form Events "

    ''' <summary>
    ''' Clears the shared reference held in ObjectForm when the form closes, so that field no longer
    ''' points at a closed form.
    ''' </summary>
    Private Sub frmDash_My_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            ObjectForm.go_frmDash_My_Pro = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' On Escape, asks for confirmation and closes through wp_Close only on Yes. The MsgBox result
    ''' is converted with CInt, stored in a Long and compared with vbYes.
    ''' </summary>
    Private Sub frmDash_My_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ll_Resp As Long = CInt(MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker"))
                If ll_Resp = vbYes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Proceudres "
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region " Fill Functions "

    ''' <summary>
    ''' Order matters here: the labels are blanked before wp_Fill, so any figure that fails to load
    ''' stays empty rather than showing designer text. wp_CheckViewRights runs after the fill, and
    ''' the window is maximized last.
    ''' </summary>
    Private Sub frmDash_My_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""

            lblCurrMonth.Focus()

            'Chart.
            lblNewLeads.Text = ""
            lblOpenLeads.Text = ""
            lblWonLeads.Text = ""
            lblLostLeads.Text = ""
            lblCancelLeads.Text = ""
            lblPendingLeads.Text = ""
            lblContactLeads.Text = ""
            lblQuotLeads.Text = ""

            ' Shows the current month as an abbreviated month name and four-digit year, matching
            ' the range the fill methods query.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            'Functions.
            wp_Fill()
            wp_CheckViewRights()
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Left Panel Click "

    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Re-runs wp_Fill on the existing labels without blanking them first, so a failed query leaves
    ''' the previous value showing.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Piechart "
    ''' <summary>
    ''' Replaces the chart's own message with a centred "No Data." in dark grey. The bold 12-point
    ''' font is fixed, because best-fit sizing is turned off.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same "No Data." styling as the two handlers above, but with no Handles clause, so it runs
    ''' only if attached with AddHandler.
    ''' </summary>
    Private Sub ucPieChartClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region " ContextMenuStrip Items "

    ''' <summary>
    ''' Hands the lead chart's DataSource to a new frmMISZoom along with its title and export flag,
    ''' then shows it modally. The form is disposed afterwards, because a form shown with ShowDialog
    ''' is not disposed when it closes.
    ''' </summary>
    Private Sub tsmiLeadZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt As New DataTable
            Dim frmZoom As New frmMISZoom
            frmZoom.pTitle = ws_PieChartTitle_Lead
            frmZoom.pCanExportToPng = wb_CanExportToExcel
            dt = ucPieChartLead.DataSource
            frmZoom.pDataTable = dt
            frmZoom.ShowDialog()
            frmZoom.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same as the lead zoom, but uses the follow-up chart's DataSource and title.
    ''' </summary>
    Private Sub tsmiFupZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFupZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt As New DataTable
            Dim frmZoom As New frmMISZoom
            frmZoom.pTitle = ws_PieChartTitle_FollowUp
            frmZoom.pCanExportToPng = wb_CanExportToExcel
            dt = ucPieChartFollowUp.DataSource
            frmZoom.pDataTable = dt
            frmZoom.ShowDialog()
            frmZoom.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Dashboard Pie Cahrting. "

    ''' <summary>
    ''' InitializeComponent must run first, because it creates cmsEnquiry and cmsFollowUp; assigning
    ''' their Renderer before it would reference Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        cmsEnquiry.Renderer = New ClsToolbarRenderer
        cmsFollowUp.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Each of these menu handlers redraws a pie chart through the matching wp_Fill_Piechart_
    ''' method under a wait cursor. Errors are shown in a message box, and the cursor is restored
    ''' afterwards.
    ''' </summary>
    Private Sub tsmiLeadType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_LeadType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSource.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Soruce()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPriority.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Priority()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Stage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegion.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Region()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiFollowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFollowUp.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_FUPType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosure.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Closure()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Won()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiLost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLost.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Lost()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCancel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Cancel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
