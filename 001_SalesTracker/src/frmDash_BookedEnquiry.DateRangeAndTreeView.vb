' Sets a from/to date range on the two date pickers from a preset chosen in cboDateRange, then
' refreshes the dashboard for whichever of wl_EmpID and wl_TeamID is set, running the employee
' routines before the team routines. The Show button runs the same refresh with the dates already
' in the pickers. The four charts show a fixed "Data Not Available." label when they get no usable
' data. A tree view lists the signed-in employee (ObjectForm.gl_EmpID), the teams they own and the
' adhoc teams and employees that report to them, with team nodes tagged "T" plus the team ID and
' employee nodes tagged with the bare employee ID.
#Region " Imports "

Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Data.Series
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared
Imports Infragistics.UltraChart.Resources.Appearance
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.Misc
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Data.Style
Imports Infragistics.Win.UltraWinSchedule

#End Region

Partial Public Class frmDash_BookedEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction


#Region " Variable Declaration "

#End Region


    ''' <summary>
    ''' Only the two pickers change here, and the refresh runs afterwards. Text that matches no Case
    ''' leaves the pickers as they were but still refreshes.
    ''' </summary>
    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_StartMonth As String = ""
            Dim ld_StartMonth As Date
            Dim ls_EndMonth As String = ""
            Dim ld_EndMonth As Date
            Dim li_NewDay As Integer = 0
            Dim li_CurrentDay As Integer = 0

            Dim ls_dateMonth As String = cboDateRange.Text

            ' The Case labels must match the combo's item text exactly, including capitals and
            ' spaces.
            Select Case ls_dateMonth

                ' The range runs from the latest Monday up to and including today. On a Monday
                ' both pickers get today and Exit Select skips the search.
                Case "This Week"
                    Dim ls_WeekSelected As String = cboDateRange.Text
                    ' A Date assigned to this String takes the current culture's format, and CDate
                    ' reads it back the same way, so the To value comes back as today.
                    ls_StartMonth = Now.Date
                    ld_StartMonth = Now.Date
                    ' DayOfWeek counts Sunday as 0, and it is moved to 7 so that a Sunday searches
                    ' back through the whole week.
                    li_CurrentDay = CInt(Now.DayOfWeek)
                    ' The With expression is evaluated once, so .DayOfWeek here is always today's.
                    With ld_StartMonth.Date
                        If .DayOfWeek = DayOfWeek.Monday Then
                            dtpFromDate.Value = ld_StartMonth
                            dtpToDate.Value = CDate(ls_StartMonth)
                            Exit Select
                        Else
                            If li_CurrentDay = 0 Then
                                li_CurrentDay = 7
                            End If
                            li_NewDay = li_CurrentDay
                        End If
                        ' Steps back one day at a time until a Monday is found, at most
                        ' li_CurrentDay times, and the Monday is always reached first. For
                        ' example, on a Thursday (4) it steps to Wednesday, Tuesday and then
                        ' Monday, and the range is Monday to Thursday. On a Sunday (7) it needs
                        ' six steps.
                        Do Until li_NewDay < 1
                            ld_StartMonth = ld_StartMonth.AddDays(-1)
                            With ld_StartMonth.Date
                                If .DayOfWeek = DayOfWeek.Monday Then
                                    dtpFromDate.Value = ld_StartMonth
                                    dtpToDate.Value = CDate(ls_StartMonth)
                                    Exit Do
                                End If
                            End With
                            li_NewDay = li_NewDay - 1
                        Loop
                    End With

                Case "Last Week"

                    Dim ld_Tdy As Date = Now.Date
                    ' DayOfWeek counts Sunday as 0, so this steps back to the latest Sunday and
                    ' the range runs from the Monday six days before it to that Sunday. For
                    ' example, on a Wednesday it goes back 3 days to Sunday, and the range starts
                    ' the Monday before. On a Sunday seven days are subtracted, so the range ends
                    ' a week back.
                    Dim ld_DayPrev As Date = ld_Tdy.AddDays(0 - If(Now.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Now.DayOfWeek)))
                    Dim ld_WeekBeg As Date = ld_DayPrev.AddDays(-6)
                    dtpFromDate.Value = ld_WeekBeg
                    dtpToDate.Value = ld_DayPrev

                ' From the first of the current month to today. For example, on 17 March the
                ' pickers show 1 March and 17 March.
                Case "This Month"

                    ' ls_EndMonth holds the month number here, only to build ls_StartMonth. The
                    ' next lines reuse it for today's date as a string.
                    ls_EndMonth = Now.Month
                    ' The first of the month is built from its parts, whatever the culture's
                    ' short date format, as in "Last Month".
                    ls_StartMonth = "01/" & ls_EndMonth & "/" & Now.Year
                    ld_StartMonth = New Date(Now.Year, Now.Month, 1)
                    ls_EndMonth = Now.Date

                    dtpFromDate.Value = ld_StartMonth
                    ' The String is converted back to a Date here in the current culture, the same
                    ' culture it was written in.
                    dtpToDate.Value = ls_EndMonth


                ' Only the Year and Month of the date one month back are used, so the clamping of
                ' the day by AddMonths does not matter. For example, 31 March gives February, and
                ' the range is 1 February to 28 February, or the 29th in a leap year because
                ' DaysInMonth allows for it. In January, AddMonths rolls back to December of the
                ' year before.
                Case "Last Month"

                    Dim ld_CurrentDate As Date = Now.Date
                    ld_StartMonth = ld_CurrentDate.AddMonths(-1)
                    ls_StartMonth = "01" & "/" & ld_StartMonth.Month & "/" & ld_StartMonth.Year

                    dtpFromDate.Value = New Date(ld_StartMonth.Year, ld_StartMonth.Month, 1)
                    ls_EndMonth = DateTime.DaysInMonth(ld_StartMonth.Year, ld_StartMonth.Month) & "/" & ld_StartMonth.Month & "/" & ld_StartMonth.Year
                    dtpToDate.Value = New Date(ld_StartMonth.Year, ld_StartMonth.Month, DateTime.DaysInMonth(ld_StartMonth.Year, ld_StartMonth.Month))

                ' From and To are both today, after a round trip through a culture-formatted
                ' string.
                Case "Today"
                    ls_StartMonth = CStr(Now.Date)
                    ld_StartMonth = CDate(ls_StartMonth)
                    ls_EndMonth = ls_StartMonth
                    dtpFromDate.Value = ld_StartMonth
                    dtpToDate.Value = CDate(ls_EndMonth)

                ' Both pickers get the day before today.
                Case "Yesterday"
                    ls_StartMonth = CStr(Now.Date)
                    ld_StartMonth = CDate(ls_StartMonth)
                    ls_StartMonth = CStr(ld_StartMonth.AddDays(-1))
                    ld_StartMonth = CDate(ls_StartMonth)
                    ls_EndMonth = ls_StartMonth
                    dtpFromDate.Value = ld_StartMonth
                    dtpToDate.Value = CDate(ls_EndMonth)

                ' From seven days before today to today. For example, on the 17th the pickers show
                ' the 10th and the 17th.
                Case "Last 7 Days"
                    ls_StartMonth = CStr(Now.Date)
                    ld_StartMonth = CDate(ls_StartMonth)
                    ls_StartMonth = CStr(ld_StartMonth.AddDays(-7))
                    ld_StartMonth = CDate(ls_StartMonth)

                    ls_EndMonth = CStr(Now.Date)
                    dtpFromDate.Value = ld_StartMonth
                    dtpToDate.Value = CDate(ls_EndMonth)

                ' The same as "Last 7 Days" but thirty days back. For example, on 31 March the
                ' range starts on 1 March.
                Case "Last 30 Days"
                    ls_StartMonth = CStr(Now.Date)
                    ld_StartMonth = CDate(ls_StartMonth)
                    ls_StartMonth = CStr(ld_StartMonth.AddDays(-30))
                    ld_StartMonth = CDate(ls_StartMonth)

                    ls_EndMonth = CStr(Now.Date)
                    dtpFromDate.Value = ld_StartMonth
                    dtpToDate.Value = CDate(ls_EndMonth)

            End Select

            ' The refresh has its own Try, so a failure while loading data is reported with its
            ' own message box after the date pickers have already been updated.
            Try
                ' Comparing with Nothing tests for the type's default value. If both IDs are set,
                ' both branches run in this order.
                If wl_EmpID <> Nothing Then
                    wp_Fill()
                    wp_FillEmployeeName()
                End If
                If wl_TeamID <> Nothing Then
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Both Catch blocks only show the message and do not rethrow, so the cursor is always put
        ' back to the arrow.
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Refreshes with whatever dates the pickers hold now, so dates picked by hand are used without
    ''' choosing a preset. The logic is the same as the tail of
    ''' cboDateRange_SelectionChangeCommitted.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If wl_EmpID <> Nothing Then
                wp_Fill()
                wp_FillEmployeeName()
            End If
            If wl_TeamID <> Nothing Then
                wp_FillTeamName()
                wp_FillTeamData()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Replaces the chart's usual invalid-data text with a centred dark grey label. The three
    ''' handlers below apply the same styling to the other charts.
    ''' </summary>
    Private Sub ultraBookEnquiryChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraBookEnquiryChart.InvalidDataReceived
        e.Text = ("Data Not Available.")
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        ' With best fit turned off, the label stays at the 12-point bold font set above rather
        ' than being resized to fit the chart.
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieProductChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductChart.InvalidDataReceived
        e.Text = ("Data Not Available.")
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieProductValue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductValue.InvalidDataReceived
        e.Text = ("Data Not Available.")
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieReasonChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieReasonChart.InvalidDataReceived
        e.Text = ("Data Not Available.")
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub wp_FillEmployeeName()

        Try
            Dim ls_Sql As String
            Dim ls_EmployeeName As String


            ' The ID is joined straight into the SQL text. GetSingleValue returns the first value
            ' of the result, which is shown in the label.
            ls_Sql = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_EmployeeName = clsDataStore.Access.GetSingleValue(ls_Sql)
            ' wp_FillTeamName writes to this same label, so when both IDs are set the team name,
            ' which is filled later, is what stays visible.
            lblEmpName.Text = "Employee : " & ls_EmployeeName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FillTeamName()


        Try
            Dim ls_Sql As String
            Dim ls_TeamName As String


            ' Looks up the team by tID and reuses lblEmpName, showing the name with a "Team : "
            ' prefix.
            ls_Sql = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            ls_TeamName = clsDataStore.Access.GetSingleValue(ls_Sql)
            lblEmpName.Text = "Team : " & ls_TeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Appends a "Dashboard" root to treeviewDashBoard without clearing the existing nodes. The Tag
    ''' values set here tell node kinds apart: fixed strings for headings, "T" plus tID for teams,
    ''' and the employee ID for people.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()

        Try

            Dim ls_SQl As String
            Dim ldtb_Table As DataTable
            Dim ldtb_table_Team As DataTable
            Dim ldtb_table_TeamEmp As DataTable
            Dim ldtb_table_AdhocEmp As DataTable
            Dim ldrow_EmpTeam As DataRow
            Dim ldrow_Team As DataRow
            Dim ldrow_TeamEmp As DataRow
            Dim ldrow_AdhocEmp As DataRow

            'Add to Treeview the Dashboard Level
            Dim lTreeNode_LvL_1 As TreeNode = treeviewDashBoard.Nodes.Add("Dashboard")
            lTreeNode_LvL_1.Tag = "Dashboard"

            Dim lTreeNode_tmpLvL_2 As TreeNode = lTreeNode_LvL_1.Nodes.Add("My Report")
            lTreeNode_tmpLvL_2.Tag = "My Report"

            Dim lTreeNode_tmpLvl_3 As TreeNode
            Dim lTreeNode_tmpLvl_4 As TreeNode
            Dim lTreeNode_tmpLvL_2_1 As TreeNode
            Dim lTreeNode_tmpLvL_2_2 As TreeNode
            Dim lTreeNode_tmpLvL_2_3 As TreeNode

            ' If this part fails, the message box is shown and every node already added stays in
            ' the tree.
            Try
                'Get Employee Name
                ls_SQl = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                ldtb_table_TeamEmp = clsDataStore.Access.FillStatement(ls_SQl)

                ' Everything below, including the "My Team" and "My Adhoc Team" sections, is added
                ' once for each row this query returns, so no employee row means neither section
                ' is built.
                For Each ldrow_TeamEmp In ldtb_table_TeamEmp.Rows

                    'add here the employeename to treeview
                    lTreeNode_tmpLvL_2_1 = lTreeNode_tmpLvl_2.Nodes.Add(ldrow_TeamEmp("empName"))
                    lTreeNode_tmpLvL_2_1.Tag = ldrow_TeamEmp("empID")

                    ' Add here the team under that employee
                    ls_SQl = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    ' Teams owned by the signed-in employee, matched on Team.empID.
                    ldtb_Table = clsDataStore.Access.FillStatement(ls_SQl)

                    lTreeNode_tmpLvl_3 = lTreeNode_LvL_1.Nodes.Add("My Team")
                    lTreeNode_tmpLvl_3.Text = "My Team"
                    lTreeNode_tmpLvl_3.Tag = "My Team"

                    ' Each owned team gets an owner node first and then one node for each member.
                    For Each ldrow_Team In ldtb_Table.Rows
                        'add the team to the treeview
                        lTreeNode_tmpLvL_2_2 = lTreeNode_tmpLvl_3.Nodes.Add(ldrow_Team("tName"))
                        lTreeNode_tmpLvL_2_2.Text = ldrow_Team("tName")
                        ' The "T" prefix keeps a team ID distinct from employee IDs, which are
                        ' stored in Tag without a prefix.
                        lTreeNode_tmpLvL_2_2.Tag = "T" & ldrow_Team("tid")


                        ls_SQl = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & ldrow_Team("tid")
                        ' The node is created with the ID as its text, and the text is then
                        ' replaced by the owner's name plus " (Owner)".
                        lTreeNode_tmpLvL_2_3 = lTreeNode_tmpLvL_2_2.Nodes.Add(ObjectForm.gl_EmpID)
                        lTreeNode_tmpLvL_2_3.Text = clsDataStore.Access.GetSingleValue(ls_SQl) & " (Owner)"
                        lTreeNode_tmpLvL_2_3.Tag = ObjectForm.gl_EmpID

                        'add here the team members under that team
                        ls_SQl = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & ldrow_Team("tID")
                        ' The INNER JOIN leaves out TeamEmployee rows that have no matching
                        ' Employee row.
                        ldtb_table_Team = clsDataStore.Access.FillStatement(ls_SQl)


                        For Each ldrow_AdhocEmp In ldtb_table_Team.Rows
                            'add the team member to the treeview
                            lTreeNode_tmpLvL_2_3 = lTreeNode_tmpLvL_2_2.Nodes.Add(ldrow_AdhocEmp("empid"))
                            lTreeNode_tmpLvL_2_3.Text = ldrow_AdhocEmp("empName")
                            lTreeNode_tmpLvL_2_3.Tag = ldrow_AdhocEmp("empid")

                        Next


                    Next

                    'TeamAdhoc
                    ls_SQl = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName " & _
                    "FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID " & _
                    "WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ' Adhoc teams whose reporting employee is the signed-in one. The LEFT JOIN
                    ' keeps an adhocteam row even if no Team row matches it.
                    ldtb_table_Team = clsDataStore.Access.FillStatement(ls_SQl)

                    'add the Adhoc under that employee
                    lTreeNode_tmpLvl_3 = lTreeNode_LvL_1.Nodes.Add("My Adhoc Team")
                    ' The heading has two children: "Team" for the adhoc teams and "Employee" for
                    ' single adhoc employees.
                    lTreeNode_tmpLvl_3.Tag = "TeamTitle"

                    lTreeNode_tmpLvl_4 = lTreeNode_tmpLvl_3.Nodes.Add("Team")
                    lTreeNode_tmpLvl_4.Tag = "Team"

                    ' For Each reads ldtb_table_Team once, so reassigning that variable at the
                    ' members query inside the loop does not change the rows being looped over.
                    For Each ldrow_Team In ldtb_table_Team.Rows
                        'add the team to the treeview
                        lTreeNode_tmpLvL_2_2 = lTreeNode_tmpLvl_4.Nodes.Add(ldrow_Team("tName"))
                        lTreeNode_tmpLvL_2_2.Text = ldrow_Team("tName")
                        lTreeNode_tmpLvL_2_2.Tag = "T" & ldrow_Team("tID")

                        ' Unlike the owned-team section, this lists each owner row the Team query
                        ' returns, each with " (Owner)" added to its text.
                        ls_SQl = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & ldrow_Team("tid")
                        ldtb_table = clsDataStore.Access.FillStatement(ls_SQl)

                        For Each ldrow_EmpTeam In ldtb_table.Rows
                            lTreeNode_tmpLvL_2_3 = lTreeNode_tmpLvL_2_2.Nodes.Add(ldrow_EmpTeam("EmpID"))
                            lTreeNode_tmpLvL_2_3.Text = ldrow_EmpTeam("empName") & " (Owner)"
                            lTreeNode_tmpLvL_2_3.Tag = ldrow_EmpTeam("EmpID")
                        Next
                        'add here the team members under that team
                        ls_SQl = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & ldrow_Team("tID")
                        ldtb_table_Team = clsDataStore.Access.FillStatement(ls_SQl)

                        For Each ldrow_AdhocEmp In ldtb_table_Team.Rows
                            'add the team member to the treeview
                            lTreeNode_tmpLvL_2_3 = lTreeNode_tmpLvL_2_2.Nodes.Add(ldrow_AdhocEmp("empid"))
                            lTreeNode_tmpLvL_2_3.Text = ldrow_AdhocEmp("empName")
                            lTreeNode_tmpLvL_2_3.Tag = ldrow_AdhocEmp("empid")

                        Next
                    Next

                    'add the Adhoc under that employee
                    lTreeNode_tmpLvl_4 = lTreeNode_tmpLvl_3.Nodes.Add("Employee")
                    ' Single adhoc employees go under this node, next to the adhoc "Team" node.
                    lTreeNode_tmpLvl_4.Tag = "EmployeeTitle"

                    'here we get the employee adhoc
                    ls_SQl = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, " & _
                        "AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID " & _
                        "FROM Employee LEFT JOIN AdhocEmployee " & _
                        "ON Employee.empID = AdhocEmployee.empID " & _
                        "WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ldtb_table_AdhocEmp = clsDataStore.Access.FillStatement(ls_SQl)

                    ' Each node's text is replaced by the employee's name, and its Tag holds the
                    ' employee ID, matching the member nodes above.
                    For Each ldrow_AdhocEmp In ldtb_table_AdhocEmp.Rows
                        'add the Adhoc employee to the treeview
                        lTreeNode_tmpLvL_2_1 = lTreeNode_tmpLvl_4.Nodes.Add(ldrow_AdhocEmp("empid"))
                        lTreeNode_tmpLvL_2_1.Text = ldrow_AdhocEmp("empName")
                        lTreeNode_tmpLvL_2_1.Tag = ldrow_AdhocEmp("empid")


                    Next

                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' Only local references are released here. The nodes already added stay in the
                ' tree view.
                ldrow_Team = Nothing
                ldrow_AdhocEmp = Nothing
                ldrow_EmpTeam = Nothing
                ls_SQl = Nothing
                ldtb_Table = Nothing
                ldtb_table_Team = Nothing
                lTreeNode_tmpLvL_2_1 = Nothing
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
