Partial Public Class frmDashBoard
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents treeviewDashBoard As System.Windows.Forms.TreeView

#Region "Module Level Variable Declaration"
    ''' <summary>
    ''' The selected team, read by wp_FillTeamName for the same label.
    ''' </summary>
    Private wl_TeamID As Long
#End Region


#Region "Private Procedures"
    'Name:Create TreeView
    'Date:08/22/2009
    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim wtnDashboard As TreeNode

            'Adding head node to treeview:Dashboard
            wtnDashboard = treeviewDashBoard.Nodes.Add("Dashboard")
            wtnDashboard.Tag = "Dashboard"

            'Add Team Name:-"My Report"
            Dim wtnMyReport As TreeNode
            wtnMyReport = wtnDashboard.Nodes.Add("My Report")
            wtnMyReport.Tag = "My Report"
            Dim wdtrResult As DataTable
            Dim wdtrResult1 As DataTable
            Dim wdtrResult2 As DataTable
            Dim wdrowResult As DataRow
            Dim wdrowResult1 As DataRow
            Dim wdrowResult2 As DataRow
            Dim wtnMyReportemp As TreeNode 'object of node
            Dim wstrSql As String
            Try
                wstrSql = "SELECT empName,empID FROM Employee WHERE empID =" & gl_EmpID
                wdtrResult = Access.FillStatement(wstrSql)
                ' The My Team and My Adhoc Team sections are built inside this loop, so they
                ' appear once per row returned for gl_EmpID. With no matching employee row, only
                ' Dashboard and My Report are shown.
                For Each wdrowResult In wdtrResult.Rows
                    wtnMyReportemp = wtnMyReport.Nodes.Add(wdrowResult("empName"))
                    wtnMyReportemp.Tag = wdrowResult("empID") 'TaG will be used to determine whether the node added is for employee or for team.

                    'Start  Team report
                    wstrSql = "SELECT tID,tName FROM Team WHERE empID =" & gl_EmpID
                    wdtrResult1 = Access.FillStatement(wstrSql)

                    Dim wtnTeam As TreeNode 'object of node
                    wtnTeam = wtnDashboard.Nodes.Add("My Team")
                    wtnTeam.Text = "My Team"
                    wtnTeam.Tag = "My Team"

                    For Each wdrowResult1 In wdtrResult1.Rows
                        Dim wtnMyTeamtea As TreeNode 'object of node
                        wtnMyTeamtea = wtnTeam.Nodes.Add(wdrowResult1("tName")) 'getting the team name to be added in the node.
                        wtnMyTeamtea.Text = wdrowResult1("tName")
                        ' A team node's Tag is a string "T" followed by the team ID, for example
                        ' team 12 gives "T12". Employee nodes carry the bare empID, so code
                        ' reading Tag can tell teams from employees by the leading letter.
                        wtnMyTeamtea.Tag = "T" & wdrowResult1("tid") ' letter "T"and team ID from DB to be identify that node is for Team

                        'Adding owner name to team
                        wstrSql = "SELECT Employee.empName FROM Team LEFT JOIN " & _
                                    "Employee ON Team.empID = Employee.empID WHERE Team.empID =" & gl_EmpID & _
                                    "AND Team.tid=" & wdrowResult1("tid")
                        Dim wtnTeamMemberOwner As TreeNode
                        ' The owner node goes in before the member nodes, so it is always the
                        ' first child of the team node.
                        wtnTeamMemberOwner = wtnMyTeamtea.Nodes.Add(gl_EmpID)
                        wtnTeamMemberOwner.Text = Access.GetSingleValue(wstrSql) & " (Owner)"
                        wtnTeamMemberOwner.Tag = gl_EmpID


                        'Start Adding team members node to existing team node
                        wstrSql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN" & _
                                                        " Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & wdrowResult1("tID")
                        wdtrResult2 = Access.FillStatement(wstrSql)

                        For Each wdrowResult2 In wdtrResult2.Rows
                            Dim wtnMyTeamatt As TreeNode 'object of node
                            ' Nodes.Add takes the ID only as initial text. The next line replaces
                            ' it with the employee name.
                            wtnMyTeamatt = wtnMyTeamtea.Nodes.Add(wdrowResult2("empid"))
                            wtnMyTeamatt.Text = wdrowResult2("empName")
                            wtnMyTeamatt.Tag = wdrowResult2("empid")
                        Next
                        'END of Adding team members node to existing team node

                    Next
                    'End of team report


                    'Start of Adhoc Team Report
                    wstrSql = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName " & _
                            "FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID" & _
                            " WHERE adhocteam.attReportingTo_EmpID=" & gl_EmpID
                    wdtrResult1 = Access.FillStatement(wstrSql)

                    Dim wtnTeamAdhoc As TreeNode 'object of node
                    wtnTeamAdhoc = wtnDashboard.Nodes.Add("My Adhoc Team")
                    ' This Tag is "TeamTitle", not the node text, so code that matches on Tag must
                    ' use this value.
                    wtnTeamAdhoc.Tag = "TeamTitle"

                    'Start Add Team node to Adhoc team Title
                    Dim wtnAdhocTeam As TreeNode 'object of node
                    wtnAdhocTeam = wtnTeamAdhoc.Nodes.Add("Team")
                    wtnAdhocTeam.Tag = "Team"
                    For Each wdrowResult1 In wdtrResult1.Rows
                        Dim wtnMyTeamtea As TreeNode 'object of node
                        wtnMyTeamtea = wtnAdhocTeam.Nodes.Add(wdrowResult1("tName")) 'getting the team name to be added in the node.
                        wtnMyTeamtea.Text = wdrowResult1("tName")
                        wtnMyTeamtea.Tag = "T" & wdrowResult1("tID") ' letter "T"and team ID from DB to be identify that node is for Team
                        wstrSql = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN " & _
                                    "Employee ON Team.empID = Employee.empID WHERE Team.tid=" & wdrowResult1("tid")

                        Dim wdtrResult4 As DataTable
                        wdtrResult4 = Access.FillStatement(wstrSql)

                        ' One owner node is added per Team row for this tID. The owner is listed
                        ' before the members added below.
                        For Each wdrowResult4 As DataRow In wdtrResult4.Rows
                            Dim wtnMyTeamown As TreeNode 'object of node
                            wtnMyTeamown = wtnMyTeamtea.Nodes.Add(wdrowResult4("EmpID"))
                            wtnMyTeamown.Text = wdrowResult4("empName") & " (Owner)"
                            wtnMyTeamown.Tag = wdrowResult4("EmpID")
                        Next
                        'End team owner

                        'Start Adding team members node to existing team node
                        wstrSql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN" & _
                                                            " Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & wdrowResult1("tID")
                        wdtrResult2 = Access.FillStatement(wstrSql)

                        For Each wdrowResult2 In wdtrResult2.Rows
                            Dim wtnMyTeamatt As TreeNode 'object of node
                            wtnMyTeamatt = wtnMyTeamtea.Nodes.Add(wdrowResult2("empid"))
                            wtnMyTeamatt.Text = wdrowResult2("empName")
                            wtnMyTeamatt.Tag = wdrowResult2("empid")
                        Next
                        'END of Adding team members node to existing team node
                    Next

                    'End Adding Team node to Adhoc Team Title


                    'Start Adding Employee node to Adhoc Employee Title
                    Dim wtnaEmployee As TreeNode 'object of node
                    wtnaEmployee = wtnTeamAdhoc.Nodes.Add("Employee")
                    ' This Tag is "EmployeeTitle" while the text is "Employee". Tag checks must
                    ' use the Tag value.
                    wtnaEmployee.Tag = "EmployeeTitle"

                    ' The WHERE condition on AdhocEmployee drops rows with no AdhocEmployee match,
                    ' so only employees reporting to gl_EmpID are returned.
                    wstrSql = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID" & _
                                " FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & gl_EmpID
                    Dim wdtrResult3 As DataTable
                    wdtrResult3 = Access.FillStatement(wstrSql)

                    For Each wdrowResult2 In wdtrResult3.Rows
                        Dim wtnaemp As TreeNode 'object of node
                        wtnaemp = wtnaEmployee.Nodes.Add(wdrowResult2("empid"))
                        wtnaemp.Text = wdrowResult2("empName")
                        wtnaemp.Tag = wdrowResult2("empid")
                    Next
                Next

            Catch exp As Exception
                MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                wdrowResult1 = Nothing
                wdrowResult2 = Nothing
                wdrowResult = Nothing
                wstrSql = Nothing
                wdtrResult1 = Nothing
                wdtrResult2 = Nothing
                wtnMyReportemp = Nothing
            End Try
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    'Name:Employee Name
    'Date:08/22/2009
    Private Sub wp_FillEmployeeName()
        Try
            Dim wstrEmpName As String
            Dim wstrSql As String
            ' This uses wl_EmpID, the selected employee, not gl_EmpID, the signed-in one.
            wstrSql = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            wstrEmpName = Access.GetSingleValue(wstrSql)
            ' wp_FillTeamName writes to the same label, so whichever of the two runs last decides
            ' the text shown.
            lblEmpName.Text = "Employee : " & wstrEmpName

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FillTeamName()
        Try
            Dim wstrTeamName As String
            Dim wstrSql As String
            wstrSql = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            wstrTeamName = Access.GetSingleValue(wstrSql)
            lblEmpName.Text = "Team : " & wstrTeamName

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

End Class
