' Fills the open-enquiry detail form with names, a dashboard tree and grid layouts read from the
' database through clsDataStore.Access. wp_FillEmployeeName and wp_FillTeamName each look up one
' name from wl_EmpID or wl_TeamID and write it to the same label, lblEmpName, so the one called
' last sets its text. wp_CreateTreeViewDashBoard builds the dashboard tree for the logged-in
' employee held in ObjectForm.gl_EmpID, nesting that employee's teams, adhoc teams, owners and
' members. The two grid-style routines address columns by index, so they only work once
' grdFollowUp and grdProductDetail already hold enough columns. Each method catches its own
' exceptions and reports them in a message box instead of passing them to the caller.
Option Explicit On


Imports Infragistics.Win.Misc
Imports Microsoft.Office.Interop

Partial Public Class frmDash_OpenEnquiryDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Reads the employee name for wl_EmpID, which is appended as text to the query, so wl_EmpID
    ''' must already hold the ID before this runs.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_SQLString As String
            Dim ls_EmpName As String

            'Fill the Employee Name based on the employeeid.
            ls_SQLString = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_EmpName = clsDataStore.Access.GetSingleValue(ls_SQLString)

            'Show the Employeename in the Form
            lblEmpName.Text = "Employee : " & ls_EmpName
        Catch ex As Exception
            ' On any failure the message box appears and lblEmpName keeps whatever text it had
            ' before.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds Dashboard &gt; My Report &gt; employee, Dashboard &gt; My Team &gt; team &gt; owner
    ''' and members, and Dashboard &gt; My Adhoc Team &gt; Team / Employee under the root. Nodes are
    ''' appended without clearing treeviewDashBoard, so a second call adds a second Dashboard root.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        'Declaration part
        Dim ldt_Employee As DataTable
        Dim ldt_Teams As DataTable
        Dim ldt_Team As DataTable
        Dim ldt_Owner As DataTable
        Dim ldt_PM As DataTable
        Dim ldr_Teams As DataRow
        Dim ldr_Team As DataRow
        Dim ldr_EmpID As DataRow
        Dim ldr_PM As DataRow
        Dim ls_SQLString As String

        Dim ltn_Tree_Dash As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myteam As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myteam_List As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myteam_List_Owner As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myteam_Owner As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myteam_List_Member As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myadhocteam As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myadhocteam_List As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myadhocteam_Team As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myadhocteam_List_Owner As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_Myadhocteam_List_Member As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_employee As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_employee_List As Windows.Forms.TreeNode
        Dim ltn_Tree_Dash_AdhocEmployee As Windows.Forms.TreeNode

        Try
            'Add the Dashboard to the RootNode of the tree View
            ltn_Tree_Dash = Me.treeviewDashBoard.Nodes.Add("Dashboard")
            ' Fixed heading nodes mostly carry their caption as the tag. Employee nodes carry the
            ' bare empID and team nodes carry "T" plus tID, so a tag tells a heading, a team and a
            ' person apart.
            ltn_Tree_Dash.Tag = "Dashboard"

            'Add the "My Report" node to the RootDashBoard Node.
            ltn_Tree_Dash_employee = ltn_Tree_Dash.Nodes.Add("My Report")
            ltn_Tree_Dash_employee.Tag = "My Report"

            ' This inner Try covers all the database work. If it fails partway, the nodes added so
            ' far stay in the tree. The outer Catch only sees errors from adding the first two
            ' nodes.
            Try
                'Get the login Employee's Name
                ls_SQLString = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                ' Returns one row per employee matching gl_EmpID. If there is no row, the loop
                ' body never runs, and only Dashboard and My Report appear, because My Team and My
                ' Adhoc Team are created inside the loop.
                ldt_PM = clsDataStore.Access.FillStatement(ls_SQLString)

                'Add the Employee's to the "MYReport" Node.
                For Each ldr_PM In ldt_PM.Rows
                    ltn_Tree_Dash_Myteam_List = ltn_Tree_Dash_employee.Nodes.Add(ldr_PM("empName"))
                    ltn_Tree_Dash_Myteam_List.Tag = ldr_PM("empID")

                    'Get team name for the Current Employee.
                    ls_SQLString = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    ldt_Teams = clsDataStore.Access.FillStatement(ls_SQLString)

                    ' This heading is added to the root once per row returned above, so each extra
                    ' row from that query adds another My Team heading.
                    ltn_Tree_Dash_Myteam_List_Owner = ltn_Tree_Dash.Nodes.Add("My Team")
                    ltn_Tree_Dash_Myteam_List_Owner.Text = "My Team"
                    ltn_Tree_Dash_Myteam_List_Owner.Tag = "My Team"

                    'Add the team name under the Above added "My Team" Node.
                    For Each ldr_Teams In ldt_Teams.Rows
                        ltn_Tree_Dash_Myteam = ltn_Tree_Dash_Myteam_List_Owner.Nodes.Add(ldr_Teams("tName"))
                        ltn_Tree_Dash_Myteam.Text = ldr_Teams("tName")
                        ' For example, tID 7 gives the tag "T7", which keeps it distinct from an
                        ' employee node tagged 7.
                        ltn_Tree_Dash_Myteam.Tag = "T" & ldr_Teams("tid")

                        'Getting the Owner of the current Team.
                        ls_SQLString = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID " & "WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & ldr_Teams("tid")

                        'Add the Owner of current Team as the child node of Selected Team 
                        ltn_Tree_Dash_Myteam_Owner = ltn_Tree_Dash_Myteam.Nodes.Add(ObjectForm.gl_EmpID)
                        ' The node was added with gl_EmpID as its text, and that text is replaced
                        ' here. Because the query filters on both the owner being the login
                        ' employee and this tID, the name shown is the login employee's name with
                        ' " (Owner)" appended.
                        ltn_Tree_Dash_Myteam_Owner.Text = clsDataStore.Access.GetSingleValue(ls_SQLString) & " (Owner)"
                        ltn_Tree_Dash_Myteam_Owner.Tag = ObjectForm.gl_EmpID

                        'Get the Employee of current Team from the table "Employee".
                        ls_SQLString = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID " & "FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & ldr_Teams("tID")
                        ' Members come from TeamEmployee and are added after the owner node.
                        ' Nothing filters out the owner, so an owner who is also listed in
                        ' TeamEmployee appears twice under the team.
                        ldt_Team = clsDataStore.Access.FillStatement(ls_SQLString)

                        'Add the "Member" for the selected Team.
                        For Each ldr_Team In ldt_Team.Rows
                            ' Each member node starts with empid as its text, then its text is
                            ' replaced by the name. The tag keeps the ID.
                            ltn_Tree_Dash_Myteam_List_Member = ltn_Tree_Dash_Myteam.Nodes.Add(ldr_Team("empid"))
                            ltn_Tree_Dash_Myteam_List_Member.Text = ldr_Team("empName")
                            ltn_Tree_Dash_Myteam_List_Member.Tag = ldr_Team("empid")
                        Next
                    Next

                    'Get the Team in adhocTeam table for the login EmployeeID.
                    ls_SQLString = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName " & "FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID " & "WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ' ldt_Teams is reused here for adhoc teams, which are the ones whose
                    ' attReportingTo_EmpID is the login employee.
                    ldt_Teams = clsDataStore.Access.FillStatement(ls_SQLString)
                    ltn_Tree_Dash_Myadhocteam = ltn_Tree_Dash.Nodes.Add("My Adhoc Team")
                    ' Unlike the other headings, this tag is "TeamTitle" rather than the node's
                    ' caption.
                    ltn_Tree_Dash_Myadhocteam.Tag = "TeamTitle"
                    ltn_Tree_Dash_Myadhocteam_List = ltn_Tree_Dash_Myadhocteam.Nodes.Add("Team")
                    ltn_Tree_Dash_Myadhocteam_List.Tag = "Team"

                    'Add the child node "Team" list 
                    For Each ldr_Teams In ldt_Teams.Rows
                        ltn_Tree_Dash_Myadhocteam_Team = ltn_Tree_Dash_Myadhocteam_List.Nodes.Add(ldr_Teams("tName"))
                        ltn_Tree_Dash_Myadhocteam_Team.Text = ldr_Teams("tName")
                        ltn_Tree_Dash_Myadhocteam_Team.Tag = "T" & ldr_Teams("tID")

                        'Get the OwnerDetails for the selected node("TeamName").
                        ls_SQLString = "SELECT Employee.empName,Team.EmpID " & "FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID " & "WHERE Team.tid=" & ldr_Teams("tid")
                        ' Unlike the My Team branch, this owner query filters only on tID. It
                        ' lists the team's actual owner, whoever that is, and one node is added
                        ' per returned row.
                        ldt_Owner = clsDataStore.Access.FillStatement(ls_SQLString)

                        'Add the OwnerDetails for the selected Team 
                        For Each ldr_EmpID In ldt_Owner.Rows
                            ltn_Tree_Dash_Myadhocteam_List_Owner = ltn_Tree_Dash_Myadhocteam_Team.Nodes.Add(ldr_EmpID("EmpID"))
                            ltn_Tree_Dash_Myadhocteam_List_Owner.Text = ldr_EmpID("empName") & " (Owner)"
                            ltn_Tree_Dash_Myadhocteam_List_Owner.Tag = ldr_EmpID("EmpID")
                        Next

                        'Add the "Member" for the selected Team.
                        ls_SQLString = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID " & "FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID " & "WHERE tID=" & ldr_Teams("tID")

                        ldt_Team = clsDataStore.Access.FillStatement(ls_SQLString)
                        For Each ldr_Team In ldt_Team.Rows
                            ltn_Tree_Dash_Myadhocteam_List_Member = ltn_Tree_Dash_Myadhocteam_Team.Nodes.Add(ldr_Team("empid"))
                            ltn_Tree_Dash_Myadhocteam_List_Member.Text = ldr_Team("empName")
                            ltn_Tree_Dash_Myadhocteam_List_Member.Tag = ldr_Team("empid")
                        Next
                    Next

                    'Add the Employee Node under the My Adhoc Team Node to the Tree View.
                    ltn_Tree_Dash_employee_List = ltn_Tree_Dash_Myadhocteam.Nodes.Add("Employee")
                    ltn_Tree_Dash_employee_List.Tag = "EmployeeTitle"
                    ' The WHERE test on AdhocEmployee removes Employee rows that have no
                    ' AdhocEmployee match, so only employees reporting to the login employee are
                    ' returned.
                    ls_SQLString = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID " & _
                                        "FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID " & _
                                            "WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    ldt_Employee = clsDataStore.Access.FillStatement(ls_SQLString)

                    ' ldr_Team is reused here for employee rows. Each adhoc employee node shows
                    ' the name and is tagged with the bare empid.
                    For Each ldr_Team In ldt_Employee.Rows
                        ltn_Tree_Dash_AdhocEmployee = ltn_Tree_Dash_employee_List.Nodes.Add(ldr_Team("empid"))
                        ltn_Tree_Dash_AdhocEmployee.Text = ldr_Team("empName")
                        ltn_Tree_Dash_AdhocEmployee.Tag = ldr_Team("empid")
                    Next
                Next
            Catch ex As Exception
                ' Reports the first failure and stops the rest of the build, leaving a partial
                ' tree in place.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' Clears the local references only. The nodes that were created stay attached to
                ' treeviewDashBoard.
                ldr_Teams = Nothing
                ldr_Team = Nothing
                ldr_PM = Nothing
                ls_SQLString = Nothing
                ldt_Teams = Nothing
                ldt_Team = Nothing
                ltn_Tree_Dash_Myteam_List = Nothing
            End Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Needs grdFollowUp to have at least nine columns already. If a column index is missing, an
    ''' exception is caught, columns styled before it keep their settings, and the rest are skipped.
    ''' All nine columns are read-only; columns 0–5 can be resized and columns 6–8 cannot.
    ''' </summary>
    Private Sub wp_AddStylesToFollowup()
        Try
            'Add Columns and Style to Gridview - "grdFollowUp" 
            With Me.grdFollowUp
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
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Needs grdProductDetail to have at least six columns, with the two hidden ID columns first.
    ''' Quantity, Rate and Amount are right-aligned so the numbers line up.
    ''' </summary>
    Private Sub wp_AddStylesToProductDetails()
        Try

            'To make the productId & enquiryId fields invisible.
            With Me.grdProductDetail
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
            ' Sets header alignment for every column after the per-column settings. It runs only
            ' if no column index above failed.
            grdProductDetail.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the team name for wl_TeamID, which is appended as text to the query. It writes to the
    ''' same lblEmpName label as wp_FillEmployeeName, marked with a "Team : " prefix instead of
    ''' "Employee : ".
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim ls_SQLString As String
            Dim ls_TeamName As String

            'Fill the teamName Name based on the ID.
            ls_SQLString = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            ls_TeamName = clsDataStore.Access.GetSingleValue(ls_SQLString)

            'Show the Team name in the Form
            lblEmpName.Text = "Team : " & ls_TeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
