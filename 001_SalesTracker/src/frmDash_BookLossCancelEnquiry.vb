''' <summary>
''' Shows a dashboard of enquiries whose status belongs to the sysChild list with syspID = 1, for
''' either one employee or one team. It presents them as a detail grid, a per-status count grid with
''' percentages, and a pie chart. A tree built for the employee in ObjectForm.gl_EmpID selects the
''' subject. On the first selection after Load, the ids set by the caller through wlEmpID and
''' wlTeamID decide it; after that, the selected node's Tag decides it. wp_FillAllData and
''' wp_FillData_TypeWise read wl_EmpID and wl_TeamID to build their SQL, using Access or SQL Server
''' syntax according to lg_Edition. Tree changes show every status, while a choice committed in the
''' status combo narrows the view to one status.
''' </summary>
Public Class frmDash_BookLossCancelEnquiry
#Region "Local Variable"
    ''' <summary>
    ''' Employee whose enquiries are shown; zero means the view is not for an employee. It is set
    ''' through wlEmpID before load and from a numeric node Tag afterwards.
    ''' </summary>
    Private wl_EmpID As Long
    ''' <summary>
    ''' Team whose members' enquiries and Team-row employee's enquiries are shown; zero means the
    ''' view is not for a team. A tree selection sets one of this field and wl_EmpID and clears the
    ''' other to zero.
    ''' </summary>
    Private wl_TeamID As Long
    ''' <summary>
    ''' True from Load until the first AfterSelect. That first selection therefore uses the ids
    ''' supplied by the caller instead of decoding the selected node's Tag.
    ''' </summary>
    Private wb_Flag As Boolean

#End Region

#Region "Public Properties"
    ''' <summary>
    ''' The property is typed Object but stored in a Long, so a value that cannot convert to a
    ''' number raises an exception at assignment. Set it before the form loads, because Load raises
    ''' the first AfterSelect, which reads it.
    ''' </summary>
    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal Value As Object)
            wl_EmpID = Value
        End Set
    End Property
    ''' <summary>
    ''' Set this before load for a team view, and leave wlEmpID at zero in that case. The first
    ''' AfterSelect takes the employee path whenever this is zero and the team path whenever the
    ''' employee id is zero.
    ''' </summary>
    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal Value As Object)
            wl_TeamID = Value
        End Set
    End Property
#End Region

#Region "Form Events"
    ''' <summary>
    ''' The order of steps matters. wb_Flag is raised before anything can select a node, and the
    ''' tree is built before Nodes(0).Nodes(0) is selected. That selection raises AfterSelect, which
    ''' loads the first data from the caller-set ids.
    ''' </summary>
    Private Sub frmDash_BookLossCancelEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb_Flag = True
            ' The builder adds Dashboard and then My Report before it runs any query, so the
            ' Nodes(0).Nodes(0) selected below is the My Report node.
            wp_CreateTreeViewDashBoard()

            ' Fills the status combo and leaves it with nothing selected, so no status filter
            ' applies until the user commits a choice.
            wp_FillEnquiryTypeCombo()
            ' Keeps the first docked pane pinned open rather than auto-hidden.
            UltraDockManager1.ControlPanes(0).Pinned = True
            treeviewDashBoard.Focus()
            ' This selection raises AfterSelect while wb_Flag is still True. The My Report tag is
            ' not read on that pass, so the data shown belongs to the ids set through the
            ' properties, not to the node.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
            ' Appends the current date, in dd-MMM-yyyy form, to the label's designed text.
            lblTillDate.Text = lblTillDate.Text + "  " + Format(Now, "dd-MMM-yyyy")
        Catch ex As Exception
            ' A failure during loading is reported here, and the form still opens with whatever
            ' was built before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted is raised for a choice made by the user, not for the SelectedIndex
    ''' assignments made while the combo is filled. The refetch therefore does not run during Load.
    ''' </summary>
    Private Sub cboEnquiryType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBookLossCancelEnquiry.SelectionChangeCommitted
        ' The wait cursor is reset after the Try block. The Catch handles every exception, so the
        ' reset is reached after a failure too.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_FillData_TypeWise()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Picks the subject of the dashboard. The first call after Load uses the caller-set ids; later
    ''' calls decode the node Tag. A numeric tag is an employee id, and a tag whose text after the
    ''' first character is numeric is a team id. Any other tag, such as the headings, leaves the
    ''' view unchanged. The combo is not read here, so a new subject shows every status whatever the
    ''' combo displays.
    ''' </summary>
    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim wlNodeID As Object
        Try
            ' First pass only: the ids come from the properties, not from e.Node.
            If wb_Flag = True Then
                ' Worked cases: wlEmpID 5 with wlTeamID 0 runs only the employee branch, and
                ' wlEmpID 0 with wlTeamID 3 runs only the team branch. Both zero run both
                ' branches, so the label ends with the team text and no data loads. Both non-zero
                ' run neither branch, so nothing loads.
                If wlTeamID = 0 Then
                    wp_FillEmployeeName()
                    wp_FillAllData()
                End If
                If wl_EmpID = 0 Then
                    wp_FillTeamName()
                    wp_FillAllData()
                End If
                ' Cleared here so that every later selection, including the user's first click, is
                ' decoded from the node Tag.
                wb_Flag = False
            ElseIf wb_Flag = False Then
                wlNodeID = e.Node.Tag
                ' Employee nodes carry the empID itself as their Tag. A tag of 5 selects employee
                ' 5 and clears the team id, so only the employee block of wp_FillAllData runs.
                If IsNumeric(wlNodeID) Then
                    wl_EmpID = e.Node.Tag
                    wl_TeamID = 0
                    wp_FillEmployeeName()
                    wp_FillAllData()
                Else
                    ' Team nodes carry 'T' followed by the team id, so dropping the first
                    ' character of 'T12' gives '12', which selects team 12. Heading tags become
                    ' text such as 'y Report' or 'eamTitle', fail IsNumeric, and leave the ids and
                    ' the view as they were.
                    wlNodeID = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(wlNodeID) Then
                        ' The numeric string is converted to Long on assignment. wl_EmpID is
                        ' cleared so the employee block of wp_FillAllData is skipped.
                        wl_TeamID = wlNodeID
                        wl_EmpID = 0
                        wp_FillTeamName()
                        wp_FillAllData()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Raised by the chart when its bound data cannot be drawn. It replaces the pie with a centred
    ''' grey notice in place of the chart's own message.
    ''' </summary>
    Private Sub ultraPieEnquiryType_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieEnquiryType.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        ' Turning best fit off keeps the 12 point bold font set above instead of letting the chart
        ' resize the text.
        e.LabelStyle.FontSizeBestFit = False
    End Sub
#End Region

#Region "Procedures & Functions"
    ''' <summary>
    ''' Binds the status combo to the sysChild rows of parent 1 plus one extra '&lt;All&gt;' row
    ''' whose id is '0'. wp_FillData_TypeWise treats id 0 as "no status filter" and any other id as
    ''' a filter on sysChild.syscID.
    ''' </summary>
    Private Sub wp_FillEnquiryTypeCombo()
        Try

            ' The constant '<All>' select reads FROM sysChild, so it yields one copy per sysChild
            ' row. Plain UNION, unlike UNION ALL, collapses those copies into a single '<All>'
            ' entry, which is then sorted by name together with the real statuses.
            Dim wlStr As String = "SELECT sysChild.syscID, sysChild.syscName" _
                        & " FROM(sysChild)" _
                        & " WHERE(syspID = 1)" _
                        & " UNION SELECT '0','<All>'  " _
                        & " FROM(sysChild)" _
                        & " ORDER BY sysChild.syscName"
            cboBookLossCancelEnquiry.DataSource = clsDataStore.Access.FillStatement(wlStr)
            cboBookLossCancelEnquiry.DisplayMember = "syscName"
            ' syscID is the value later compared with 0 and concatenated into the status filters.
            cboBookLossCancelEnquiry.ValueMember = "syscID"
            If cboBookLossCancelEnquiry.Items.Count > 0 Then
                ' Selecting the first item and then -1 leaves the combo bound but with no item
                ' selected.
                cboBookLossCancelEnquiry.SelectedIndex = 0
                cboBookLossCancelEnquiry.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Loads every status for the current subject: first the detail grid, then a per-status summary
    ''' that feeds both the pie and the summary grid. The employee and team parts are separate If
    ''' blocks, so if both ids are non-zero both run and the team results replace the employee ones.
    ''' With both ids zero nothing is touched.
    ''' </summary>
    Public Sub wp_FillAllData()
        Try
            Dim wlStr As String = ""
            Dim wltempTable As New DataTable, wlTable As New DataTable
            ' Sum of the per-status counts; the percentage column is derived from it.
            Dim wlTotal As Double = 0.0
            If wl_EmpID <> 0 Then
                ' lg_Edition picks the SQL dialect: editions 1, 3, 4 and 6 use Access format(),
                ' and 5 and 7 use SQL Server convert(). For any other value wlStr stays the empty
                ' string set above.
                Select Case lg_Edition
                    Case 1, 3, 4, 6 'Classic Access
                        ' Dates become dd-MM-yyyy text and times HH:mm text. Because the WHERE
                        ' tests sysChild.syspID=1, enquiries whose status has no sysChild row of
                        ' parent 1 are excluded, so only statuses listed in the combo appear.
                        wlStr = "SELECT Enquiry.enqID AS [Enquiry No], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                            & " Enquiry.enqAddress AS [Address], " _
                            & " Enquiry.enqTelephone AS [Telephone], " _
                            & " Enquiry.enqMoblie AS [Mobile No], " _
                            & " Enquiry.enqWebsite AS [Website], " _
                            & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type] " _
                            & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                            & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                            & " Enquiry.empID = " & wl_EmpID _
                            & " ORDER BY sysChild.syscName"
                    Case 5, 7
                        ' Style 103 renders dd/mm/yyyy and style 108 renders hh:mi:ss. The time is
                        ' cut to its first five characters to give HH:mm, matching the Access
                        ' branch except for the date separator.
                        wlStr = "SELECT Enquiry.enqID AS [Enquiry No], convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                            & " Enquiry.enqAddress AS [Address], " _
                            & " Enquiry.enqTelephone AS [Telephone], " _
                            & " Enquiry.enqMoblie AS [Mobile No], " _
                            & " Enquiry.enqWebsite AS [Website], " _
                            & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type] " _
                            & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                            & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                            & " Enquiry.empID = " & wl_EmpID _
                            & " ORDER BY sysChild.syscName"
                End Select


                clsDataStore.Access.FillStatement(wlStr, wltempTable)

                ' An empty result unbinds the detail grid instead of leaving the previous
                ' subject's rows.
                If wltempTable.Rows.Count > 0 Then
                    grdEnquiry.DataSource = wltempTable
                Else
                    grdEnquiry.DataSource = Nothing
                End If

                wlStr = String.Empty
                ' Counts enquiries per status name and adds a constant 0.0 [%] column as a slot
                ' for the loop below. Columns come in the order name, count, percent, which the
                ' styling and percentage code address by position.
                wlStr = "SELECT sysChild.syscName as [Enquiry Type], count(Enquiry.enqID) As Enquiry,0.0 AS [%] FROM Enquiry " _
                & "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                & " WHERE(Enquiry.empID = " & wl_EmpID & ") AND Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 " _
               & " Group by sysChild.syscName " _
                & " ORDER BY sysChild.syscName"
                clsDataStore.Access.FillStatement(wlStr, wlTable)

                If wlTable.Rows.Count > 0 Then
                    ' The pie and the summary grid are bound to the same DataTable, and the pie is
                    ' bound before the percentages are written.
                    ultraPieEnquiryType.DataSource = wlTable
                    ultraPieEnquiryType.DataBind()
                    grdTypeOfEnquiry.DataSource = wlTable
                    ' Styling runs after binding because the grid's columns exist only once it has
                    ' a data source.
                    wp_AddTableStyles()
                    ' Compute returns an Object holding the sum of the Enquiry counts, which is
                    ' converted to Double on assignment.
                    wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                    ' Guards the division. Each percent is count / total * 100 rounded to two
                    ' places; counts of 2 and 1 give a total of 3, then 66.67 and 33.33.
                    If wlTotal <> 0 Then
                        For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                            ' Cell 1 holds the count and cell 2 the percent, matching the query's
                            ' column order; the arithmetic on the cell value is late bound.
                            Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)
                        Next
                    End If
                Else
                    ' With no summary rows, both the pie and the summary grid are unbound.
                    ultraPieEnquiryType.DataSource = Nothing
                    grdTypeOfEnquiry.DataSource = Nothing
                End If

            End If
            ' Team view: enquiries of every TeamEmployee member of team wl_TeamID, plus those of
            ' the employee recorded on that team's Team row.
            If wl_TeamID <> 0 Then

                Select Case lg_Edition
                    Case 1, 3, 4, 6 'Classic Access
                        ' Two selects joined by UNION ALL, one for members from TeamEmployee and
                        ' one for the Team row's empID. UNION ALL keeps duplicates, so an employee
                        ' reached through both lists contributes each enquiry twice. The outer
                        ' select turns the inner aliases into the display captions.
                        wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address], " _
                                & " Enquiry.enqTelephone AS [Telephone], " _
                                & " Enquiry.enqMoblie AS [MobileNo], " _
                                & " Enquiry.enqWebsite AS [Website], " _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                & " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                & " UNION ALL " _
                                & " SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address], " _
                                & " Enquiry.enqTelephone AS [Telephone], " _
                                & " Enquiry.enqMoblie AS [MobileNo], " _
                                & " Enquiry.enqWebsite AS [Website], " _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                & " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")order by enquirytype)"

                    ' The SQL Server form names the derived table (AS A) and puts ORDER BY outside
                    ' it. SQL Server requires an alias on a derived table and rejects ORDER BY
                    ' inside one without TOP.
                    Case 5, 7
                        wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5)AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address], " _
                                & " Enquiry.enqTelephone AS [Telephone], " _
                                & " Enquiry.enqMoblie AS [MobileNo], " _
                                & " Enquiry.enqWebsite AS [Website], " _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                & " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                & " UNION ALL " _
                                & " SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address], " _
                                & " Enquiry.enqTelephone AS [Telephone], " _
                                & " Enquiry.enqMoblie AS [MobileNo], " _
                                & " Enquiry.enqWebsite AS [Website], " _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                & " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS A order by enquirytype"
                End Select

                clsDataStore.Access.FillStatement(wlStr, wltempTable)

                ' As for the employee view, an empty team result unbinds the detail grid.
                If wltempTable.Rows.Count > 0 Then
                    grdEnquiry.DataSource = wltempTable
                Else
                    grdEnquiry.DataSource = Nothing
                End If


                wlStr = String.Empty
                ' Counts per status separately for the members and for the Team row's employee,
                ' then the outer GROUP BY adds the two counts for each status. Members with 4 and
                ' the Team employee with 1 under the same status give 5. The query has no ORDER
                ' BY, so row order is left to the database.
                wlStr = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS [Enquiry],0.0 AS [%] FROM (" _
                    & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%] FROM Enquiry" _
                    & " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                    & " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                    & " AND Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 " _
                    & " Group by sysChild.syscName " _
                    & " UNION ALL " _
                    & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%] FROM Enquiry " _
                    & "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                    & " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" _
                    & " AND Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 " _
                    & " Group by sysChild.syscName) AS A GROUP BY EnquiryType"


                ' The summary uses its own DataTable, kept apart from the detail table bound to
                ' grdEnquiry.
                clsDataStore.Access.FillStatement(wlStr, wlTable)

                If wlTable.Rows.Count > 0 Then
                    ultraPieEnquiryType.DataSource = wlTable
                    ultraPieEnquiryType.DataBind()
                    grdTypeOfEnquiry.DataSource = wlTable
                    wp_AddTableStyles()
                    ' The same percentage derivation as the employee view, applied to the combined
                    ' member and owner counts.
                    wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                    If wlTotal <> 0 Then
                        For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                            Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)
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
    ''' Formats the summary grid by position: column 0 is the status name, column 1 the count,
    ''' column 2 the percent. It is called after each binding, since binding supplies the columns
    ''' being styled.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            With grdTypeOfEnquiry
                .Columns(0).Width = 200
                ' The later alignment for column 1 overrides this one, so counts end up
                ' right-aligned.
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).Width = 80
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(2).Width = 54
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the current subject for the status chosen in the combo. A value of 0 ('&lt;All&gt;')
    ''' gives all statuses, and any other value adds sysChild.syscID = value to every query. Unlike
    ''' wp_FillAllData, the employee and team cases are exclusive, with the employee checked first;
    ''' if both ids are zero nothing is loaded.
    ''' </summary>
    Private Sub wp_FillData_TypeWise()
        Try
            Dim wlStr As String = ""
            Dim wltempTable As New DataTable, wlTable As New DataTable
            Dim wlTotal As Double = 0.0
            If wl_EmpID <> 0 Then
                ' SelectedValue is compared late-bound, so the '<All>' row's '0' compares equal to
                ' 0, while an id such as 12 takes the filtered branch.
                If cboBookLossCancelEnquiry.SelectedValue = 0 Then
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Classic Access
                            ' The same detail query as the employee part of wp_FillAllData, in
                            ' both dialects.
                            wlStr = "SELECT Enquiry.enqID AS [Enquiry No]," _
                                & "format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date]," _
                                & "format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address]," _
                                & " Enquiry.enqTelephone AS [Telephone]," _
                                & " Enquiry.enqMoblie AS [Mobile No]," _
                                & " Enquiry.enqWebsite AS [Website]," _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type]" _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND Enquiry.empID=" & wl_EmpID _
                                & " ORDER BY sysChild.syscName"

                        Case 5, 7
                            wlStr = "SELECT Enquiry.enqID AS [Enquiry No]," _
                                & "convert(varchar,Enquiry.enqDate,103) AS [Date]," _
                                & "substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address]," _
                                & " Enquiry.enqTelephone AS [Telephone]," _
                                & " Enquiry.enqMoblie AS [Mobile No]," _
                                & " Enquiry.enqWebsite AS [Website]," _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type]" _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND Enquiry.empID=" & wl_EmpID _
                                & " ORDER BY sysChild.syscName"
                    End Select

                    clsDataStore.Access.FillStatement(wlStr, wltempTable)

                    ' A non-empty result is bound; an empty one leaves grdEnquiry as it was.
                    If wltempTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = wltempTable
                    End If

                    wlStr = String.Empty

                    ' Employee summary for all statuses. Here the first column is named [Status]
                    ' and rows are unsorted, but the styling and percentage code address columns
                    ' by position, so both still apply.
                    wlStr = "SELECT sysChild.syscName AS [Status],Count(Enquiry.enqID) AS [Enquiry],0.0 AS [%] FROM " _
                    & "Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                    & " WHERE(Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 And Enquiry.empID = " & wl_EmpID & ")" _
                    & " GROUP BY sysChild.syscName"

                    clsDataStore.Access.FillStatement(wlStr, wlTable)

                    ' When the summary is empty, the pie and summary grid keep whatever they were
                    ' bound to before.
                    If wlTable.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = wlTable
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = wlTable
                        wp_AddTableStyles()
                        wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                        If wlTotal <> 0 Then
                            For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)

                            Next
                        End If

                    End If
                Else
                    ' One chosen status: the syscID filter narrows the detail rows to that status,
                    ' with the same date and time formatting per dialect.
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Classic Access
                            wlStr = "SELECT Enquiry.enqID AS [Enquiry No]," _
                                & "format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date]," _
                                & "format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address]," _
                                & " Enquiry.enqTelephone AS [Telephone]," _
                                & " Enquiry.enqMoblie AS [Mobile No]," _
                                & " Enquiry.enqWebsite AS [Website]," _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type]" _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND Enquiry.empID=" & wl_EmpID _
                                & " AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                & " ORDER BY sysChild.syscName"
                        Case 5, 7
                            wlStr = "SELECT Enquiry.enqID AS [Enquiry No]," _
                                & "convert(varchar,Enquiry.enqDate,103) AS [Date]," _
                                & "substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                & " Enquiry.enqAddress AS [Address]," _
                                & " Enquiry.enqTelephone AS [Telephone]," _
                                & " Enquiry.enqMoblie AS [Mobile No]," _
                                & " Enquiry.enqWebsite AS [Website]," _
                                & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [Enquiry Type]" _
                                & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                                & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND Enquiry.empID=" & wl_EmpID _
                                & " AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                & " ORDER BY sysChild.syscName"

                    End Select

                    clsDataStore.Access.FillStatement(wlStr, wltempTable)

                    If wltempTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = wltempTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    wlStr = String.Empty
                    ' When the chosen id matches one sysChild row, the summary has a single row
                    ' and its percentage is 100. For example, 7 enquiries give a count of 7 and
                    ' 100.
                    wlStr = "SELECT sysChild.syscName AS [Status],Count(Enquiry.enqID) AS [Enquiry],0.0 AS [%] FROM " _
                    & "Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID" _
                    & " WHERE(Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 And " _
                    & " Enquiry.empID = " & wl_EmpID & ")" _
                    & " AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                    & " GROUP BY sysChild.syscName"
                    clsDataStore.Access.FillStatement(wlStr, wlTable)

                    If wlTable.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = wlTable
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = wlTable
                        wp_AddTableStyles()
                        wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                        If wlTotal <> 0 Then
                            For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)

                            Next
                        End If

                    Else
                        ' Here an empty summary unbinds the pie and the summary grid.
                        ultraPieEnquiryType.DataSource = Nothing
                        grdTypeOfEnquiry.DataSource = Nothing
                    End If
                End If

            ElseIf wl_TeamID <> 0 Then
                ' Team with '<All>': the same detail and summary queries as the team part of
                ' wp_FillAllData.
                If cboBookLossCancelEnquiry.SelectedValue = 0 Then
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Classic Access
                            wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                    & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                    & " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                    & " UNION ALL " _
                                    & " SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                    & " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")order by enquirytype)"

                        Case 5, 7
                            wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                    & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                    & " Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                    & " UNION ALL " _
                                    & " SELECT Enquiry.enqID AS [EnquiryNo],convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 AND " _
                                    & " Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS A order by enquirytype"
                    End Select

                    clsDataStore.Access.FillStatement(wlStr, wltempTable)

                    If wltempTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = wltempTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    wlStr = String.Empty
                    ' Adds the member counts and the Team-row employee counts per status, as in
                    ' wp_FillAllData.
                    wlStr = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS [Enquiry],0.0 AS [%] FROM (" _
                        & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%] FROM Enquiry" _
                        & " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                        & " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                        & " AND Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 " _
                        & " Group by sysChild.syscName " _
                        & " UNION ALL " _
                        & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%] FROM Enquiry " _
                        & "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                        & " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" _
                        & " AND Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID=1 " _
                        & " Group by sysChild.syscName) AS A GROUP BY EnquiryType"


                    clsDataStore.Access.FillStatement(wlStr, wlTable)

                    If wlTable.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = wlTable
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = wlTable
                        wp_AddTableStyles()
                        wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                        If wlTotal <> 0 Then
                            For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)
                            Next
                        End If
                    Else
                        ultraPieEnquiryType.DataSource = Nothing
                        grdTypeOfEnquiry.DataSource = Nothing
                    End If
                Else
                    ' Team with one status: both halves of each UNION ALL get the sysChild.syscID
                    ' filter, so members and the Team-row employee are narrowed alike.
                    Select Case lg_Edition
                        Case 1, 3, 4, 6 'Classic Access
                            wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                    & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date], format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID =1 AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                    & " AND Enquiry.empID IN " _
                                    & "(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                    & " UNION ALL " _
                                    & " SELECT Enquiry.enqID AS [EnquiryNo], format(Enquiry.enqDate,'dd-MM-yyyy') AS [Date]," _
                                    & " format(Enquiry.enqTime,'HH:mm') AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID =1 And " _
                                    & " sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                    & " AND Enquiry.empID IN " _
                                    & "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")order by enquirytype)"
                        Case 5, 7
                            wlStr = "SELECT EnquiryNo AS [Enquiry No],Date,Time,Customer,Address,Telephone,MobileNo AS [Mobile No],Website,Remarks,EnquiryType AS [Enquiry Type]" _
                                    & "FROM ( SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,103) AS [Date], substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID =1 AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                    & " AND Enquiry.empID IN " _
                                    & "(SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                                    & " UNION ALL " _
                                    & " SELECT Enquiry.enqID AS [EnquiryNo], convert(varchar,Enquiry.enqDate,103) AS [Date]," _
                                    & " substring(convert(varchar,Enquiry.enqTime,108),1,5) AS [Time], Enquiry.enqName AS [Customer], " _
                                    & " Enquiry.enqAddress AS [Address], " _
                                    & " Enquiry.enqTelephone AS [Telephone], " _
                                    & " Enquiry.enqMoblie AS [MobileNo], " _
                                    & " Enquiry.enqWebsite AS [Website], " _
                                    & " Enquiry.enqRemarks AS [Remarks],sysChild.syscName AS [EnquiryType] " _
                                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                                    & " WHERE Enquiry.enqStatus_syscID <> 0 AND sysChild.syspID =1 And " _
                                    & " sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                                    & " AND Enquiry.empID IN " _
                                    & "(SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")) AS A order by enquirytype"
                    End Select

                    clsDataStore.Access.FillStatement(wlStr, wltempTable)

                    If wltempTable.Rows.Count > 0 Then
                        grdEnquiry.DataSource = wltempTable
                    Else
                        grdEnquiry.DataSource = Nothing
                    End If

                    wlStr = String.Empty
                    ' Sums the member and Team-row employee counts for the chosen status, giving
                    ' at most one row per status name.
                    wlStr = "SELECT EnquiryType AS [Enquiry Type],Sum(Enquiry1) AS [Enquiry],0.0 AS [%] FROM (" _
                    & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%] FROM Enquiry" _
                    & " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                    & " WHERE Enquiry.empID IN (SELECT empID FROM TeamEmployee WHERE TID =" & wl_TeamID & ")" _
                    & " AND Enquiry.enqStatus_syscID <> 0" _
                    & " AND sysChild.syspID =1 AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                    & " Group by sysChild.syscName " _
                    & " UNION ALL " _
                    & " SELECT sysChild.syscName as [EnquiryType], count(Enquiry.enqID) As Enquiry1,0.0 AS [%]" _
                    & " FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " _
                    & " WHERE Enquiry.empID IN (SELECT empID FROM Team WHERE TID  =" & wl_TeamID & ")" _
                    & " AND Enquiry.enqStatus_syscID <> 0" _
                    & " AND sysChild.syspID =1  AND sysChild.syscID=" & cboBookLossCancelEnquiry.SelectedValue _
                    & " Group by sysChild.syscName) AS A GROUP BY EnquiryType"

                    clsDataStore.Access.FillStatement(wlStr, wlTable)

                    If wlTable.Rows.Count > 0 Then
                        ultraPieEnquiryType.DataSource = wlTable
                        ultraPieEnquiryType.DataBind()
                        grdTypeOfEnquiry.DataSource = wlTable
                        wp_AddTableStyles()
                        ' Percentages over the combined counts, computed as count / total * 100
                        ' rounded to two places.
                        wlTotal = wlTable.Compute("Sum(Enquiry)", "")
                        If wlTotal <> 0 Then
                            For Each Row As DataGridViewRow In grdTypeOfEnquiry.Rows
                                Row.Cells(2).Value = Math.Round((Row.Cells(1).Value / wlTotal) * 100, 2)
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
    ''' Writes the name of employee wl_EmpID into lblEmpName with an "Employee: " prefix. It reads
    ''' the field, so it must run after wl_EmpID is set.
    ''' </summary>
    Private Sub wp_FillEmployeeName()
        Try
            Dim wlStr As String
            Dim wlEmpName As String
            wlStr = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID
            wlEmpName = clsDataStore.Access.GetSingleValue(wlStr)
            lblEmpName.Text = "Employee: " & wlEmpName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Writes into the same label as wp_FillEmployeeName, so whichever of the two runs last sets
    ''' the heading.
    ''' </summary>
    Private Sub wp_FillTeamName()
        Try
            Dim wlStr As String
            Dim wlTeamName As String
            wlStr = "SELECT tName FROM Team WHERE tID =" & wl_TeamID
            wlTeamName = clsDataStore.Access.GetSingleValue(wlStr)
            lblEmpName.Text = "Team : " & wlTeamName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the navigation tree for the employee in ObjectForm.gl_EmpID. Tags encode what each
    ''' node selects: employee nodes hold an empID, team nodes hold 'T' plus a team id, and heading
    ''' nodes hold text that AfterSelect cannot decode and therefore ignores.
    ''' </summary>
    Private Sub wp_CreateTreeViewDashBoard()
        Try
            Dim wlstr As String
            Dim dt As DataTable
            Dim dt1 As DataTable
            Dim wl2ndDt As DataTable
            Dim dr As DataRow
            Dim wl2ndDr As DataRow
            Dim wlTeam2ndDr As DataRow
            Dim wlMyReportNode, wlMyReportSubNode, wlMyTeamNode, wlMyTeamSubNode, wlMyTeamSubNode2 As TreeNode
            Dim wlMyAdhocTeamNode, wlMyAdhocTeamNode1, wlMyAdhcoEmployeeNode, wlMyAdhocEmployeeSubNode As TreeNode
            Dim wlDashBoardNode As TreeNode
            'Creating Dash Board node 
            wlDashBoardNode = treeviewDashBoard.Nodes.Add("Dashboard")
            wlDashBoardNode.Tag = "Dashboard"

            'Creating My Report node
            wlMyReportNode = wlDashBoardNode.Nodes.Add("My Report")
            wlMyReportNode.Tag = "My Report"
            ' Dashboard and My Report are created before this inner Try, so they remain even if a
            ' query below fails, and Load can still select Nodes(0).Nodes(0).
            Try
                wlstr = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
                dt = clsDataStore.Access.FillStatement(wlstr)
                ' Everything below, including the My Team and adhoc sections, is built inside this
                ' loop. If there is no Employee row for gl_EmpID, only Dashboard and My Report
                ' appear.
                For Each dr In dt.Rows
                    wlMyReportSubNode = wlMyReportNode.Nodes.Add(dr("empName"))
                    wlMyReportSubNode.Tag = dr("empID")

                    ''Creating My Team node Start
                    wlstr = "SELECT tID,tName FROM Team WHERE empID =" & ObjectForm.gl_EmpID
                    ' Teams whose Team row names this employee become the children of My Team.
                    wl2ndDt = clsDataStore.Access.FillStatement(wlstr)
                    wlMyTeamNode = wlDashBoardNode.Nodes.Add("My Team")
                    wlMyTeamNode.Text = "My Team"
                    wlMyTeamNode.Tag = "My Team"
                    For Each wl2ndDr In wl2ndDt.Rows
                        wlMyTeamSubNode = wlMyTeamNode.Nodes.Add(wl2ndDr("tName"))
                        wlMyTeamSubNode.Text = wl2ndDr("tName")
                        ' The 'T' prefix lets AfterSelect tell a team id apart from an employee id
                        ' with the same number.
                        wlMyTeamSubNode.Tag = "T" & wl2ndDr("tid")
                        wlstr = "SELECT Employee.empName FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.empID =" & ObjectForm.gl_EmpID & " AND Team.tid=" & wl2ndDr("tid")
                        ' The first child under each team is this employee. It is added with the
                        ' id as its text, then relabelled with the name and (Owner) and tagged
                        ' with gl_EmpID, so selecting it shows that employee's own enquiries.
                        wlMyTeamSubNode2 = wlMyTeamSubNode.Nodes.Add(ObjectForm.gl_EmpID)
                        wlMyTeamSubNode2.Text = clsDataStore.Access.GetSingleValue(wlstr) & " (Owner)"
                        wlMyTeamSubNode2.Tag = ObjectForm.gl_EmpID

                        ' Members come from TeamEmployee for the team; the inner join leaves out
                        ' members with no Employee row.
                        wlstr = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & wl2ndDr("tID")
                        dt1 = clsDataStore.Access.FillStatement(wlstr)
                        For Each wlTeam2ndDr In dt1.Rows
                            wlMyTeamSubNode2 = wlMyTeamSubNode.Nodes.Add(wlTeam2ndDr("empid"))
                            wlMyTeamSubNode2.Text = wlTeam2ndDr("empName")
                            wlMyTeamSubNode2.Tag = wlTeam2ndDr("empid")
                        Next
                    Next
                    ''Creating My Team node End

                    ''Creating My Adhoc Team node Start
                    wlstr = "SELECT  adhocteam.attID,adhocteam.tID, Team.tName FROM adhocteam LEFT JOIN Team ON adhocteam.tID = Team.tID WHERE adhocteam.attReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    ' Adhoc teams are those whose adhocteam row reports to this employee; the join
                    ' to Team supplies each team's name.
                    wl2ndDt = clsDataStore.Access.FillStatement(wlstr)
                    wlMyAdhocTeamNode = wlDashBoardNode.Nodes.Add("My Adhoc Team")
                    ' Heading tags such as 'TeamTitle' and 'Team' become 'eamTitle' and 'eam' once
                    ' the first character is dropped, so selecting them changes nothing.
                    wlMyAdhocTeamNode.Tag = "TeamTitle"


                    '' Creating Adhoc Team Node
                    wlMyAdhocTeamNode1 = wlMyAdhocTeamNode.Nodes.Add("Team")
                    wlMyAdhocTeamNode1.Tag = "Team"
                    For Each wl2ndDr In wl2ndDt.Rows
                        wlMyTeamSubNode = wlMyAdhocTeamNode1.Nodes.Add(wl2ndDr("tName"))
                        wlMyTeamSubNode.Text = wl2ndDr("tName")
                        ' Adhoc team nodes use the same 'T' plus id tag as owned teams, so
                        ' AfterSelect loads them through the same team path.
                        wlMyTeamSubNode.Tag = "T" & wl2ndDr("tID")

                        ''Adhoc Team Employee(s)
                        wlstr = "SELECT Employee.empName,Team.EmpID FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID WHERE Team.tid=" & wl2ndDr("tid")
                        ' Every employee on a Team row with this tid is added under the adhoc
                        ' team, labelled (Owner).
                        dt1 = clsDataStore.Access.FillStatement(wlstr)
                        For Each wlTeam2ndDr In dt1.Rows
                            wlMyTeamSubNode2 = wlMyTeamSubNode.Nodes.Add(wlTeam2ndDr("EmpID"))
                            wlMyTeamSubNode2.Text = wlTeam2ndDr("empName") & " (Owner)"
                            wlMyTeamSubNode2.Tag = wlTeam2ndDr("EmpID")
                        Next

                        wlstr = "SELECT TeamEmployee.teID, TeamEmployee.tID, Employee.empName,Employee.empID FROM TeamEmployee INNER JOIN Employee ON TeamEmployee.empID = Employee.empID WHERE tID=" & wl2ndDr("tID")
                        ' Then the TeamEmployee members are added, as under My Team.
                        dt1 = clsDataStore.Access.FillStatement(wlstr)

                        For Each wlTeam2ndDr In dt1.Rows
                            wlMyTeamSubNode2 = wlMyTeamSubNode.Nodes.Add(wlTeam2ndDr("empid"))
                            wlMyTeamSubNode2.Text = wlTeam2ndDr("empName")
                            wlMyTeamSubNode2.Tag = wlTeam2ndDr("empid")
                        Next
                    Next
                    ''Creating adhoc Team node Ends

                    ''Creating My Adhoc Team Employee Node start
                    wlMyAdhcoEmployeeNode = wlMyAdhocTeamNode.Nodes.Add("Employee")
                    ' 'EmployeeTitle' also fails the team-id decoding, so this heading selects
                    ' nothing.
                    wlMyAdhcoEmployeeNode.Tag = "EmployeeTitle"
                    ' Lists employees whose AdhocEmployee row reports to this employee; the WHERE
                    ' on AdhocEmployee keeps only employees that have such a row. Each becomes a
                    ' node tagged with its empID.
                    wlstr = "SELECT AdhocEmployee.ateID, AdhocEmployee.ateReportingTo_EmpID, Employee.empName, AdhocEmployee.ateReportingTo_EmpID, AdhocEmployee.empID FROM Employee LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID WHERE AdhocEmployee.ateReportingTo_EmpID=" & ObjectForm.gl_EmpID
                    dt = clsDataStore.Access.FillStatement(wlstr)
                    For Each wlTeam2ndDr In dt.Rows
                        wlMyAdhocEmployeeSubNode = wlMyAdhcoEmployeeNode.Nodes.Add(wlTeam2ndDr("empid"))
                        wlMyAdhocEmployeeSubNode.Text = wlTeam2ndDr("empName")
                        wlMyAdhocEmployeeSubNode.Tag = wlTeam2ndDr("empid")

                    Next
                Next


            Catch ex As Exception
                ' A failing query stops the build at that point. Nodes already added stay in the
                ' tree, and the Finally block still runs.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                wl2ndDr = Nothing
                wlTeam2ndDr = Nothing
                dr = Nothing
                wlstr = Nothing
                wl2ndDt = Nothing
                dt1 = Nothing
                wlMyReportSubNode = Nothing
            End Try
        Catch ex As Exception
            ' Catches failures in creating the Dashboard and My Report nodes, which happen outside
            ' the inner Try.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
