Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Selects the given employee. If the list lacks that ID, the name is read from Employee and a
    ''' row is added, so an employee outside the fill query still shows. The ids of these setters
    ''' are Integer, as the lists' int columns are: on Mono a Long SelectedValue matches no row.
    ''' </summary>
    Private Sub wp_SetCboAssignedTo(ByVal EmployeeID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If EmployeeID = 0 Then
                ' A zero ID selects the ' - UNASSIGNED - ' row when the list was loaded with it.
                ' Otherwise nothing is selected.
                Me.cboEmpAssignedTo.SelectedValue = 0
            Else
                'Set the value
                Me.cboEmpAssignedTo.SelectedValue = EmployeeID
                'Check if the value was set successfully.
                If Me.cboEmpAssignedTo.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboEmpAssignedTo.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT empName FROM Employee WHERE empID=" & EmployeeID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("empID") = EmployeeID
                    ' The new row must use the same empID/empName columns as the bound table, or
                    ' the combo cannot show or select it. If the lookup or CStr throws, the row is
                    ' not added and the selection stays at -1.
                    wobjRow("empName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboEmpAssignedTo.SelectedValue = EmployeeID
                    'Remember that we did this.
                    wb_Reload_AssignEmp = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try block, so it is restored after a caught error too.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses the same select-or-append pattern as the employee combo, looking up the name in
    ''' usrChild. This applies to every usrChild-backed combo below.
    ''' </summary>
    Private Sub wp_SetCboType(ByVal TypeId As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If TypeId = 0 Then
                ' Setting a SelectedValue that no row holds leaves SelectedIndex at -1, so a zero
                ' ID clears the selection here. The Employee and Team combos select 0 instead.
                Me.cboCustType.SelectedValue = -1
            Else
                'Set the value
                Me.cboCustType.SelectedValue = TypeId
                'Check if the value was set successfully.
                If Me.cboCustType.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboCustType.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & TypeId
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = TypeId
                    ' The column names must match the usrcID/usrcName ValueMember and
                    ' DisplayMember of the bound table. A failed lookup leaves the combo with no
                    ' selection.
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboCustType.SelectedValue = TypeId
                    'Remember that we did this.
                    wb_Reload_Type = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Selects the team, adding it from the Team table when the list lacks it.
    ''' </summary>
    Private Sub wp_SetCbo_Team(ByVal TeamID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If TeamID = 0 Then
                ' A zero ID selects a row only if the team list contains tID 0. Otherwise the
                ' combo is left with no selection.
                Me.cboTeam.SelectedValue = 0
            Else
                'Set the value
                Me.cboTeam.SelectedValue = TeamID
                'Check if the value was set successfully.
                If Me.cboTeam.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboTeam.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT tName FROM Team WHERE tID=" & TeamID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("tID") = TeamID
                    ' The columns tID/tName must match the bound team table.
                    wobjRow("tName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboTeam.SelectedValue = TeamID
                    'Remember that we did this.
                    wb_Reload_Team = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Edition 5 picks icon and title by CallingFrm. Other editions only distinguish "My" from
    ''' everything else, which is shown as Organization.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case Me.CallingFrm
                    Case "My"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        tsptitle.Text = "My Lead" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Coordinator"
                        tspIcon.Image = My.Resources.Coordinator2022
                        tspIcon.ToolTipText = "Coordinator"
                        tsptitle.Text = "Coordinator Lead" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Team"
                        tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' Both checks can pass. The employee line runs second, so it replaces the
                        ' team line whenever an employee ID is set.
                        If wl_Title_TeamID <> 0 Then
                            tsptitle.Text = "Team Lead" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        End If
                        If wl_Title_empID <> 0 Then
                            tsptitle.Text = "Team Lead" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' Here -1 in both IDs means all. A team ID of 0 or more with employee 0
                        ' means the whole team. Any other pair, such as team -1 with an employee
                        ' of 0 or more, sets no text and leaves the title as it was.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            tsptitle.Text = "Organization Lead" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            tsptitle.Text = "Organization Lead" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            tsptitle.Text = "Organization Lead" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select


            ElseIf Me.CallingFrm = "My" Then
                tspIcon.Image = My.Resources.MyMenu2018
                tspIcon.ToolTipText = "My"
                tsptitle.Text = "My Lead" & vbCrLf & ws_Title_empName
            Else
                tspIcon.Image = My.Resources.OrgMenu2018a
                tspIcon.ToolTipText = "Organization"
                ' Outside edition 5, only the employee ID decides the title, and -1 means all.
                If wl_Title_empID = -1 Then tsptitle.Text = "Organization Lead" & vbCrLf & " - ALL - " Else tsptitle.Text = "Organization Lead" & vbCrLf & ws_Title_empName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Selects the source, adding it from usrChild when absent.
    ''' </summary>
    Private Sub wp_SetCboSource(ByVal SourceID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If SourceID = 0 Then
                Me.cboSource.SelectedValue = -1
            Else
                'Set the value
                Me.cboSource.SelectedValue = SourceID
                'Check if the value was set successfully.
                If Me.cboSource.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboSource.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & SourceID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = SourceID
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboSource.SelectedValue = SourceID
                    'Remember that we did this.
                    wb_Reload_Source = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Selects the priority, adding it from usrChild when absent.
    ''' </summary>
    Private Sub wp_SetCboPriority(ByVal PriorityID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String

        Me.Cursor = Cursors.WaitCursor
        Try
            If PriorityID = 0 Then
                Me.cboPriority.SelectedValue = -1
            Else
                'Set the value
                Me.cboPriority.SelectedValue = PriorityID
                'Check if the value was set successfully.
                If Me.cboPriority.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboPriority.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & PriorityID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = PriorityID
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboPriority.SelectedValue = PriorityID
                    'Remember that we did this.
                    wb_Reload_Priority = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Selects the region, adding it from usrChild when absent.
    ''' </summary>
    Private Sub wp_SetCboRegion(ByVal RegionID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String

        Me.Cursor = Cursors.WaitCursor
        Try
            If RegionID = 0 Then
                Me.cboRegion.SelectedValue = -1
            Else
                'Set the value
                Me.cboRegion.SelectedValue = RegionID
                'Check if the value was set successfully.
                If Me.cboRegion.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboRegion.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & RegionID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = RegionID
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboRegion.SelectedValue = RegionID
                    'Remember that we did this.
                    wb_Reload_Region = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Selects the enquiry stage, adding it from usrChild when absent.
    ''' </summary>
    Private Sub wp_SetCboEnqStage(ByVal LeadStageID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String

        Me.Cursor = Cursors.WaitCursor
        Try
            If LeadStageID = 0 Then
                Me.cboEnqStage.SelectedValue = -1
            Else
                'Set the value
                Me.cboEnqStage.SelectedValue = LeadStageID
                'Check if the value was set successfully.
                If Me.cboEnqStage.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboEnqStage.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & LeadStageID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = LeadStageID
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboEnqStage.SelectedValue = LeadStageID
                    'Remember that we did this.
                    wb_Reload_Stage = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Selects the enquiry type, adding it from usrChild when absent.
    ''' </summary>
    Private Sub wp_SetCboEnqType(ByVal LeadTypeID As Integer)
        Dim wobjRow As DataRow
        Dim wobjTable As DataTable
        Dim ws_NewText As String
        Dim ws_SQL As String

        Me.Cursor = Cursors.WaitCursor
        Try
            If LeadTypeID = 0 Then
                Me.cboEnqType.SelectedValue = -1
            Else
                'Set the value
                Me.cboEnqType.SelectedValue = LeadTypeID
                'Check if the value was set successfully.
                If Me.cboEnqType.SelectedIndex = -1 Then
                    'Could not set the value. Add it to the list.
                    'Get the data table.
                    wobjTable = DirectCast(Me.cboEnqType.DataSource, DataTable)
                    'Create a new row.
                    wobjRow = wobjTable.NewRow()
                    'Setup SQL String
                    ws_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & LeadTypeID
                    'Get the desired value
                    ws_NewText = CStr(clsDataStore.Access.GetSingleValue(ws_SQL))
                    'Set value in the row.
                    wobjRow("usrcID") = LeadTypeID
                    wobjRow("usrcName") = ws_NewText
                    'Add to the table.
                    wobjTable.Rows.Add(wobjRow)
                    'Now select the value. 
                    Me.cboEnqType.SelectedValue = LeadTypeID
                    'Remember that we did this.
                    wb_Reload_EnquiryType = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. That failure sets its error,
    ''' selects the tab holding the control, and returns False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim ll_Records As Long
        Dim ll_Selection As Long
        Dim ls_Result As String
        Dim ls_SQL As String

        ' False is the default, so an exception caught below also makes validation fail.
        wf_Isvalid = False
        Try
            ' The trial limit applies only to license type 1 in editions other than 1.
            If lg_LicenseType = 1 And lg_Edition <> 1 Then
                ls_SQL = "SELECT COUNT(*) FROM Enquiry"
                ll_Records = CLng(clsDataStore.Access.GetSingleValue(ls_SQL))
                ' The check blocks at equality. With a limit of 50 and 50 existing enquiries,
                ' saving is refused, so at most log_DataLock rows can be saved through this form.
                If ll_Records >= log_DataLock Then
                    ll_Selection = MsgBox("You have reached the maximum limit of " & log_DataLock & " trial entries." & vbCrLf & "If you wish to purchase the product, kindly mail us at sales@vendor.example" & vbCrLf & vbCrLf & "Do you wish to mail us now ?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo, "SalesTracker")
                    If ll_Selection = vbYes Then
                        ls_Result = "mailto:sales@vendor.example?subject=Interested to buy SalesTracker " & Product_Edition & " Edition"
                        Me.Cursor = Cursors.WaitCursor
                        gp_ProcessInfo(ls_Result)
                        Me.Cursor = Cursors.Arrow
                    End If
                    ' The function returns False whether the user answers Yes or No. The record is
                    ' never saved once the limit is reached.
                    Exit Function
                End If
            End If
            ' A name of only spaces counts as empty.
            If Trim(Me.txtName.Text) = "" Then
                ErrNewEnquiry.SetError(Me.txtName, "Enter a Name")
                utcNewEnquiry.Tabs(0).Selected = True
                Me.txtName.Focus()
                Exit Function
            Else
                ' Clears an error left by an earlier failed attempt.
                ErrNewEnquiry.SetError(Me.txtName, "")
            End If
            ' An empty email is allowed. A non-empty one must first pass the separator check, then
            ' the address check.
            If Trim(txtEmailId.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtEmailId.Text) = True Then
                    If ClsValidation.IsValidEmail(txtEmailId.Text) = False Then
                        ErrNewEnquiry.SetError(Me.txtEmailId, "Please enter valid email Id")
                        utcNewEnquiry.Tabs(0).Selected = True
                        Exit Function
                    End If
                Else
                    ErrNewEnquiry.SetError(Me.txtEmailId, "Email ID should be seperator by ,and ;")
                    utcNewEnquiry.Tabs(0).Selected = True
                    Exit Function
                End If
            Else
                ErrNewEnquiry.SetError(Me.txtEmailId, "")


            End If

            ' A team is required only in edition 5.
            If lg_Edition = 5 Then
                If Me.cboTeam.SelectedIndex = -1 Then
                    ErrNewEnquiry.SetError(Me.cboTeam, "Please select Team")
                    utcNewEnquiry.Tabs(0).Selected = True
                    Me.cboTeam.Focus()
                    Exit Function
                End If
            End If
            ' SelectedIndex -1 means no choice. The UNASSIGNED row counts as a valid choice.
            If Me.cboEmpAssignedTo.SelectedIndex = -1 Then
                ErrNewEnquiry.SetError(Me.cboEmpAssignedTo, "Please select Assigned To")
                utcNewEnquiry.Tabs(0).Selected = True
                Me.cboEmpAssignedTo.Focus()
                Exit Function
            End If
            ' Val reads only the leading numeric part, so "12abc" gives 12 and "abc" gives 0. The
            ' value is rounded to 2 places first, so 1234.567 is compared as 1234.57. The limit is
            ' 14 nines.
            If Math.Round(Val(Me.txtTotalAmount.Text), 2) > 99999999999999.0 Then
                ErrNewEnquiry.SetError(Me.txtTotalAmount, "Total amount exceeded the maximum limit. Review product values and try again.")
                ' The tab is selected by key rather than index, so moving tabs does not break
                ' this.
                utcNewEnquiry.Tabs("EHProductDetails").Selected = True
                Me.grdProductDetail.Focus()
                Exit Function
            Else
                ErrNewEnquiry.SetError(Me.txtTotalAmount, "")
            End If

            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    Private Sub wp_Fill_Combo_Employee()
        Dim ws_SQL As String
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A disabled combo keeps whatever list it already has.
            If Me.cboEmpAssignedTo.Enabled = False Then Exit Try
            ' Only active employees who take leads are listed.
            ws_SQL = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            ' UNION, unlike UNION ALL, drops duplicates. The UNASSIGNED select returns one row per
            ' Employee row, and they collapse into a single '0' row. If the Employee table is
            ' empty, no UNASSIGNED row appears. The ORDER BY sorts the whole union.
            If lg_Edition <> 1 Then
                ws_SQL = ws_SQL & " UNION " & _
                    " SELECT '0',' - UNASSIGNED - '  from Employee  ORDER BY Employee.empName "
            End If
            dt = clsDataStore.Access.FillStatement(ws_SQL)
            cboEmpAssignedTo.DataSource = dt
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            ' The fill starts with nothing selected, so the user must pick an assignee before
            ' validation passes.
            cboEmpAssignedTo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The list holds only rows with empID 0, if any exist. It keeps the empID/empName columns, so
    ''' the binding and wp_SetCboAssignedTo still work.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_Blank()
        Dim ws_SQL As String
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ws_SQL = "SELECT empID,empName from Employee WHERE empID= 0"

            dt = clsDataStore.Access.FillStatement(ws_SQL)
            cboEmpAssignedTo.DataSource = dt
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            cboEmpAssignedTo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_cbo_CoordinatorEmployee()
        Dim ws_SQL As String
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Lists active employees coordinated by ObjectForm.gl_EmpID. Unlike the general fill,
            ' it does not filter on empAssignLeads.
            ws_SQL = "SELECT empID,empName from Employee WHERE empCoordinator_empID=" & ObjectForm.gl_EmpID & " AND empIsActive =" & ClsValueParser.BooleanValue(True)
            If lg_Edition <> 1 Then
                ws_SQL = ws_SQL & " UNION " & _
                  "SELECT '0',' - UNASSIGNED - ' FROM Employee ORDER BY Employee.empName "
            End If

            dt = clsDataStore.Access.FillStatement(ws_SQL)
            cboEmpAssignedTo.DataSource = dt
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            cboEmpAssignedTo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Takes the first employee by name who is active, takes leads and is coordinated by
    ''' ObjectForm.gl_EmpID. If none match, Rows(0) throws, the message is shown, and the title
    ''' fields keep their previous values.
    ''' </summary>
    Private Sub wp_set_Coordinator_FirstEmployee()
        Dim ws_SQL As String
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ws_SQL = "SELECT Top 1 empID,empName,empShowNoTeam from Employee WHERE empCoordinator_empID=" & ObjectForm.gl_EmpID & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & " order by empName "
            dt = clsDataStore.Access.FillStatement(ws_SQL)
            wl_Title_empID = (dt.Rows(0)("empID"))
            ws_Title_empName = (dt.Rows(0)("empName"))
            wb_Title_Employee_ShowNoTeam = (dt.Rows(0)("empShowNoTeam"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
