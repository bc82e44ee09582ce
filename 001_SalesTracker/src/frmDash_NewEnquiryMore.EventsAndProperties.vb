' Drives a dashboard form that charts new enquiries for one employee or one team over a chosen
' date range. Callers set the start dates, the combo index and the employee or team ID through the
' properties before the form loads. Load copies those values into the controls, builds the tree
' and selects its first child node. That selection raises AfterSelect, which does the first data
' load. After that, the Show button, a committed date-range choice and later tree selections each
' clear the charts and fill them again for the current dates and the current employee or team.
Imports System.Data.SqlClient
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Shared.Styles

Partial Public Class frmDash_NewEnquiryMore
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' WithEvents is needed here so that the Handles clauses on the two product chart handlers
    ''' below can bind to these fields.
    ''' </summary>
    Private WithEvents ultraProdCountChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraProductValueChart As Infragistics.Win.UltraWinChart.UltraChart

#Region "Form Event Handling"

    Private Sub frmDash_NewEnquiryMore_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Marks the next AfterSelect as the first one, so that it uses the IDs passed in
            ' through the properties instead of reading the selected node's tag.
            wb_Flag = True
            dtpFromDate.Value = ls_FromDate
            dtpToDate.Value = ls_ToDate
            ' Setting SelectedIndex in code does not raise SelectionChangeCommitted, so the dates
            ' from FromDate and ToDate are kept and not recalculated here.
            cboDateRange.SelectedIndex = wl_SelectedIndex
            wp_CreateTreeViewDashBoard()
            UltraDockManager1.ControlPanes(0).Pinned = True
            treeviewDashBoard.Focus()
            ' This raises AfterSelect while wb_Flag is still True, and that handler does the
            ' initial fill. It needs at least one root node that has a child; otherwise the error
            ' goes to the message box below.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmDash_NewEnquiryMore__Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared holder's reference to this form, so that the holder does not keep
            ' pointing at a form that has closed.
            ObjectForm.ObjFrmDash_NewEnquiryMore = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Controls' Event Handling"

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The charts are always cleared before the data is reloaded and redrawn for the dates
            ' now in the pickers.
            wp_Clear()
            wp_FillData()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Date As String
            Dim ls_AllDate As String
            Dim ls_MonthStartDate As String
            Dim ll_WeekDay As Integer
            Dim ll_SubStract As Integer
            Dim ld_Date As Date
            ls_AllDate = ""
            ls_MonthStartDate = ""
            ll_WeekDay = 0
            ll_SubStract = 0

            ls_Date = cboDateRange.Text
            ' Each case sets both date pickers. Any other text leaves the pickers unchanged, but
            ' the charts are still refreshed below.
            Select Case ls_Date
                Case "This Week"
                    ls_Date = cboDateRange.Text
                    ls_AllDate = Now.Date
                    ld_Date = Now.Date
                    ll_WeekDay = Now.DayOfWeek
                    If ld_Date.Date.DayOfWeek = DayOfWeek.Monday Then
                        dtpFromDate.Value = ld_Date
                        dtpToDate.Value = ls_AllDate
                    Else
                        ' Moves Sunday (DayOfWeek 0) to 7 so the loop has enough steps to reach
                        ' Monday. On a Sunday it steps back six days to Monday. On a Thursday (4)
                        ' it finds Monday on the third step back.
                        If ll_WeekDay = 0 Then ll_WeekDay = 7
                        ll_SubStract = ll_WeekDay
                        Do Until ll_SubStract < 1
                            ld_Date = ld_Date.AddDays(-1)
                            If ld_Date.Date.DayOfWeek = DayOfWeek.Monday Then
                                dtpFromDate.Value = ld_Date
                                ' ls_AllDate holds today's date as a string, and assigning it to
                                ' the picker converts it back to a Date.
                                dtpToDate.Value = ls_AllDate
                                Exit Do
                            End If
                            ll_SubStract = ll_SubStract - 1
                        Loop
                    End If
                Case "Last Week"
                    ' Subtracting DayOfWeek gives the latest Sunday. On a Sunday seven days are
                    ' subtracted, so the range ends a week back. On a Wednesday it is three days
                    ' back, and the Monday is six days before that.
                    Dim LastSunday As Date = Now.Date.AddDays(0 - If(Now.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Now.DayOfWeek)))
                    Dim LastMonday As Date = LastSunday.AddDays(-6)
                    dtpFromDate.Value = LastMonday
                    dtpToDate.Value = LastSunday
                Case "This Month"
                    ls_Date = Now.Month
                    ' Builds the first of the current month as a Date.
                    ld_Date = New Date(Now.Year, Now.Month, 1)
                    ls_AllDate = Now.Date
                    dtpFromDate.Value = ld_Date
                    dtpToDate.Value = ls_AllDate
                Case "Last Month"
                    ' AddMonths clamps the day to the end of the target month, so on 31 March this
                    ' gives the last day of February. Only its year and month are used, so the
                    ' range is always the first to the last day of the previous month.
                    ld_Date = Now.Date.AddMonths(-1)
                    ls_MonthStartDate = "01/" & ld_Date.Month & "/" & ld_Date.Year
                    dtpFromDate.Value = New Date(ld_Date.Year, ld_Date.Month, 1)
                    ls_AllDate = Date.DaysInMonth(ld_Date.Year, ld_Date.Month) & "/" & ld_Date.Month & "/" & ld_Date.Year
                    ' DaysInMonth gives the last day of that month, and it allows for leap years
                    ' (for example 29 for February 2024).
                    dtpToDate.Value = New Date(ld_Date.Year, ld_Date.Month, Date.DaysInMonth(ld_Date.Year, ld_Date.Month))
                Case "Today"
                    ls_Date = Now.Date
                    ld_Date = ls_Date
                    ls_AllDate = ls_Date
                    dtpFromDate.Value = ld_Date
                    dtpToDate.Value = ls_AllDate

                Case "Yesterday"
                    ls_Date = Now.Date
                    ls_Date = CDate(ls_Date).AddDays(-1)
                    ld_Date = ls_Date
                    ls_AllDate = ls_Date
                    dtpFromDate.Value = ld_Date
                    dtpToDate.Value = ls_AllDate

                Case "Last 7 Days"
                    ls_Date = Now.Date
                    ' The range runs from seven days before today through today. For example, on
                    ' the 10th it covers the 3rd to the 10th, both days included.
                    ls_Date = CDate(ls_Date).AddDays(-7)
                    ld_Date = ls_Date
                    ls_AllDate = Now.Date
                    dtpFromDate.Value = ld_Date
                    dtpToDate.Value = ls_AllDate
                Case "Last 30 Days"
                    ls_Date = Now.Date
                    ' As with the seven-day case, on the 31st this starts on the 1st of the same
                    ' 31-day month and ends on the 31st.
                    ls_Date = CDate(ls_Date).AddDays(-30)
                    ld_Date = ls_Date
                    ls_AllDate = Now.Date
                    dtpFromDate.Value = ld_Date
                    dtpToDate.Value = ls_AllDate
            End Select
            ' The inner Try reports a refresh failure on its own, after the pickers have already
            ' been updated. The outer Catch handles errors from the date calculation.
            Try
                wp_Clear()
                wp_FillData()
                wp_Fill()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim Objnode As Object
        Try
            If wb_Flag Then
                ' On the first pass the two checks are independent. A zero team ID fills by
                ' employee, a zero employee ID fills by team, and if both are zero both fills run,
                ' so the team fill draws last.
                If wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wp_FillData()
                End If
                If wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_Fill()
                    wp_FillData()
                End If
                wb_Flag = False
            ElseIf wb_Flag = False Then
                Objnode = e.Node.Tag
                ' A numeric tag is an employee ID, so the team ID is reset to zero. This keeps the
                ' first-pass checks and the data fill working on only one of the two.
                If IsNumeric(Objnode) Then
                    wl_EmpID = e.Node.Tag
                    wl_TeamID = 0
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wp_FillData()
                Else
                    ' Otherwise the tag's first character is dropped, and if the rest is numeric
                    ' it is taken as a team ID. For example, a one-character prefix followed by
                    ' "5" selects team 5. A node whose remaining text is not numeric changes
                    ' nothing.
                    Objnode = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(Objnode) Then
                        wl_TeamID = Objnode
                        wl_EmpID = 0
                        wp_Clear()
                        wp_FillTeamName()
                        wp_Fill()
                        wp_FillData()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ultraLineNewEnqChart_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraLineNewEnqChart.InvalidDataReceived
        ' Infragistics raises this when the bound data cannot be charted. The text shown replaces
        ' the chart, so an empty range shows a message instead of an error.
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        ' Turning off best fit keeps the 12-point size set above instead of scaling the text to
        ' the chart area.
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieRegion_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieRegion.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraProdCountChart_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProdCountChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraProductValueChart_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProductValueChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraSourceChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraSourceChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

