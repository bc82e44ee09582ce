' Handles the dashboard's cancelled-lead figure and the closure pie chart for the team shown on
' the form. Double-clicking the cancel count builds a lead query for the form's team and the
' current month and opens it in a maximized detail window inside the main MDI window. Clicking the
' pie chart's label opens a context menu, and its zoom item shows the pie's own data table in a
' modal window. When the pie chart receives invalid data, a centred "No Data." label is drawn
' instead.
Imports System.ComponentModel
Imports Infragistics.UltraChart.Shared.Events

Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

#Region "Lead Cancel"
    ''' <summary>
    ''' Opens the cancelled-lead detail list for the team held in wl_Title_TeamID. Errors are
    ''' reported in a message box rather than thrown to the caller.
    ''' </summary>
    Private Sub wp_Dash_Lead_Cancel()
        Dim ldt_From As Date
        Dim ldt_To As Date
        Try
            Dim lobj_ConditionBuilder As New ClsConditionBuilder
            Dim ls_query As String
            ' The label's text acts as a guard, so a zero count stops here before any query is
            ' built. Text that cannot convert to a number throws, and the Catch below reports it.
            If CDbl(lblCancelLeads.Text) = 0 Then
                MsgBox("No Cancel Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' The two dates get their values from this call, and the Between condition then uses
            ' them as the current month's bounds.
            clsApp.DatePeriod.Current.Month(ldt_From, ldt_To)
            ' Every join is a LEFT JOIN, so a lead with no matching customer, employee, team or
            ' lookup row still appears, with nulls in those columns. Only rows whose status id is
            ' 3 are kept.
            ls_query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " &
                        ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") &
                        " AS [Lead Time],  Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " &
                        " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " &
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email]," &
                        " Enquiry.enqWebsite AS [Website],   CusType.usrcName AS [Customer Type],source.usrcName AS [Source]," &
                        " sysChild.syscName AS Closure,  usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Cancel Date]," &
                        "enqRefferredby AS [Referred By],  Enquiry.enqStatusRemarks AS [Cancel Notes], enqAmount AS [Amount]," &
                        " Region.usrcName AS Region,  Employee.empName AS [Assigned To],T1.tName AS [Team] " &
                        " FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " &
                        " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " &
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " &
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " &
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" &
                        " LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " &
                        " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " &
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " &
                        " WHERE Enquiry.enqStatus_syscID = 3 "
            lobj_ConditionBuilder.BaseQuery = ls_query
            ' The team filter and the status-date range are handed to the condition builder rather
            ' than written into the string. They are added to the base query that already ends
            ' with the status WHERE clause.
            lobj_ConditionBuilder.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals,
            ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lobj_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between,
            ClsConditionBuilder.DataType.DateType, ldt_From, ldt_To, True)
            ls_query = lobj_ConditionBuilder.GetQuery
            ' A new detail form replaces any previous reference in the shared field on every call.
            ' It is shown modelessly, so several lists can stay open at once.
            ObjectForm.go_frmZoomDetails = New frmZoomDetails
            With ObjectForm.go_frmZoomDetails
                .pTitle = "Cancel Leads"
                .pQuery = ls_query
                .pCanExportToExcel = wb_CanExportToExcel
                .Focus()
                .MdiParent = BasCommon.ow_Main
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub lblCancelLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCancelLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only edition 5 opens the list, and in any other edition the double-click does
            ' nothing except change the cursor.
            Select Case modLogin.lg_Edition
                Case 5
                    wp_Dash_Lead_Cancel()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Because exceptions are caught above, this line resets the cursor whether or not the list
        ' opened.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
#Region "Closure Pie Chart"
    Private Sub lblPchartClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPchartClosure.Click
        Try
            ' The menu opens at an offset of 10, 15 pixels from the label's top-left corner.
            cmsClosure.Show(Me.lblPchartClosure, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiClosureZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosureZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ldt_DataTable As New DataTable
            ' The Using block disposes the zoom form once ShowDialog returns, so each zoom builds
            ' a fresh modal window.
            Using lfrm_Zoom As New frmMISZoom

            With lfrm_Zoom
                .pTitle = ws_PieChartTitle_Closure
                .pCanExportToPng = wb_CanExportToExcel
                ' The pie's current DataSource is passed over as a DataTable, so the zoom shows
                ' exactly the rows plotted in the chart.
                ldt_DataTable = ucPcClosure.DataSource
                .pDataTable = ldt_DataTable
                .ShowDialog()

            End With
            End Using

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' This is raised by the chart when its data cannot be plotted. It changes only the message
    ''' text and its style.
    ''' </summary>
    Private Sub ucPcClosure_InvalidDataReceived_1(sender As Object, e As ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Drawing.Color.DarkGray
            e.LabelStyle.HorizontalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best-fit keeps the fixed 12-point bold font instead of letting the chart
            ' rescale the text.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

    Private Sub cmsFollowUp_Opening(sender As Object, e As CancelEventArgs) Handles cmsFollowUp.Opening

    End Sub
End Class
