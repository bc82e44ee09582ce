' Lists open leads (Enquiry rows with status 0 and an employee ID above 0) for the scope set by
' CallingFrm and the wl_Title_* fields, and moves the ticked ones to another employee and team.
' Load fixes the scope, applies profile rights, and fills the grid and the search lists; the title
' dialogs and the search box later rebuild the same scoped query. Saving checks for a tick, asks
' frmAssignDetails for a target and a reason, then updates each ticked lead and writes a history
' row. In edition 5 it then mails or texts the target, and afterwards reloads the grid. The target
' fields and wl_LeadCount carry data between these steps.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
''' <summary>
''' Implements ITransaction. wf_Isvalid is the tick check that both the Save button and Ctrl+R run
''' before reassigning, and wp_Fill reloads the two employee combos.
''' </summary>
Public Class frmReAssignEnquiry
    Implements ITransaction
    '***** Variables For Query *****
    Private dt_Enquiry As DataTable
    Private wl_EnqID As Long
    ''' <summary>
    ''' Filled by wf_CheckModuleRights for the module matching CallingFrm inside
    ''' wp_CheckRightsOnLoad, and read right after it and by wp_CheckRightsOnGridClick. When the
    ''' profile ID is -1 that check is skipped, so they keep their declared False.
    ''' </summary>
    Private bw_Add As Boolean              '---boolean flags to hold add modify del rights.
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Backing value for CallingFrm. The code tests for "My", "Team" and "Organization": these pick
    ''' the rights module, the title, the grid filter and which ObjectForm slot is cleared on
    ''' closing. Any other text matches none of those cases.
    ''' </summary>
    Private ls_callingfrm As String
    ''' <summary>
    ''' Number of leads actually committed by the last wp_ReassignEnquiry run. It is reset to 0 at
    ''' its start, raised once per committed row, and written into the mail and SMS texts, e.g. "3
    ''' Leads have been Re-Assigned to you."
    ''' </summary>
    Private wl_LeadCount As Long
    ''' <summary>
    ''' Scope employee for the grid and the title. In this code -1 means no employee filter
    ''' (Organization start), 0 means the whole team (Team start), and any other value adds "AND
    ''' Enquiry.empID=" with that ID.
    ''' </summary>
    Private wl_Title_empID As Long
    Private ws_Title_empName As String
    ''' <summary>
    ''' Handed to frmSetTitleMy as its starting value and overwritten from frmSetTitleOrganization
    ''' on OK; nothing else in this form reads it.
    ''' </summary>
    Private wb_Title_Employee_ShowNoTeam As Boolean
    ''' <summary>
    ''' Scope team for the grid and the title. -1 leaves teams unfiltered in the "My" and
    ''' "Organization" scopes. In the "Team" scope its value is always added as "AND Enquiry.tID =".
    ''' </summary>
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String
    ''' <summary>
    ''' Target of the reassignment, read back from frmAssignDetails. The team is only taken from the
    ''' dialog in edition 5; otherwise it keeps the Long default 0. That still passes the "&gt;= 0"
    ''' test, so 0 is what gets written as tID.
    ''' </summary>
    Private wl_TeamID_To As Long
    Private wl_EmpID_To As Long
    Private ws_EmpName_To As String
    ''' <summary>
    ''' Reason typed in frmAssignDetails; it goes into erhReason with each single quote doubled so
    ''' the SQL literal stays closed.
    ''' </summary>
    Private ws_Reason As String
    ''' <summary>
    ''' Signature texts appended to the notification bodies. They are read once at load by
    ''' wp_SetValues_CP, and only in edition 5, which is also the only edition that sends
    ''' notifications.
    ''' </summary>
    Private ws_CP_MailSignature_Employee As String
    Private ws_CP_SMSSignature_Employee As String
    ''' <summary>
    ''' Cursor position inside the search panel when the left button was pressed.
    ''' </summary>
    Private ll_mloc As Point


    ''' <summary>
    ''' Must be set before the form is shown: Load reads it at once to choose the scope, rights,
    ''' icon and title, and Closing reads it to clear the right ObjectForm reference.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal Value As String)
            ls_callingfrm = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True as soon as one row has its first cell (the Select checkbox column) set to True.
    ''' Otherwise it warns, puts an error mark on the grid and returns False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim Row As DataGridViewRow
        Dim lb_returnvalue As Boolean = False
        Try

            ' The loop stops at the first ticked row, so the cost depends only on where the first
            ' tick is, not on how many there are.
            For Each Row In grdEnquiry.Rows
                If Row.Cells(0).Value = True Then
                    lb_returnvalue = True
                    Exit For
                End If
            Next
            If lb_returnvalue = False Then
                MsgBox("Select a lead to re-assign.", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(Me.grdEnquiry, "Select a lead to re-assign.")
                Return False
            Else
                errProvider.SetError(Me.grdEnquiry, "")
                Return True
            End If
        Catch ex As Exception
            ' No Return runs on this path, so the function ends with Boolean's default False and
            ' the callers do not reassign anything.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
    ''' <summary>
    ''' Drives one reassignment. A modal dialog collects the target, then the ticked rows are
    ''' updated, the target is notified, and the grid, rights and select-all box are reset. The tick
    ''' check has already passed in the callers.
    ''' </summary>
    Private Sub wp_ReAssignDetails()
        Me.Cursor = Cursors.WaitCursor
        Dim lb_IsMail_Employee As Boolean
        Dim lb_IsSMS_Employee As Boolean
        Dim fa_frmAssignDetails As frmAssignDetails

        Try
            fa_frmAssignDetails = New frmAssignDetails
            fa_frmAssignDetails.pCallingFrm = CallingFrm
            fa_frmAssignDetails.pIsReasonEnable = True
            fa_frmAssignDetails.Text = "Re Assign Details"
            ' ShowDialog blocks until the dialog closes. Its properties are read afterwards
            ' however it was closed, so a cancelled dialog is caught only by the ID test below.
            fa_frmAssignDetails.ShowDialog()

            wl_EmpID_To = fa_frmAssignDetails.pEmpID
            ws_EmpName_To = fa_frmAssignDetails.pEmployeeName
            ' Only edition 5 takes a team from the dialog; the other editions keep wl_TeamID_To at
            ' whatever it already held, 0 unless edition 5 set it.
            If lg_Edition = 5 Then
                wl_TeamID_To = fa_frmAssignDetails.pTeamID
            End If
            ws_Reason = fa_frmAssignDetails.pReason
            lb_IsMail_Employee = fa_frmAssignDetails.pEmployeeMail
            lb_IsSMS_Employee = fa_frmAssignDetails.pEmployeeSMS

            ' Both tests are evaluated, since And does not short-circuit. For example, employee 7
            ' with team 0 goes ahead, while employee 0, or a negative team, leaves everything as
            ' it was and shows nothing.
            If wl_TeamID_To >= 0 And wl_EmpID_To > 0 Then
                ' wp_ReassignEnquiry catches its own errors, so the notify and reload steps below
                ' still run after a failure. wl_LeadCount then holds only the rows committed
                ' before it.
                Call wp_ReassignEnquiry()

                'CODE TO NOTIFY
                wp_Notify(lb_IsSMS_Employee, lb_IsMail_Employee)

                ' Reloading the grid drops the rows that no longer fall in the scope, and
                ' wp_CheckRightsOnLoad sets the button states again. Clearing chkbxSelectAll runs
                ' its handler, which sets the Select cell of every row back to False.
                wl_EnqID = 0
                wp_FillGrdEnquiry()
                wp_CheckRightsOnLoad()
                chkbxSelectAll.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sets the toolstrip icon, tooltip and two-line title text from CallingFrm and the wl_Title_*
    ''' fields. It is called at load and again after each accepted title dialog, so the text always
    ''' matches the scope that wp_FillGrdEnquiry uses.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        Me.tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        ' The team name here is " - ALL - " after load, since wp_set_Title_onLoad
                        ' sets team -1 for this scope. After frmSetTitleMy it becomes the chosen
                        ' team's name.
                        tsptitle.Text = "My Re-Assign" & vbCrLf & ws_Title_empName & " (" + ws_Title_TeamName & ")"

                    Case "Team"
                        Me.tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' The two tests run in order, so an employee wins over the team: team 12
                        ' with employee 0 shows "team (All Employees)", while team 12 with
                        ' employee 9 shows "employee (team)". With both at 0 the previous text
                        ' stays.
                        If wl_Title_TeamID <> 0 Then
                            tsptitle.Text = "Team Re-Assign" + vbCrLf + ws_Title_TeamName + " (All Employees)"
                        End If
                        If wl_Title_empID <> 0 Then
                            tsptitle.Text = "Team Re-Assign" + vbCrLf + ws_Title_empName + " (" + ws_Title_TeamName + ")"
                        End If

                    Case "Organization"
                        Me.tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' -1 for both fields is the load state for this scope and means no filter
                        ' at all. Employee 0 means a whole team; anything else means one employee
                        ' within a team.
                        If (wl_Title_TeamID = -1) And (wl_Title_empID = -1) Then
                            tsptitle.Text = "Organization Re-Assign" + vbCrLf + " - ALL - "

                        Else
                            If wl_Title_empID = 0 Then
                                tsptitle.Text = "Organization Re-Assign" & vbCrLf & ws_Title_TeamName + " (All Employees)"
                            Else
                                tsptitle.Text = "Organization Re-Assign" & vbCrLf & ws_Title_empName + " (" + ws_Title_TeamName + ")"
                            End If
                        End If
                End Select
            Else
                ' Outside edition 5 every scope gets the Organization icon, and only the employee
                ' field matters: -1 shows " - ALL - ", any other value shows ws_Title_empName.
                Me.tspIcon.Image = My.Resources.OrgMenu2018a
                tspIcon.ToolTipText = "Organization"
                If wl_Title_empID = -1 Then
                    tsptitle.Text = "Re-Assign" & vbCrLf & " - ALL - "
                Else
                    tsptitle.Text = "Re-Assign" & vbCrLf & ws_Title_empName
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub wp_Add() Implements ITransaction.wp_Add
    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub
    ''' <summary>
    ''' Only the two employee combos are refilled; the grid is left as it is.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Call wp_FillEmployee()
    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
    ''' <summary>
    ''' Resets ticks, selection and the grid error mark, but keeps the rows. It runs after every
    ''' title dialog, even a cancelled one, and from wp_New.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            ' Unticking fires chkbxSelectAll_CheckedChanged, which clears the Select cell of every
            ' row. Setting it while it is already False raises no event, so ticks made row by row
            ' then stay.
            chkbxSelectAll.Checked = False
            grdEnquiry.ClearSelection()
            errProvider.SetError(Me.grdEnquiry, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the logged-in profile's rights for the module that matches CallingFrm to New and
    ''' Save. It then applies the Employee module's view right to the two add-employee buttons.
    ''' Profile ID -1 skips all of it, leaving the designer states.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                Select Case CallingFrm
                    Case "My"
                        Call wf_CheckModuleRights(g_enmModule.MYUTILITY_REASSIGN, bw_Add, bw_Modify, bw_Delete)
                    Case "Team"
                        Call wf_CheckModuleRights(g_enmModule.TEAMLEAD_REASSIGNENQUIRY, bw_Add, bw_Modify, bw_Delete)
                    Case "Organization"
                        Call wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REASSIGN, bw_Add, bw_Modify, bw_Delete)
                End Select

                ' Traced over all four combinations, Save ends equal to bw_Add. The second block
                ' only repeats states the first block has already set, so bw_Modify does not
                ' change the outcome here.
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
                Dim ls_sql As String
                Dim lb_CanView As Boolean

                ' The Add-employee buttons follow the view right of the Employee module for this profile.
                ls_sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.EMPLOYEE & " AND profID = " & ObjectForm.gl_ProfileID
                ' The single value read back is converted straight to Boolean, so True enables
                ' both add-employee buttons below and False disables them.
                lb_CanView = CType(clsDataStore.Access.GetSingleValue(ls_sql), Boolean)


                ' Load calls wp_SetControlEdition after this method, and that method hides both
                ' buttons in every edition, so this Enabled state only matters if they are made
                ' visible again.
                If lb_CanView = True Then
                    Me.btnAddFromEmployee.Enabled = True
                    Me.btnAddToEmployee.Enabled = True

                Else

                    Me.btnAddFromEmployee.Enabled = False
                    Me.btnAddToEmployee.Enabled = False

                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Styles the grid by position. It assumes a leading Select checkbox column followed by the
    ''' query columns in SELECT order: enqID 1, date 2, time 3, name 4, contact 5, amount 6, team 7,
    ''' employee 8. A change to any SELECT here must keep that order.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try

            With grdEnquiry
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                With .Columns(0)                                '***Select.
                    .HeaderText = "Select"
                    .Resizable = DataGridViewTriState.False
                    .Width = 50
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    ' The names "Select" and "EnqID" are what wp_ReassignEnquiry uses to read
                    ' cells. This method therefore runs after every rebind of grdEnquiry, before
                    ' any reassignment can use the new columns.
                    .Name = "Select"
                End With
                With .Columns(1)                                '***Enquiry No.
                    .HeaderText = "Lead No."
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Name = "EnqID"
                End With
                With .Columns(2)                                '***Enquiry Date.
                    .HeaderText = "Date"
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
                ' Column 3 is the time expression built by ClsFieldParser.FormatTimeField; it is
                ' fetched but kept hidden.
                .Columns(3).Visible = False

                With .Columns(4)                                '***Customer's Name
                    .HeaderText = "Name"
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
                With .Columns(5)                                '***Customer's Contact Person.
                    .HeaderText = "Contact Person"
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
                With .Columns(6)                                '***Amount.
                    .HeaderText = "Amount"
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End With
                ' Outside edition 5 the queries return an empty literal as [Team], so that column
                ' is hidden instead of styled.
                If lg_Edition = 5 Then
                    With .Columns(7)                                '***Team
                        .HeaderText = "Team"
                        .ReadOnly = True
                        .Resizable = DataGridViewTriState.True
                        .Width = 120
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    End With

                Else
                    .Columns(7).Visible = False
                End If

                With .Columns(8)                                '***employee assign to
                    .HeaderText = "Assigned To"
                    .ReadOnly = True
                    .Resizable = DataGridViewTriState.True
                    .Width = 150
                    .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                End With
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the From and To employee combos with active employees, narrowed in edition 5 by the
    ''' team or employee scope. wp_Fill is the only caller shown.
    ''' </summary>
    Private Sub wp_FillEmployee()
        Dim ls_SQL As String
        Try
            ' DISTINCT covers both empID and Enquiry.tID. An employee therefore appears once for
            ' each different team found on their leads, or once with a null tID if they have no
            ' leads.
            ls_SQL = ""
            '-----Addded for fillling employee combo---------
            ls_SQL = " SELECT Distinct(emp.empID), emp.empName, Enquiry.tID " & _
                                     " FROM Employee emp LEFT JOIN Enquiry ON Enquiry.empID=emp.empID " & _
                                     " WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " "
            ' Conditions on Enquiry.tID also drop employees without any lead, because the LEFT
            ' JOIN gives them a null tID. Example: Team scope with team 12 and employee 0 lists
            ' only employees who have leads in team 12.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                        End If
                    Case "Organization"
                        ' Only the Organization pair 0 and 0 adds nothing; any other pair adds a
                        ' team filter, plus an employee filter when the employee is not 0.
                        If wl_Title_empID = 0 And wl_Title_TeamID = 0 Then
                            ls_SQL += ""
                        Else
                            If wl_Title_empID = 0 Then
                                ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                            Else
                                ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' ParticularEmployee Under Parar Team
                                ls_SQL += " AND Enquiry.empID=" & wl_Title_empID      ' ParticularEmployee Under Parar Team
                            End If
                        End If

                End Select
            End If
            ls_SQL += " ORDER BY empName ASC"
            ' Both combos run the same query through separate FillStatement calls, then show
            ' empName and return empID.
            cboEmpolyeeFrom.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboEmpolyeeFrom.DisplayMember = "EmpName"
            cboEmpolyeeFrom.ValueMember = "EmpId"

            cboEmployeeTo.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboEmployeeTo.DisplayMember = "EmpName"
            cboEmployeeTo.ValueMember = "EmpId"

            ' Setting index 0 and then -1 leaves each combo bound but showing no choice. The Count
            ' test avoids setting an index on an empty list.
            If cboEmpolyeeFrom.Items.Count > 0 Then
                cboEmpolyeeFrom.SelectedIndex = 0
                cboEmpolyeeFrom.SelectedIndex = -1
            End If
            If cboEmployeeTo.Items.Count > 0 Then
                cboEmployeeTo.SelectedIndex = 0
                cboEmployeeTo.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the scoped open leads into dt_Enquiry and binds the grid to it. The scope comes only
    ''' from CallingFrm and the wl_Title_* fields, never from the employee combos.
    ''' </summary>
    Private Sub wp_FillGrdEnquiry()
        Dim ls_SQL As String
        Try
            ls_SQL = String.Empty

            ' The two SELECTs return the same columns in the same order; outside edition 5 the
            ' Team slot is an empty literal, so wp_AddTableStyles can use fixed positions in both
            ' editions.
            If lg_Edition = 5 Then
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Team.tName, Employee.empName " & _
                         "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                         "LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                         "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID>0 "
            Else
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, '' AS [Team], Employee.empName " & _
                         "FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                         "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID>0 "
            End If

            If lg_Edition = 5 Then
                ' My: always the title employee, plus the team unless it is -1. Team: always the
                ' team, plus the employee unless it is 0. Organization: nothing when both are -1,
                ' the team alone when the employee is 0, otherwise both. Example: team 4 and
                ' employee 9 append " AND Enquiry.tID =4 AND Enquiry.empID=9".
                Select Case CallingFrm
                    Case "My"
                        'My Enquiry
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            'Particular Team of Employee
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' ParticularEmployee Under Parar Team
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID      ' ParticularEmployee Under Parar Team
                        End If

                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_SQL += ""
                        ElseIf wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' ParticularEmployee Under Parar Team
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID      ' ParticularEmployee Under Parar Team
                        End If
                End Select
            Else
                ' Outside edition 5 only the employee matters, and -1 (the Organization load
                ' value) means no employee filter.
                If wl_Title_empID <> -1 Then
                    ls_SQL += " AND Enquiry.empID=" & wl_Title_empID & " "
                End If

            End If
            ' Newest lead IDs come first. dt_Enquiry keeps this table so
            ' chkExEmployee_CheckedChanged can clear it later.
            ls_SQL += " ORDER BY Enquiry.EnqId DESC"
            dt_Enquiry = clsDataStore.Access.FillStatement(ls_SQL)

            grdEnquiry.DataSource = dt_Enquiry
            ' wp_AddTableStyles must follow the rebind so that column names and headers exist on
            ' the new columns.
            Call wp_AddTableStyles()
            grdEnquiry.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Ties Save to bw_Modify when the profile ID is not -1; with -1 the button is left as it is.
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
    ''' <summary>
    ''' Binds the grid to the same SELECT as the fill query but with an always-false WHERE, so it
    ''' gets the columns and styled headers with no rows. wp_New and the From refresh use it to
    ''' empty the grid.
    ''' </summary>
    Private Sub wp_GiveHeaderNameToGrid()
        Dim ls_sql As String
        Try
            ls_sql = String.Empty
            If lg_Edition = 5 Then
                ls_sql = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Team.tName, Employee.empName " & _
                         "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                         "LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                         "WHERE 1 <> 1"
            Else
                ls_sql = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, '' AS [Team], Employee.empName " & _
                     "FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID " & _
                     "WHERE 1 <> 1"

            End If
            ' The column list matches wp_FillGrdEnquiry, so the positions in wp_AddTableStyles
            ' still hold for this empty table.
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Call wp_AddTableStyles()
            ls_sql = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every resize. It passes a scope title to gp_SetFormTitle, while Load leaves Me.Text
    ''' empty. Any other CallingFrm value passes an empty title.
    ''' </summary>
    Private Sub frmReAssignEnquiry_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Title As String = ""
        Try
            Select Case CallingFrm
                Case "My"
                    ls_Title = "My Reassign"
                Case "Team"
                    ls_Title = "Team Reassign"
                Case "Organization"
                    ls_Title = "Organization Reassign"
            End Select
            gp_SetFormTitle(Me, ls_Title)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Escape asks before closing; Ctrl+N, Ctrl+R and Ctrl+F repeat the New, Save and Search
    ''' buttons only when those buttons are both enabled and visible, so rights and edition hiding
    ''' also apply to the keys.
    ''' </summary>
    Private Sub frmReAssignEnquiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Key As Long
        Try
            'Close the window on pressing the Escape Key
            If e.KeyValue = Keys.Escape Then
                ' MsgBox returns a MsgBoxResult, held here in a Long and compared with
                ' MsgBoxResult.Yes.
                ll_Key = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Key = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                ' KeyData includes every modifier, so these cases match only Ctrl plus the letter;
                ' with Shift or Alt added nothing happens.
                Select Case e.KeyData
                    Case Keys.Control + Keys.N         ' if Ctrl + N is pressed
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If

                    ' Unlike btnSave_Click, this path does not move focus off the grid before
                    ' running wf_Isvalid.
                    Case Keys.Control + Keys.R         ' if Ctrl + R is pressed
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            If Me.wf_Isvalid = True Then
                                wp_ReAssignDetails()
                            End If
                        End If
                    Case Keys.Control + Keys.F         ' if Ctrl + F is pressed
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
    ''' Call order matters here: the title fields must be set before the rights check, the icon and
    ''' the grid read them. Edition hiding comes after the rights check, so hidden buttons stay
    ''' hidden. The cursor is restored in Finally even after an error.
    ''' </summary>
    Private Sub frmReAssignEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon    '---set the icon
            Me.Text = ""          '---set the Text

            ' Brings the floating search group box in front of the grid that it overlaps when
            ' shown.
            uegbReAssignSearch.BringToFront()

            ' Sets wl_Title_empID and wl_Title_TeamID for the scope; wp_SetIcon and
            ' wp_FillGrdEnquiry below build their text and filters from them.
            wp_set_Title_onLoad()

            Call wp_CheckRightsOnLoad()

            Call wp_SetIcon()
            ' title icon

            Call wp_FillGrdEnquiry()
            Call wp_AddTableStyles()

            chkbxSelectAll.Checked = False
            ' Runs after wp_CheckRightsOnLoad, so the Visible settings made here are final for the
            ' add and refresh employee buttons.
            wp_SetControlEdition()
            Call wp_FillSearch_Combo()
            Call wp_FillSearch_Text()
            btnNew.Visible = False

            ' Loads the mail and SMS signatures now, because wp_Notify_Employee_Mail and
            ' wp_Notify_Employee_SMS only read the fields.
            Call wp_SetValues_CP()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Clears the ObjectForm reference for this scope and the shared one, so those references no
    ''' longer point to this form once it has closed.
    ''' </summary>
    Private Sub frmReAssignEnquiry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_EnqID = 0
            Select Case CallingFrm
                Case "My"
                    ObjectForm.go_frmReAssign_My = Nothing
                Case "Team"
                    ObjectForm.ObjFrmReAssignEnquiry_Team = Nothing
                Case "Organization"
                    ObjectForm.ObjFrmReAssignEnquiry_Org = Nothing
            End Select

            ObjectForm.ObjFrmReAssignEnquiry = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads and restyles the grid and unticks select-all. The query reads the title scope
    ''' fields, not this combo's selected value.
    ''' </summary>
    Private Sub cboEmpolyeeFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmpolyeeFrom.SelectionChangeCommitted
        Try

            Me.Cursor = Cursors.WaitCursor


            Call wp_FillGrdEnquiry()
            wp_AddTableStyles()
            chkbxSelectAll.Checked = False
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Unticks and clears the rows, then binds the empty-schema table, so the grid keeps its
    ''' headers but shows no leads.
    ''' </summary>
    Private Sub wp_New()
        Try
            Call wp_Clear()
            wp_GiveHeaderNameToGrid()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Moving focus out of the grid ends any cell edit in progress, so a checkbox just
            ' ticked is committed to its cell before wf_Isvalid reads the values.
            chkbxSelectAll.Focus()
            If Me.wf_Isvalid = False Then
                Exit Sub
            Else
                Call wp_ReAssignDetails()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reassigns every ticked row to wl_EmpID_To and wl_TeamID_To. Each row gets its own
    ''' transaction holding the Enquiry update and one EnquiryReassignHistory insert. A failure
    ''' stops the loop: earlier rows stay committed, and only the current transaction is rolled
    ''' back.
    ''' </summary>
    Private Sub wp_ReassignEnquiry()
        Dim row As DataGridViewRow
        Dim ws_SQL As String = String.Empty
        Dim dt As DataTable
        Dim txOled As New clsDataStore.Access.Transaction
        Dim wl_EmpId_From As Long
        Dim wl_TeamID_From As Long
        dt = New DataTable
        Try
            ' Counting restarts here, so the notification texts report only this run's committed
            ' rows.
            wl_LeadCount = 0

            ' The same tick check runs again; if nothing is ticked it shows its own warning and
            ' nothing is changed.
            If Me.wf_Isvalid = True Then

                For Each row In grdEnquiry.Rows
                    If row.Cells("Select").Value = True Then
                        ' Reads the lead's current employee and team before the update, so the
                        ' history row records where it came from.
                        ws_SQL = "Select empID, tID FROM Enquiry WHERE enqID=" & row.Cells("EnqID").Value
                        dt = clsDataStore.Access.FillStatement(ws_SQL)
                        ' If the lookup returns no row, the From values keep those of the previous
                        ' ticked row, or 0 on the first one.
                        If dt.Rows.Count > 0 Then
                            wl_EmpId_From = dt.Rows(0).Item("empID")
                            wl_TeamID_From = dt.Rows(0).Item("tID")
                        End If
                        ' Begin, update, insert and commit happen per row on the one Transaction
                        ' object, so the update and its history row commit together.
                        txOled.BeginTransaction()
                        txOled.UpdateStatement("UPDATE Enquiry SET EmpID=" & wl_EmpID_To & " ,tID= " & wl_TeamID_To & " WHERE EnqID=" & row.Cells("EnqID").Value)

                        ' erhDate gets today's date only, as text in yyyy-MM-dd form. The reason's
                        ' quotes are doubled for the literal. Example: ticking leads 101 and 105
                        ' writes two history rows with the same target and reason.
                        txOled.InsertStatement("INSERT INTO EnquiryReassignHistory (erhDate,enqID,empID_From,empID_To, tID_From, tID_To, erhReason) VALUES ('" + Format(Now.Date, "yyyy-MM-dd") + "'," & row.Cells("EnqID").Value & "," & wl_EmpId_From & "," & wl_EmpID_To & "," & wl_TeamID_From & "," & wl_TeamID_To & ",'" & ws_Reason.Replace("'", "''") & "')")
                        txOled.CommitTransaction()
                        ' Counted only after the commit, so a row whose transaction failed is not
                        ' included in the notification count.
                        wl_LeadCount += 1


                    End If
                Next
                ' One message covers all rows and is shown only when the loop ends without an
                ' exception.
                MsgBox("Lead has been Reassigned To  " & ws_EmpName_To, MsgBoxStyle.Information, "SalesTracker")
                errProvider.SetError(Me.grdEnquiry, "")
            End If

        Catch ex As Exception
            ' Rolls back the transaction of the row that failed; rows already committed are not
            ' undone.
            txOled.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The parameter order is SMS, then Mail, which matches the call in wp_ReAssignDetails. Nothing
    ''' is sent outside edition 5, and mail is sent before SMS.
    ''' </summary>
    Private Sub wp_Notify(ByVal Employee_SMS As Boolean, ByVal Employee_Mail As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                If Employee_Mail = True Then wp_Notify_Employee_Mail()
                If Employee_SMS = True Then wp_Notify_Employee_SMS()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Texts the target employee, giving the count of committed leads and the SMS signature. A null
    ''' mobile number gives an empty string, and then nothing is sent.
    ''' </summary>
    Private Sub wp_Notify_Employee_SMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim clsNotify As New clsApp.Utility.SMS.Employee
            Dim dt_Assined As New DataTable

            Dim ws_AssignedToSQL As String
            Dim ws_AssignedTo As String
            Dim ws_SMS_Msg As String

            'ASSIGNED TO Employee SMS DETAILS----------------------------------------------------------
            ws_AssignedToSQL = " SELECT empMobileNo, empSMSLead FROM EMPLOYEE WHERE empID= " & wl_EmpID_To
            ' If no Employee row matches wl_EmpID_To, Rows(0) throws; the catch shows the message
            ' and no SMS goes out.
            dt_Assined = clsDataStore.Access.FillStatement(ws_AssignedToSQL)
            If IsDBNull(dt_Assined.Rows(0)("empMobileNo")) Then
                ws_AssignedTo = ""
            Else
                ws_AssignedTo = dt_Assined.Rows(0)("empMobileNo")
            End If
            '-----------------------------------------------------------------------------------------
            If ws_AssignedTo <> "" Then
                '--ASSIGN Employee SMS Details----------------------------------------------------------
                ws_SMS_Msg = wl_LeadCount & " Leads have been Re-Assigned to you." & vbCrLf & "Login to SalesTracker for more details. " & vbCrLf & vbCrLf & ws_CP_SMSSignature_Employee
                ' Example body: "2 Leads have been Re-Assigned to you.", a login line, then
                ' ws_CP_SMSSignature_Employee.
                clsNotify.SendSMS(ws_AssignedTo, ws_SMS_Msg)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Mails the target employee by name, giving the committed lead count in both subject and body
    ''' and ending with the mail signature. It uses the same row lookup as the SMS path, so a
    ''' missing employee row also ends in the catch.
    ''' </summary>
    Private Sub wp_Notify_Employee_Mail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim clsNotify As New clsApp.Utility.Mail.Employee
            Dim dt_Assigned As New DataTable
            Dim ws_AssignedToSQL As String
            Dim ws_AssignedToName As String
            Dim ws_AssignedTo As String

            Dim ws_SMS_Msg As String
            Dim ws_SMS_Sub As String

            ws_AssignedToSQL = " SELECT empName, empEmail,empEmailLead FROM EMPLOYEE WHERE empID= " & wl_EmpID_To
            dt_Assigned = clsDataStore.Access.FillStatement(ws_AssignedToSQL)

            ' Null name and email each become empty strings; an empty name still produces "Hi ,"
            ' while an empty email stops the mail.
            If IsDBNull(dt_Assigned.Rows(0)("empName")) Then
                ws_AssignedToName = ""
            Else
                ws_AssignedToName = dt_Assigned.Rows(0)("empName")
            End If

            If IsDBNull(dt_Assigned.Rows(0)("empEmail")) Then
                ws_AssignedTo = ""
            Else
                ws_AssignedTo = dt_Assigned.Rows(0)("empEmail")
            End If

            ' Example subject for three leads: "SalesTracker : 3 Leads Re-Assigned to you."
            If ws_AssignedTo <> "" Then
                '----ASSIGN EMPLOYEE MAIL
                ws_SMS_Sub = "SalesTracker : " & wl_LeadCount & " Leads Re-Assigned to you."
                ws_SMS_Msg = "Hi " & ws_AssignedToName & "," & vbCrLf & vbCrLf & wl_LeadCount & " Leads have been re-assigned to you." & vbCrLf & vbCrLf & "Login to SalesTracker for more details " & vbCrLf & vbCrLf & ws_CP_MailSignature_Employee
                clsNotify.SendMail(ws_AssignedTo, ws_SMS_Sub, ws_SMS_Msg)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Close raises the Closing handler, which clears the ObjectForm references for this form.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub grdEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
    End Sub
    ''' <summary>
    ''' Opens the employee form once as an MDI child of ow_Main; while ObjectForm.ObjFrmEmployee is
    ''' set, later clicks only focus that instance. btnAddToEmployee_Click repeats the same steps.
    ''' </summary>
    Private Sub btnAddFromEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddFromEmployee.Click
        Try
            If IsNothing(ObjectForm.ObjFrmEmployee) = True Then
                ObjectForm.ObjFrmEmployee = New frmEmployee()
                ObjectForm.ObjFrmEmployee.MdiParent = ow_Main
                ObjectForm.ObjFrmEmployee.Show()
            Else
                ObjectForm.ObjFrmEmployee.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the From list, empties the grid while keeping its headers, and clears the To choice,
    ''' so no old rows or target remain from before the refresh.
    ''' </summary>
    Private Sub btnRefreshFromEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshFromEmployee.Click
        Try
            wp_RefreshCombo(1)
            ' Unbinding first makes wp_GiveHeaderNameToGrid bind the empty-schema table onto a
            ' cleared grid.
            grdEnquiry.DataSource = Nothing
            wp_GiveHeaderNameToGrid()
            If cboEmployeeTo.Items.Count > 0 Then
                cboEmployeeTo.SelectedIndex = 0
                cboEmployeeTo.SelectedIndex = -1
            End If
            cboEmpolyeeFrom.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub btnAddToEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToEmployee.Click
        Try
            If IsNothing(ObjectForm.ObjFrmEmployee) = True Then
                ObjectForm.ObjFrmEmployee = New frmEmployee()
                ObjectForm.ObjFrmEmployee.MdiParent = ow_Main
                ObjectForm.ObjFrmEmployee.Show()
            Else
                ObjectForm.ObjFrmEmployee.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the To list and puts focus back on it.
    ''' </summary>
    Private Sub btnRefreshToEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshToEmployee.Click
        Try
            wp_RefreshCombo(2)
            cboEmployeeTo.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the employee list for the scope and binds it to the From combo (number 1) or the To
    ''' combo (number 2); any other number binds nothing.
    ''' </summary>
    Private Sub wp_RefreshCombo(ByVal number As Short)
        Dim ls_slq As String = ""
        Try
            Select Case CallingFrm
                Case "Team"
                    ' Team scope: active members of the teams whose Team.empID is the logged-in
                    ' employee, plus that employee's own row added by UNION ALL without the active
                    ' test. UNION ALL keeps duplicates, so someone in both parts appears twice.
                    ' ORDER BY sorts the combined list.
                    ls_slq = "SELECT Employee.empID,empName  FROM " & _
                             "(Employee  LEFT JOIN TeamEmployee ON Employee.empID = TeamEmployee.empID) " & _
                             " LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & ObjectForm.gl_EmpID & _
                             " AND empIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                             " UNION ALL " & _
                             " SELECT Employee.empID,Employee.empName " & _
                             " FROM Employee WHERE empID = " & ObjectForm.gl_EmpID & "" & _
                             " ORDER BY empName ASC "
                Case "Organization"
                    ls_slq = " SELECT empID, empName FROM Employee " & _
                             " WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY empName"

            End Select
            ' Both combos show empName and return empID, then end with no choice shown through the
            ' 0-then--1 index step.
            Select Case number
                Case 1
                    cboEmpolyeeFrom.DataSource = clsDataStore.Access.FillStatement(ls_slq)
                    cboEmpolyeeFrom.DisplayMember = "empName"
                    cboEmpolyeeFrom.ValueMember = "empID"
                    If cboEmpolyeeFrom.Items.Count > 0 Then
                        cboEmpolyeeFrom.SelectedIndex = 0
                        cboEmpolyeeFrom.SelectedIndex = -1
                    End If

                Case 2
                    cboEmployeeTo.DataSource = clsDataStore.Access.FillStatement(ls_slq)
                    cboEmployeeTo.DisplayMember = "empName"
                    cboEmployeeTo.ValueMember = "empID"
                    If cboEmployeeTo.Items.Count > 0 Then
                        cboEmployeeTo.SelectedIndex = 0
                        cboEmployeeTo.SelectedIndex = -1
                    End If
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Ticked: the From list includes inactive employees. Unticked: only active ones. Either way,
    ''' the lead table and both combo choices are then cleared.
    ''' </summary>
    Private Sub chkExEmployee_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExEmployee.CheckedChanged
        Dim ls_SQL As String = ""
        Try
            If chkExEmployee.Checked = True Then
                Select Case CallingFrm
                    Case "Team"
                        ls_SQL = "SELECT Employee.empID,empName  FROM " & _
                                 "(Employee  LEFT JOIN TeamEmployee ON Employee.empID = TeamEmployee.empID) " & _
                                 " LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & ObjectForm.gl_EmpID & _
                                 " UNION ALL " & _
                                 " SELECT Employee.empID,Employee.empName " & _
                                 " FROM Employee WHERE empID = " & ObjectForm.gl_EmpID & _
                                 " ORDER BY empName ASC "
                    Case "Organization"
                        ls_SQL = "SELECT empID, empName FROM Employee " & _
                                 "ORDER BY empName"
                End Select

                cboEmpolyeeFrom.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                cboEmpolyeeFrom.DisplayMember = "EmpName"
                cboEmpolyeeFrom.ValueMember = "EmpId"
            End If

            If chkExEmployee.Checked = False Then
                Select Case CallingFrm
                    Case "Team"
                        ls_SQL = "SELECT Employee.empID,empName  FROM " & _
                                 "(Employee  LEFT JOIN TeamEmployee ON Employee.empID = TeamEmployee.empID) " & _
                                 " LEFT JOIN Team ON Team.tID = TeamEmployee.tID WHERE Team.empID = " & ObjectForm.gl_EmpID & _
                                 " AND empIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                 " UNION ALL " & _
                                 " SELECT Employee.empID,Employee.empName " & _
                                 " FROM Employee WHERE empID = " & ObjectForm.gl_EmpID & "" & _
                                 " ORDER BY empName ASC "
                    Case "Organization"
                        ls_SQL = "SELECT empID, empName FROM Employee " & _
                                 " WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY empName"
                End Select
                cboEmpolyeeFrom.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                cboEmpolyeeFrom.DisplayMember = "EmpName"
                cboEmpolyeeFrom.ValueMember = "EmpId"
            End If

            ' Only dt_Enquiry is cleared. After a search or Show All, the grid is bound to the
            ' table from wp_FillSearchData, so its rows stay.
            If IsNothing(dt_Enquiry) = False Then
                dt_Enquiry.Clear()
            End If
            If cboEmployeeTo.Items.Count > 0 Then
                cboEmployeeTo.SelectedIndex = 0
                cboEmployeeTo.SelectedIndex = -1
            End If
            If cboEmpolyeeFrom.Items.Count > 0 Then
                cboEmpolyeeFrom.SelectedIndex = 0
                cboEmpolyeeFrom.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Checked ticks the Select cell of every row and Unchecked clears them all; an Indeterminate
    ''' state changes nothing.
    ''' </summary>
    Private Sub chkbxSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkbxSelectAll.CheckedChanged
        Try
            If Me.chkbxSelectAll.CheckState = CheckState.Checked Then
                For Each row As DataGridViewRow In grdEnquiry.Rows
                    row.Cells(0).Value = True
                Next
            End If
            If Me.chkbxSelectAll.CheckState = CheckState.Unchecked Then
                For Each row As DataGridViewRow In grdEnquiry.Rows
                    row.Cells(0).Value = False
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Hides controls by edition: 3, 4, 5 and 7 hide chkExEmployee, and edition 3 also hides Label3
    ''' and txtReason. The four lines after the Select then hide the add and refresh employee
    ''' buttons in every edition.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case lg_Edition
                Case 3
                    chkExEmployee.Visible = False
                    btnAddFromEmployee.Visible = False
                    btnRefreshFromEmployee.Visible = False
                    btnAddToEmployee.Visible = False
                    btnRefreshToEmployee.Visible = False
                    Label3.Visible = False
                    txtReason.Visible = False
                Case 4
                    chkExEmployee.Visible = False
                    btnAddFromEmployee.Visible = False
                    btnRefreshFromEmployee.Visible = False
                    btnAddToEmployee.Visible = False
                    btnRefreshToEmployee.Visible = False
                Case 5
                    chkExEmployee.Visible = False
                    btnAddFromEmployee.Visible = False
                    btnRefreshFromEmployee.Visible = False
                    btnAddToEmployee.Visible = False
                    btnRefreshToEmployee.Visible = False
                Case 7
                    chkExEmployee.Visible = False
                    btnAddFromEmployee.Visible = False
                    btnRefreshFromEmployee.Visible = False
                    btnAddToEmployee.Visible = False
                    btnRefreshToEmployee.Visible = False

            End Select
            btnAddFromEmployee.Visible = False
            btnRefreshFromEmployee.Visible = False
            btnAddToEmployee.Visible = False
            btnRefreshToEmployee.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' TlStrip exists only after InitializeComponent, so its renderer is set afterwards.
    ''' </summary>
    Sub New()
        MyBase.New()
        'This call is required by the designer
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
    ''' <summary>
    ''' Sets the starting scope before anything reads it. In edition 5: My uses the logged-in
    ''' employee across all teams, Team uses the first led team for the whole team, and Organization
    ''' uses -1 for both fields. Outside edition 5 only Organization sets the employee to -1.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ' ShowNoTeam is copied for frmSetTitleMy; the team stays -1 so the grid is
                        ' not filtered by team.
                        wl_Title_empID = ObjectForm.gl_EmpID
                        ws_Title_empName = ObjectForm.gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = ObjectForm.gb_Employee_ShowNoTeam
                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "
                    Case "Team"
                        wp_set_Team_FirstTeam()
                    Case "Organization"
                        wl_Title_TeamID = -1    '----Organization for All Team
                        wl_Title_empID = -1    '----Organization for All Employee

                End Select
            Else
                ' Other scopes outside edition 5 keep the Long default 0 for the employee.
                If CallingFrm = "Organization" Then
                    wl_Title_empID = -1    '----Organization for All Employee
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Counts the active teams that the logged-in employee belongs to through TeamEmployee. Either
    ''' way the team ID becomes -1, so no team filter applies; only the displayed name differs.
    ''' </summary>
    Private Sub wp_set_My_FirstTeam()
        Dim ls_SQL As String
        Dim wl_count As Long
        Dim dt_First As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_SQL = " SELECT Count(t.tID)  from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " & _
                     " WHERE temp.empID = " & ObjectForm.gl_EmpID & _
                     " And t.tIsActive = " & ClsValueParser.BooleanValue(True)

            wl_count = clsDataStore.Access.GetSingleValue(ls_SQL)

            If wl_count = 0 Then
                wl_Title_TeamID = -1 ' No Team
                ws_Title_TeamName = " - NO TEAM - "
            Else
                wl_Title_TeamID = -1 ' All Teams
                ws_Title_TeamName = " - ALL - "
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Takes the alphabetically first active team led by the logged-in employee, with employee ID 0
    ''' meaning the whole team. If they lead none, the team ID keeps its earlier value.
    ''' </summary>
    Private Sub wp_set_Team_FirstTeam()
        Dim ls_SQL As String
        Dim dt_First As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_SQL = "SELECT Top 1 tID,tName from Team WHERE empID=" & ObjectForm.gl_EmpID & _
                     " AND tIsActive =" & ClsValueParser.BooleanValue(True) & _
                     " order by tName "
            dt_First = clsDataStore.Access.FillStatement(ls_SQL)
            If dt_First.Rows.Count > 0 Then
                wl_Title_TeamID = dt_First.Rows(0)("tID")
                ws_Title_TeamName = dt_First.Rows(0)("tName")
            End If
            wl_Title_empID = 0
            ws_Title_empName = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clicking the title opens the scope dialog for CallingFrm, starting from the current scope
    ''' fields. Only when pIsOkAction is True are the fields replaced, the title redrawn and the
    ''' grid reloaded. Outside edition 5 only the Organization scope has a dialog.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor
        Dim lo_frmSetTitleMy As frmSetTitleMy
        Dim lo_frmSetTitleOrganization As frmSetTitleOrganization
        Dim lo_frmSetTitleTeam As frmSetTitleTeam
        Dim lo_frmSetTitleOrganization_Others As frmSetTitleOrganization_Others
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        lo_frmSetTitleMy = New frmSetTitleMy
                        ' The My dialog receives the team and ShowNoTeam but returns only a team;
                        ' the employee remains the logged-in one.
                        lo_frmSetTitleMy.pTeamID = wl_Title_TeamID
                        lo_frmSetTitleMy.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                        lo_frmSetTitleMy.ShowDialog()
                        If lo_frmSetTitleMy.pIsOkAction = True Then
                            wl_Title_TeamID = lo_frmSetTitleMy.pTeamID
                            ws_Title_TeamName = lo_frmSetTitleMy.pTeamName
                            wp_SetIcon()
                            wp_FillGrdEnquiry()
                        End If
                        lo_frmSetTitleMy = Nothing

                    Case "Team"
                        lo_frmSetTitleTeam = New frmSetTitleTeam
                        lo_frmSetTitleTeam.pTeamID = wl_Title_TeamID
                        lo_frmSetTitleTeam.pEmpID = wl_Title_empID
                        lo_frmSetTitleTeam.ShowDialog()
                        If lo_frmSetTitleTeam.pIsOkAction = True Then             '--user has pressed OK Button
                            wl_Title_TeamID = lo_frmSetTitleTeam.pTeamID
                            ws_Title_TeamName = lo_frmSetTitleTeam.pTeamName
                            wl_Title_empID = lo_frmSetTitleTeam.pEmpID
                            ws_Title_empName = lo_frmSetTitleTeam.pEmpName
                            wp_SetIcon()
                            wp_FillGrdEnquiry()
                        End If
                        lo_frmSetTitleTeam = Nothing

                    Case "Organization"
                        lo_frmSetTitleOrganization = New frmSetTitleOrganization
                        lo_frmSetTitleOrganization.pTeamID = wl_Title_TeamID
                        lo_frmSetTitleOrganization.pEmpID = wl_Title_empID
                        lo_frmSetTitleOrganization.ShowDialog()
                        If lo_frmSetTitleOrganization.pIsOkAction = True Then '--user has pressed OK Button
                            wl_Title_empID = lo_frmSetTitleOrganization.pEmpID
                            ws_Title_empName = lo_frmSetTitleOrganization.pEmpName
                            wb_Title_Employee_ShowNoTeam = lo_frmSetTitleOrganization.pEmpShowNoTeam
                            wl_Title_TeamID = lo_frmSetTitleOrganization.pTeamID
                            ws_Title_TeamName = lo_frmSetTitleOrganization.pTeamName
                            wp_SetIcon()
                            wp_FillGrdEnquiry()
                        End If
                        lo_frmSetTitleOrganization = Nothing
                End Select

            Else
                ' This dialog works on the employee alone, matching the employee-only filter used
                ' outside edition 5.
                If CallingFrm = "Organization" Then
                    lo_frmSetTitleOrganization_Others = New frmSetTitleOrganization_Others
                    lo_frmSetTitleOrganization_Others.pEmpID = wl_Title_empID
                    lo_frmSetTitleOrganization_Others.ShowDialog()
                    If lo_frmSetTitleOrganization_Others.pIsOkAction = True Then    '--user has pressed OK Button
                        wl_Title_empID = lo_frmSetTitleOrganization_Others.pEmpID
                        ws_Title_empName = lo_frmSetTitleOrganization_Others.pEmpName
                        wp_SetIcon()
                        wp_FillGrdEnquiry()
                    End If
                    lo_frmSetTitleOrganization_Others = Nothing
                End If

            End If
            ' Runs after every dialog, accepted or not, so any ticks are cleared even when the
            ' scope did not change.
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' ID 0, the "(none)" row, disables and empties the search text box, so wp_Search adds no text
    ''' condition; any other ID enables the box.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchText.SelectedValue
                Case 0
                    txtSearchValue.Enabled = False
                    txtSearchValue.BackColor = Color.WhiteSmoke
                    txtSearchValue.Text = ""
                Case Else
                    txtSearchValue.Enabled = True
                    txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' ID 0 disables the value combo and clears its choice, so wp_Search sees a Nothing
    ''' SelectedValue and adds no combo condition. IDs 1 to 7 load the matching value list.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select

            ' These IDs are the ones created in wp_FillSearch_Combo, and wp_Search maps the same
            ' IDs to Enquiry columns.
            Select Case cboSearchCombo.SelectedValue
                Case 1   '--Customer
                    Call wp_FillSearch_CustomerName()
                Case 2   '--Customer Type
                    Call wp_FillSearch_CustomerType()
                Case 3   '--Region
                    Call wp_FillSearch_Region()
                Case 4   '--Source
                    Call wp_FillSearch_Source()
                Case 5   '--Priority
                    Call wp_FillSearch_Priority()
                Case 6   '--Stage
                    Call wp_FillSearch_LeadStage()
                Case 7   '--Lead Type 
                    Call wp_FillSearch_LeadType()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the active usrChild rows under eUsrParent.LeadType into cboSearchValue, with usrcID as
    ''' value, sorted by name and with nothing selected; wp_Search compares the chosen ID with
    ''' Enquiry.enqType_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadType & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern over active customers; the chosen cusID is compared with Enquiry.cusID.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerName()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & _
                                    " ORDER BY cusName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Customer type group; the chosen ID is compared with Enquiry.enqCustType_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Region group; the chosen ID is compared with Enquiry.enqRegion_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Region()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Source group; the chosen ID is compared with Enquiry.enqSource_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Source()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Source & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Priority group; the chosen ID is compared with Enquiry.enqPriority_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_Priority()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Priority & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Stage group; the chosen ID is compared with Enquiry.enqStage_usrcID.
    ''' </summary>
    Private Sub wp_FillSearch_LeadStage()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadStage & _
                                   " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                                   "  ORDER BY usrcName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the search box. Showing it also expands it and moves it back to a fixed place, so a
    ''' dragged position is lost: with TlStrip.Right at 1000 and Top at 0 it lands at (400, 10).
    ''' Hiding it returns focus to the grid.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If uegbReAssignSearch.Visible = False Then
                uegbReAssignSearch.Visible = True
                uegbReAssignSearch.Expanded = True
                uegbReAssignSearch.Location = New Point((TlStrip.Right - 600), TlStrip.Top + 10)
                txtCusName.Focus()
            Else
                uegbReAssignSearch.Visible = False
                grdEnquiry.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only a left press records a start point. MouseMove then shifts the box by the cursor's
    ''' distance from that point, and both points are relative to the box.
    ''' </summary>
    Private Sub uegbReAssignSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbReAssignSearch.MouseDown
        Try
            Dim ContextMenuPosition As New Point
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ContextMenuPosition = e.Location
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' While the left button is held, each move shifts the box by the cursor's offset from the point
    ''' where it was pressed, so the box follows a drag.
    ''' </summary>
    Private Sub uegbReAssignSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbReAssignSearch.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                uegbReAssignSearch.Location += (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Only hides the box; its search choices and texts stay for the next time it is shown.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbReAssignSearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Builds an in-memory list of text-search fields with IDs 0 to 8, sorts it by label and binds
    ''' it to cboSearchText. The IDs, not the list positions, are what wp_Search matches on.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor
        Dim dr_text As DataRow
        Dim dt_text As DataTable = New DataTable
        Try
            ''*** Setting Column for the DataTable.
            dt_text.Columns.Add().ColumnName = "ID"
            ' Both columns are added without a type, so they hold strings; the numeric Case labels
            ' in the handlers and in wp_Search are compared with these values through Visual
            ' Basic's late-bound comparison.
            dt_text.Columns.Add().ColumnName = "SearchByText"

            dr_text = dt_text.NewRow()
            dr_text("ID") = 0
            dr_text("SearchByText") = "(none)"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 1
            dr_text("SearchByText") = "Contact Person"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 2
            dr_text("SearchByText") = "Address"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 3
            dr_text("SearchByText") = "Telephone"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 4
            dr_text("SearchByText") = "Mobile"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 5
            dr_text("SearchByText") = "Email"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 6
            dr_text("SearchByText") = "Website"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 7
            dr_text("SearchByText") = "Reffered By"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            dr_text = dt_text.NewRow()
            dr_text("ID") = 8
            dr_text("SearchByText") = "Notes"
            dt_text.Rows.Add(dr_text)
            dr_text = Nothing

            ' ToTable produces a new table in the sorted order; the edition removals below work on
            ' that table by ID.
            dt_text.DefaultView.Sort = "SearchByText ASC"
            dt_text = dt_text.DefaultView.ToTable()
            '*** If it is CRM edition.
            Select Case lg_Edition
                ' Editions 2 and 3 pass IDs 4, 6 and 7 to gp_RemoveRow_SearchCombo, leaving the
                ' "(none)", Contact Person, Address, Telephone, Email and Notes rows.
                Case 2, 3  '***Standard,Professional.
                    Call gp_RemoveRow_SearchCombo(dt_text, 4) '***Remove Mobile
                    Call gp_RemoveRow_SearchCombo(dt_text, 6) '***Remove Website
                    Call gp_RemoveRow_SearchCombo(dt_text, 7) '***Remove Ref.By

                Case Else
            End Select

            ' SelectedIndex -1 leaves no field chosen at start.
            cboSearchText.DataSource = dt_text
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            cboSearchText.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds the list of lookup-search fields with IDs 0 to 7, sorts it by label and removes rows
    ''' by edition. The IDs must match the cases in cboSearchCombo_SelectionChangeCommitted and
    ''' wp_Search.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim dr_Combo As DataRow
        Dim dt_Combo As DataTable = New DataTable
        Try
            '*** Setting Column for the DataTable.
            dt_Combo.Columns.Add().ColumnName = "ID"
            dt_Combo.Columns.Add().ColumnName = "SearchByCombo"

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 0
            dr_Combo("SearchByCombo") = "(none)"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 1
            dr_Combo("SearchByCombo") = "Customer"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 2
            dr_Combo("SearchByCombo") = "Customer Type"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 3
            dr_Combo("SearchByCombo") = "Region"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 4
            dr_Combo("SearchByCombo") = "Source"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 5
            dr_Combo("SearchByCombo") = "Priority"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 6
            dr_Combo("SearchByCombo") = "Stage"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dr_Combo = dt_Combo.NewRow()
            dr_Combo("ID") = 7
            dr_Combo("SearchByCombo") = "Lead Type"
            dt_Combo.Rows.Add(dr_Combo)
            dr_Combo = Nothing

            dt_Combo.DefaultView.Sort = "SearchByCombo ASC"
            dt_Combo = dt_Combo.DefaultView.ToTable()

            '*** If it is CRM edition.
            Select Case lg_Edition
                ' Editions 2 and 3 remove the same six IDs, only in a different order, so both
                ' keep just "(none)" and Source (ID 4).
                Case 2  '***Standard.
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 1) '***Remove Customer
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 2) '***Remove Customer Type
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 3) '***Remove Region
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 5) '***Remove Priority
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 6) '***Remove Stage
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 7) '***Remove Lead Type
                Case 3  '***Professional.
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 2) '***Remove Customer Type
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 3) '***Remove Region
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 5) '***Remove Priority
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 6) '***Remove Stage
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 7) '***Remove Lead Type
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 1) '***Remove Customer
                ' Editions 4 and 7 keep every field but Lead Type; any other edition keeps all
                ' eight rows.
                Case 4  '***Field-force.
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 7) '***Remove Lead Type
                Case 7
                    Call gp_RemoveRow_SearchCombo(dt_Combo, 7) '***Remove Lead Type

                Case Else
            End Select

            cboSearchCombo.DataSource = dt_Combo
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The cursor is restored here too, which matters when wp_Search leaves early through Exit Sub
    ''' and skips its own reset.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Rebuilds the same scope query as wp_FillGrdEnquiry and adds the search conditions through
    ''' ClsConditionBuilder. When showAll is True, the search boxes are ignored and only the scope
    ''' applies. Outside edition 5, as in wp_FillGrdEnquiry, every employee ID but -1 is filtered on.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        Dim lc_ConditionBuilder As ClsConditionBuilder = New ClsConditionBuilder()
        Dim ls_SQL As String
        Try
            Me.Cursor = Cursors.WaitCursor

            ' Starts from the same base and scope filters as wp_FillGrdEnquiry, so search results
            ' never leave the current title scope.
            If lg_Edition = 5 Then    '----For Team Edition Add TeamName as column heading
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Team.tName, Employee.empName " & _
                "FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                "LEFT JOIN Team ON Team.tID=Enquiry.tID " & _
                "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID>0 "

            Else
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, '' AS [Team], Employee.empName " & _
                "FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID  WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID>0 "

            End If
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        'My Enquiry
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            'Particular Team of Employee
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' ParticularEmployee Under Parar Team
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID      ' ParticularEmployee Under Parar Team
                        End If

                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_SQL += ""
                        ElseIf wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' All Team Employee Details
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID      ' ParticularEmployee Under Parar Team
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID      ' ParticularEmployee Under Parar Team
                        End If
                End Select
            Else
                If wl_Title_empID <> -1 Then
                    ls_SQL += " and Enquiry.Empid = " & wl_Title_empID
                End If
            End If
            ' The scoped query becomes the base; each Add call below contributes one condition,
            ' and GetQuery returns the combined text.
            lc_ConditionBuilder.BaseQuery = ls_SQL
            If showAll = False Then
                If txtCusName.Text <> "" Then
                    ' A rejected string puts an error mark on its box and exits before any query
                    ' runs, so the grid keeps its current rows.
                    If HasSpecialChr(txtCusName.Text) = True Then
                        errProvider.SetError(Me.txtCusName, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Exit Sub
                    End If
                    errProvider.SetError(Me.txtCusName, "")
                    lc_ConditionBuilder.Add("enqname", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtCusName.Text.Replace("'", "''"), Nothing, True)
                Else
                    errProvider.SetError(Me.txtCusName, "")
                End If
                If txtSearchValue.Text <> "" Then
                    If HasSpecialChr(txtSearchValue.Text) = True Then
                        errProvider.SetError(Me.txtSearchValue, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Exit Sub
                    End If
                    errProvider.SetError(Me.txtSearchValue, "")

                    ' Text IDs 1 to 8 choose the Enquiry column from wp_FillSearch_Text's list;
                    ' with no matching ID the typed text is not used.
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            lc_ConditionBuilder.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 2
                            lc_ConditionBuilder.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 3
                            lc_ConditionBuilder.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 4
                            lc_ConditionBuilder.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 5
                            lc_ConditionBuilder.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 6
                            lc_ConditionBuilder.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 7
                            lc_ConditionBuilder.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 8
                            lc_ConditionBuilder.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End Select
                End If

                ' A value from the lookup combo adds an equality test on the Enquiry column for
                ' the chosen lookup field.
                If IsNothing(cboSearchValue.SelectedValue) = False Then
                    Select Case cboSearchCombo.SelectedValue
                        Case 1  '--Customer
                            lc_ConditionBuilder.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 2  '--Customer Type
                            lc_ConditionBuilder.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 3  '--Region
                            lc_ConditionBuilder.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 4  '--Source
                            lc_ConditionBuilder.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 5  '--Priority
                            lc_ConditionBuilder.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 6  '--Stage
                            lc_ConditionBuilder.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 7  '--Lead Type
                            lc_ConditionBuilder.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    End Select
                End If
            End If

            ' The order is appended after the conditions, so it comes last in the SQL: newest lead
            ' IDs first.
            ls_SQL = lc_ConditionBuilder.GetQuery()
            ls_SQL += " order by Enquiry.enqID desc"
            ' The results go into a new table bound to the grid; dt_Enquiry is not updated by a
            ' search.
            wp_FillSearchData(ls_SQL)
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
            lc_ConditionBuilder = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The parameter is untyped, so the query arrives as Object. This binds the result and clears
    ''' the selection but does not restyle, so callers run wp_AddTableStyles afterwards.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            Dim dt_CustomerGroupMajor As New DataTable
            dt_CustomerGroupMajor = clsDataStore.Access.FillStatement(ls_SQL)
            grdEnquiry.DataSource = dt_CustomerGroupMajor
            grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Show All is the search with every search box ignored: only the title scope filters the rows.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Search(True)
            grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Edition 5 only: reads sscText5 from the SystemSettingsChild rows for the employee mail and
    ''' SMS settings into the two signature fields, turning DBNull into an empty string. In other
    ''' editions the fields are never filled, but no notification runs there.
    ''' </summary>
    Private Sub wp_SetValues_CP()
        Dim ls_sql As String
        Dim result As Object
        Try
            If lg_Edition = 5 Then
                ls_sql = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.EmployeeMail
                result = clsDataStore.Access.GetSingleValue(ls_sql)
                If IsDBNull(result) Then
                    ws_CP_MailSignature_Employee = ""

                Else
                    ws_CP_MailSignature_Employee = CStr(result)
                End If
                result = Nothing

                ls_sql = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.EmployeeSms
                result = clsDataStore.Access.GetSingleValue(ls_sql)

                If IsDBNull(result) Then
                    ws_CP_SMSSignature_Employee = ""

                Else
                    ws_CP_SMSSignature_Employee = CStr(result)
                End If
                result = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