#End Region

#Region "Properties"

    ''' <summary>
    ''' Holds the start date the form reads in Load. Setting it after the form has loaded does not
    ''' move the picker.
    ''' </summary>
    Public Property FromDate() As Object
        Get
            Return ls_FromDate
        End Get
        Set(ByVal FromDate_Value As Object)
            ls_FromDate = FromDate_Value
        End Set
    End Property

    Public Property ToDate() As Object
        Get
            Return ls_ToDate
        End Get
        Set(ByVal ToDate_Value As Object)
            ls_ToDate = ToDate_Value
        End Set
    End Property

    ''' <summary>
    ''' Read by the first AfterSelect. A nonzero value together with a zero team ID gives an
    ''' employee view.
    ''' </summary>
    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal wlEmpID_value As Object)
            wl_EmpID = wlEmpID_value
        End Set
    End Property

    ''' <summary>
    ''' Index of the date-range entry that Load shows in the combo. It is only a label and does not
    ''' recalculate the dates.
    ''' </summary>
    Public Property ComboIndex() As Object
        Get
            Return wl_SelectedIndex
        End Get
        Set(ByVal wl_SelectedIndex_Value As Object)
            wl_SelectedIndex = wl_SelectedIndex_Value
        End Set
    End Property

    ''' <summary>
    ''' Exposes the same field that the first-pass check in AfterSelect tests through this property.
    ''' </summary>
    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal wl_TeamID_Value As Object)
            wl_TeamID = wl_TeamID_Value
        End Set
    End Property

#End Region

End Class
