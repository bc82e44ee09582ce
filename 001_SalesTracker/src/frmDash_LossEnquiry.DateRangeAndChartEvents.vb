' Turns a date-range choice into From and To values in the two date pickers, then reloads
' whichever view has a nonzero ID: employee or team. The Show button runs the same reload on the
' current picker values. Tree selections set those IDs and zero the other one, so later reloads
' follow the last selected node. The four chart handlers give each chart the same grey, centred
' notice when it gets data it cannot plot. The pickers are always set before any reload runs.
Partial Public Class frmDash_LossEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Text that matches no Case leaves the pickers unchanged, but the reload below still runs.
    ''' </summary>
    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Date, ls_Month, ls_FDate, ls_Day As String
        Dim ldt_Date, ldt_Date1, ldt_TDate As Date
        Dim wi_Cnt, wi_widow As Integer
        Dim wdt_FromDate, wdt_ToDate As Date
        Try
            ls_FDate = ""
            ls_Day = ""
            wi_Cnt = 0
            wi_widow = 0
            ls_Date = cboDateRange.Text
          
            Select Case ls_Date
                Case "This Week"
                    ls_Date = cboDateRange.Text
                    ' ls_Day holds today as a string in the current culture, and CDate turns it
                    ' back into a date when To is set.
                    ls_Day = Now.Date
                    ldt_Date = Now.Date
                    ' DayOfWeek numbers Sunday as 0 through Saturday as 6. Sunday is remapped to 7
                    ' so the loop can step back the full six days to the previous Monday.
                    wi_Cnt = Now.DayOfWeek
                    Select Case ldt_Date.Date.DayOfWeek
                        Case DayOfWeek.Monday
                            Me.dtpFromDate.Value = ldt_Date
                            Me.dtpToDate.Value = CDate(ls_Day)
                        Case Else
                            If wi_Cnt = 0 Then
                                wi_Cnt = 7
                            End If
                            ' Steps back one day at a time, at most wi_Cnt times, and stops on the
                            ' first Monday. On a Thursday (4) it visits Wednesday, Tuesday and
                            ' Monday, so From is three days back and To is today.
                            wi_widow = wi_Cnt
                            Do Until wi_widow < 1
                                ldt_Date = ldt_Date.AddDays(-1)
                                Select Case ldt_Date.Date.DayOfWeek
                                    Case DayOfWeek.Monday
                                        Me.dtpFromDate.Value = ldt_Date
                                        Me.dtpToDate.Value = CDate(ls_Day)
                                        Exit Do
                                End Select
                                wi_widow = wi_widow - 1
                            Loop
                    End Select
                Case "Last Week"
                    ldt_Date = Now.Date
                    ' Subtracting the day number lands on the latest Sunday before today, with
                    ' Sunday counted as 7. The From date is the Monday 6 days before that. From Wednesday,
                    ' To is 3 days back and From is 9 days back.
                    ldt_TDate = ldt_Date.AddDays(0 - If(Now.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Now.DayOfWeek)))
                    ldt_Date1 = ldt_TDate.AddDays(-6)
                    Me.dtpFromDate.Value = ldt_Date1
                    Me.dtpToDate.Value = ldt_TDate
                Case "This Month"
                    ls_Date = Now.Month
                    ' From is the first of the current month and To is today.
                    ldt_Date = New Date(Now.Year, Now.Month, 1)
                    ls_Day = Now.Date
                    Me.dtpFromDate.Value = ldt_Date
                    Me.dtpToDate.Value = CDate(ls_Day)
                Case "Last Month"
                    ldt_TDate = Now.Date
                    ' AddMonths clamps the day when the previous month is shorter. Only its Year
                    ' and Month are read, so the clamp does not change the range.
                    ldt_Date = ldt_TDate.AddMonths(-1)
                    ls_FDate = "01" & "/" & ldt_Date.Month & "/" & ldt_Date.Year
                    Me.dtpFromDate.Value = New Date(ldt_Date.Year, ldt_Date.Month, 1)
                    ls_Day = Date.DaysInMonth(ldt_Date.Year, ldt_Date.Month) & "/" & ldt_Date.Month & "/" & ldt_Date.Year
                    ' DaysInMonth gives the last day (28 or 29 for February, by leap year), so the
                    ' range covers the whole previous month.
                    Me.dtpToDate.Value = New Date(ldt_Date.Year, ldt_Date.Month, Date.DaysInMonth(ldt_Date.Year, ldt_Date.Month))
                Case "Today"
                    ' Today's date passes through a string and back, and From and To are both set
                    ' to it.
                    ls_Date = Now.Date
                    ldt_Date = CDate(ls_Date)
                    ls_Day = ls_Date
                    Me.dtpFromDate.Value = ldt_Date
                    Me.dtpToDate.Value = CDate(ls_Day)
                Case "Yesterday"
                    ls_Date = Now.Date
                    ldt_Date = CDate(ls_Date)
                    ' The day before today becomes both From and To, so the range is a single day.
                    ls_Date = ldt_Date.AddDays(-1)
                    ldt_Date = CDate(ls_Date)
                    ls_Day = ls_Date
                    Me.dtpFromDate.Value = ldt_Date
                    Me.dtpToDate.Value = CDate(ls_Day)
                Case "Last 7 Days"
                    ls_Date = Now.Date
                    ldt_Date = CDate(ls_Date)
                    ' From is seven days back and To is today, so the range spans eight dates
                    ' counting both ends.
                    ls_Date = ldt_Date.AddDays(-7)
                    ldt_Date = CDate(ls_Date)
                    ls_Day = Now.Date
                    Me.dtpFromDate.Value = ldt_Date
                    Me.dtpToDate.Value = CDate(ls_Day)
                Case "Last 30 Days"
                    ls_Date = Now.Date
                    ldt_Date = CDate(ls_Date)
                    ' Thirty days back to today spans 31 dates counting both ends.
                    ls_Date = ldt_Date.AddDays(-30)
                    ldt_Date = CDate(ls_Date)
                    ls_Day = Now.Date
                    Me.dtpFromDate.Value = ldt_Date
                    Me.dtpToDate.Value = CDate(ls_Day)
            End Select
            ' This inner Try reports reload failures on their own, after the pickers have already
            ' been updated.
            Try
                ' Both blocks run if both IDs are nonzero. Tree selections zero one of them, so
                ' normally only one view reloads.
                If Not Me.wl_EmpID = 0 Then
                    wp_Fill()
                    wp_FillEmployeeName()
                End If
                If Not Me.wl_TeamID = 0 Then
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Exceptions are caught above, so the cursor is restored on every path.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Reloads with whatever the pickers hold now, so dates edited by hand are applied without
    ''' choosing a range.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Not Me.wl_EmpID = 0 Then
                wp_Fill()
                wp_FillEmployeeName()
            End If
            If Not Me.wl_TeamID = 0 Then
                wp_FillTeamName()
                wp_FillTeamData()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Try
            Dim value As Object
            ' While wb_Flag is set, the first selection reloads from the IDs already held rather
            ' than from the node. It loads employee data when wlTeamID is 0 and team data when
            ' wl_EmpID is 0; if both are 0, both loads run. It then clears the flag so later
            ' selections read node tags.
            If wb_Flag = True Then
                If Me.wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                End If
                If Me.wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
                wb_Flag = False
            ElseIf wb_Flag = False Then
                ' A numeric tag is an employee ID. The team ID is zeroed only after the employee
                ' data has loaded.
                value = e.Node.Tag
                If IsNumeric(value) = True Then
                    wl_EmpID = e.Node.Tag
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wl_TeamID = 0
                Else
                    ' Otherwise the first character is dropped and a numeric remainder is a team
                    ' ID; a tag of one letter followed by 12 selects team 12. A non-numeric
                    ' remainder changes nothing. A node with no tag throws on ToString, and an
                    ' empty tag throws in Substring; the Catch below shows both errors.
                    value = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(value) = True Then
                        wl_TeamID = value
                        wp_Clear()
                        wp_FillTeamName()
                        wp_FillTeamData()
                        wl_EmpID = 0
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the chart's default invalid-data text with a fixed 12-point bold grey label,
    ''' centred both ways.
    ''' </summary>
    Private Sub ultraLossEnquiryChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraLossEnquiryChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        ' With best fit off, the label keeps 12 points instead of being resized to the chart area.
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    ''' <summary>
    ''' Same notice for the product pie chart.
    ''' </summary>
    Private Sub ultraPieProductChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    ''' <summary>
    ''' Same notice again, so each chart shows an identical empty-data message.
    ''' </summary>
    Private Sub ultraPieProductValue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductValue.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    ''' <summary>
    ''' This is the last of four identical handlers, so a change to the notice has to be made in all
    ''' four.
    ''' </summary>
    Private Sub ultraPieReasonChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieReasonChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
End Class
