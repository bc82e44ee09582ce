' Formats the form's data grids and builds its dashboard tree view from employee and team records
' read through clsDataStore.Access. The grid methods style columns by position, so each grid must
' already have its columns in place before they run. The tree builder walks the Employee, Team,
' TeamEmployee, adhocteam and AdhocEmployee tables and hangs the results under fixed title nodes.
' Team nodes are tagged "T" plus the team id, while employee nodes are tagged with the bare
' employee id. wp_FillEmployeeName and wp_FillTeamName both write into lblEmpName, so whichever
' runs last decides its text. Every method catches its own exceptions and shows them in a message
' box titled SalesTracker rather than passing them on.
Partial Public Class frmDash_NewEnquiryMore
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Styles grdFollowUp by column index 0 to 8, so the grid needs at least nine columns in this
    ''' order. If there are fewer, the first missing index throws and the catch reports it; columns
    ''' before that point stay styled and the rest are left as they were. All nine columns are
    ''' read-only.
    ''' </summary>
    Private Sub wp_AddStylesToFollowup()
        Try
            With grdFollowUp
                .Columns(0).HeaderText = "Followup Date"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 90
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Followup Time"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 90
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Followup Type"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 90
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Followup Remarks"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Followup Next Date"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 90
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(5).HeaderText = "Followup Next Time"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 90
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(6).HeaderText = "Followup Next Remarks"
                .Columns(6).ReadOnly = True
                ' From here on Resizable is False, so columns 6 to 8 keep their width of 100 while
                ' columns 0 to 5 can still be resized by the user.
                .Columns(6).Resizable = DataGridViewTriState.False
                .Columns(6).Width = 100
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Enquiry Remarks"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.False
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(8).HeaderText = "Followup By"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.False
                .Columns(8).Width = 100
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


            End With
        Catch ex As Exception
            ' The same handler pattern is used throughout the file: the error is shown, and the
            ' grid keeps whatever styling was applied before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Hides the first two columns and shows the next four as product name, quantity, rate and
    ''' amount. The grid therefore needs at least six columns. The three numeric columns are
    ''' right-aligned so their digits line up.
    ''' </summary>
    Private Sub wp_AddStylesToProductDetails()
        Try
            With grdProductDetail
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Product Name"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 258
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Quantity"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 50
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(4).HeaderText = "Rate"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 50
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(5).HeaderText = "Amount"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 100
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With
            ' Set after the With block, this centers every header in the grid, whatever cell
            ' alignment each column was given above.
            grdProductDetail.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Gives four summary grids the same layout: first column 200 wide, second 100, third 34. Each
    ''' grid needs at least three columns. Because one Try covers all four, a failure in one grid
    ''' also skips the grids after it.
    ''' </summary>
    Public Sub wp_AddTableStyles()
        Try
            With grdSource
                .Columns(0).Width = 200
                ' The MiddleLeft set here is replaced two lines later by MiddleRight, so the
                ' second column ends up right-aligned. The same happens in the three grids below.
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 100
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 34
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With

            With grdProductCount
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 100
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 34
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

            With grdProductValue
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 100
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 34
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

            End With

            With grdRegion
                .Columns(0).Width = 200
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 100
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 34
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the name for wl_EmpID and shows it as "Employee : " followed by the name.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim lc_EmpNameQuery As String
            Dim lc_EmpName As String
            ' The id is joined into the SQL without quotes, so wl_EmpID must render as a number
            ' for the WHERE clause to parse.
            lc_EmpNameQuery = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            lc_EmpName = clsDataStore.Access.GetSingleValue(lc_EmpNameQuery)

            lblEmpName.Text = "Employee : " & lc_EmpName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    '***********************************************************
    'Purpose 		: fill treeview with employees on the basis taken from parameters
    'Tables Used	: Employee
    '***********************************************************
    Private Sub wp_CreateTreeViewDashBoard()
        Dim DTAdhoc As DataTable
        Dim DTOwner As DataTable
        Dim DTEmployee As DataTable
        Dim DTTree As DataTable
        Dim DTTeam As DataTable
        Dim drTeams As DataRow
        Dim drEmp As DataRow
        Dim drOwner As DataRow
        Dim drTeamEmp As DataRow
        Dim Query As String

        Dim tnDashBoard As TreeNode
        Dim tnMyReport As TreeNode
        Dim tnEmployee As TreeNode
        Dim tnTeam As TreeNode
        Dim tnTitleTeam As TreeNode
        Dim tnMyTeam As TreeNode
        Dim tnOtherEmployee As TreeNode
        Dim tnTitleEmp As TreeNode

        ' The tree it builds: Dashboard > My Report > the employee; Dashboard > My Team > each
        ' owned team > owner and members; Dashboard > My Adhoc Team > Team > each adhoc team >
        ' owners and members, plus My Adhoc Team > Employee > the adhoc reportees.
        Try
            ' Nodes.Add appends to the existing collection and nothing clears it first. Calling
            ' this method twice therefore builds a second Dashboard root.
            tnDashBoard = treeviewDashBoard.Nodes.Add("Dashboard")
            tnDashBoard.Tag = "Dashboard"

            tnMyReport = tnDashBoard.Nodes.Add("My Report")
            tnMyReport.Tag = "My Report"


            Try
                ' Uses ObjectForm.gl_EmpID, not the form's wl_EmpID, so the tree follows that id
                ' whatever wl_EmpID holds.
                Query = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID

                DTEmployee = clsDataStore.Access.FillStatement(Query)
                ' Every branch after My Report is built inside this loop. If the id matches no
                ' Employee row, the tree holds only Dashboard and My Report. If two rows matched,
                ' My Team and My Adhoc Team would each be added twice.
                For Each drEmp In DTEmployee.Rows
                    'create a node (employeename)
                    'add it to the parent node
                    tnEmployee = tnMyReport.Nodes.Add(drEmp("empName"))
                    tnEmployee.Tag = drEmp("empID")

                    'Get the all the teams in itself
                    Query = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID


                    ' Selects only the teams whose Team.empID is the current employee, that is,
                    ' the teams this employee owns.
                    DTTree = clsDataStore.Access.FillStatement(Query)

                    tnMyTeam = tnDashBoard.Nodes.Add("My Team")
                    tnMyTeam.Text = "My Team"
                    tnMyTeam.Tag = "My Team"


                    For Each drTeams In DTTree.Rows

                        tnTeam = tnMyTeam.Nodes.Add(drTeams("tName"))
                        tnTeam.Text = drTeams("tName")
                        ' The "T" prefix keeps team tags apart from employee tags. For example,
                        ' team 7 is tagged "T7", while employee 7 is tagged 7.
                        tnTeam.Tag = "T" & drTeams("tid")

                        'Query to get the names of employees in a team
                        Query = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & drTeams("tid")
                        'find the crator of the the team as owner
                        tnOtherEmployee = tnTeam.Nodes.Add(ObjectForm.gl_EmpID)
                        ' The node was added with the id as its text, and that text is replaced
                        ' here with the owner's name plus " (Owner)". The query filters on
                        ' Team.empID equal to the current id, so this owner is always the current
                        ' employee.
                        tnOtherEmployee.Text = clsDataStore.Access.GetSingleValue(Query) & " (Owner)"
                        tnOtherEmployee.Tag = ObjectForm.gl_EmpID


                        'for an employee.... and a team get all those employees which team has
                        Query = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID " & _
                                "FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID " & _
                                "WHERE tID=" & drTeams("tID")
                        ' The inner join leaves out TeamEmployee rows whose empID has no Employee
                        ' record, so such members get no node.
                        DTTeam = clsDataStore.Access.FillStatement(Query)

                        'get all the employee ... their reporting to
                        For Each drTeamEmp In DTTeam.Rows
                            'for each employee team from TeamEmployee ... add an employee node as child to my team
                            tnOtherEmployee = tnTeam.Nodes.Add(drTeamEmp("empid"))
                            ' As with the owner node, the text becomes the name and the tag keeps
                            ' the id. Owner and member nodes therefore cannot be told apart by tag
                            ' alone.
                            tnOtherEmployee.Text = drTeamEmp("empName")
                            tnOtherEmployee.Tag = drTeamEmp("empid")
                        Next
                    Next

                    'look in adhoc team to name the owner of the adhoc team
                    Query = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    ' Finds the adhoc teams whose reporting-to employee is the current one. These
                    ' teams are not limited to ones the employee owns.
                    DTTree = clsDataStore.Access.FillStatement(Query)

                    tnTitleTeam = tnDashBoard.Nodes.Add("My Adhoc Team")
                    ' The title node and its two children carry fixed string tags: "TeamTitle",
                    ' "Team" and "EmployeeTitle".
                    tnTitleTeam.Tag = "TeamTitle"

                    tnMyTeam = tnTitleTeam.Nodes.Add("Team")
                    tnMyTeam.Tag = "Team"

                    For Each drTeams In DTTree.Rows

                        'now add the name of adhocteam as child nodes in mainnode Teams
                        tnTeam = tnMyTeam.Nodes.Add(drTeams("tName"))
                        tnTeam.Text = drTeams("tName")
                        tnTeam.Tag = "T" & drTeams("tID")


                        'Query to get the names of employees in a team
                        Query = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID " & _
                                 "WHERE Team.tid=" & drTeams("tid")
                        ' Unlike the My Team branch, the owner is found by team id alone, so it is
                        ' whoever the Team row names. One "(Owner)" node is added per returned
                        ' row.
                        DTOwner = clsDataStore.Access.FillStatement(Query)

                        For Each drOwner In DTOwner.Rows
                            tnOtherEmployee = tnTeam.Nodes.Add(drOwner("EmpID"))
                            tnOtherEmployee.Text = drOwner("empName") & " (Owner)"
                            tnOtherEmployee.Tag = drOwner("EmpID")
                        Next

                        Query = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID " & _
                                "FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID " & _
                                "WHERE tID=" & drTeams("tID")
                        ' This is the same member query as in the My Team branch. The inner join
                        ' again drops members that have no Employee row.
                        DTTeam = clsDataStore.Access.FillStatement(Query)

                        'get all the employee ... their reporting to
                        For Each drTeamEmp In DTTeam.Rows
                            'now add the name of team users as child nodes in mainnode Teams(node adhocteam, which are part of it)
                            tnOtherEmployee = tnTeam.Nodes.Add(drTeamEmp("empid"))
                            tnOtherEmployee.Text = drTeamEmp("empName")
                            tnOtherEmployee.Tag = drTeamEmp("empid")
                        Next
                    Next

                    'NOW ADD EMPLOYEE REPORTING UNDER CUREENT EMPLOYEE

                    tnTitleEmp = tnTitleTeam.Nodes.Add("Employee")
                    ' This title node collects employees linked to the current one through
                    ' AdhocEmployee.
                    tnTitleEmp.Tag = "EmployeeTitle"

                    'Query to get the names of employees under the loggging one
                    Query = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, " & _
                               "AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID " & _
                               "WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    'now get the table
                    DTAdhoc = clsDataStore.Access.FillStatement(Query)
                    ' The WHERE tests an AdhocEmployee column, so only employees with a matching
                    ' AdhocEmployee row come back, despite the LEFT JOIN. The empid read below
                    ' comes from AdhocEmployee.empID.
                    For Each drTeamEmp In DTAdhoc.Rows
                        'get its empiloyees and add them as subnode
                        tnOtherEmployee = tnTitleEmp.Nodes.Add(drTeamEmp("empid"))
                        tnOtherEmployee.Text = drTeamEmp("empName")
                        tnOtherEmployee.Tag = drTeamEmp("empid")
                    Next
                Next
            Catch ex As Exception
                ' Reports the failure but leaves any nodes already added in the tree, so a partial
                ' tree can remain on screen.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' Only local references are cleared here; the nodes stay attached to
                ' treeviewDashBoard.
                drTeams = Nothing
                drTeamEmp = Nothing
                drEmp = Nothing
                Query = Nothing
                DTTree = Nothing
                DTTeam = Nothing
                tnEmployee = Nothing
            End Try
        Catch ex As Exception
            ' This outer handler covers the two root nodes added before the inner Try.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the team name for wl_TeamID as "Team : " followed by the name, writing into lblEmpName
    ''' in place of the employee text.
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim lc_EmpNameQuery As String
            Dim lc_TeamName As String
            lc_EmpNameQuery = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            lc_TeamName = clsDataStore.Access.GetSingleValue(lc_EmpNameQuery)
            lblEmpName.Text = "Team : " & lc_TeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
