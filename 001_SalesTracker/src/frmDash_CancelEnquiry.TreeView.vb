' Builds the dashboard navigation tree for the employee held in gl_EmpID from Access queries. A
' "Dashboard" root gets a "My Report" branch with the employee, a "My Team" branch of teams they
' own with each team's owner and members, and a "My Adhoc Team" branch split into ad hoc teams and
' ad hoc employees reporting to them. Team nodes carry a "T"-prefixed team id as Tag, employee
' nodes carry the raw empID, and headings carry fixed strings. Query failures are reported in a
' message box and leave whatever nodes were already added.
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabbedMdi
Imports Microsoft.Office.Interop
Imports System.Data
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolTip


Partial Public Class frmDash_CancelEnquiry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Appends to treeviewDashBoard.Nodes without clearing them, so a second call adds a second
    ''' "Dashboard" root beside the first.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()

        Try
            Dim root As TreeNode
            ' Heading nodes get fixed text tags such as "Dashboard" or "TeamTitle", which keeps
            ' them apart from the id tags on team and employee nodes.
            root = treeviewDashBoard.Nodes.Add("Dashboard")
            root.Tag = "Dashboard"
            Dim nod As TreeNode
            nod = root.Nodes.Add("My Report")
            nod.Tag = "My Report"

            Dim sql As String
            Dim dtTeam As DataTable
            Dim dtTeamMem As DataTable
            Dim dr As DataRow
            Dim drTeam As DataRow
            Dim drTeamMem As DataRow
            Dim node As TreeNode

            Try

                sql = "SELECT empName,empID FROM Employee WHERE empID =" & gl_EmpID
                Dim dt As DataTable = Access.FillStatement(sql)
                ' Everything below the report entry sits inside this loop. If no employee row
                ' matches gl_EmpID, only "Dashboard" and "My Report" appear. If several rows
                ' match, the team branches are built once per row.
                For Each dr In dt.Rows


                    node = nod.Nodes.Add(dr("empName"))
                    node.Tag = dr("empID")

                    sql = "SELECT tID,tName FROM Team WHERE empID =" & gl_EmpID
                    dtTeam = Access.FillStatement(sql)
                    Dim nodTeam As TreeNode = root.Nodes.Add("My Team")
                    nodTeam.Text = "My Team"
                    nodTeam.Tag = "My Team"


                    For Each drTeam In dtTeam.Rows

                        Dim nodteamName As TreeNode = nodTeam.Nodes.Add(drTeam("tName"))
                        nodteamName.Text = drTeam("tName")
                        ' The prefix separates team tags from employee tags, so team id 5 becomes
                        ' "T5" while employee 5 stays 5.
                        nodteamName.Tag = "T" & drTeam("tid")


                        'Get Team Owner
                        sql = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & gl_EmpID & " AND Team.tid=" & drTeam("tid")

                        ' The node is first added with the id as its text, and the text is then
                        ' replaced by the owner's name plus " (Owner)", so "Ann" shows as "Ann
                        ' (Owner)". The owner node always comes before the member nodes.
                        Dim nodOwner As TreeNode = nodteamName.Nodes.Add(gl_EmpID)
                        nodOwner.Text = Access.GetSingleValue(sql) & " (Owner)"
                        nodOwner.Tag = gl_EmpID
                        sql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & drTeam("tID")
                        dtTeamMem = Access.FillStatement(sql)


                        For Each drTeamMem In dtTeamMem.Rows

                            ' Members come from TeamEmployee only. An owner who is also listed
                            ' there appears twice, once with the " (Owner)" suffix and once
                            ' without.
                            Dim nodTeamEmp As TreeNode = nodteamName.Nodes.Add(drTeamMem("empid"))
                            nodTeamEmp.Text = drTeamMem("empName")
                            nodTeamEmp.Tag = drTeamMem("empid")

                        Next

                    Next

                    ' Selects ad hoc teams whose reporting target is the current employee, whoever
                    ' owns them.
                    sql = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & gl_EmpID


                    dtTeam = Access.FillStatement(sql)

                    Dim nodAdhocTeam As TreeNode = root.Nodes.Add("My Adhoc Team")
                    nodAdhocTeam.Tag = "TeamTitle"

                    Dim nodadhoc As TreeNode = nodAdhocTeam.Nodes.Add("Team")
                    nodadhoc.Tag = "Team"

                    For Each drTeam In dtTeam.Rows

                        Dim nodteamName As TreeNode = nodadhoc.Nodes.Add(drTeam("tName"))
                        nodteamName.Text = drTeam("tName")
                        nodteamName.Tag = "T" & drTeam("tID")

                        'Get Team Owner
                        sql = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & drTeam("tid")
                        ' Unlike "My Team", the owner query here is not limited to gl_EmpID, so it
                        ' shows each team's actual owner from the Team table.
                        Dim dtOwner As DataTable = Access.FillStatement(sql)
                        For Each drOwner As DataRow In dtOwner.Rows
                            Dim nodOwner As TreeNode = nodteamName.Nodes.Add(drOwner("EmpID"))
                            nodOwner.Text = drOwner("empName") & " (Owner)"
                            nodOwner.Tag = drOwner("EmpID")
                        Next

                        'Get Team member
                        sql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & drTeam("tID")
                        dtTeamMem = Access.FillStatement(sql)


                        For Each drTeamMem In dtTeamMem.Rows

                            Dim nodTeamEmp As TreeNode = nodteamName.Nodes.Add(drTeamMem("empid"))
                            nodTeamEmp.Text = drTeamMem("empName")
                            nodTeamEmp.Tag = drTeamMem("empid")

                        Next

                    Next

                    ' This heading is added after every ad hoc team, so it always follows the
                    ' "Team" heading as the second child.
                    Dim nodEmpTitle As TreeNode = nodAdhocTeam.Nodes.Add("Employee")
                    nodEmpTitle.Tag = "EmployeeTitle"


                    ' Lists employees assigned ad hoc to report to the current employee. The WHERE
                    ' condition on AdhocEmployee drops the rows that the left join would otherwise
                    ' leave unmatched.
                    sql = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID " & _
                          "FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID " & _
                          "WHERE AdhocEmployee.ateReportingTo_EmpID=" & gl_EmpID

                    Dim dtEmp As DataTable = Access.FillStatement(sql)
                    For Each drTeamMem In dtEmp.Rows
                        Dim nodEmp As TreeNode = nodEmpTitle.Nodes.Add(drTeamMem("empid"))
                        nodEmp.Text = drTeamMem("empName")
                        nodEmp.Tag = drTeamMem("empid")
                    Next


                Next

            Catch ex As Exception
                ' Any query or conversion failure stops building at that point but keeps the nodes
                ' added so far.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                drTeam = Nothing
                drTeamMem = Nothing
                dr = Nothing
                sql = Nothing
                dtTeam = Nothing
                dtTeamMem = Nothing
                node = Nothing
            End Try
        Catch EX2 As Exception
            ' Reached only for failures while creating the root and "My Report" nodes, because the
            ' inner handler catches everything after them.
            MsgBox(EX2.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub


End Class
