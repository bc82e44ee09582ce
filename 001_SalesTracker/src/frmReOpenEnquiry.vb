''' <summary>
''' Lists closed leads (Enquiry rows whose status ID is not 0) and re-opens the one the user
''' selects. The list is limited to a scope set by CallingFrm ("My", "Team" or "Organization") and
''' by the title team and employee IDs, where -1 and 0 mean "all". Load sets the title fields before
''' anything else, because wp_Fill, wp_SetIcon and the searches read them. A grid click keeps the
''' lead ID from column 0 in wl_EnqID. wp_ReOpenEnquiry then resets that lead and deletes its order
''' products in one transaction, and clears and reloads the grid. Clicking the title opens a scope
''' picker whose result rewrites the title fields and refills the grid.
''' </summary>
Public Class frmReOpenEnquiry
    Implements ITransaction

#Region "Declarations..."
    'Declarations
    Private dt_Enquiry As DataTable
    ''' <summary>
    ''' Lead chosen in the grid, copied from column 0 on a cell click. 0 means nothing is chosen,
    ''' and wp_ReOpenEnquiry then only asks the user to pick a lead.
    ''' </summary>
    Private wl_EnqID As Long
    ''' <summary>
    ''' Rights for the current scope, passed to modLogin.wf_CheckModuleRights in
    ''' wp_CheckRightsOnLoad. Add drives New and Save when rights are checked on load or clear;
    ''' Modify alone drives Save after a grid click.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Mouse position inside ReopenSearchBox when the left button went down.
    ''' ReopenSearchBox_MouseMove shifts the box by the pointer's offset from this point, so the
    ''' grab point stays under the pointer.
    ''' </summary>
    Private ll_mloc As New Point
    Private ls_callingfrm As String
    'Title bar Employee-
    Private wl_Title_empID As Long
    ''' <summary>
    ''' Text for the title bar only; the queries use wl_Title_empID and never read this name.
    ''' </summary>
    Private ws_Title_empName As String
    ''' <summary>
    ''' Handed to the My and Organization scope pickers; only the Organization picker writes it
    ''' back.
    ''' </summary>
    Private wb_Title_Employee_ShowNoTeam As Boolean
    'Title bar Team
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String


#End Region

#Region "Properties.."

    ''' <summary>
    ''' Scope of this form: "My", "Team" or "Organization". It must be set before the form loads,
    ''' since load, rights, queries and the title all branch on it, and Closing uses it to release
    ''' the matching ObjectForm reference. Any other text matches none of the cases, so the title
    ''' fields are never set from it.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
    End Property
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function
    Public Sub wp_Add() Implements ITransaction.wp_Add


    End Sub

    ''' <summary>
    ''' Returns the form to its nothing-chosen state after a re-open: wl_EnqID goes back to 0 and
    ''' the bound table loses its rows. wp_ReOpenEnquiry calls wp_Fill straight after, so the
    ''' emptied grid is loaded again.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtEnquiryNo.Text = ""
            dt_Enquiry.Clear()
            wl_EnqID = 0

            ' Rights are checked again because a grid click may have set Save from Modify alone;
            ' this puts Save back under the load-time rule while no lead is chosen.
            wp_CheckRightsOnLoad()

            ' The grid's error mark from an earlier "please select" prompt is removed along with
            ' the selection.
            errReopen.SetError(grdEnquiry, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub
    ''' <summary>
    ''' Sets the title icon, tooltip and two-line title text from CallingFrm and the title fields.
    ''' It runs on load and before each refill after a scope change in tsptitle_Click, so the title
    ''' matches the scope the grid is filled with.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        tsptitle.Text = "My Re-Open" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Team"
                        tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' Both checks run. With a team ID and employee 0 only the first applies,
                        ' e.g. team 4 gives the team name with "(All Employees)". A nonzero
                        ' employee ID then overwrites it with the employee and team names.
                        If wl_Title_TeamID <> 0 Then
                            tsptitle.Text = "Team Re-Open" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        End If
                        If wl_Title_empID <> 0 Then
                            tsptitle.Text = "Team Re-Open" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' The three branches mirror the Organization filter in wp_Fill: -1 and -1
                        ' is everyone, employee 0 is the whole team, and any other pair names one
                        ' employee in one team. A pair outside these, such as team -1 with
                        ' employee 0, keeps the previous title text.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            tsptitle.Text = "Organization Re-Open" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            tsptitle.Text = "Organization Re-Open" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            tsptitle.Text = "Organization Re-Open" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select
            Else
                tspIcon.Image = My.Resources.OrgMenu2018a
                tspIcon.ToolTipText = "Organization"
                ' Outside edition 5 the scope has no team level, so the title shows either
                ' everyone (-1) or one employee's name.
                If wl_Title_empID = -1 Then
                    tsptitle.Text = "Re-Open" & vbCrLf & " - ALL - "
                Else
                    tsptitle.Text = "Re-Open" & vbCrLf & ws_Title_empName
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the closed leads for the current scope into dt_Enquiry and binds them to the grid,
    ''' highest lead number first. The fixed status filter is extended with the scope conditions
    ''' below. It is called on load, after a re-open, from New or Ctrl+R, and after every scope
    ''' change.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_selectQuery As String
        Try
            ls_selectQuery = String.Empty
            ' Both query forms return the same 15 columns in the same order, with an empty team
            ' column outside edition 5. This lets wp_AddTableStyles address columns by index in
            ' either edition. Column 0 must stay enqID because the grid click reads it.
            If lg_Edition = 5 Then
                ls_selectQuery = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks, Enquiry.enqAmount, Enquiry.enqBookedAmount, sysChild.syscName, usrChild.usrcName,  Enquiry.enqStatusDate, Enquiry.enqStatusRemarks, Team.tName, Employee.empName, Enquiry.enqStatus_syscID " & _
                    "FROM (((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                    "WHERE Enquiry.enqStatus_syscID <> 0 "
            Else
                ls_selectQuery = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks,Enquiry.enqAmount, Enquiry.enqBookedAmount,sysChild.syscName, usrChild.usrcName,  Enquiry.enqStatusDate, Enquiry.enqStatusRemarks , '' As Team, Employee.empName,Enquiry.enqStatus_syscID " & _
                "FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID)" & _
                " LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                "WHERE Enquiry.enqStatus_syscID <> 0 "

            End If

            ' Adds the scope. Example in edition 5: Team scope with team 4 and employee 0 appends
            ' " AND Enquiry.tID =4", and with employee 12 it also appends " AND Enquiry.empID=12".
            ' My always filters on its employee and adds the team only when a team other than -1
            ' was picked.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_selectQuery = ls_selectQuery & " AND Enquiry.empID =" & wl_Title_empID

                        If wl_Title_TeamID <> -1 Then
                            ls_selectQuery = ls_selectQuery & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_selectQuery = ls_selectQuery & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_selectQuery = ls_selectQuery & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_selectQuery = ls_selectQuery & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' -1 for both is the organization-wide view, so nothing is appended.
                        ' Otherwise employee 0 limits the list to the whole team, and any other
                        ' employee limits it to that person within the team.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_selectQuery = ls_selectQuery
                        Else
                            If wl_Title_empID = 0 Then
                                ls_selectQuery = ls_selectQuery & " AND Enquiry.tID =" & wl_Title_TeamID
                            Else
                                ls_selectQuery = ls_selectQuery & " AND Enquiry.tID =" & wl_Title_TeamID
                                ls_selectQuery = ls_selectQuery & " AND Enquiry.empID=" & wl_Title_empID
                            End If

                        End If

                End Select
            Else
                ' With no team level here, the employee ID alone narrows the list, unless it is
                ' -1.
                If wl_Title_empID <> -1 Then

                    ls_selectQuery = ls_selectQuery & " AND Enquiry.empID=" & wl_Title_empID & " "

                End If
            End If

            ' Sorted by lead number, highest first; the ORDER BY must come after every appended
            ' condition.
            ls_selectQuery = ls_selectQuery & " ORDER BY Enquiry.EnqId DESC"
            ' FillStatement returns a fresh table; it replaces dt_Enquiry, so rows cleared earlier
            ' by wp_Clear are not reused.
            dt_Enquiry = clsDataStore.Access.FillStatement(ls_selectQuery)
            grdEnquiry.DataSource = dt_Enquiry
            ' Nothing is preselected after binding, so wl_EnqID changes only through a real cell
            ' click.
            grdEnquiry.ClearSelection()
            ' Binding a new table creates the grid columns again, so the styles are set again.
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ls_selectQuery = Nothing
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
    ''' <summary>
    ''' Fills the field list for the free-text search. The IDs fixed here are read by wp_Search to
    ''' pick the Enquiry column, so a new entry needs a matching case there. The list ends with no
    ''' entry selected.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor
        Dim dtRow As DataRow
        Dim dtCustTypeTable As New DataTable
        Try
            dtCustTypeTable.Columns.Add().ColumnName = "ID"
            dtCustTypeTable.Columns.Add().ColumnName = "SearchByText"
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 0
            dtRow("SearchByText") = "(none)"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 1
            dtRow("SearchByText") = "Contact Person"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 2
            dtRow("SearchByText") = "Address"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 3
            dtRow("SearchByText") = "Telephone"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 4
            dtRow("SearchByText") = "Mobile"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 5
            dtRow("SearchByText") = "Email"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 6
            dtRow("SearchByText") = "Website"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 7
            dtRow("SearchByText") = "Reffered By"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 8
            dtRow("SearchByText") = "Notes"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtCustTypeTable.DefaultView.Sort = "SearchByText ASC"
            ' ToTable copies the rows in the view's sorted order, so the combo lists them
            ' alphabetically while each keeps its ID. "(none)", ID 0, comes first because "("
            ' sorts before letters.
            dtCustTypeTable = dtCustTypeTable.DefaultView.ToTable
            cboSearchText.DataSource = dtCustTypeTable
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            cboSearchText.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills the field list for the dropdown search in the same way. The IDs, not the positions,
    ''' select the lookup that cboSearchCombo_SelectionChangeCommitted loads into cboSearchValue,
    ''' and the Enquiry column that wp_Search compares.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim dtRow As DataRow
        Dim dtCustTypeTable As New DataTable
        Try
            dtCustTypeTable.Columns.Add().ColumnName = "ID"
            dtCustTypeTable.Columns.Add().ColumnName = "SearchByCombo"
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 0
            dtRow("SearchByCombo") = "(none)"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 1
            dtRow("SearchByCombo") = "Customer"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 2
            dtRow("SearchByCombo") = "Customer Type"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 3
            dtRow("SearchByCombo") = "Region"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 4
            dtRow("SearchByCombo") = "Lead Type"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 5
            dtRow("SearchByCombo") = "Source"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 6
            dtRow("SearchByCombo") = "Priority"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            dtRow("ID") = 7
            dtRow("SearchByCombo") = "Stage"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtRow = dtCustTypeTable.NewRow
            ' Entries carry IDs 0 to 7 and then 9; the handlers match on these values, not on list
            ' order.
            dtRow("ID") = 9
            dtRow("SearchByCombo") = "Closure"
            dtCustTypeTable.Rows.Add(dtRow)
            dtRow = Nothing
            dtCustTypeTable.DefaultView.Sort = "SearchByCombo ASC"
            dtCustTypeTable = dtCustTypeTable.DefaultView.ToTable
            cboSearchCombo.DataSource = dtCustTypeTable
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Styles the grid columns by index, relying on the SELECT order shared by wp_Fill and
    ''' wp_Search. The order is: 0 lead ID, 1 date, 2 formatted time, 3 name, 4 contact, 5 remarks,
    ''' 6 amount, 7 booked amount, 8 closure name, 9 reason, 10 closure date, 11 closure remarks, 12
    ''' team, 13 employee, 14 status ID. A result with fewer columns makes an index fail, and the
    ''' message box shows the error.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            With grdEnquiry
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                .Columns(0).HeaderText = "Lead No"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 90
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).HeaderText = "Date"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 90
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The formatted time column is kept in the query but not shown.
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Name"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 120
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Contact Person"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 180
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).HeaderText = "Notes"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 90
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(6).HeaderText = "Amount"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 120
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .Columns(7).HeaderText = "Won Amount"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 120
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(8).HeaderText = "Closure"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 150
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Editions 1 and 3 hide the reason column; every other edition shows it.
                Select Case lg_Edition
                    Case 1, 3
                        .Columns(9).Visible = False

                    Case Else
                        .Columns(9).HeaderText = "Reason"
                        .Columns(9).ReadOnly = True
                        .Columns(9).Resizable = DataGridViewTriState.True
                        .Columns(9).Width = 150
                        .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
                .Columns(10).HeaderText = "Closure Date"
                .Columns(10).ReadOnly = True
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).Width = 120
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(11).HeaderText = "Closure Notes"
                .Columns(11).ReadOnly = True
                .Columns(11).Resizable = DataGridViewTriState.True
                .Columns(11).Width = 120
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' Only edition 5 fills the team column; elsewhere column 12 holds the query's
                ' empty text, so it is hidden.
                If lg_Edition = 5 Then
                    .Columns(12).HeaderText = "Team"
                    .Columns(12).ReadOnly = True
                    .Columns(12).Resizable = DataGridViewTriState.True
                    .Columns(12).Width = 120
                    .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(12).Visible = False
                End If
                .Columns(13).HeaderText = "Assigned To"
                .Columns(13).ReadOnly = True
                .Columns(13).Resizable = DataGridViewTriState.True
                .Columns(13).Width = 120
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The raw status ID stays in the table but is hidden from the user.
                .Columns(14).Visible = False
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reads the rights for the module that matches CallingFrm and enables New and Save from them.
    ''' Profile -1 skips the check, so the buttons keep their designed state. With Add true and
    ''' Modify false, New and Save are both enabled. With Add false and Modify true, both are
    ''' disabled, because the second block changes Save only when the two flags agree.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                Select Case CallingFrm
                    Case "My"
                        'check for rights on the enquiry 
                        Call modLogin.wf_CheckModuleRights(g_enmModule.MYUTILITY_REOPEN, bw_Add, bw_Modify, bw_Delete)

                    Case "Team"
                        Call modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_REOPENENQUIRY, bw_Add, bw_Modify, bw_Delete)

                    Case "Organization"
                        Call modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REOPEN, bw_Add, bw_Modify, bw_Delete)

                End Select
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    ''' <summary>
    ''' After a grid click Save follows Modify alone, so a user with Modify but not Add can re-open
    ''' a lead once one is chosen. Profile -1 again skips the check.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                If bw_Modify = True Then
                    btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    btnSave.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub wp_Fill_GridReOpen_Blank()
        Try
            Dim ls_SelectQuery As String
            ls_SelectQuery = String.Empty
            If lg_Edition = 5 Then
                ls_SelectQuery = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks, Enquiry.enqAmount,  Enquiry.enqBookedAmount, sysChild.syscName, usrChild.usrcName,  Enquiry.enqStatusDate, Enquiry.enqStatusRemarks, Team.tName, Employee.empName,Enquiry.enqStatus_syscID " & _
                    "FROM (((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                    "WHERE 1 <> 1"
            Else

                ls_SelectQuery = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks, Enquiry.enqAmount, Enquiry.enqBookedAmount, sysChild.syscName, usrChild.usrcName, " & _
                                    " Enquiry.enqStatusDate, Enquiry.enqStatusRemarks, '' AS Team, Employee.empName, Enquiry.enqStatus_syscID" & _
                                    " FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) LEFT JOIN usrChild ON " & _
                                    "Enquiry.enqReason_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                                    "WHERE 1 <> 1"
            End If

            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_SelectQuery)
            grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetBackColor()
        Try
            'Set backcolor
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Runs the search panel's query. It uses the same base SELECT and scope filter as wp_Fill as
    ''' the builder's base query, plus the user's conditions unless showAll is True. The result is
    ''' bound straight to the grid, leaving dt_Enquiry unchanged.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String = ""
            Dim ly_str As New ClsConditionBuilder
            If lg_Edition = 5 Then
                ls_Query = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks, Enquiry.enqAmount, Enquiry.enqBookedAmount, sysChild.syscName, usrChild.usrcName,  Enquiry.enqStatusDate, Enquiry.enqStatusRemarks, Team.tName, Employee.empName, Enquiry.enqStatus_syscID " & _
                                    "FROM (((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) LEFT JOIN usrChild ON  " & _
                                    "Enquiry.enqReason_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                                    "WHERE Enquiry.enqStatus_syscID<>0 "
            Else
                ls_Query = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName,Enquiry.enqContactPerson, Enquiry.enqRemarks, Enquiry.enqAmount, Enquiry.enqBookedAmount, sysChild.syscName, usrChild.usrcName,  Enquiry.enqStatusDate, " & _
                                     "Enquiry.enqStatusRemarks, '' AS Team, Employee.empName,Enquiry.enqStatus_syscID " & _
                                     "FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                                     " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                                     " LEFT JOIN Employee ON Enquiry.empID = Employee.empID WHERE Enquiry.enqStatus_syscID<>0 "
            End If
            ' Scope filter identical to wp_Fill's, so a search starts from the same rows the list
            ' shows.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_Query = ls_Query & " AND Enquiry.empID =" & wl_Title_empID

                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_Query = ls_Query
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            Else
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                            End If
                        End If
                End Select
            Else
                ' As in wp_Fill, -1 lists every employee's leads, and any other ID, including 0,
                ' narrows the search to that employee.
                If wl_Title_empID <> -1 Then
                    ls_Query = ls_Query & " and Enquiry.Empid = " & wl_Title_empID

                End If
            End If
            ' The builder starts from the scoped query; each Add below contributes one condition,
            ' and GetQuery returns the combined text.
            ly_str.BaseQuery = ls_Query
            ' Show All skips every user condition, so it returns the same scoped rows as wp_Fill.
            If Not showAll Then
                '***Search Text Box Condition
                If txtSearchName.Text <> "" Then
                    ' Text containing any character named in the message is rejected before a
                    ' query runs. The Return leaves without binding anything and skips the cursor
                    ' reset at the end of this method.
                    If BasCommon.HasSpecialChr(txtSearchName.Text) Then
                        errReopen.SetError(txtSearchName, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Return
                    Else
                        errReopen.SetError(txtSearchName, "")
                        ly_str.Add("enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchName.Text.Replace("'", "''"), Nothing, True)
                    End If
                Else
                    ' An empty name box clears any earlier error mark, so a stale warning does not
                    ' stay after the user empties the box.
                    errReopen.SetError(txtSearchName, "")
                End If
                '***Search By Text Condition

                If txtSearchValue.Text <> "" Then
                    If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                        errReopen.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Return
                    Else
                        errReopen.SetError(txtSearchValue, "")
                        ' The field ID from wp_FillSearch_Text picks the column. With ID 0 the
                        ' value box is disabled and emptied, so this branch is not reached with
                        ' text in it.
                        Select Case cboSearchText.SelectedValue
                            Case 1
                                'Contact Person
                                ly_str.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 2
                                'Address
                                ly_str.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 3
                                'Phone
                                ly_str.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 4
                                'Mobile
                                ly_str.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 5
                                'Email
                                ly_str.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 6
                                ly_str.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 7
                                ly_str.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                            Case 8
                                'Notes
                                ly_str.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)

                        End Select
                    End If

                End If
                '***Search By Dropdown Condition
                If Not IsNothing(Me.cboSearchValue.SelectedValue) Then
                    ' A condition is added only when a value is chosen. Each lookup fill leaves
                    ' SelectedIndex at -1, so SelectedValue is Nothing until the user picks one.
                    ' The field ID then decides which Enquiry column is compared as a number.
                    Select Case cboSearchCombo.SelectedValue
                        Case 1
                            'Customer
                            ly_str.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 2
                            'Customer Type
                            ly_str.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 3
                            'Region
                            ly_str.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 4
                            'Enquiry Type
                            ly_str.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 5
                            'Source
                            ly_str.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 6
                            'Priority
                            ly_str.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 7
                            'Enquiry Stage
                            ly_str.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 8
                            'assigned to
                            ly_str.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)
                        Case 9
                            'Closure
                            ly_str.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboSearchValue.SelectedValue, Nothing, True)

                    End Select
                End If
            End If

            ' The builder's text already holds the base query and all conditions; ORDER BY is
            ' appended only afterwards so it ends the statement.
            ls_Query = ly_str.GetQuery
            ls_Query = ls_Query & " ORDER BY Enquiry.EnqId DESC"
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            grdEnquiry.ClearSelection()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_ShowAll()
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Edition 3 offers only the name search. The dropdown and field-text controls are hidden, and
    ''' the name box, buttons and panel are moved and resized to close the gap. Other editions keep
    ''' the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 3
                    lblSearchCombo.Visible = False
                    cboSearchCombo.Visible = False
                    cboSearchValue.Visible = False
                    lblSearchText.Visible = False
                    cboSearchText.Visible = False
                    txtSearchValue.Visible = False
                    txtSearchName.Location = New Point(85, 14)
                    btnSearch.Location = New Point(118, 49)
                    btnShowAll.Location = New Point(208, 49)
                    ReopenSearchBox.Width = 312
                    ' The height is set between expanding and collapsing the panel, so it sizes
                    ' the open state while the panel still starts closed.
                    ReopenSearchBox.Expanded = True
                    ReopenSearchBox.Height = 118
                    ReopenSearchBox.Expanded = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Save runs the re-open; Ctrl+O reaches the same method from the keyboard.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_ReOpenEnquiry()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Re-opens the lead in wl_EnqID. The status is read again from the database rather than taken
    ''' from the grid, so a lead that is open by now is reported instead of being reset. The lead's
    ''' employee is kept only while still active. All writes share one transaction, which is rolled
    ''' back if any step throws.
    ''' </summary>
    Private Sub wp_ReOpenEnquiry()
        Dim ls_Query As String
        Dim Tran As New clsDataStore.Access.Transaction
        Try
            If wl_EnqID <> 0 Then
                Dim statusID As Long
                ' Status 0 is an open lead, the same value every list query excludes, so only a
                ' positive status goes on to be re-opened.
                ls_Query = "SELECT EnqStatus_syscID FROM Enquiry WHERE EnqID = " & wl_EnqID
                statusID = CLng(clsDataStore.Access.GetSingleValue(ls_Query))
                If statusID > 0 Then
                    Dim empID As Long
                    Dim empActive As Boolean
                    Dim newEmpId As Long
                    ls_Query = "SELECT empID FROM Enquiry WHERE EnqID = " & wl_EnqID
                    empID = CLng(clsDataStore.Access.GetSingleValue(ls_Query))
                    ls_Query = "SELECT empIsActive FROM Employee WHERE empID = " & empID
                    empActive = CBool(clsDataStore.Access.GetSingleValue(ls_Query))
                    ' An inactive employee is replaced by 0, which the message below reports as an
                    ' unassigned lead.
                    If empActive = False Then
                        newEmpId = 0
                    Else
                        newEmpId = empID
                    End If

                    ' Both writes below run inside this transaction and are committed together.
                    Tran.BeginTransaction()
                    ' Puts the lead back to status 0. It blanks the closure, follow-up, payment,
                    ' booked-amount, incentive and remark fields, so the re-opened lead carries
                    ' nothing from its closure.
                    Tran.UpdateStatement("UPDATE Enquiry SET EnqStatus_syscID=0,enqNextFupDate=NULL,enqNextFupTime=NULL,enqNextFupRemarks='' ,enqBookedAmount=0,enqReason_usrcID=0,enqStatusDate=NULL,enqRemarks='',Empid=" & newEmpId & ",enqPaymentType_usrcID=0,enqBankName='',enqChequeNo='',enqAmountPaid=0, enqPaymentDate=NULL,enqPaymentRemark='',enqIncentive=0,enqStatusRemarks='' WHERE EnqID = " & wl_EnqID)
                    ' The lead's OrderProduct rows are removed in the same transaction, so a
                    ' failure in either statement rolls back both.
                    Tran.DeleteStatement("DELETE FROM OrderProduct WHERE enqID=" & wl_EnqID)
                    Tran.CommitTransaction()
                    If empActive = False Then
                        MsgBox("Lead re-opened" & vbCrLf & "Employee is inactive, hence lead is marked as unassigned.", MsgBoxStyle.Information, "SalesTracker")
                    Else
                        MsgBox("Lead re-opened.", MsgBoxStyle.Information, "SalesTracker")
                    End If
                    ' wp_Clear resets the selection and rights; wp_Fill then reloads, and the
                    ' re-opened lead drops out of the list because its status is now 0.
                    wp_Clear()
                    wp_Fill()
                Else
                    ' A status that is not positive means the lead is open, for example when it
                    ' was re-opened after this grid was loaded.
                    MsgBox("Sorry! Lead is already opened.", MsgBoxStyle.Information, "SalesTracker")
                    txtEnquiryNo.Text = ""
                End If
            Else
                ' wl_EnqID is 0 until a grid cell is clicked, and again after every clear or
                ' refresh.
                MsgBox("Please select lead to be re-open.", MsgBoxStyle.Exclamation, "SalesTracker")
                errReopen.SetError(grdEnquiry, "Please select lead to be re-open.")
            End If
        Catch ex As Exception
            Tran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ls_Query = Nothing
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' New and Ctrl+R: forgets the chosen lead, clears both error marks and reloads the scoped
    ''' list. Unlike wp_Clear, it leaves the buttons as they are.
    ''' </summary>
    Private Sub wp_Refresh()
        Try
            txtEnquiryNo.Text = ""
            wl_EnqID = 0
            grdEnquiry.ClearSelection()
            dt_Enquiry = Nothing
            ' Both marks are cleared: the grid one from the "please select" prompt and the
            ' lead-number one from a failed lookup.
            errReopen.SetError(grdEnquiry, "")
            errReopen.SetError(txtEnquiryNo, "")
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Drops ObjectForm's references to this form, both the shared one and the one for its scope,
    ''' so neither points at a closed form.
    ''' </summary>
    Private Sub frmReOpenEnquiry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The shared reference is cleared whatever the scope; the Select then clears the
            ' scope-specific one.
            ObjectForm.ObjFrmReOpenEnquiry = Nothing
            Select Case CallingFrm
                Case "My"
                    ObjectForm.go_frmReOpen_My = Nothing

                Case "Team"
                    ObjectForm.ObjFrmReOpenEnquiry_Team = Nothing

                Case "Organization"
                    ObjectForm.ObjFrmReOpenEnquiry_Org = Nothing
            End Select
            dt_Enquiry = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Re-applies the window title for the scope through BasCommon.gp_SetFormTitle whenever the
    ''' client size changes; load blanks Me.Text beforehand.
    ''' </summary>
    Private Sub frmReOpenEnquiry_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Title As String = ""
        Try

            Select Case CallingFrm
                Case "My"
                    ls_Title = "My ReOpen"
                Case "Team"
                    ls_Title = "Team ReOpen"
                Case "Organization"
                    ls_Title = "Organization ReOpen"
            End Select

            BasCommon.gp_SetFormTitle(Me, ls_Title)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks before closing. The Ctrl shortcuts act only when their button is both enabled
    ''' and visible, so they obey the same rights as the buttons: Ctrl+O re-opens, Ctrl+R refreshes
    ''' and Ctrl+F toggles the search panel.
    ''' </summary>
    Private Sub frmReOpenEnquiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim msgresult As Long
            If e.KeyValue = Keys.Escape Then
                msgresult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If msgresult = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control Then
                ' KeyData includes every modifier, so only Control plus the letter matches;
                ' Ctrl+Shift+O, for example, matches no case.
                Select Case CType(e.KeyData, System.Int32)
                    Case CType(Keys.Control + Keys.O, System.Int32)
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_ReOpenEnquiry()
                        End If
                    Case CType(Keys.Control + Keys.R, System.Int32)
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_Refresh()
                        End If
                    Case CType(Keys.Control + Keys.F, System.Int32)
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
                            wp_ShowSearch()
                        End If

                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The title fields come first, since wp_Fill and wp_SetIcon read them.
    ''' Rights are read next, then the grid is loaded and styled, the edition layout and title are
    ''' applied, and the two search lists are filled with nothing selected.
    ''' </summary>
    Private Sub frmReOpenEnquiry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            ' Must run before wp_Fill, or the scope IDs would still hold their Long default 0 for
            ' the first query.
            wp_set_Title_onLoad()
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_AddTableStyles()
            wp_SetControlEdition()
            wp_SetIcon()
            wp_FillSearch_Combo()
            wp_FillSearch_Text()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Enter in the lead-number box looks up one closed lead by number within the scope and shows
    ''' only that lead. The number goes through Val, so "12a" searches lead 12 and "abc" searches
    ''' lead 0.
    ''' </summary>
    Private Sub txtEnquiryNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEnquiryNo.KeyPress
        Dim ls_Query As String = String.Empty
        ' Only Enter, character code 13, starts the lookup; other keys type normally.
        If Asc(e.KeyChar) = 13 Then
            Try
                ' An empty box only raises a prompt and an error mark; the grid keeps what it
                ' showed.
                If txtEnquiryNo.Text <> "" Then
                    ' Each scope builds its own query here.
                    Select Case CallingFrm
                        ' Team scope takes the union of two parts. The first SELECT finds the lead
                        ' through any team whose Team.empID is the signed-in employee, with GROUP
                        ' BY folding rows repeated by several TeamEmployee matches. UNION ALL adds
                        ' the lead when it is assigned to that employee directly.
                        Case "Team"
                            ls_Query = "SELECT Enquiry.enqID, Enquiry.enqDate," & _
                                   ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                                   "Enquiry.enqName, sysChild.syscName, usrChild.usrcName,  " & _
                                   "Enquiry.enqStatusDate, Enquiry.enqRemarks, Employee.empName, " & _
                                   "Enquiry.enqBookedAmount,Enquiry.enqStatus_syscID " & _
                                   "FROM ((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                                   "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                                   "LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) LEFT JOIN Team ON Team.tID = TeamEmployee.tID) " & _
                                   " LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                                   "WHERE Enquiry.enqStatus_syscID <> 0 " & _
                                   " AND Team.empID = " & ObjectForm.gl_EmpID & " AND Enquiry.enqID = " & Val(txtEnquiryNo.Text) & _
                                   " GROUP BY Enquiry.enqID, Enquiry.enqDate," & _
                                   "Enquiry.enqTime,Enquiry.enqName, sysChild.syscName, " & _
                                   "usrChild.usrcName, Enquiry.enqStatusDate, " & _
                                   " Enquiry.enqRemarks, Employee.empName, Enquiry.enqBookedAmount," & _
                                   " Enquiry.enqStatus_syscID " & _
                                   "UNION ALL  " & _
                                   "SELECT Enquiry.enqID, Enquiry.enqDate," & _
                                   ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                                   "Enquiry.enqName, sysChild.syscName, usrChild.usrcName,  " & _
                                   "Enquiry.enqStatusDate, Enquiry.enqRemarks, Employee.empName, " & _
                                   "Enquiry.enqBookedAmount,Enquiry.enqStatus_syscID " & _
                                   "FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                                   "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                                   " LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                                   "WHERE Enquiry.enqStatus_syscID <> 0 " & _
                                   " AND Enquiry.empID = " & ObjectForm.gl_EmpID & " AND Enquiry.enqID = " & Val(txtEnquiryNo.Text) & _
                                   " ORDER BY Enquiry.EnqId DESC"
                        ' My and Organization share one query. Organization has no scope filter
                        ' beyond the status, while My adds the employee parameter below.
                        Case "My", "Organization"
                            ls_Query = "SELECT Enquiry.enqID, Enquiry.enqDate," & _
                               ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                               "Enquiry.enqName, sysChild.syscName, usrChild.usrcName,  " & _
                               "Enquiry.enqStatusDate, Enquiry.enqRemarks, Employee.empName, " & _
                               "Enquiry.enqBookedAmount,Enquiry.enqStatus_syscID " & _
                               "FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                               "LEFT JOIN usrChild ON  Enquiry.enqReason_usrcID = usrChild.usrcID)" & _
                               " LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                               "WHERE Enquiry.enqID=" & Val(txtEnquiryNo.Text) & " AND Enquiry.enqStatus_syscID>0"
                            ' My also keeps to the signed-in employee's own leads.
                            If CallingFrm = "My" Then ls_Query = ls_Query & " AND Enquiry.empID=@p0"

                    End Select

                    ' Only the My query carries @p0, so only it goes through FillStatement_Param
                    ' with the signed-in employee's ID; the others run as plain text.
                    dt_Enquiry = If(CallingFrm = "My", clsDataStore.Access.FillStatement_Param(ls_Query, ObjectForm.gl_EmpID), clsDataStore.Access.FillStatement(ls_Query))
                    ' This result has a shorter column set and is bound without wp_AddTableStyles.
                    ' Column 0 is still the lead ID, which the grid click reads.
                    If dt_Enquiry.Rows.Count > 0 Then
                        grdEnquiry.DataSource = dt_Enquiry
                    Else
                        ' Zero rows covers a wrong number, an open lead and a lead outside the
                        ' scope alike; the box is emptied for the next try.
                        MsgBox("Cannot Find Lead No." & vbCrLf & vbCrLf & "It could be due to any of the following reasons" & vbCrLf & "- Lead does not exists" & vbCrLf & "- Lead is already open" & vbCrLf & "- You do not not have sufficient privileages to access the lead details", MsgBoxStyle.Information, "SalesTracker")
                        errReopen.SetError(txtEnquiryNo, "Cannot find Lead No.")
                        txtEnquiryNo.Text = ""

                    End If
                Else
                    ' The error mark tells the user where the missing number goes.
                    MsgBox("Please Enter Lead No.", MsgBoxStyle.Information)
                    errReopen.SetError(txtEnquiryNo, "Please Enter Lead No.")
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                ls_Query = Nothing
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Chooses the lead for re-opening.
    ''' </summary>
    Private Sub grdEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Try
            ' Rights are set before the ID is read, so Save reflects Modify even when the grid is
            ' empty.
            wp_CheckRightsOnGridClick()
            If grdEnquiry.RowCount > 0 Then
                ' An empty grid leaves wl_EnqID unchanged. Otherwise the ID comes from column 0 of
                ' the current row, which every query bound to the grid puts first.
                wl_EnqID = CLng(grdEnquiry.CurrentRow.Cells(0).Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' TlStrip exists only after InitializeComponent, so its renderer is set afterwards.
        Me.TlStrip.Renderer = New ClsToolbarRenderer

    End Sub


    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the search panel. When shown, it is expanded and placed 600 pixels left of the
    ''' toolbar's right edge and 10 below its top, e.g. x 400 when the toolbar ends at 1000. Focus
    ''' goes to the name box; hiding the panel returns focus to the grid.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.ReopenSearchBox.Visible = False Then
                Me.ReopenSearchBox.Visible = True
                Me.ReopenSearchBox.Expanded = True
                Me.ReopenSearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                Me.txtSearchName.Focus()
            Else
                Me.ReopenSearchBox.Visible = False
                Me.grdEnquiry.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub ReopenSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReopenSearchBox.MouseDown

        Try
            If e.Button = MouseButtons.Left Then
                ' Only the left button starts a drag, matching the check in
                ' ReopenSearchBox_MouseMove.
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub ReopenSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ReopenSearchBox.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                Dim myLocObj As Infragistics.Win.Misc.UltraExpandableGroupBox = ReopenSearchBox
                ' Moves the box by the pointer's movement since the press. Example: pressed at
                ' (10, 5) and now at (25, 9), so the box shifts 15 right and 4 down. e.Location is
                ' relative to the box, which has moved with the pointer, so each step is measured
                ' from the same grab point.
                myLocObj.Location = myLocObj.Location + CType(e.Location - CType(ll_mloc, Size), Size)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Show All runs the search without user conditions, giving the scoped list.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim ls_enqName As String = String.Empty
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' wp_Search returns early on rejected search text without restoring the cursor, so it is
        ' restored here.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Enables the free-text box only when a real field is chosen.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchText.SelectedValue
                ' ID 0, "(none)", disables and empties the value box, which makes wp_Search skip
                ' the text condition.
                Case 0
                    Me.txtSearchValue.Enabled = False
                    Me.txtSearchValue.BackColor = Color.WhiteSmoke
                    Me.txtSearchValue.Text = ""
                Case Else
                    Me.txtSearchValue.Enabled = True
                    Me.txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' ID 0 disables the value list and clears its choice; any other ID enables it.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted

        Me.Cursor = Cursors.WaitCursor
        Try
            'Search Combo 0 = none
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    Me.cboSearchValue.Enabled = False
                    Me.cboSearchValue.SelectedIndex = -1
                Case Else
                    Me.cboSearchValue.Enabled = True
            End Select
            ' Reloads the value list from the lookup for the chosen field. Each fill ends with
            ' nothing selected, so a new field never keeps the previous field's value.
            Select Case cboSearchCombo.SelectedValue
                Case 1
                    'Customer
                    Call wp_FillSearch_CustomerName()
                Case 2
                    'Customer Type
                    Call wp_FillSearch_CustomerType()
                Case 3
                    'Region
                    Call wp_FillSearch_Region()
                Case 4
                    'Enquiry Type
                    Call wp_FillSearch_LeadType()
                Case 5
                    'Source
                    Call wp_FillSearch_Source()
                Case 6
                    Call wp_FillSearch_Priority()

                Case 7
                    Call wp_FillSearch_LeadStage()
                Case 8
                    Call wp_FillSearch_AssignedTo()
                Case 9
                    Call wp_FillSearch_Closure()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Active customers by name, keyed by cusID, which wp_Search compares with Enquiry.cusID.
    ''' SelectedIndex -1 leaves no choice, so no customer condition is added until one is picked.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerName()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_cusName As String
            ls_cusName = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & _
                " ORDER BY cusName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_cusName)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Active user-defined entries under the customer-type parent, keyed by usrcID and compared
    ''' with Enquiry.enqCustType_usrcID. The region, source, priority, stage and lead-type fills
    ''' below follow the same pattern with their own eUsrParent value.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_custypename As String
            ls_custypename = "SELECT usrcID,usrcName " & _
               "FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType & _
               " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
               " ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_custypename)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern with the region parent; the chosen usrcID is compared with
    ''' Enquiry.enqRegion_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Region()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Reg As String
            ls_Reg = "SELECT usrcID,usrcName " & _
               "FROM usrChild WHERE usrpID= " & eUsrParent.Region & _
               " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
               " ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Reg)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern with the source parent; the value is compared with Enquiry.enqSource_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Source()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Source As String
            ls_Source = "SELECT usrcID,usrcName " & _
               "FROM usrChild WHERE usrpID= " & eUsrParent.Source & _
               " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
               " ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Source)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern with the priority parent; the value is compared with
    ''' Enquiry.enqPriority_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Priority()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Priority As String
            ls_Priority = "SELECT usrcID,usrcName " & _
               "FROM usrChild WHERE usrpID= " & eUsrParent.Priority & _
               " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
               " ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Priority)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern with the lead-stage parent; the value is compared with Enquiry.enqStage_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_LeadStage()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_LeadStage As String
            ls_LeadStage = "SELECT usrcID,usrcName " & _
               "FROM usrChild WHERE usrpID= " & eUsrParent.LeadStage & _
               " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
               " ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_LeadStage)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern with the lead-type parent; the value is compared with Enquiry.enqType_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_LeadTypeName As String
            ls_LeadTypeName = "SELECT usrcID, usrcName from usrChild " & _
                              "Where usrpID = " & eUsrParent.LeadType & "" & _
                              " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                              " ORDER BY usrcName ASC"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_LeadTypeName)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
            ls_LeadTypeName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Active sysChild entries under parent ID 1, keyed by syscID, which wp_Search compares with
    ''' Enquiry.enqStatus_syscID.
    ''' </summary>
    Private Sub wp_FillSearch_Closure()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Query As String
            ls_Query = "SELECT syscID, syscName from sysChild " & _
                              "Where syspID = " & 1 & "" & _
                              " AND syscIsActive = " & ClsValueParser.BooleanValue(True) & _
                              " ORDER BY syscName ASC"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Query)
            cboSearchValue.ValueMember = "syscID"
            cboSearchValue.DisplayMember = "syscName"
            cboSearchValue.SelectedIndex = -1
            ls_Query = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillSearch_AssignedTo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_AssignedTo As String
            ls_AssignedTo = "SELECT empID,empName " & _
                 "from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & _
                 " ORDER BY Employee.empName "

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_AssignedTo)
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hides the panel without clearing its fields, so reopening it with Ctrl+F shows the last
    ''' search.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.ReopenSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Red on hover and black again on leave, set by the two handlers together.
            Me.btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets the starting scope before the first fill.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm

                    ' The signed-in employee across all of their teams (-1); this name and flag
                    ' feed the title and the My picker.
                    Case "My"
                        wl_Title_empID = ObjectForm.gl_EmpID
                        ws_Title_empName = ObjectForm.gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = ObjectForm.gb_Employee_ShowNoTeam
                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "

                    ' Team starts at the first team found for the signed-in employee, with all of
                    ' its employees.
                    Case "Team"
                        Call wp_set_Team_FirstTeam()

                    ' -1 for both is the organization-wide view that wp_Fill leaves unfiltered.
                    Case "Organization"
                        wl_Title_TeamID = -1
                        wl_Title_empID = -1

                End Select
            Else
                ' Outside edition 5 only Organization is set, to everyone. My and Team keep the
                ' Long default 0, which wp_Fill and wp_Search filter on as an employee ID.
                If CallingFrm = "Organization" Then
                    wl_Title_empID = -1
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_set_My_FirstTeam()
        Dim dtteam As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Qry As String
            Dim retCount As Long
            ls_Qry = " SELECT Count(t.tID)  " & _
                     "from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " & _
                    " WHERE temp.empID = " & ObjectForm.gl_EmpID & " And " & _
                    "t.tIsActive = " & ClsValueParser.BooleanValue(True)

            retCount = CLng(clsDataStore.Access.GetSingleValue(ls_Qry))
            If retCount = 0 Then
                '------------------ no team for emp
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - NO TEAM - "

            Else
                '--------------- With ALL Team for emp
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL - "
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' Picks the first active team, by name, whose Team.empID is the signed-in employee, and starts
    ''' with all of its employees (empID 0). If there is no such team, the team ID keeps its earlier
    ''' value.
    ''' </summary>
    Private Sub wp_set_Team_FirstTeam()
        Dim dtteam As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Qr As String
            ' Example: active teams "Beta" (9) and "Alpha" (7) for this employee give team 7,
            ' because TOP 1 takes the first row in name order.
            ls_Qr = "SELECT Top 1 tID,tName " & _
                    "from Team WHERE empID=" & ObjectForm.gl_EmpID & _
                    " AND tIsActive =" & ClsValueParser.BooleanValue(True) & _
                    " order by tName "
            dtteam = clsDataStore.Access.FillStatement(ls_Qr)
            If dtteam.Rows.Count > 0 Then
                wl_Title_TeamID = CLng(dtteam.Rows(0).Item("tID"))
                ws_Title_TeamName = CStr(dtteam.Rows(0).Item("tName"))
            End If
            ' Employee 0 makes wp_Fill filter on the team alone, and makes wp_SetIcon show the
            ' team name with "(All Employees)".
            wl_Title_empID = 0
            ws_Title_empName = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Clicking the title opens the scope picker for CallingFrm, seeded with the current scope.
    ''' Only an OK result copies the picker's values back, then the title and the grid are refreshed
    ''' in that order. A cancelled picker leaves everything as it was.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ' The My picker changes only the team; the employee stays the signed-in
                        ' one.
                        Dim myFrm As New frmSetTitleMy()
                        myFrm.pTeamID = wl_Title_TeamID
                        myFrm.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                        myFrm.ShowDialog()
                        If myFrm.pIsOkAction = True Then
                            wl_Title_TeamID = myFrm.pTeamID
                            ws_Title_TeamName = myFrm.pTeamName
                            Call wp_SetIcon()
                            Call wp_Fill()
                        End If
                        myFrm = Nothing
                    ' The Team and Organization pickers return both IDs and both names, so the
                    ' title text and the query filters stay in step.
                    Case "Team"
                        Dim teamFrm As New frmSetTitleTeam
                        teamFrm.pTeamID = wl_Title_TeamID
                        teamFrm.pEmpID = wl_Title_empID
                        teamFrm.ShowDialog()
                        If teamFrm.pIsOkAction = True Then
                            wl_Title_TeamID = teamFrm.pTeamID
                            ws_Title_TeamName = teamFrm.pTeamName
                            wl_Title_empID = teamFrm.pEmpID
                            ws_Title_empName = teamFrm.pEmpName
                            Call wp_SetIcon()
                            Call wp_Fill()
                        End If
                        teamFrm = Nothing

                    Case "Organization"
                        Dim orgFrm As New frmSetTitleOrganization
                        orgFrm.pTeamID = wl_Title_TeamID
                        orgFrm.pEmpID = wl_Title_empID
                        orgFrm.ShowDialog()
                        If orgFrm.pIsOkAction = True Then
                            wl_Title_empID = orgFrm.pEmpID
                            ws_Title_empName = orgFrm.pEmpName
                            wb_Title_Employee_ShowNoTeam = orgFrm.pEmpShowNoTeam
                            wl_Title_TeamID = orgFrm.pTeamID
                            ws_Title_TeamName = orgFrm.pTeamName
                            Call wp_SetIcon()
                            Call wp_Fill()
                        End If
                        orgFrm = Nothing
                End Select

            Else

                ' Other editions have no team level, so only the Organization scope has a picker,
                ' and it sets the employee alone. A click on the My or Team title does nothing.
                If CallingFrm = "Organization" Then
                    Dim orgOtherFrm As New frmSetTitleOrganization_Others
                    orgOtherFrm.pEmpID = wl_Title_empID
                    orgOtherFrm.ShowDialog()
                    If orgOtherFrm.pIsOkAction = True Then
                        wl_Title_empID = orgOtherFrm.pEmpID
                        ws_Title_empName = orgOtherFrm.pEmpName
                        Call wp_SetIcon()
                        Call wp_Fill()
                    End If
                    orgOtherFrm = Nothing
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


        Me.Cursor = Cursors.Arrow

    End Sub

End Class
