' Menu handlers put a preset period into the from and to date pickers, or clear both for an
' unbounded range, and then rebuild the selected MIS report. Each handler shows a wait cursor and
' checks that a tree node is selected. It then skips reports whose node name is 0 or 10 to 15,
' where the date filter does not apply, and otherwise runs the same six wp_ calls in a fixed
' order. The zoom button passes the grid's current DataTable to a modal frmMISZoom. A mouse-down
' handler records the left-button press point in the shared field ll_mloc.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinChart
Imports Microsoft.VisualBasic
Imports System.Drawing

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Last point where the left button was pressed on uegbCustomSearch, in that control's own
    ''' coordinates; only the mouse-down handler at the end of this class sets it.
    ''' </summary>
    Private ll_mloc As Point
#End Region

#Region "Other Events"
    ''' <summary>
    ''' Moves the range to the next financial year relative to what clsApp.DatePeriod.FinancialYear
    ''' computes, then requeries the report.
    ''' </summary>
    Private Sub tsmiFinanNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFinanNext.Click

        ' Both dates stay at Date's default unless the period call fills them.
        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            ' A fresh FinancialYear object is created per click and discarded after the With
            ' block; both locals are handed to .Next to receive the range.
            With New clsApp.DatePeriod.FinancialYear
                .Next(ldt_From_Date, ldt_To_Date)
            End With

            ' Checking both pickers marks the range as active; tsmiAll_Click unchecks them to mean
            ' no date limit.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            ' The pickers are updated before the selection checks below, so they show the new
            ' range even when no report is then rebuilt.
            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            ' Without this guard, reading SelectedNode.Name would raise a null reference error.
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            ' Node names are strings compared against numeric cases, so each name is converted to
            ' a number; a name that does not convert raises an exception, which the Catch below
            ' shows as a message.
            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            ' Every handler in this class runs these six calls in this same order; keep them in
            ' step when changing one.
            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            ' Any failure in the period call or the rebuild lands here as a message box, so the
            ' cursor reset after End Try still runs.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' Reached on the normal path, after Exit Try, and after a caught exception alike.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow as tsmiFinanNext_Click, but with the previous financial year's range.
    ''' </summary>
    Private Sub tsmiFinanPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFinanPrevious.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            ' Only .Previous differs from the Next handler; everything after it is identical.
            With New clsApp.DatePeriod.FinancialYear
                .Previous(ldt_From_Date, ldt_To_Date)
            End With

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow, using the current financial year's range.
    ''' </summary>
    Private Sub tsmiFinanCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFinanCurrent.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            With New clsApp.DatePeriod.FinancialYear
                .Current(ldt_From_Date, ldt_To_Date)
            End With

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            ' Reports 0 and 10 to 15 keep their existing data; the dates are already changed but
            ' nothing is requeried.
            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select


            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sets the range to the current week through the shared clsApp.DatePeriod.Current helper
    ''' rather than a new object.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            ' No instance is created here, unlike the financial year handlers.
            clsApp.DatePeriod.Current.Week(ldt_From_Date, ldt_To_Date)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow, with the current calendar year as the range.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            clsApp.DatePeriod.Current.Year(ldt_From_Date, ldt_To_Date)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow, with today as the range; From and To come from the same helper call.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            clsApp.DatePeriod.Current.Today(ldt_From_Date, ldt_To_Date)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same flow, with the current month as the range.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click

        Dim ldt_From_Date As Date
        Dim ldt_To_Date As Date

        Me.Cursor = Cursors.WaitCursor

        Try

            clsApp.DatePeriod.Current.Month(ldt_From_Date, ldt_To_Date)

            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            dtpFromDate.Value = ldt_From_Date
            dtpToDate.Value = ldt_To_Date


            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Removes the date limit by unchecking both pickers; their values are left as they were.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click


        Me.Cursor = Cursors.WaitCursor

        Try

            ' Unchecked pickers are how the rebuild below is told there is no date filter; the old
            ' dates remain in the controls.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try

            End If

            ' Even the unbounded range is refused for reports 0 and 10 to 15, matching the dated
            ' handlers.
            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            wp_SetCustomTitle()
            wp_Query()
            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Toolbar entry for zooming; all the work and checks are in wp_Zoom.
    ''' </summary>
    Private Sub tsbZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbZoom.Click

        Me.Cursor = Cursors.WaitCursor

        Dim ls_ReportName As String = ""

        Try

            wp_Zoom()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Opens the grid's current data in a modal zoom window for the selected report.
    ''' </summary>
    Private Sub wp_Zoom()

        ' Sets the wait cursor itself so it also works when called from somewhere other than
        ' tsbZoom_Click.
        Me.Cursor = Cursors.WaitCursor

        Dim ldt_MIS_Table As DataTable

        Dim ls_ReportName As String = ""

        Try

            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            ' The same excluded set as the date handlers, but the message here asks the user to
            ' pick a report instead.
            Select Case tvMIS.SelectedNode.Name
                Case 0, 10, 11, 12, 13, 14, 15
                    MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try

            End Select

            ' The node name is passed as LoadByTag, so the zoom form receives the same report
            ' identifier the tree uses.
            ls_ReportName = tvMIS.SelectedNode.Name

            ' CType throws if the grid's DataSource is not a DataTable; the Catch reports it and
            ' no window opens.
            ldt_MIS_Table = CType(grdMIS.DataSource, DataTable)

            With New frmMISZoom
                ' The zoom window inherits whether PNG export is allowed from this form's toolbar
                ' button state.
                .pCanExportToPng = Me.tsbExportToPng.Enabled
                .pTitle = Me.lblHeading.Text
                .pDataTable = ldt_MIS_Table
                .LoadByTag = ls_ReportName
                ' ShowDialog blocks until the window closes; a modally shown form is not disposed
                ' on close, so Dispose releases it explicitly.
                .ShowDialog()
                .Dispose()

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Stores the press point only for the left button; other buttons leave ll_mloc unchanged.
    ''' </summary>
    Private Sub uegbCustomSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseDown
        Try
            If (e.Button = MouseButtons.Left) Then ll_mloc = e.Location
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

End Class
