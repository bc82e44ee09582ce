' Builds a dashboard tree for the current employee, identified by ObjectForm.gl_EmpID, by running
' queries through clsDataStore.Access and adding nodes under one "Dashboard" root. The root holds
' a "My Report" branch, a "My Team" branch of teams the employee owns with owner and member
' children, and a "My Adhoc Team" branch of adhoc teams and adhoc employees reporting to the
' employee. Node Tags hold fixed labels or ids, and team ids get a "T" prefix.
Imports PririLio.SpinsoControl
Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.ApplicationServices
Imports Crystal = CrystalDecisions.CrystalReports.Engine
Imports DEL = SalesTracker.clsDataStore
Imports CrystalDecisions.Shared
Imports SalesTracker.clsProcedure
Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Windows Form Designer generated code "
#End Region

    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim ldt_Emp, ldt_Team, ldt_teamempName, ldt_SubschedEmp, ldt_teamadempName As DataTable
            Dim lstr_sql As String
            Dim _rowEMP, _rowTeam, _rowsubschedEmp, _rowteamadEmp As DataRow
            Dim N As TreeNode
            Dim nd, nd2, nd3, nd4, ndrpt, ndown, ndemp, ndteam As TreeNode

            ' The Nodes collection is not cleared first, so each call adds another Dashboard root
            ' beside any existing one.
            N = treeviewDashBoard.Nodes.Add("Dashboard")
            N.Tag = "Dashboard"

            nd4 = N.Nodes.Add("My Report")
            nd4.Tag = "My Report"


            Try
                lstr_sql = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                ldt_Emp = clsDataStore.Access.FillStatement(lstr_sql)
                ' Every branch after "My Report" is built inside this loop. If the employee row is
                ' missing, no team or adhoc branches appear. If several rows match, the branches
                ' are repeated once per row.
                For Each _rowEMP In ldt_Emp.Rows
                    ndrpt = nd4.Nodes.Add(_rowEMP("empName"))
                    ' The Tag is the raw empID with no prefix, the same form used by owner and
                    ' member nodes further down.
                    ndrpt.Tag = _rowEMP("empID")


                    'TEAM-----------------------------------------
                    lstr_sql = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    ldt_Team = clsDataStore.Access.FillStatement(lstr_sql)
                    nd = N.Nodes.Add("My Team")
                    nd.Text = "My Team"
                    nd.Tag = "My Team"

                    For Each _rowTeam In ldt_Team.Rows
                        nd2 = nd.Nodes.Add(_rowTeam("tName"))
                        nd2.Text = _rowTeam("tName")
                        ' The "T" prefix separates team Tags from employee id Tags. For example,
                        ' tid 7 becomes "T7" while employee 7 stays 7.
                        nd2.Tag = "T" & _rowTeam("tid")

                        'SALES OWNER
                        lstr_sql = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & _rowTeam("tid")
                        ' The node is created with the employee id as its text, and the next line
                        ' replaces that text. For a team owned by employee 12, the node shows the
                        ' owner's name followed by " (Owner)" and keeps Tag 12.
                        ndown = nd2.Nodes.Add(ObjectForm.gl_EmpID)
                        ndown.Text = clsDataStore.Access.GetSingleValue(lstr_sql) & " (Owner)"
                        ndown.Tag = ObjectForm.gl_EmpID

                        ' MEMBERS
                        lstr_sql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & _rowTeam("tID")
                        ldt_teamempName = clsDataStore.Access.FillStatement(lstr_sql)
                        For Each _rowsubschedEmp In ldt_teamempName.Rows
                            ' Members come from TeamEmployee for this team alone. An owner who is
                            ' also listed there appears twice, once as owner and once as a member.
                            ndemp = nd2.Nodes.Add(_rowsubschedEmp("empid"))
                            ndemp.Text = _rowsubschedEmp("empName")
                            ndemp.Tag = _rowsubschedEmp("empid")

                        Next

                    Next
                    'TEAM-----------------------------------------

                    'ADHOC TEAM
                    lstr_sql = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    ' ldt_Team is reused here. It now holds adhoc teams whose attReportingTo_EmpID
                    ' is the current employee, rather than teams the employee owns.
                    ldt_Team = clsDataStore.Access.FillStatement(lstr_sql)

                    nd3 = N.Nodes.Add("My Adhoc Team")
                    nd3.Tag = "TeamTitle"

                    nd = nd3.Nodes.Add("Team")
                    nd.Tag = "Team"
                    For Each _rowTeam In ldt_Team.Rows
                        nd2 = nd.Nodes.Add(_rowTeam("tName"))
                        nd2.Text = _rowTeam("tName")
                        nd2.Tag = "T" & _rowTeam("tID")

                        'SALES OWNER
                        lstr_sql = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & _rowTeam("tid")
                        ldt_teamadempName = clsDataStore.Access.FillStatement(lstr_sql)

                        ' In this branch the owner is the team's own Team.EmpID, not the current
                        ' employee. As a result, the owner name and Tag come from the query row.
                        For Each _rowteamadEmp In ldt_teamadempName.Rows
                            ndown = nd2.Nodes.Add(_rowteamadEmp("EmpID"))
                            ndown.Text = _rowteamadEmp("empName") & " (Owner)"
                            ndown.Tag = _rowteamadEmp("EmpID")

                        Next

                        ' MEMBERS
                        lstr_sql = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & _rowTeam("tID")
                        ldt_teamempName = clsDataStore.Access.FillStatement(lstr_sql)

                        For Each _rowsubschedEmp In ldt_teamempName.Rows
                            ndemp = nd2.Nodes.Add(_rowsubschedEmp("empid"))
                            ndemp.Text = _rowsubschedEmp("empName")
                            ndemp.Tag = _rowsubschedEmp("empid")

                        Next

                    Next

                    'EMPLOYEE
                    ndemp = nd3.Nodes.Add("Employee")
                    ndemp.Tag = "EmployeeTitle"
                    ' Lists employees assigned in AdhocEmployee to report to the current employee.
                    ' Because the filter is on the joined table, only employees with a matching
                    ' AdhocEmployee row are returned.
                    lstr_sql = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    ldt_SubschedEmp = clsDataStore.Access.FillStatement(lstr_sql)
                    For Each _rowsubschedEmp In ldt_SubschedEmp.Rows
                        ndteam = ndemp.Nodes.Add(_rowsubschedEmp("empid"))
                        ndteam.Text = _rowsubschedEmp("empName")
                        ndteam.Tag = _rowsubschedEmp("empid")

                    Next

                Next
            Catch exp As Exception
                ' Any query failure stops the build at that point. Nodes already added stay in the
                ' tree.
                MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                _rowTeam = Nothing
                _rowsubschedEmp = Nothing
                _rowEMP = Nothing
                lstr_sql = Nothing
                ldt_Team = Nothing
                ldt_teamempName = Nothing
                ndrpt = Nothing
            End Try
        Catch exp As Exception
            ' Catches failures outside the inner Try, such as adding the root or "My Report"
            ' nodes.
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
