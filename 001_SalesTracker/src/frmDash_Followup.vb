' Dashboard form that charts follow-up records by follow-up type for one employee or one team over
' a chosen date range. A tree of the current user, their teams, and their ad hoc teams and
' employees drives the choice. A node tag that is a number picks an employee, and a tag of T plus
' a number picks a team. The choice is kept in wl_EmpID or wl_TeamID, and the other is reset to
' zero. For an employee, wp_Fill fills the pie chart and grid with counts and percentages, then
' wp_CreateTable builds the per-date chart; wp_FillTeamData and wp_CreateTeamTable do the same for
' a team's members and owner together. The date pickers bound every query, and on load wb_Flag
' makes the first tree selection use the ids, range and combo index preset through the properties.
Imports Infragistics.Win
Public Class frmDash_Followup
    Implements ITransaction

    ''' <summary>
    ''' ls_SQL is shared by wp_Fill, wp_CreateTable, wp_CreateTeamTable and wp_FillTeamData, each of
    ''' which overwrites it before use. ls_FromDate and ls_ToDate hold the range handed in through
    ''' FromDate and ToDate; Load reads them once, and wp_FillTeamData rewrites them.
    ''' </summary>
    Dim ls_SQL, ls_FromDate, ls_ToDate As String
    ''' <summary>
    ''' After a tree selection at most one of these is nonzero: choosing an employee resets
    ''' wl_TeamID to 0, and choosing a team resets wl_EmpID to 0. The refresh handlers pick the fill
    ''' path by testing each for nonzero.
    ''' </summary>
    Dim wl_EmpID, wl_TeamID As Long
    ''' <summary>
    ''' True only from Load until the first AfterSelect, so that first selection uses the ids preset
    ''' through the properties instead of the selected node's tag.
    ''' </summary>
    Dim wb_Flag As Boolean
    Dim wl_SelectedIndex As Long

    ''' <summary>
    ''' The properties are untyped, so any value is accepted and converted when it is stored into
    ''' the Long or String field. Callers set them before the form loads, because Load reads them.
    ''' </summary>
    Public Property wlEmpID()
        Get
            wlEmpID = wl_EmpID
        End Get
        Set(ByVal value)
            wl_EmpID = value
        End Set
    End Property
    ''' <summary>
    ''' The string becomes a Date only when Load assigns it to dtpFromDate, so it must be text the
    ''' current culture can read as a date; the same holds for ToDate.
    ''' </summary>
    Public Property FromDate()
        Get
            FromDate = ls_FromDate
        End Get
        Set(ByVal value)
            ls_FromDate = value
        End Set
    End Property
    Public Property ToDate()
        Get
            ToDate = ls_ToDate
        End Get
        Set(ByVal value)
            ls_ToDate = value
        End Set
    End Property
    Public Property wlTeamID()
        Get
            wlTeamID = wl_TeamID
        End Get
        Set(ByVal value)
            wl_TeamID = value
        End Set
    End Property
    ''' <summary>
    ''' Stored as Long and assigned to cboDateRange.SelectedIndex on load, so it has to be a valid
    ''' item index or -1, which leaves nothing selected; any other value throws inside Load's Try.
    ''' </summary>
    Public Property ComboIndex()
        Get
            ComboIndex = wl_SelectedIndex
        End Get
        Set(ByVal value)
            wl_SelectedIndex = value
        End Set
    End Property
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function
    Public Sub wp_Add() Implements ITransaction.wp_Add
    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub
    ''' <summary>
    ''' Counts follow-ups of wl_EmpID per follow-up type within the picker range and binds the
    ''' counts to the pie chart and the grid. It then writes each row's share of the total and
    ''' rebuilds the per-date chart through wp_CreateTable.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim lo_Condition As New ClsConditionBuilder
        Try
            Dim Dtable As New DataTable
            ls_SQL = String.Empty
            ' Editions 1, 3, 4 and 6 get iif with a one-argument isnull and cdbl; editions 5 and 7
            ' get the two-argument isnull form. Any other edition leaves ls_SQL empty. Follow-ups
            ' with no matching usrChild row come through the LEFT JOIN with a null name, which is
            ' shown as a single space.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The % column starts at zero and is filled in code after binding, because it
                    ' depends on the total of all rows.
                    ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name]," & _
                             "Count(Followup.fupID) AS [Count],cdbl(0) AS [%]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " WHERE(Followup.empID =" & wl_EmpID & ")"
                Case 5, 7
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Name]," & _
                             "Count(Followup.fupID) AS [Count],0.0 AS [%]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " WHERE(Followup.empID =" & wl_EmpID & ")"
            End Select

            ' The date-range condition goes to the builder while the text still ends in its WHERE
            ' clause. GROUP BY may only be appended to the builder's output, after the condition.
            lo_Condition.BaseQuery = ls_SQL
            lo_Condition.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_Condition.GetQuery
            ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName"
            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            ' An empty result unbinds both controls, so figures from the previous selection do not
            ' stay on screen.
            If Dtable.Rows.Count > 0 Then
                ultraPieFollowupTypeChart.DataSource = Dtable
                ultraPieFollowupTypeChart.DataBind()
                grdFollowupType.DataSource = Dtable
                ' The styles need the grid's columns, which exist only once the DataSource has
                ' been set.
                wp_AddTableStyles()
                Dim total As Double = 0
                ' Compute returns the sum of the Count column as an Object, and the value is
                ' converted to Double on assignment.
                total = Dtable.Compute("Sum(Count)", "")
                ' Guarding against zero avoids a division by zero. Each row's % is its count over
                ' the total, times 100, rounded to two places: counts 3, 2 and 1 give a total of 6
                ' and shares of 50, 33.33 and 16.67. Cells(1) is Count and Cells(2) is %,
                ' following the order of the SELECT list.
                If total <> 0 Then
                    For Each t1 As DataGridViewRow In grdFollowupType.Rows
                        t1.Cells(2).Value = Math.Round(((t1.Cells(1).Value / total) * 100), 2)
                    Next
                End If
            Else
                grdFollowupType.DataSource = Nothing
                ultraPieFollowupTypeChart.DataSource = Nothing
            End If
            ' Runs whether or not counts were found, so the per-date chart is rebuilt or cleared
            ' for the same employee and range.
            wp_CreateTable()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
    ''' <summary>
    ''' Refreshes the current selection with the range already in the pickers. The employee path
    ''' runs when wl_EmpID is set, and the team path runs when wl_TeamID is set.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The colon puts both calls under the single-line If, so the name lookup also runs
            ' only when the id is nonzero.
            If wl_EmpID <> 0 Then wp_Fill() : wp_FillEmployeeName()
            If wl_TeamID <> 0 Then wp_FillTeamName() : wp_FillTeamData()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Decides what to show when a tree node is selected. Load's assignment of SelectedNode also
    ''' raises this event, which is why wb_Flag is checked first.
    ''' </summary>
    Private Sub treeviewDashboard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashboard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim var As Object
            ' On the first selection after load the preset ids decide. A team id of 0 runs the
            ' employee path and an employee id of 0 runs the team path. When both are 0, both
            ' paths run with the team path last, so its label text is the one that remains.
            If wb_Flag = True Then
                If wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                End If
                If wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
                wb_Flag = False
            ElseIf wb_Flag = False Then
                ' Tags follow the convention set in wp_CreateTreeViewDashBoard: an employee node
                ' carries its empID as a number, a team node carries T followed by its tID, and
                ' heading nodes carry words.
                var = e.Node.Tag
                If IsNumeric(var) Then
                    wl_EmpID = e.Node.Tag
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    ' Reset only after the fill calls, which read wl_EmpID and wl_TeamID, have
                    ' run.
                    wl_TeamID = 0
                Else
                    ' Dropping the first character turns T12 into 12. Heading tags fail IsNumeric
                    ' after the cut (Team becomes eam), so selecting a heading changes nothing.
                    var = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(var) Then
                        wl_TeamID = var
                        wp_Clear()
                        wp_FillTeamName()
                        wp_FillTeamData()
                        ' Cleared after the team fill, so later refreshes take the team path only.
                        wl_EmpID = 0
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Moves the pickers to the range named by the committed combo text, then refreshes the current
    ''' selection with it. SelectionChangeCommitted is raised only by a user's choice, so Load
    ''' setting SelectedIndex does not fire it and the preset range stays.
    ''' </summary>
    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wd_Today As Date
            Dim ls_ThisWeekFrmDate, ls_lastWeekFrmDate, ls_lastweekToDate, ls_thisWeekToDate, ls_ThisMonthFrmDate, ls_ThisMonthToDate, ls_LastMonthFrmDate, ls_lastMonthToDate As String
            ls_ThisWeekFrmDate = "" : ls_lastWeekFrmDate = "" : ls_lastweekToDate = "" : ls_thisWeekToDate = "" : ls_ThisMonthFrmDate = "" : ls_LastMonthFrmDate = ""
            Dim wl_DayOfWeek, wl_Length As Integer
            wl_DayOfWeek = 0 : wl_Length = 0
            Dim wls_Today = cboDateRange.Text
            Select Case wls_Today
                Case "This Week"
                    wls_Today = cboDateRange.Text
                    ' The date is held as text and converted back to a Date when it is assigned to
                    ' a picker.
                    ls_thisWeekToDate = Now.Date
                    wd_Today = Now.Date
                    ' DayOfWeek numbers Sunday as 0 and Saturday as 6.
                    wl_DayOfWeek = Now.DayOfWeek
                    ' add the number of days from todays back to last Monday
                    If wd_Today.DayOfWeek = DayOfWeek.Monday Then
                        ' we already have monday so just set data value
                        dtpFromDate.Value = wd_Today
                        dtpToDate.Value = ls_thisWeekToDate
                    Else
                        ' Sunday becomes 7 so the loop has enough steps to reach the Monday six
                        ' days back. The loop walks back one day at a time until it lands on a
                        ' Monday: from a Thursday (4) it stops after three steps, from a Sunday
                        ' after six. The range ends today.
                        If wl_DayOfWeek = 0 Then wl_DayOfWeek = 7
                        wl_Length = wl_DayOfWeek
                        For x = wl_Length To 1 Step -1
                            wd_Today = wd_Today.AddDays(-1)
                            If wd_Today.DayOfWeek = DayOfWeek.Monday Then
                                dtpFromDate.Value = wd_Today
                                dtpToDate.Value = ls_thisWeekToDate
                                Exit For
                            End If
                        Next
                    End If
                Case "Last Week"
                    Dim ld_Today As Date = Now.Date
                    ' DayOfWeek runs from Sunday = 0, so this steps back to the most recent
                    ' Sunday before today; on a Wednesday, i is -3, and on a Sunday, -7.
                    Dim i = If(Now.DayOfWeek = DayOfWeek.Sunday, -7, 0 - Now.DayOfWeek)
                    Dim ld_StartMonday As Date = ld_Today.AddDays(i)
                    ' ld_EndFriday, six days before that Sunday, falls on the Monday that opens
                    ' the week and becomes the From date; ld_StartMonday, the Sunday, becomes the
                    ' To date. On a Wednesday the range runs from the Monday nine days back to the
                    ' Sunday three days back.
                    Dim ld_EndFriday As Date = ld_StartMonday.AddDays(-6)
                    dtpFromDate.Value = ld_EndFriday
                    dtpToDate.Value = ld_StartMonday
                Case "This Month"
                    ls_ThisMonthFrmDate = Now.Month
                    ' The 1st of the month is built from its parts, whatever the culture's date order.
                    wd_Today = New Date(Now.Year, Now.Month, 1)
                    ls_ThisMonthToDate = Now.Date
                    dtpFromDate.Value = wd_Today
                    dtpToDate.Value = ls_ThisMonthToDate
                Case "Last Month"
                    Dim ld_LastMonthDateNow As Date
                    ld_LastMonthDateNow = Now.Date
                    ' AddMonths(-1) moves the year back when the current month is January and
                    ' clamps the day when the earlier month is shorter. Only the year and month of
                    ' the result are used.
                    wd_Today = ld_LastMonthDateNow.AddMonths(-1) 'for excute last month
                    ls_LastMonthFrmDate = "01/" & wd_Today.Month & "/" & wd_Today.Year
                    dtpFromDate.Value = New Date(wd_Today.Year, wd_Today.Month, 1)
                    ls_lastMonthToDate = DateTime.DaysInMonth(wd_Today.Year, wd_Today.Month) & "/" & wd_Today.Month & "/" & wd_Today.Year
                    ' DaysInMonth supplies the last day of that month, so February ends on the
                    ' 28th or 29th depending on the year.
                    dtpToDate.Value = New Date(wd_Today.Year, wd_Today.Month, DateTime.DaysInMonth(wd_Today.Year, wd_Today.Month))
                ' From and To are both today, so the range covers a single day.
                Case "Today"
                    ls_ThisMonthToDate = Now.Date
                    wd_Today = CDate(ls_ThisMonthToDate)
                    ls_ThisWeekFrmDate = ls_ThisMonthToDate
                    dtpFromDate.Value = wd_Today
                    dtpToDate.Value = ls_ThisWeekFrmDate
                ' Both pickers get the day before today.
                Case "Yesterday"
                    ls_ThisMonthToDate = Now.Date
                    Dim ld_MonthsToDate As Date
                    ld_MonthsToDate = CDate(ls_ThisMonthToDate)
                    ls_ThisMonthToDate = ld_MonthsToDate.AddDays(-1)
                    wd_Today = CDate(ls_ThisMonthToDate)
                    ls_ThisWeekFrmDate = ls_ThisMonthToDate
                    dtpFromDate.Value = wd_Today
                    dtpToDate.Value = ls_ThisWeekFrmDate
                ' From is seven days before today and To is today; Last 30 Days below works the
                ' same way with 30.
                Case "Last 7 Days"
                    ls_ThisMonthToDate = Now.Date
                    Dim ld_MonthsToDate As Date
                    ld_MonthsToDate = CDate(ls_ThisMonthToDate)
                    ls_ThisMonthToDate = ld_MonthsToDate.AddDays(-7)
                    wd_Today = CDate(ls_ThisMonthToDate)
                    ls_ThisWeekFrmDate = Now.Date
                    dtpFromDate.Value = wd_Today
                    dtpToDate.Value = ls_ThisWeekFrmDate
                Case "Last 30 Days"
                    ls_ThisMonthToDate = Now.Date
                    Dim ld_MonthsToDate As Date
                    ld_MonthsToDate = CDate(ls_ThisMonthToDate)
                    ls_ThisMonthToDate = ld_MonthsToDate.AddDays(-30)
                    wd_Today = CDate(ls_ThisMonthToDate)
                    ls_ThisWeekFrmDate = Now.Date
                    dtpFromDate.Value = wd_Today
                    dtpToDate.Value = ls_ThisWeekFrmDate
            End Select
            'Fill method call
            Try
                ' Combo text that matches no case leaves the pickers unchanged, but the refresh
                ' still runs.
                If wl_EmpID <> 0 Then wp_Fill() : wp_FillEmployeeName()
                If wl_TeamID <> 0 Then wp_FillTeamName() : wp_FillTeamData()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The charting library raises InvalidDataReceived when the bound data cannot be drawn; this
    ''' handler replaces the chart's default message with centered dark-gray bold text.
    ''' </summary>
    Private Sub ultraFollowupTypeChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraFollowupTypeChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        ' Turning off best fit keeps the fixed 12-point size instead of letting the chart rescale
        ' the text.
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    ''' <summary>
    ''' Gives the pie chart the same message and styling as the per-date chart.
    ''' </summary>
    Private Sub ultraPieFollowupTypeChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieFollowupTypeChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    ''' <summary>
    ''' Order matters here. The combo index and dates are applied before the tree exists, and
    ''' selecting a node comes last. That selection fires AfterSelect with wb_Flag already True, so
    ''' the first fill uses the preset ids and range.
    ''' </summary>
    Private Sub frmDash_Followup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb_Flag = True
            cboDateRange.SelectedIndex = wl_SelectedIndex
            ' The stored strings convert implicitly to Date; an unreadable string throws, and the
            ' catch below reports it with the remaining steps not run.
            dtpFromDate.Value = ls_FromDate
            dtpToDate.Value = ls_ToDate
            wp_CreateTreeViewDashBoard()
            ' Pins the first docked pane so it stays open.
            UltraDockManager1.ControlPanes.Item(0).Pinned = True
            treeviewDashboard.Focus()
            ' Nodes(0).Nodes(0) is the My Report node. It is added before any query runs, so it
            ' exists even when the employee query fails.
            treeviewDashboard.SelectedNode = treeviewDashboard.Nodes(0).Nodes(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a table with one row per follow-up date string and one numeric column per follow-up
    ''' type. Each cell is filled with that day's count for wl_EmpID, and the table is bound to
    ''' ultraFollowupTypeChart.
    ''' </summary>
    Private Sub wp_CreateTable()
        Dim Dtable As New DataTable
        Dim wl_Conditions As New ClsConditionBuilder
        Try
            Dim wlEnquiryCount As Long
            Dim wlUsrChildName As Integer
            Dim dtItem As DataColumn
            Dim DT As New DataTable("Data")
            Dim NewDataRow As DataRow
            ' The type names come from all follow-ups, not only this employee's or this range's,
            ' so every type in use gets a column; ORDER BY fixes the column order.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " GROUP BY usrChild.usrcName ORDER BY usrChild.usrcName"
                Case 5, 7
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Name]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " GROUP BY usrChild.usrcName ORDER BY usrChild.usrcName"
            End Select

            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            ' Column 0 holds the date text and the other columns are named after the types. A
            ' DataColumn's Caption defaults to its name, and the count loop reads it back from
            ' there.
            dtItem = New DataColumn("Date", Type.GetType("System.String"))
            DT.Columns.Add(dtItem)
            If Dtable.Rows.Count > 0 Then
                For Each DataRow1 As DataRow In Dtable.Rows
                    dtItem = New DataColumn(DataRow1(0).ToString, Type.GetType("System.Double"))
                    DT.Columns.Add(dtItem)
                Next
            End If
            ls_SQL = String.Empty
            Dtable = New DataTable
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' Both forms give day/month/year text (style 103 is dd/mm/yyyy), read back
                    ' day first below, whatever the current culture.
                    ls_SQL = "SELECT format(Followup.fupDate,'dd/MM/yyyy') FROM(Followup) WHERE(Followup.empID =" & wl_EmpID & ")"
                Case 5, 7
                    ls_SQL = "SELECT convert(varchar,Followup.fupDate,103) FROM Followup WHERE(Followup.empID =" & wl_EmpID & ")"
            End Select
            wl_Conditions.BaseQuery = ls_SQL
            wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = wl_Conditions.GetQuery
            ' Grouping on the stored date gives one row per fupDate value instead of one per
            ' follow-up.
            ls_SQL = ls_SQL & " Group by Followup.fupdate"
            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            ls_SQL = String.Empty
            wl_Conditions = New ClsConditionBuilder

            ' For D dates and T types this runs D times T single-value queries, so 10 dates and 5
            ' types make 50 round trips.
            For Each Dtablerow As DataRow In Dtable.Rows
                NewDataRow = DT.NewRow
                For index As Short = 1 To DT.Columns.Count - 1
                    wl_Conditions = New ClsConditionBuilder
                    ls_SQL = "SELECT Count(Followup.enqID) AS CountOfenqID " & _
                             "FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID"
                    wl_Conditions.BaseQuery = ls_SQL
                    ' In the first pattern the slash stands for the culture's date separator; in
                    ' the quoted one it is a literal slash. The query text always has literal
                    ' slashes, so the second pattern still matches where the separator is a dot or
                    ' dash.
                    wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(Dtablerow(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)
                    wl_Conditions.Add("Followup.EmpID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)
                    ls_SQL = wl_Conditions.GetQuery
                    ' HAVING keeps only the group whose name equals the column's caption. Single
                    ' quotes in a type name are doubled so they stay inside the SQL string
                    ' literal.
                    ls_SQL = ls_SQL & " GROUP BY usrChild.usrcName HAVING (((usrChild.usrcName)='" & DT.Columns(index).Caption.Replace("'", "''") & "'))"
                    wlUsrChildName = clsDataStore.Access.GetSingleValue(ls_SQL)
                    NewDataRow(0) = Dtablerow(0)
                    NewDataRow(index) = wlUsrChildName
                    ' Tracks the largest cell so the Y axis can stop one above it: a highest count
                    ' of 4 sets RangeMax to 5.
                    If wlUsrChildName > wlEnquiryCount Then
                        wlEnquiryCount = wlUsrChildName
                    End If
                Next
                DT.Rows.Add(NewDataRow)
            Next
            ' With no dates in range the chart is unbound instead of keeping the previous table.
            If DT.Rows.Count > 0 Then
                ultraFollowupTypeChart.DataSource = DT
                ultraFollowupTypeChart.DataBind()
                ultraFollowupTypeChart.Axis.X.ScrollScale.Visible = True
                ultraFollowupTypeChart.Axis.Y.RangeMax = wlEnquiryCount + 1
                ultraFollowupTypeChart.Axis.Y.ScrollScale.Visible = True
            Else
                ultraFollowupTypeChart.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dash Borad")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the selection tree under a Dashboard root. My Report holds the current user, My Team
    ''' holds the teams owned by ObjectForm.gl_EmpID, and My Adhoc Team holds the ad hoc teams and
    ''' employees reporting to that user. Employee nodes get the empID as tag and team nodes get T
    ''' plus the tID, the convention AfterSelect parses.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim EmpDtable As DataTable
            Dim EmpDRow As DataRow

            Dim TeamDtable As DataTable
            Dim TeamDRow As DataRow

            Dim TeadetailDt As DataTable
            Dim TeamEmpDrow As DataRow

            Dim adhocTeamDt As DataTable
            Dim adhocTeamDrow As DataRow

            Dim AdhocDt As DataTable
            Dim AdhocDrow As DataRow

            Dim EmpSql As String
            Dim manager As TreeNode
            Dim MyReportEmp As TreeNode
            Dim tnTeam As TreeNode
            Dim MyTeamEmp As TreeNode
            Dim MyTeamNode As TreeNode
            Dim AdhocEmpNode As TreeNode
            Dim adhocTeamNode As TreeNode
            Dim adhocEmpTeamNode As TreeNode
            Dim EmpNode As TreeNode
            Dim rootNode As TreeNode
            'Add Dashboard Root Node
            rootNode = treeviewDashboard.Nodes.Add("Dashboard")
            rootNode.Tag = "Dashboard"
            'Add My Reports
            manager = rootNode.Nodes.Add("My Report")
            manager.Tag = "My Report"
            ' The nested Try reports a query failure and keeps the nodes already added; its
            ' Finally only drops local references.
            Try
                EmpSql = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                EmpDtable = clsDataStore.Access.FillStatement(EmpSql)
                ' My Team and My Adhoc Team are added inside this loop, so they appear once per
                ' returned employee row and not at all when the user's row is missing.
                For Each EmpDRow In EmpDtable.Rows
                    MyReportEmp = manager.Nodes.Add(EmpDRow("empName"))
                    MyReportEmp.Tag = EmpDRow("empID")
                    'Add My Team
                    EmpSql = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    TeamDtable = clsDataStore.Access.FillStatement(EmpSql)
                    tnTeam = rootNode.Nodes.Add("My Team")
                    tnTeam.Text = "My Team"
                    tnTeam.Tag = "My Team"
                    For Each TeamDRow In TeamDtable.Rows
                        MyTeamEmp = tnTeam.Nodes.Add(TeamDRow("tName"))
                        MyTeamEmp.Text = TeamDRow("tName")
                        ' The T prefix is what marks this node as a team in AfterSelect.
                        MyTeamEmp.Tag = "T" & TeamDRow("tid")
                        'Add Owner
                        EmpSql = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID " & _
                                 "WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & TeamDRow("tid")
                        ' Each team lists its owner first and then its members. Nodes.Add with an
                        ' id sets the node text, which the next line replaces with the name.
                        MyTeamNode = MyTeamEmp.Nodes.Add(ObjectForm.gl_EmpID)
                        ' The owner node is tagged with the current user's id, so selecting it
                        ' shows that user's own figures.
                        MyTeamNode.Text = clsDataStore.Access.GetSingleValue(EmpSql) & " (Owner)"
                        MyTeamNode.Tag = ObjectForm.gl_EmpID
                        EmpSql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee " & _
                                 "INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & TeamDRow("tID")
                        TeadetailDt = clsDataStore.Access.FillStatement(EmpSql)
                        For Each TeamEmpDrow In TeadetailDt.Rows
                            AdhocEmpNode = MyTeamEmp.Nodes.Add(TeamEmpDrow("empid"))
                            AdhocEmpNode.Text = TeamEmpDrow("empName")
                            AdhocEmpNode.Tag = TeamEmpDrow("empid")
                        Next
                    Next
                    'Add Adhoc Teams
                    EmpSql = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam " & _
                             "LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    adhocTeamDt = clsDataStore.Access.FillStatement(EmpSql)
                    adhocTeamNode = rootNode.Nodes.Add("My Adhoc Team")
                    adhocTeamNode.Tag = "TeamTitle"
                    'Add Adhoc Team
                    adhocEmpTeamNode = adhocTeamNode.Nodes.Add("Team")
                    adhocEmpTeamNode.Tag = "Team"
                    For Each adhocTeamDrow In adhocTeamDt.Rows
                        EmpNode = adhocEmpTeamNode.Nodes.Add(adhocTeamDrow("tName"))
                        EmpNode.Text = adhocTeamDrow("tName")
                        ' The same T prefix as under My Team, so ad hoc teams open the team path
                        ' when selected.
                        EmpNode.Tag = "T" & adhocTeamDrow("tID")
                        ' Each ad hoc team lists its owner from Team, marked (Owner), and then its
                        ' members from TeamEmployee, matching the layout under My Team.
                        EmpSql = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & adhocTeamDrow("tid")
                        AdhocDt = clsDataStore.Access.FillStatement(EmpSql)
                        For Each AdhocDrow In AdhocDt.Rows
                            AdhocEmpNode = EmpNode.Nodes.Add(AdhocDrow("EmpID"))
                            AdhocEmpNode.Text = AdhocDrow("empName") & " (Owner)"
                            AdhocEmpNode.Tag = AdhocDrow("EmpID")
                        Next
                        EmpSql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & adhocTeamDrow("tID")
                        TeadetailDt = clsDataStore.Access.FillStatement(EmpSql)
                        For Each TeamEmpDrow In TeadetailDt.Rows
                            AdhocEmpNode = EmpNode.Nodes.Add(TeamEmpDrow("empid"))
                            AdhocEmpNode.Text = TeamEmpDrow("empName")
                            AdhocEmpNode.Tag = TeamEmpDrow("empid")
                        Next
                    Next
                    'Add Adhoc employees
                    EmpNode = adhocTeamNode.Nodes.Add("Employee")
                    EmpNode.Tag = "EmployeeTitle"
                    ' The WHERE condition on an AdhocEmployee column drops Employee rows that have
                    ' no match, so the LEFT JOIN returns only the user's ad hoc employees.
                    EmpSql = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, " & _
                             "AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee " & _
                             "ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    AdhocDt = clsDataStore.Access.FillStatement(EmpSql)
                    For Each AdhocDrow In AdhocDt.Rows
                        AdhocEmpNode = EmpNode.Nodes.Add(AdhocDrow("empid"))
                        AdhocEmpNode.Text = AdhocDrow("empName")
                        AdhocEmpNode.Tag = AdhocDrow("empid")
                    Next
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                EmpDRow = Nothing
                TeamEmpDrow = Nothing
                TeamDRow = Nothing
                EmpSql = Nothing
                TeadetailDt = Nothing
                AdhocDrow = Nothing
                MyReportEmp = Nothing
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Both name methods write to lblEmpName, so whichever runs last decides its text. The local
    ''' ls_Sql hides the class-level ls_SQL, because VB names ignore case, so the shared query text
    ''' is left untouched.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_Sql, ls_EmpName As String

            ls_Sql = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_EmpName = clsDataStore.Access.GetSingleValue(ls_Sql)
            lblEmpName.Text = "Employee : " & ls_EmpName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shows the selected team's name with a Team prefix in the same label the employee path uses.
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim ls_Sql, ls_EmpName As String

            ls_Sql = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            ls_EmpName = clsDataStore.Access.GetSingleValue(ls_Sql)
            lblEmpName.Text = "Team : " & ls_EmpName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Team counterpart of wp_CreateTable, with the same type columns and chart binding. Its dates
    ''' and counts cover follow-ups of the team's members from TeamEmployee and of its owner from
    ''' Team.empID together.
    ''' </summary>
    Private Sub wp_CreateTeamTable()
        Dim Dtable As New DataTable
        Dim wl_Conditions As New ClsConditionBuilder
        Dim ls_SQLMonthlyTaskCounts, ls_SQLTakAmount As String
        ls_SQLMonthlyTaskCounts = "" : ls_SQLTakAmount = ""
        Try
            Dim wlEnquiryCount As Long
            Dim wlUsrChildName As Integer
            Dim dtItem As DataColumn
            Dim DT As New DataTable("Data")
            Dim NewDataRow As DataRow
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " GROUP BY usrChild.usrcName ORDER BY usrChild.usrcName"
                Case 5, 7
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Name]" & _
                             " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID" & _
                             " GROUP BY usrChild.usrcName ORDER BY usrChild.usrcName"
            End Select

            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            dtItem = New DataColumn("Date", Type.GetType("System.String"))
            DT.Columns.Add(dtItem)
            If Dtable.Rows.Count > 0 Then
                For Each DataRow1 As DataRow In Dtable.Rows
                    dtItem = New DataColumn(DataRow1(0).ToString, Type.GetType("System.Double"))
                    DT.Columns.Add(dtItem)
                Next
            End If
            ls_SQL = String.Empty
            Dtable = New DataTable
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The date list has two pieces joined with UNION ALL. This piece opens the
                    ' parenthesis of a derived table and the second piece closes it. The outer
                    ' SELECT DISTINCT removes dates that both pieces return.
                    ls_SQLMonthlyTaskCounts = " SELECT distinct Date FROM (" & _
                                     " SELECT format(Followup.fupDate,'dd/MM/yyyy') AS [Date] " & _
                                     "FROM Followup WHERE Followup.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonthlyTaskCounts = " SELECT distinct Date FROM (" & _
                                     " SELECT convert(varchar,Followup.fupDate,103) AS [Date] " & _
                                     "FROM Followup WHERE Followup.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
            End Select

            ' Each piece gets its own builder, because the range condition has to sit inside its
            ' own subquery.
            wl_Conditions.BaseQuery = ls_SQLMonthlyTaskCounts
            wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonthlyTaskCounts = wl_Conditions.GetQuery
            ' The trailing UNION ALL joins this piece to the owner piece built next.
            ls_SQLMonthlyTaskCounts = ls_SQLMonthlyTaskCounts & " Group by Followup.fupdate UNION ALL "
            wl_Conditions = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQLTakAmount = " SELECT format(Followup.fupDate,'dd/MM/yyyy') AS [Date] " & _
                                     "FROM Followup WHERE Followup.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLTakAmount = " SELECT convert(varchar,Followup.fupDate,103) AS [Date] " & _
                                     "FROM Followup WHERE Followup.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
            End Select

            wl_Conditions.BaseQuery = ls_SQLTakAmount
            wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLTakAmount = wl_Conditions.GetQuery
            ls_SQLTakAmount = ls_SQLTakAmount & " Group by Followup.fupdate)"
            ls_SQL = ls_SQLMonthlyTaskCounts + ls_SQLTakAmount
            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            ls_SQL = String.Empty
            ls_SQLMonthlyTaskCounts = String.Empty
            ls_SQLTakAmount = String.Empty
            wl_Conditions = New ClsConditionBuilder

            For Each Dtablerow As DataRow In Dtable.Rows
                NewDataRow = DT.NewRow
                For index As Short = 1 To DT.Columns.Count - 1
                    wl_Conditions = New ClsConditionBuilder
                    ' Each cell uses the same shape: the member count and the owner count are
                    ' joined by UNION ALL inside SUM. A date with 2 member follow-ups and 1 owner
                    ' follow-up of a type gives 3.
                    ls_SQLMonthlyTaskCounts = "SELECT SUM(CountOfenqID) AS [Type] " & _
                                    "FROM ( SELECT Count(Followup.enqID) AS CountOfenqID " & _
                                     "FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID"
                    wl_Conditions.BaseQuery = ls_SQLMonthlyTaskCounts
                    wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(Dtablerow(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)
                    ls_SQLMonthlyTaskCounts = wl_Conditions.GetQuery
                    ' The appended text starts with AND, so it extends the condition the builder
                    ' placed after the base query. Here the type filter sits in WHERE rather than
                    ' HAVING.
                    ls_SQLMonthlyTaskCounts = ls_SQLMonthlyTaskCounts & " AND Followup.EmpID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcName='" & DT.Columns(index).Caption.Replace("'", "''") & "' " & "GROUP BY usrChild.usrcName UNION ALL "

                    wl_Conditions = New ClsConditionBuilder
                    ls_SQLTakAmount = " SELECT Count(Followup.enqID) AS CountOfenqID " & _
                                     "FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID"
                    wl_Conditions.BaseQuery = ls_SQLTakAmount
                    wl_Conditions.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Date.ParseExact(CStr(Dtablerow(0)), New String() {"dd/MM/yyyy", "dd'/'MM'/'yyyy"}, System.Globalization.CultureInfo.CurrentCulture, System.Globalization.DateTimeStyles.None), Nothing, True)
                    ls_SQLTakAmount = wl_Conditions.GetQuery
                    ls_SQLTakAmount = ls_SQLTakAmount & " AND Followup.EmpID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcName='" & DT.Columns(index).Caption.Replace("'", "''") & "' " & "GROUP BY usrChild.usrcName)"

                    ls_SQL = ls_SQLMonthlyTaskCounts + ls_SQLTakAmount
                    ' SUM over no rows yields NULL, which becomes 0 here; otherwise the query runs
                    ' a second time to read the value.
                    If IsDBNull(clsDataStore.Access.GetSingleValue(ls_SQL)) = True Then
                        wlUsrChildName = 0
                    Else
                        wlUsrChildName = clsDataStore.Access.GetSingleValue(ls_SQL)
                    End If
                    NewDataRow(0) = Dtablerow(0)
                    NewDataRow(index) = wlUsrChildName
                    ' Same running maximum as the employee chart, used for the Y axis limit below.
                    If wlUsrChildName > wlEnquiryCount Then
                        wlEnquiryCount = wlUsrChildName
                    End If
                Next
                DT.Rows.Add(NewDataRow)
            Next
            If DT.Rows.Count > 0 Then
                ultraFollowupTypeChart.DataSource = DT
                ultraFollowupTypeChart.DataBind()
                ultraFollowupTypeChart.Axis.X.ScrollScale.Visible = True
                ultraFollowupTypeChart.Axis.Y.RangeMax = wlEnquiryCount + 1
                ultraFollowupTypeChart.Axis.Y.ScrollScale.Visible = True
            Else
                ultraFollowupTypeChart.DataSource = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Dash Borad")
        End Try
    End Sub
    ''' <summary>
    ''' Team counterpart of wp_Fill. It counts follow-ups per type for members and owner, merges
    ''' them by name, writes percentages, and then calls wp_CreateTeamTable.
    ''' </summary>
    Private Sub wp_FillTeamData()
        Dim lo_Condition As New ClsConditionBuilder
        Dim ls_SQLMonthlyTaskCounts As String = ""
        Dim ls_SQLTakAmount As String = ""
        Try
            Dim Dtable As New DataTable
            ' The pickers' range is written back to the fields in year/month/day form, so FromDate
            ' and ToDate return the range of the last team fill.
            ls_FromDate = Format(dtpFromDate.Value, "yyyy/MM/dd")
            ls_ToDate = Format(dtpToDate.Value, "yyyy/MM/dd")
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' Inner selects count per type for members and for the owner, and the outer
                    ' query groups by Name and sums Count1. A type with 4 member and 2 owner
                    ' follow-ups shows 6, and the % column is a zero placeholder filled in code.
                    ls_SQLMonthlyTaskCounts = "SELECT Name,Sum(Count1) AS [Count],cdbl(0) AS [%] FROM ( " & _
                                              "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name], " & _
                                              "Count(Followup.fupID) AS [Count1],0 AS [%]" & _
                                              " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID WHERE " & _
                                             "Followup.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLMonthlyTaskCounts = "SELECT Name,Sum(Count1) AS [Count],0.0 AS [%] FROM ( " & _
                                            "SELECT isnull(usrChild.usrcName,' ') AS [Name], " & _
                                            "Count(Followup.fupID) AS [Count1],0 AS [%]" & _
                                            " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID WHERE " & _
                                             "Followup.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")"

            End Select
            lo_Condition.BaseQuery = ls_SQLMonthlyTaskCounts
            lo_Condition.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLMonthlyTaskCounts = lo_Condition.GetQuery
            ls_SQLMonthlyTaskCounts = ls_SQLMonthlyTaskCounts & " GROUP BY usrChild.usrcName UNION ALL "
            lo_Condition = New ClsConditionBuilder
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQLTakAmount = " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Name], " & _
                                            "Count(Followup.fupID) AS [Count1],0 AS [%]" & _
                                            " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID WHERE " & _
                                             "Followup.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"
                Case 5, 7
                    ls_SQLTakAmount = " SELECT isnull(usrChild.usrcName,' ') AS [Name], " & _
                                            "Count(Followup.fupID) AS [Count1],0 AS [%]" & _
                                            " FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID WHERE " & _
                                             "Followup.empID IN(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")"

            End Select
            lo_Condition.BaseQuery = ls_SQLTakAmount
            lo_Condition.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQLTakAmount = lo_Condition.GetQuery
            ' Closes the derived table, aliased A, and groups its rows by name to merge the member
            ' and owner counts.
            ls_SQLTakAmount = ls_SQLTakAmount & " GROUP BY usrChild.usrcName) AS A GROUP BY Name"
            ls_SQL = ls_SQLMonthlyTaskCounts + ls_SQLTakAmount
            clsDataStore.Access.FillStatement(ls_SQL, Dtable)
            If Dtable.Rows.Count > 0 Then
                ultraPieFollowupTypeChart.DataSource = Dtable
                ultraPieFollowupTypeChart.DataBind()
                grdFollowupType.DataSource = Dtable
                wp_AddTableStyles()
                Dim total As Double = 0
                ' Percentages are worked out as in wp_Fill, over the merged counts.
                total = Dtable.Compute("Sum(Count)", "")
                If total <> 0 Then
                    For Each t1 As DataGridViewRow In grdFollowupType.Rows
                        t1.Cells(2).Value = Math.Round(((t1.Cells(1).Value / total) * 100), 2)
                    Next
                End If
            Else
                grdFollowupType.DataSource = Nothing
                ultraPieFollowupTypeChart.DataSource = Nothing
            End If
            ' Runs even when no counts were found, so the per-date chart follows the same team and
            ' range.
            wp_CreateTeamTable()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sizes and aligns the three bound columns. It expects the Name, Count and % columns that both
    ''' fill methods bind. Column 1 ends up right-aligned, from the later of its two alignment
    ''' settings.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            With grdFollowupType
                .Columns(0).Width = 230
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 50
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
