' The form fills a loss-enquiry dashboard for one employee and builds a navigation tree beside it.
' wp_Fill runs four queries, each limited to enquiries with status 2 for wl_EmpID and to the date
' range in the two date pickers. It binds each result to a chart, and three of them also to a grid
' whose third column it then fills with percentages. lg_Edition picks the SQL dialect: one text
' for Lite to Professional, another for Enterprise and Premium. wp_FillEmployeeName and
' wp_FillTeamName set the header label, and wp_CreateTreeViewDashBoard builds the tree from
' gl_EmpID; each method reports errors in a message box instead of throwing them.
Partial Public Class frmDash_LossEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Each of the four sections follows the same steps: set a base query that already holds a
    ''' WHERE clause, let a fresh ClsConditionBuilder add the date-range condition, append GROUP BY,
    ''' fill a DataTable, then bind it or clear the controls.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ldt_LosstEnq As New DataTable
        Dim ldt_EnqSource As New DataTable
        Dim ldt_Reason As New DataTable
        Dim ldt_Product As New DataTable
        ' Holds the column total used for the percentages of whichever grid is being processed. It
        ' is reset before each of the three grids.
        Dim ldt_TotEnq As Double = 0
        Dim lo_Row As DataGridViewRow
        Dim lo_CB As New ClsConditionBuilder

        Try
            Select Case lg_Edition
                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional
                    ' Format turns the date into text so each group gets a readable label on the
                    ' chart's X axis; the other edition uses convert style 111, which yields
                    ' yyyy/mm/dd.
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] FROM(Enquiry) WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID

                Case enumEdition.Enterprise, enumEdition.Premium
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], convert(varchar,Enquiry.enqStatusDate,111) AS [Date] FROM Enquiry WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID
            End Select

            lo_CB.BaseQuery = ls_SQL
            ' The same Between condition on enqStatusDate, from dtpFromDate to dtpToDate, is added
            ' to all four queries, so every chart covers the same period.
            lo_CB.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_SQL = lo_CB.GetQuery
            ' GROUP BY is appended only after GetQuery so that the date condition stays inside the
            ' WHERE clause. EmpID is already fixed by the WHERE clause, so grouping on it does not
            ' split the groups further.
            ls_SQL = ls_SQL & " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_LosstEnq)

            If ldt_LosstEnq.Rows.Count > 0 Then

                ultraLossEnquiryChart.DataSource = ldt_LosstEnq
                ultraLossEnquiryChart.DataBind()
                ' A custom range stops the chart from choosing its own scale. With a largest daily
                ' count of 7, the Y axis runs from 0 to 8, so the tallest column stays below the
                ' top edge.
                ultraLossEnquiryChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom 'To avoid scaling
                ultraLossEnquiryChart.Axis.Y.RangeMax = ldt_LosstEnq.Compute("Max(Enquiry)", "") + 1
                ultraLossEnquiryChart.Axis.Y.RangeMin = 0
                ultraLossEnquiryChart.Axis.X.ScrollScale.Visible = True
                ultraLossEnquiryChart.Axis.Y.ScrollScale.Visible = True

            Else
                ' Clearing the source stops the chart from still showing an earlier date range
                ' when the new range has no rows.
                ultraLossEnquiryChart.DataSource = Nothing

            End If

            ls_SQL = String.Empty
            ' A new builder is created before each query so the condition added for the previous
            ' query is not carried into the next one.
            lo_CB = New ClsConditionBuilder

            Select Case lg_Edition
                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard, enumEdition.Professional
                    ' A null reason name becomes a blank. The [%] column starts as a
                    ' floating-point zero so that it can later hold fractional percentages written
                    ' into the grid.
                    ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason],Count(Enquiry.enqID) AS [Enquiry],cdbl(0) AS [%] FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID

                Case enumEdition.Enterprise, enumEdition.Premium
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Reason],Count(Enquiry.enqID) AS [Enquiry],CAST(0 AS float) AS [%] FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID
            End Select

            lo_CB.BaseQuery = ls_SQL
            lo_CB.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_SQL = lo_CB.GetQuery
            ' Enquiries with reason id 0 are left out. Grouping is by name, so two reasons that
            ' share a name appear as one slice.
            ls_SQL = ls_SQL & " AND Enquiry.enqReason_usrcID <> 0 GROUP BY usrChild.usrcName"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Reason)

            If ldt_Reason.Rows.Count > 0 Then
                ultraPieReasonChart.DataSource = ldt_Reason
                ultraPieReasonChart.DataBind()
                grdLossReason.DataSource = ldt_Reason
                ' The grid columns are styled only after the grid has been bound, so the columns
                ' already exist.
                wp_AddTableStyles_Reason()

                ldt_TotEnq = 0

                ' Compute sums the Enquiry column across all reason rows; because the table has at
                ' least one row here, the result can go through CDbl.
                ldt_TotEnq = CDbl(ldt_Reason.Compute("Sum(Enquiry)", ""))

                ' The zero check prevents division by zero. When the total is 0, every percentage
                ' keeps the 0 that the query returned.
                If Not ldt_TotEnq = 0 Then
                    For Each lo_Row In grdLossReason.Rows
                        ' Cell 1 holds the count and cell 2 holds [%], matching the SELECT order.
                        ' For counts of 3 and 1, the total is 4 and the cells become 75 and 25.
                        lo_Row.Cells(2).Value = Math.Round(((lo_Row.Cells(1).Value / ldt_TotEnq) * 100), 2)
                    Next
                End If

            Else
                ultraPieReasonChart.DataSource = Nothing
                grdLossReason.DataSource = Nothing

            End If

            ls_SQL = String.Empty
            lo_CB = New ClsConditionBuilder

            ' One query text serves every edition because it uses no edition-specific functions.
            ' Each row counts links between enquiries and products, so an enquiry with two
            ' products adds 1 to each product.
            ls_SQL = "SELECT  Product.prodName AS [Product Name],count(Enquiry.enqID) AS [Count],0.0 AS [%] FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID

            lo_CB.BaseQuery = ls_SQL
            lo_CB.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_SQL = lo_CB.GetQuery
            ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_Product)

            If ldt_Product.Rows.Count > 0 Then
                ultraPieProductChart.DataSource = ldt_Product
                ultraPieProductChart.DataBind()
                grdLossProduct.DataSource = ldt_Product
                wp_AddTableStyles_ProductCount()

                ldt_TotEnq = 0

                ' Inside the Compute expression, Count refers to the column named Count, not to
                ' the aggregate function.
                ldt_TotEnq = CDbl(ldt_Product.Compute("Sum(Count)", ""))

                If Not ldt_TotEnq = 0 Then
                    For Each lo_Row In grdLossProduct.Rows
                        lo_Row.Cells(2).Value = Math.Round(((lo_Row.Cells(1).Value / ldt_TotEnq) * 100), 2)
                    Next
                End If

            Else
                ultraPieProductChart.DataSource = Nothing
                grdLossProduct.DataSource = Nothing

            End If

            ls_SQL = String.Empty
            lo_CB = New ClsConditionBuilder

            ' This query sums epAmount instead of counting links, so the percentages show each
            ' product's share of value. The column is still named Count so that the same Compute
            ' expression and cell index work.
            ls_SQL = "SELECT  Product.prodName AS [Product Name],Sum(EnquiryProduct.epAmount) AS [Count],0.0 AS [%] FROM (Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID WHERE Enquiry.enqStatus_syscID = 2 And Enquiry.empID = " & wl_EmpID

            lo_CB.BaseQuery = ls_SQL
            lo_CB.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)

            ls_SQL = lo_CB.GetQuery
            ls_SQL = ls_SQL & " GROUP BY Product.prodName"
            clsDataStore.Access.FillStatement(ls_SQL, ldt_EnqSource)

            If ldt_EnqSource.Rows.Count > 0 Then
                ultraPieProductValue.DataSource = ldt_EnqSource
                ultraPieProductValue.DataBind()
                grdProductValue.DataSource = ldt_EnqSource
                wp_AddTableStyles_ProductValue()

                ldt_TotEnq = 0

                ldt_TotEnq = CDbl(ldt_EnqSource.Compute("Sum(Count)", ""))

                If Not ldt_TotEnq = 0 Then
                    For Each lo_Row In grdProductValue.Rows
                        ' For product values of 150 and 50, the total is 200 and the cells become
                        ' 75 and 25.
                        lo_Row.Cells(2).Value = Math.Round(((lo_Row.Cells(1).Value / ldt_TotEnq) * 100), 2)
                    Next
                End If

            Else
                ultraPieProductValue.DataSource = Nothing
                grdProductValue.DataSource = Nothing

            End If

        Catch ex As Exception
            ' An exception skips every section that has not run yet, while the charts and grids
            ' already bound keep their new data.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve


    End Sub

    ''' <summary>
    ''' Looks up a single name for wl_EmpID and shows it in the header label with the prefix
    ''' "Employee : ".
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_Mysql As String
            Dim lst_Manager As String
            ls_Mysql = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            lst_Manager = clsDataStore.Access.GetSingleValue(ls_Mysql)
            lblEmpName.Text = "Employee : " & lst_Manager
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes to the same label as wp_FillEmployeeName with the prefix "Team : ", so the text comes
    ''' from whichever of the two ran last.
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim ls_Mysql As String
            Dim lst_TeamName As String
            ls_Mysql = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            lst_TeamName = clsDataStore.Access.GetSingleValue(ls_Mysql)
            lblEmpName.Text = "Team : " & lst_TeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Appends nodes to treeviewDashBoard without clearing it first. The tree has a Dashboard root
    ''' with three branches: My Report holds the user; My Team holds teams the user owns, each with
    ''' the owner and its members; My Adhoc Team holds a Team branch and an Employee branch.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim ldt_Employee As System.Data.DataTable
            Dim ldt_Team As System.Data.DataTable
            Dim ldt_MyTeam As System.Data.DataTable
            Dim ldt_MyAdhocTeam As System.Data.DataTable
            Dim ldr_MyTeamDettl As System.Data.DataRow
            Dim ldr_Employee As System.Data.DataRow
            Dim ldr_Team As System.Data.DataRow
            Dim ldr_MyTeam As System.Data.DataRow
            Dim ls_SQL As String
            Dim lo_Node As TreeNode
            Dim lo_EmpNode As TreeNode
            Dim lo_MyAdhocTeamNode As TreeNode
            Dim lo_MyTeamNode As TreeNode
            Dim lo_MyTeamDttlNode As TreeNode
            Dim lo_EmployeeNode As TreeNode
            Dim lo_dashBoard As TreeNode
            Dim lo_MyReport As TreeNode
            Dim lo_TeamHead As TreeNode
            Dim lo_TeamHeadLead As TreeNode
            Dim lo_AdhocTeamHead As TreeNode
            Dim lo_AdhocTeamHeadLead As TreeNode
            Dim lo_AdhocTeamHeadOwner As TreeNode
            Dim lo_EmployeeTitle As TreeNode


            ' Tags let the kind of node be told apart: title nodes carry fixed strings, team nodes
            ' carry "T" plus the team id, and employee nodes carry the bare empID.
            lo_dashBoard = treeviewDashBoard.Nodes.Add("Dashboard")
            lo_dashBoard.Tag = "Dashboard"

            lo_MyReport = lo_dashBoard.Nodes.Add("My Report")
            lo_MyReport.Tag = "My Report"


            'Fill  employee name
            Try

                ls_SQL = "SELECT empName,empID FROM Employee WHERE empID =" & gl_EmpID
                ldt_Employee = clsDataStore.Access.FillStatement(ls_SQL)

                ' The My Team and My Adhoc Team branches are built inside this loop, once for each
                ' row returned. If no employee row is found, only Dashboard and My Report are
                ' created.
                For Each ldr_Employee In ldt_Employee.Rows
                    lo_EmpNode = lo_MyReport.Nodes.Add(ldr_Employee.Item("empName"))
                    lo_EmpNode.Tag = ldr_Employee.Item("empID")

                    'Get my Team
                    ls_SQL = "SELECT tID,tName FROM Team WHERE empID =" & gl_EmpID
                    ldt_Team = clsDataStore.Access.FillStatement(ls_SQL)

                    lo_MyTeamNode = lo_dashBoard.Nodes.Add("My Team")
                    lo_MyTeamNode.Text = "My Team"
                    lo_MyTeamNode.Tag = "My Team"

                    'fill my team head and members into the treeview 
                    For Each ldr_Team In ldt_Team.Rows
                        lo_TeamHead = lo_MyTeamNode.Nodes.Add(ldr_Team.Item("tName"))
                        lo_TeamHead.Text = ldr_Team.Item("tName")
                        ' For team id 5 the tag is "T5", which keeps team tags distinct from the
                        ' numeric empID tags on employee nodes.
                        lo_TeamHead.Tag = "T" & ldr_Team.Item("tid")

                        ' The owner's name is read from Team joined to Employee, filtered on both
                        ' the current user and this team.
                        ls_SQL = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & gl_EmpID & " AND Team.tid=" & ldr_Team.Item("tid")

                        'fill team lead of my team
                        lo_TeamHeadLead = lo_TeamHead.Nodes.Add(gl_EmpID)
                        ' The node was added with the id as its text; that text is replaced here
                        ' by the looked-up name followed by " (Owner)".
                        lo_TeamHeadLead.Text = clsDataStore.Access.GetSingleValue(ls_SQL) & " (Owner)"
                        lo_TeamHeadLead.Tag = gl_EmpID

                        ' The INNER JOIN keeps only the team links that match an Employee row, so
                        ' every member node has a name.
                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & ldr_Team.Item("tID")
                        ldt_MyTeam = clsDataStore.Access.FillStatement(ls_SQL)

                        For Each ldr_MyTeam In ldt_MyTeam.Rows

                            lo_EmployeeNode = lo_TeamHead.Nodes.Add(ldr_MyTeam.Item("empid"))
                            lo_EmployeeNode.Text = ldr_MyTeam.Item("empName")
                            lo_EmployeeNode.Tag = ldr_MyTeam.Item("empid")

                        Next
                    Next

                    'create my adhoc team node
                    ls_SQL = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & gl_EmpID
                    ' Selects the adhoc teams whose reporting-to employee is the current user.
                    ldt_MyAdhocTeam = clsDataStore.Access.FillStatement(ls_SQL)

                    lo_MyAdhocTeamNode = lo_dashBoard.Nodes.Add("My Adhoc Team")
                    lo_MyAdhocTeamNode.Tag = "TeamTitle"

                    'create team node
                    lo_MyTeamDttlNode = lo_MyAdhocTeamNode.Nodes.Add("Team")
                    lo_MyTeamDttlNode.Tag = "Team"

                    'fill my team head and members into the treeview 
                    For Each ldr_Team In ldt_MyAdhocTeam.Rows

                        lo_AdhocTeamHead = lo_MyTeamDttlNode.Nodes.Add(ldr_Team.Item("tName"))
                        lo_AdhocTeamHead.Text = ldr_Team.Item("tName")
                        lo_AdhocTeamHead.Tag = "T" & ldr_Team.Item("tID")
                        ' In the adhoc branch the owner comes from the Team row itself, so the
                        ' actual team owner is shown instead of the current user. Every row
                        ' returned becomes an owner node.
                        ls_SQL = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & ldr_Team.Item("tid")
                        ' Reassigning ldt_Team does not disturb the enclosing loop, because that
                        ' loop iterates ldt_MyAdhocTeam.
                        ldt_Team = clsDataStore.Access.FillStatement(ls_SQL)

                        'fill team lead of my team
                        For Each ldr_MyTeamDettl In ldt_Team.Rows

                            lo_AdhocTeamHeadOwner = lo_AdhocTeamHead.Nodes.Add(ldr_MyTeamDettl.Item("EmpID"))
                            lo_AdhocTeamHeadOwner.Text = ldr_MyTeamDettl.Item("empName") & " (Owner)"
                            lo_AdhocTeamHeadOwner.Tag = ldr_MyTeamDettl.Item("EmpID")

                        Next

                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & ldr_Team.Item("tID")
                        ldt_MyTeam = clsDataStore.Access.FillStatement(ls_SQL)

                        For Each ldr_MyTeam In ldt_MyTeam.Rows

                            lo_AdhocTeamHeadLead = lo_AdhocTeamHead.Nodes.Add(ldr_MyTeam.Item("empid"))
                            lo_AdhocTeamHeadLead.Text = ldr_MyTeam.Item("empName")
                            lo_AdhocTeamHeadLead.Tag = ldr_MyTeam.Item("empid")

                        Next
                    Next

                    'create my team title members
                    lo_EmployeeTitle = lo_MyAdhocTeamNode.Nodes.Add("Employee")
                    lo_EmployeeTitle.Tag = "EmployeeTitle"

                    ' The WHERE clause on an AdhocEmployee column removes rows where the join
                    ' found no adhoc record, so only employees who report to the current user are
                    ' listed.
                    ls_SQL = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & gl_EmpID
                    ldt_Employee = clsDataStore.Access.FillStatement(ls_SQL)

                    For Each ldr_AdhocEmployee As System.Data.DataRow In ldt_Employee.Rows

                        lo_Node = lo_EmployeeTitle.Nodes.Add(ldr_AdhocEmployee.Item("empid"))
                        lo_Node.Text = ldr_AdhocEmployee.Item("empName")
                        lo_Node.Tag = ldr_AdhocEmployee.Item("empid")

                    Next

                Next

            Catch ex As Exception
                ' An error here stops the rest of the tree from being built, but nodes that were
                ' already added stay in place.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

            Finally

                ldr_MyTeamDettl = Nothing
                ldr_Employee = Nothing
                ldr_Team = Nothing
                ls_SQL = Nothing
                ldt_Team = Nothing
                ldt_MyTeam = Nothing
                lo_Node = Nothing

            End Try
        Catch ex As Exception
            ' This outer handler catches errors raised outside the inner Try, which means errors
            ' while adding the Dashboard and My Report nodes.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
