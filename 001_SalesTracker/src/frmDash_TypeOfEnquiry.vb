''' <summary>
''' Shows a dashboard of enquiries for one employee or one team: a detail grid, a per-type summary
''' grid and a pie chart, which can be narrowed to a single enquiry type. On load it builds a tree
''' from the signed-in user's own record, owned teams, ad hoc teams and ad hoc employees. Person
''' nodes are tagged with an employee ID and team nodes with "T" plus a team ID. Selecting a node
''' parses that tag into wl_EmpID or wl_TeamID, zeroes the other one, refreshes the heading label
''' and reloads the data; committing a combo choice reloads with the type filter. Whichever ID is
''' non-zero decides which query set runs, and lg_Edition chooses between Jet/Access SQL text and
''' T-SQL text for each enquiry query.
''' </summary>
Public Class frmDash_TypeOfEnquiry
    ''' <summary>
    ''' Employee whose enquiries are shown; zero means no employee is selected. A node selection
    ''' sets either this or wl_TeamID and clears the other.
    ''' </summary>
    Private wl_EmpID As Long
    ''' <summary>
    ''' Team whose enquiries are shown, covering its TeamEmployee members plus the owner named in
    ''' Team.empID; zero means no team is selected.
    ''' </summary>
    Private wl_TeamID As Long
    ''' <summary>
    ''' True only between Load and the first AfterSelect, so that first selection uses the IDs
    ''' supplied by the caller instead of the selected node's tag.
    ''' </summary>
    Private wb_Flag As Boolean

    ''' <summary>
    ''' Typed Object but backed by a Long. An assigned value is converted by late binding, so a
    ''' non-numeric value fails at assignment, and reads return the boxed Long. Setting it before
    ''' the form loads picks the employee the first selection shows.
    ''' </summary>
    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal value As Object)
            wl_EmpID = value
        End Set
    End Property
    ''' <summary>
    ''' Team counterpart of wlEmpID, with the same late-bound conversion. AfterSelect later writes
    ''' the backing field directly rather than going through this property.
    ''' </summary>
    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal value As Object)
            wl_TeamID = value
        End Set
    End Property
#Region "Load"
    ''' <summary>
    ''' Order matters here. wb_Flag must be True before the node selection below raises AfterSelect,
    ''' and the tree must already exist before its first grandchild can be selected.
    ''' </summary>
    Private Sub frmDash_TypeOfEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb_Flag = True
            Call wp_CreateTreeViewDashBoard()
            Call wp_FillEnquiryTypeCombo()
            ' Pins the first pane of the dock manager so it stays open instead of auto-hiding.
            UltraDockManager1.ControlPanes(0).Pinned = True
            treeviewDashBoard.Focus()
            ' Setting SelectedNode raises AfterSelect at once, and with wb_Flag still True that
            ' loads the caller-supplied IDs. The tree builder adds the "My Report" node before any
            ' query runs, so Nodes(0).Nodes(0) exists even if its queries fail.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
            ' Appends today's date as a two-digit day, abbreviated month and four-digit year to
            ' the caption set at design time.
            lblTillDate.Text = lblTillDate.Text & "  " & Format(Now, "dd-MMM-yyyy")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Events"

    ''' <summary>
    ''' Raised only when a user commits a choice, not by the SelectedIndex assignments made while
    ''' filling the combo. The filtered reload therefore runs only on real user input.
    ''' </summary>
    Private Sub cboEnquiryType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEnquiryType.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_FillData_TypeWise catches its own exceptions, so this Catch only sees failures
            ' raised outside that method.
            Call wp_FillData_TypeWise()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Restoring the cursor after the Try means it runs whether the reload succeeded or its
        ' error was shown.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The first call after Load, while wb_Flag is True, ignores the node and uses the IDs set
    ''' through the properties. Every later call derives the ID from the selected node's Tag.
    ''' </summary>
    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            If wb_Flag = True Then
                ' With only wlEmpID set, this block loads that employee. If both IDs are zero,
                ' both blocks run: the team label overwrites the employee label and wp_FillAllData
                ' finds nothing to load. If both are non-zero, neither block runs.
                If wlTeamID = 0 Then
                    Call wp_FillEmployeeName()
                    ' wp_FillEmployeeName catches its own errors, so a failed name lookup still
                    ' lets the data load.
                    Call wp_FillAllData()
                End If
                If wl_EmpID = 0 Then
                    Call wp_FillTeamName()
                    Call wp_FillAllData()
                End If
                ' Clearing the flag routes every later selection through the tag-parsing branch
                ' below.
                wb_Flag = False
            Else
                If wb_Flag = False Then
                    ' Person nodes carry a numeric empID Tag, team nodes carry "T" plus tID, and
                    ' heading nodes carry words.
                    Dim n As Object = e.Node.Tag
                    If IsNumeric(n) Then
                        ' Choosing an employee clears the team, so wp_FillAllData and
                        ' wp_FillData_TypeWise run only their employee queries.
                        wl_EmpID = e.Node.Tag
                        wl_TeamID = 0
                        Call wp_FillEmployeeName()
                        Call wp_FillAllData()
                    Else
                        ' Drops the first character, so a team tag "T12" yields "12". Heading tags
                        ' such as "Team" or "My Report" yield "eam" or "y Report", fail IsNumeric,
                        ' and leave the current data unchanged.
                        n = e.Node.Tag.ToString.Substring(1)
                        If IsNumeric(n) Then
                            ' The numeric string is converted to Long by late binding.
                            wl_TeamID = n
                            wl_EmpID = 0
                            Call wp_FillTeamName()
                            Call wp_FillAllData()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Functions"

    ''' <summary>
    ''' Looks up the name for wl_EmpID and writes it to the shared heading label with an "Employee :
    ''' " prefix. wp_FillTeamName writes the same label, so whichever runs last decides the heading.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim ls_SQL As String
            Dim ls_EmpName As String
            ' wl_EmpID is a Long, so the concatenation yields a plain integer literal, for example
            ' "...WHERE empID =42".
            ls_SQL = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            ls_EmpName = clsDataStore.Access.GetSingleValue(ls_SQL)
            lblEmpName.Text = "Employee : " & ls_EmpName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Team counterpart of wp_FillEmployeeName. It reads tName for wl_TeamID and shows it in the
    ''' same label with a "Team : " prefix.
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim ls_SQL As String
            Dim ls_TeamName As String

            ls_SQL = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            ls_TeamName = clsDataStore.Access.GetSingleValue(ls_SQL)
            lblEmpName.Text = "Team : " & ls_TeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the navigation tree under one "Dashboard" root for the signed-in user
    ''' ObjectForm.gl_EmpID. Its tags follow the convention AfterSelect parses: a numeric empID for
    ''' each person, "T" and tID for each team, and non-numeric words for headings.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim nodeDashboard As TreeNode
            Dim nodeMyReport As TreeNode
            Dim nodeMyTeam As TreeNode
            Dim nodeMyAdhocTeam As TreeNode
            Dim nodeEmployee As TreeNode
            Dim nodemember As TreeNode
            Dim dtatable As DataTable
            Dim dtatableEmployee As DataTable
            Dim dtatableTeam As DataTable
            Dim dtatableAdhocTeam As DataTable
            Dim dtarowEmployee As DataRow
            Dim dtarowTeam As DataRow
            Dim dtarowAdhocTeam As DataRow
            Dim dtarowMember As DataRow
            Dim ls_SQL As String

            ' The root and "My Report" are added before the inner Try, so they exist even if a
            ' later query fails. Load depends on this when it selects Nodes(0).Nodes(0).
            nodeDashboard = treeviewDashBoard.Nodes.Add("Dashboard")
            nodeDashboard.Tag = "Dashboard"

            nodeMyReport = nodeDashboard.Nodes.Add("My Report")
            nodeMyReport.Tag = "My Report"

            ' Errors from here on are shown by this inner handler. Nodes added before the failure
            ' stay in the tree.
            Try

                ' Everything below, including the team and ad hoc sections, is built inside this
                ' row loop. Those sections appear only when this query returns the user's employee
                ' row, and once for each row it returns.
                ls_SQL = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                dtatableEmployee = clsDataStore.Access.FillStatement(ls_SQL)
                For Each dtarowEmployee In dtatableEmployee.Rows
                    ' Adds the user as the child of "My Report"; its numeric tag lets the user
                    ' return to their own data.
                    nodemember = nodeMyReport.Nodes.Add(dtarowEmployee("empName"))
                    nodemember.Tag = dtarowEmployee("empID")

                    ' Selects the teams whose owner, Team.empID, is the signed-in user.
                    ls_SQL = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    dtatableTeam = clsDataStore.Access.FillStatement(ls_SQL)

                    ' "My Team" is added even when the user owns no teams; it then has no
                    ' children.
                    nodeMyTeam = nodeDashboard.Nodes.Add("My Team")
                    nodeMyTeam.Text = "My Team"
                    nodeMyTeam.Tag = "My Team"

                    For Each dtarowTeam In dtatableTeam.Rows
                        Dim node As TreeNode
                        node = nodeMyTeam.Nodes.Add(dtarowTeam("tName"))
                        node.Text = dtarowTeam("tName")
                        ' The "T" prefix is what lets AfterSelect tell a team from an employee,
                        ' since both IDs are numbers.
                        node.Tag = "T" & dtarowTeam("tid")

                        ' Fetches the owner's name for this team. Because teams were chosen by
                        ' owner, every owner node under "My Team" carries the signed-in user's ID.
                        ls_SQL = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & ObjectForm.gl_EmpID & _
                                 "AND Team.tid=" & dtarowTeam("tid")
                        Dim nodeown As TreeNode

                        ' The node is added with the ID as its text and then relabelled as the
                        ' name followed by " (Owner)".
                        nodeown = node.Nodes.Add(ObjectForm.gl_EmpID)
                        nodeown.Text = clsDataStore.Access.GetSingleValue(ls_SQL) & " (Owner)"
                        nodeown.Tag = ObjectForm.gl_EmpID

                        ' Lists the team's members from TeamEmployee. The INNER JOIN drops
                        ' membership rows whose empID has no Employee record.
                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & dtarowTeam("tID")
                        dtatable = clsDataStore.Access.FillStatement(ls_SQL)
                        For Each dtarowMember In dtatable.Rows
                            Dim noderm As TreeNode
                            ' Each member node is tagged with its empID, so selecting a member
                            ' shows that employee's enquiries.
                            noderm = node.Nodes.Add(dtarowMember("empid"))
                            noderm.Text = dtarowMember("empName")
                            noderm.Tag = dtarowMember("empid")
                        Next
                    Next

                    ' Ad hoc teams are those whose attReportingTo_EmpID is the signed-in user. The
                    ' LEFT JOIN keeps an ad hoc row even when no Team row matches, in which case
                    ' tName is null.
                    ls_SQL = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID

                    dtatableAdhocTeam = clsDataStore.Access.FillStatement(ls_SQL)
                    ' "My Adhoc Team" gets two fixed children, "Team" and "Employee". Their tags,
                    ' like the parent's, are non-numeric, so selecting any of them changes
                    ' nothing.
                    nodeMyAdhocTeam = nodeDashboard.Nodes.Add("My Adhoc Team")
                    nodeMyAdhocTeam.Tag = "TeamTitle"

                    Dim nodeTeam As TreeNode
                    nodeTeam = nodeMyAdhocTeam.Nodes.Add("Team")
                    nodeTeam.Tag = "Team"
                    For Each dtarowAdhocTeam In dtatableAdhocTeam.Rows
                        Dim node As TreeNode
                        node = nodeTeam.Nodes.Add(dtarowAdhocTeam("tName"))

                        node.Text = dtarowAdhocTeam("tName")
                        ' Uses the same "T" tag convention as owned teams, so an ad hoc team loads
                        ' exactly like a team the user owns.
                        node.Tag = "T" & dtarowAdhocTeam("tID")

                        ' Unlike "My Team", the owner here is whoever Team.empID names, so it can
                        ' be someone other than the signed-in user. Each returned row becomes an
                        ' owner node tagged with that owner's ID.
                        ls_SQL = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & dtarowAdhocTeam("tid")
                        Dim adhocteamTable As DataTable
                        adhocteamTable = clsDataStore.Access.FillStatement(ls_SQL)
                        Dim row As DataRow
                        For Each row In adhocteamTable.Rows
                            Dim nodeOwner As TreeNode
                            nodeOwner = node.Nodes.Add(row("EmpID"))
                            nodeOwner.Text = row("empName") & " (Owner)"
                            nodeOwner.Tag = row("EmpID")
                        Next
                        ' Lists members from TeamEmployee in the same way as for owned teams.
                        ls_SQL = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & dtarowAdhocTeam("tID")
                        dtatable = clsDataStore.Access.FillStatement(ls_SQL)
                        For Each dtarowMember In dtatable.Rows
                            Dim noderm As TreeNode
                            noderm = node.Nodes.Add(dtarowMember("empid"))
                            noderm.Text = dtarowMember("empName")
                            noderm.Tag = dtarowMember("empid")
                        Next
                    Next
                    nodeEmployee = nodeMyAdhocTeam.Nodes.Add("Employee")
                    nodeEmployee.Tag = "EmployeeTitle"

                    ' Selects employees linked to the user through
                    ' AdhocEmployee.ateReportingTo_EmpID. Filtering on the joined column keeps
                    ' only employees that have such a row, despite the LEFT JOIN.
                    ls_SQL = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    dtatable = clsDataStore.Access.FillStatement(ls_SQL)
                    For Each dtarowMember In dtatable.Rows
                        Dim noderm As TreeNode
                        ' Ad hoc employee nodes carry a numeric empID tag, so selecting one shows
                        ' that employee.
                        noderm = nodeEmployee.Nodes.Add(dtarowMember("empid"))
                        noderm.Text = dtarowMember("empName")
                        noderm.Tag = dtarowMember("empid")
                    Next
                Next
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' Releases local references only; the TreeView keeps the nodes.
                dtarowTeam = Nothing
                dtarowMember = Nothing
                dtarowEmployee = Nothing
                ls_SQL = Nothing
                dtatableTeam = Nothing
                dtatable = Nothing
                nodemember = Nothing
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Loads the unfiltered view for the current selection: a detail grid of enquiries plus a
    ''' per-type summary that feeds both the summary grid and the pie chart. The employee block runs
    ''' when wl_EmpID is non-zero and the team block when wl_TeamID is non-zero. With both zero,
    ''' nothing on screen changes.
    ''' </summary>
    Private Sub wp_FillAllData()
        Try
            Dim ls_SQL As String = String.Empty
            Dim dtaTable As New DataTable
            Dim dtaTableType As New DataTable
            Dim ldb_count As Double = 0

            If wl_EmpID <> 0 Then
                ' Editions 1, 3, 4 and 6 get Jet/Access SQL, using format, iif and cdbl. Editions
                ' 5 and 7 get T-SQL, using convert and two-argument isnull. Any other value leaves
                ' ls_SQL empty when FillStatement runs.
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Formats the date as dd-MM-yyyy and the time as HH:mm. Rows are ordered
                        ' by type name, so the grid lists them grouped by type.
                        ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                 " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], " & _
                                 " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks],usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                 " Enquiry.empID=" & wl_EmpID & " ORDER BY usrChild.usrcName"

                    Case 5, 7
                        ' T-SQL style 111 renders the date as yyyy/mm/dd. Style 108 renders
                        ' hh:mi:ss, and the first five characters keep hh:mm.
                        ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No], convert(varchar,Enquiry.enqDate,111) AS [Date]," & _
                                 "substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                 " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], " & _
                                 " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks],usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                 " Enquiry.empID=" & wl_EmpID & " ORDER BY usrChild.usrcName"
                End Select

                clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                ' An empty result unbinds the grid rather than leaving the previous selection's
                ' rows on screen.
                If dtaTable.Rows.Count > 0 Then
                    grdEnquiry.DataSource = dtaTable
                Else
                    grdEnquiry.DataSource = Nothing
                End If

                ls_SQL = String.Empty
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Returns one row per type name with its enquiry count. Enquiries without
                        ' a matching usrChild row are grouped under a single space, so the label
                        ' is never null. The [%] column starts as a double zero, so fractional
                        ' percentages can be written into it later.
                        ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [Enquiry Type], count(Enquiry.enqID) As Enquiry,cdbl(0) AS [%]" & _
                                 " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")" & _
                                 " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                    ' The T-SQL form of the same summary; convert(float,0) gives the percentage
                    ' column its floating type.
                    Case 5, 7
                        ls_SQL = "SELECT isnull(usrChild.usrcName,' ') as [Enquiry Type], count(Enquiry.enqID) As Enquiry,convert(float,0) AS [%]" & _
                                 " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ")" & _
                                 " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                End Select

                ' This one table is bound to both the pie and the summary grid, so they show the
                ' same rows.
                clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                If dtaTableType.Rows.Count > 0 Then
                    ultraPieEnquiryType.DataSource = dtaTableType
                    ' DataBind makes the chart draw from the new source at once.
                    ultraPieEnquiryType.DataBind()
                    grdTypeOfEnquiry.DataSource = dtaTableType
                    ' Columns are addressed by position, so the summary query must keep its order:
                    ' type, count, percentage.
                    With grdTypeOfEnquiry
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    ' Compute adds up the Enquiry column over all summary rows. The result is
                    ' converted to Double by late binding.
                    ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                    ' The zero check keeps the division below from producing infinity or NaN.
                    If ldb_count <> 0 Then
                        For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                            ' Each percentage is the row's count over the total, rounded to two
                            ' places. For example, counts 3, 2 and 1 give 50, 33.33 and 16.67.
                            row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                        Next
                    End If

                Else
                    ' With no summary rows, both the chart and the summary grid are unbound
                    ' together, so neither keeps stale figures.
                    ultraPieEnquiryType.DataSource = Nothing
                    grdTypeOfEnquiry.DataSource = Nothing
                End If
            End If

            ' The team view combines enquiries of the team's TeamEmployee members with those of
            ' the owner named in Team.empID.
            If wl_TeamID <> 0 Then

                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' The outer SELECT maps the inner unspaced aliases back to spaced headers.
                        ' UNION ALL appends the owner's rows to the members' rows without removing
                        ' duplicates, and the outer ORDER BY sorts the combined set by type.
                        ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                " format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                " UNION ALL  SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                " format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) ORDER BY EnquiryType"
                    ' T-SQL requires a name on a derived table, which is why the T-SQL text ends
                    ' with "AS T" and the Access text does not.
                    Case 5, 7
                        ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                "convert(varchar,Enquiry.enqDate,111) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                " UNION ALL  SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                " convert(varchar,Enquiry.enqDate,111) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS T ORDER BY EnquiryType"
                End Select

                ' Reads the detail rows for the team; the empty case is handled as in the employee
                ' block.
                clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                If dtaTable.Rows.Count > 0 Then
                    grdEnquiry.DataSource = dtaTable
                Else
                    grdEnquiry.DataSource = Nothing
                End If

                ls_SQL = String.Empty
                Select Case lg_Edition
                    Case 1, 3, 4, 6
                        ' Counts each half by type, then sums the halves by type. For example, 4
                        ' member enquiries of one type plus 2 of the owner's give a single row
                        ' with 6. Mapping null names to a space in both halves lets them merge in
                        ' the outer GROUP BY.
                        ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,cdbl(0) AS [%]" & _
                                " FROM( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                " Group by usrChild.usrcName UNION ALL " & _
                                " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType]," & _
                                " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN" & _
                                "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                " Group by usrChild.usrcName)" & _
                                " Group BY EnquiryType ORDER BY EnquiryType"
                    ' The T-SQL version of the team summary, with the derived table named T.
                    Case 5, 7
                        ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,convert(float,0) AS [%]" & _
                                " FROM( SELECT isnull(usrChild.usrcName,' ') as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                " Group by usrChild.usrcName UNION ALL " & _
                                " SELECT isnull(usrChild.usrcName,' ') as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN" & _
                                "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                " Group by usrChild.usrcName) AS T" & _
                                " Group BY EnquiryType ORDER BY EnquiryType"
                End Select
                clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                ' Binding, layout and percentage calculation repeat the employee block, with the
                ' total now taken over the merged team counts.
                If dtaTableType.Rows.Count > 0 Then
                    ultraPieEnquiryType.DataSource = dtaTableType
                    ultraPieEnquiryType.DataBind()
                    grdTypeOfEnquiry.DataSource = dtaTableType
                    With grdTypeOfEnquiry
                        .Columns(0).Width = 200
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 80
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        .Columns(2).Width = 54
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    End With
                    ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                    If ldb_count <> 0 Then
                        For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                            ' For example, if the team total is 8 and a type has 6, that row shows
                            ' 75.
                            row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                        Next
                    End If

                Else
                    ultraPieEnquiryType.DataSource = Nothing
                    grdTypeOfEnquiry.DataSource = Nothing
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Produces the same outputs as wp_FillAllData, filtered by the committed enquiry type. A
    ''' SelectedValue of 0 is the "&lt;All&gt;" entry and runs the unfiltered queries. Any other
    ''' value adds usrChild.usrcID equal to that value to every WHERE clause.
    ''' </summary>
    Private Sub wp_FillData_TypeWise()
        Try
            Dim ls_SQL As String = String.Empty
            Dim dtaTable As New DataTable
            Dim dtaTableType As New DataTable
            Dim ldb_count As Double = 0

            ' As in wp_FillAllData, the employee and team blocks are chosen by which ID is
            ' non-zero.
            If wl_EmpID <> 0 Then

                ' SelectedValue is an Object taken from the bound usrcID column, and the
                ' comparison with 0 is late-bound.
                If cboEnquiryType.SelectedValue = 0 Then
                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Matches wp_FillAllData's detail query for a single employee.
                            ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No],format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date],format(Enquiry.enqTime,'HH:mm') AS [Time] , Enquiry.enqName AS [Customer], " & _
                                     " Enquiry.enqAddress AS [Address], Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     "usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE  " & _
                                     "Enquiry.empID=" & wl_EmpID & " ORDER BY usrChild.usrcName"
                        Case 5, 7
                            ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No],convert(varchar,Enquiry.enqDate,111) AS [Date],substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time] , Enquiry.enqName AS [Customer], " & _
                                     " Enquiry.enqAddress AS [Address], Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     "usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE  " & _
                                     "Enquiry.empID=" & wl_EmpID & " ORDER BY usrChild.usrcName"
                    End Select

                    clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                    If dtaTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = dtaTable

                    End If

                    ls_SQL = String.Empty
                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Unlike wp_FillAllData, this summary leaves out enquiries whose
                            ' enqType_usrcID is 0. The percentages here are therefore shares of
                            ' typed enquiries only.
                            ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [Enquiry Type], count(Enquiry.enqID) As Enquiry,cdbl(0) AS [%]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ") AND Enquiry.enqType_usrcID <> 0 " & _
                                     " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                        Case 5, 7
                            ls_SQL = "SELECT isnull(usrChild.usrcName,' ') as [Enquiry Type], count(Enquiry.enqID) As Enquiry,convert(float,0) AS [%]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ") AND Enquiry.enqType_usrcID <> 0 " & _
                                     " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                    End Select
                    clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                    If dtaTableType.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = dtaTableType
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = dtaTableType
                        With grdTypeOfEnquiry
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 54
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        ' Sums the counts used as the denominator for the percentages below.
                        ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                        If ldb_count <> 0 Then
                            For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                            Next
                        End If

                    End If
                Else

                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Filtering on usrChild.usrcID in the WHERE clause discards the rows
                            ' the LEFT JOIN would otherwise keep without a type. Only enquiries of
                            ' the chosen type remain.
                            ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No],format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date],format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " & _
                                     " Enquiry.enqAddress AS [Address], Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     "usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE  " & _
                                     "Enquiry.empID=" & wl_EmpID & " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & " ORDER BY usrChild.usrcName"
                        Case 5, 7
                            ls_SQL = "SELECT Enquiry.enqID AS [Enquiry No],convert(varchar,Enquiry.enqDate,111) AS [Date],substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " & _
                                     " Enquiry.enqAddress AS [Address], Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     "usrChild.usrcName AS [Enquiry Type] FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE  " & _
                                     "Enquiry.empID=" & wl_EmpID & " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & " ORDER BY usrChild.usrcName"
                    End Select

                    ' An empty filtered result unbinds the detail grid.
                    clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                    If dtaTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = dtaTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    ls_SQL = String.Empty
                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' When the chosen ID maps to one name, the summary has a single row,
                            ' and its percentage comes out as 100.
                            ls_SQL = "SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [Enquiry Type], count(Enquiry.enqID) As Enquiry,cdbl(0) AS [%]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ") AND Enquiry.enqType_usrcID <> 0 " & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                     " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                        Case 5, 7
                            ls_SQL = "SELECT isnull(usrChild.usrcName,' ') as [Enquiry Type], count(Enquiry.enqID) As Enquiry,convert(float,0) AS [%]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE(Enquiry.empID = " & wl_EmpID & ") AND Enquiry.enqType_usrcID <> 0 " & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                     " Group by usrChild.usrcName ORDER BY usrChild.usrcName"
                    End Select
                    ' The empty case unbinds both the chart and the summary grid, as in
                    ' wp_FillAllData.
                    clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                    If dtaTableType.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = dtaTableType
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = dtaTableType
                        With grdTypeOfEnquiry
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 54
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                        If ldb_count <> 0 Then
                            For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                            Next
                        End If

                    Else
                        ultraPieEnquiryType.DataSource = Nothing
                        grdTypeOfEnquiry.DataSource = Nothing
                    End If
                End If
            End If

            ' The team branch mirrors the employee branch, combining member and owner enquiries as
            ' wp_FillAllData does.
            If wl_TeamID <> 0 Then
                If cboEnquiryType.SelectedValue = 0 Then

                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Matches wp_FillAllData's team detail query for the "<All>" entry.
                            ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                    " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                    " format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                    " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                    " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                    " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " UNION ALL  SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                    " format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                    " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                    " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                    " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) ORDER BY EnquiryType"
                        Case 5, 7
                            ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                    " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                    " convert(varchar,Enquiry.enqDate,111) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                    " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                    " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                    " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " UNION ALL  SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                    " convert(varchar,Enquiry.enqDate,111) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                    " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                    " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                    " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS T ORDER BY EnquiryType"

                    End Select

                    ' Detail rows for the whole team, unfiltered.
                    clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                    If dtaTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = dtaTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    ls_SQL = String.Empty
                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Unlike the employee "<All>" summary, this team summary keeps
                            ' enquiries whose type ID is 0, under the space label.
                            ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,cdbl(0) AS [%]" & _
                                    " FROM( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " Group by usrChild.usrcName UNION ALL " & _
                                    " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType]," & _
                                    " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN" & _
                                    "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                    " Group by usrChild.usrcName)" & _
                                    " Group BY EnquiryType ORDER BY EnquiryType"
                        Case 5, 7
                            ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,convert(float,0) AS [%]" & _
                                    " FROM( SELECT isnull(usrChild.usrcName,' ') as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " Group by usrChild.usrcName UNION ALL " & _
                                    " SELECT isnull(usrChild.usrcName,' ') as [EnquiryType], COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN" & _
                                    "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                    " Group by usrChild.usrcName) AS T" & _
                                    " Group BY EnquiryType ORDER BY EnquiryType"
                    End Select

                    clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                    If dtaTableType.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = dtaTableType
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = dtaTableType
                        With grdTypeOfEnquiry
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 80
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 54
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                        If ldb_count <> 0 Then
                            For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                            Next
                        End If
                    Else
                        ultraPieEnquiryType.DataSource = Nothing
                        grdTypeOfEnquiry.DataSource = Nothing
                    End If
                Else

                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' The type filter is repeated in both halves of the UNION ALL, so
                            ' neither the members' rows nor the owner's rows bypass it.
                            ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                     " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                     " format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                     " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                     " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                     " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & " UNION ALL " & _
                                     " SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date]," & _
                                     " format(Enquiry.enqTime,'HH:mm') AS [Time]," & _
                                     " Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                     " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                     " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     " usrChild.usrcName AS [EnquiryType]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID" & _
                                     " WHERE  Enquiry.empID IN " & _
                                     "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & ") ORDER BY EnquiryType"
                        Case 5, 7
                            ls_SQL = " SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo as [Mobile No]," & _
                                     " Website,Remarks,EnquiryType AS [Enquiry Type] FROM ( SELECT Enquiry.enqID AS [EnquiryNo]," & _
                                     "convert(varchar,Enquiry.enqDate,111) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                     " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                     " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks], usrChild.usrcName AS [EnquiryType]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE " & _
                                     " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & " UNION ALL " & _
                                     " SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,111) AS [Date]," & _
                                     " substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time]," & _
                                     " Enquiry.enqName AS [Customer], Enquiry.enqAddress AS [Address], " & _
                                     " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [MobileNo], " & _
                                     " Enquiry.enqWebsite AS [Website], Enquiry.enqRemarks AS [Remarks]," & _
                                     " usrChild.usrcName AS [EnquiryType]" & _
                                     " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID" & _
                                     " WHERE  Enquiry.empID IN " & _
                                     "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                     " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & ") AS T ORDER BY EnquiryType"
                    End Select

                    clsDataStore.Access.FillStatement(ls_SQL, dtaTable)
                    If dtaTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = dtaTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    ls_SQL = String.Empty
                    Select Case lg_Edition
                        Case 1, 3, 4, 6
                            ' Each half is filtered by type before counting, then the halves are
                            ' summed by name. For example, 3 member enquiries plus 1 owner enquiry
                            ' of that type give one row with 4.
                            ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,cdbl(0) AS [%]" & _
                                    " FROM( SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType]," & _
                                    " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                    " Group by usrChild.usrcName" & _
                                    " UNION ALL " & _
                                    " SELECT iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) as [EnquiryType]," & _
                                    " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID" & _
                                    " WHERE Enquiry.empID IN" & _
                                    "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                    " Group by usrChild.usrcName)" & _
                                    " Group BY EnquiryType ORDER BY EnquiryType"
                        Case 5, 7
                            ls_SQL = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS Enquiry,convert(float,0) AS [%]" & _
                                    " FROM( SELECT isnull(usrChild.usrcName,' ') as [EnquiryType]," & _
                                    " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID WHERE Enquiry.empID IN(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                    " Group by usrChild.usrcName" & _
                                    " UNION ALL " & _
                                    " SELECT isnull(usrChild.usrcName,' ') as [EnquiryType]," & _
                                    " COUNT(Enquiry.enqID) As Enquiry1,0.0 AS [%]" & _
                                    " FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID" & _
                                    " WHERE Enquiry.empID IN" & _
                                    "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" & _
                                    " AND usrChild.usrcID=" & cboEnquiryType.SelectedValue & _
                                    " Group by usrChild.usrcName) AS T" & _
                                    " Group BY EnquiryType ORDER BY EnquiryType"
                    End Select
                    ' Binds the filtered team summary to the chart and the summary grid.
                    clsDataStore.Access.FillStatement(ls_SQL, dtaTableType)
                    If dtaTableType.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = dtaTableType
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = dtaTableType
                        ' This branch sizes the count column 100 wide and the percentage column
                        ' 34, unlike the 80 and 54 used in the other branches.
                        With grdTypeOfEnquiry
                            .Columns(0).Width = 200
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                            .Columns(1).Width = 100
                            .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                            .Columns(2).Width = 34
                            .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        End With
                        ' With a single filtered row, the total equals that row's count.
                        ldb_count = dtaTableType.Compute("Sum(Enquiry)", "")

                        If ldb_count <> 0 Then
                            For Each row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                row.Cells(2).Value = Math.Round(row.Cells(1).Value / ldb_count * 100, 2)
                            Next
                        End If
                    Else
                        ultraPieEnquiryType.DataSource = Nothing
                        grdTypeOfEnquiry.DataSource = Nothing
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the type combo from the usrChild rows whose usrpID is 14, plus a synthetic
    ''' "&lt;All&gt;" entry with value 0. wp_FillData_TypeWise treats that value as no filter.
    ''' </summary>
    Private Sub wp_FillEnquiryTypeCombo()
        Try
            Dim ls_SQL As String
            ' The second SELECT yields the "<All>" row once per usrChild row, and UNION's
            ' duplicate removal reduces that to one row. If usrChild had no rows, "<All>" would be
            ' absent too.
            ls_SQL = "SELECT usrChild.usrcID, usrChild.usrcName FROM(usrChild) WHERE(usrpID = 14) UNION " & _
            "SELECT '0','<All>'   FROM(usrChild) ORDER BY usrChild.usrcName"
            cboEnquiryType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            ' With these members set, the list shows usrcName and SelectedValue returns usrcID,
            ' which the filter queries embed directly.
            cboEnquiryType.DisplayMember = "usrcName"
            cboEnquiryType.ValueMember = "usrcID"
            ' Selecting index 0 and then -1 leaves no item shown as selected. Neither assignment
            ' raises SelectionChangeCommitted, so no data load happens here.
            If cboEnquiryType.Items.Count > 0 Then
                cboEnquiryType.SelectedIndex = 0
                cboEnquiryType.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Chart"

    ''' <summary>
    ''' Handles the chart's invalid-data event by replacing its default message with a centred, dark
    ''' grey "Data Not Available." label.
    ''' </summary>
    Private Sub ultraPieEnquiryType_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieEnquiryType.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        ' Sets the label to bold Microsoft Sans Serif at 12 points.
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", CType(12.0, Single), FontStyle.Bold)
        ' Keeps that fixed 12-point size instead of letting the chart rescale the label to fit.
        e.LabelStyle.FontSizeBestFit = False
    End Sub

#End Region

End Class
