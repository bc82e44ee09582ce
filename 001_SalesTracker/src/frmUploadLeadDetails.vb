''' <summary>
''' Lets the user choose a team and an employee to receive uploaded leads, then hands that choice
''' back to the caller through properties. The caller sets pCallingFrm before the form loads. On
''' load, modLogin.lg_Edition and pCallingFrm decide which combo lists are filled and whether the
''' team row is shown. In edition 5, committing a team choice refills the employee list for that
''' team. Saving, by button or Ctrl+S, validates both combos, copies their values into pTeamID and
''' pEmpID, sets pIsOkAction to True and closes, so the caller should read the IDs only when
''' pIsOkAction is True.
''' </summary>
Public Class frmUploadLeadDetails

    ''' <summary>
    ''' Employee ID written by wp_Save from cboEmployee; a value of 0 comes from the ' - UNASSIGNED
    ''' - ' row.
    ''' </summary>
    Private wl_empID As Long
    Public Property pEmpID() As Long
        Get
            Return wl_empID
        End Get
        Set(ByVal value As Long)
            wl_empID = value
        End Set
    End Property

    ''' <summary>
    ''' Team ID written by wp_Save; it is 0 for a no-team row, and also 0 when cboTeam was never
    ''' filled, since CLng of a Nothing SelectedValue gives 0.
    ''' </summary>
    Private wl_teamID As Long
    Public Property pTeamID() As Long
        Get
            Return wl_teamID
        End Get
        Set(ByVal value As Long)
            wl_teamID = value
        End Set
    End Property


    ''' <summary>
    ''' Must be set before Load. In edition 5 only "My", "Team" and "Organization" fill anything, so
    ''' any other value leaves both combos empty.
    ''' </summary>
    Private ws_CallingFrm As String
    Public Property pCallingFrm() As String
        Get
            Return ws_CallingFrm
        End Get
        Set(ByVal value As String)
            ws_CallingFrm = value
        End Set
    End Property

    ''' <summary>
    ''' Starts False and only wp_Save sets it True, so closing by Escape, btnClose or the window's
    ''' close box all report a cancel.
    ''' </summary>
    Private wb_IsOkAction As Boolean = False
    Public Property pIsOkAction() As Boolean
        Get
            Return wb_IsOkAction
        End Get
        Set(ByVal value As Boolean)
            wb_IsOkAction = value
        End Set
    End Property

    Private Sub frmUploadLeadDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Escape reaches the form from any control because KeyPreview is set in the designer.
            If e.KeyValue = Keys.Escape Then
                Dim lo As Long
                ' Escape asks for confirmation before closing, so an accidental keypress does not
                ' drop the dialog.
                lo = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lo = vbYes Then
                    wp_Close()
                End If
            End If

            ' Ctrl+S runs the same validate-then-save path as btnSave, but only while that button
            ' is enabled and visible. KeyData must equal Keys.S Or Keys.Control exactly, so
            ' Ctrl+Shift+S does not match.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.S Or Keys.Control
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            If wf_IsValid() = True Then
                                wp_Save()
                            End If
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmUploadLeadDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill_onLoad()
            wp_SetEdition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetEdition()
        Try
            ' Editions 4 and 7 have no team row: its label and combo are hidden, the employee row
            ' moves up into their place and the form shrinks. Editions 5 and 6 enter the outer
            ' case but match neither inner case, so they keep the designer layout.
            Select Case modLogin.lg_Edition
                Case 4 To 7
                    Select Case modLogin.lg_Edition
                        Case 4 'No Teams
                            lblTeam.Visible = False
                            cboTeam.Visible = False
                            lblAssignTo.Location = New Point(40, 88)
                            cboEmployee.Location = New Point(153, 84)
                            Me.Size = New Size(560, 200)
                        Case 7
                            lblTeam.Visible = False
                            cboTeam.Visible = False
                            lblAssignTo.Location = New Point(40, 88)
                            cboEmployee.Location = New Point(153, 84)
                            Me.Size = New Size(560, 200)
                    End Select
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fillcbo_Team()
        Dim ldt_Data As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Lists only active teams whose owner (Team.empID) is the logged-in user, sorted by
            ' name.
            Dim ls_sql As String = "SELECT tID,tName from Team WHERE empID=" & ObjectForm.gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True) & " Order by tName "
            ldt_Data = clsDataStore.Access.FillStatement(ls_sql)
            cboTeam.DataSource = ldt_Data
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Nothing is preselected, so wf_IsValid forces an explicit team choice in edition 5.
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill_onLoad()
        Try
            ' Only edition 5 fills team lists. Every other edition fills only the employee list,
            ' leaving cboTeam empty, so wp_Save stores 0 for the team.
            If modLogin.lg_Edition = 5 Then
                Select Case pCallingFrm
                    Case "My"
                        wp_Fill_My_team()
                        wp_Fill_Combo_My_Employee()
                        ' In "My" mode the employee is fixed to the logged-in user and the combo
                        ' is locked; the user picks only the team.
                        cboEmployee.SelectedValue = ObjectForm.gl_EmpID
                        cboEmployee.Enabled = False
                    Case "Team"
                        wp_Fillcbo_Team()
                    Case "Organization"
                        wp_Fill_Combo_Team()
                End Select
            Else
                wp_Fill_Combo_Employee()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fill_Combo_My_Employee()
        Dim ldt_Data As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ' Every active employee allowed to receive leads, with no unassigned row.
            ls_sql = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            ldt_Data = clsDataStore.Access.FillStatement(ls_sql)
            cboEmployee.DataSource = ldt_Data
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill_My_team()
        Try
            Dim lb_ShowNoTeam As Boolean
            Dim ldt_lst As DataTable
            Dim ls_sql As String = ""
            ldt_lst = New DataTable

            ' The logged-in user's empShowNoTeam flag decides whether a '- NO TEAM -' row with ID
            ' 0 is added below.
            ls_sql = "Select empShowNoTeam FROM Employee WHERE empID=" & ObjectForm.gl_EmpID
            lb_ShowNoTeam = clsDataStore.Access.GetSingleValue(ls_sql)

            ' Teams the user belongs to through TeamEmployee. The owner query below appends '
            ' (Owner)' to the name, so a team the user both belongs to and owns appears twice,
            ' because UNION only drops identical rows.
            ls_sql = "SELECT t.tID,t.tName from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID WHERE temp.empID=" & ObjectForm.gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "
            'For the owner
            ls_sql = ls_sql & " UNION "
            ls_sql = ls_sql & " select t.tID, t.tName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee " _
                    & " AS emp ON emp.empID=t.empID where t.empID=" & ObjectForm.gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            If lb_ShowNoTeam = True Then
                ls_sql = ls_sql & " UNION "
                ls_sql = ls_sql & "SELECT 0 AS tID, '- NO TEAM -' AS tName "
            End If
            ' The ORDER BY sorts the whole union by name.
            ls_sql = ls_sql & " ORDER BY t.tName "
            ldt_lst = clsDataStore.Access.FillStatement(ls_sql)
            cboTeam.DataSource = ldt_lst
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fill_Combo_Team()
        Dim ldt_Data As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ' All active teams regardless of owner, plus a '0' no-team row.
            ls_sql = "SELECT tID,tName from Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True)
            ls_sql = ls_sql & " UNION SELECT '0',' - NO TEAM - '"
            ldt_Data = clsDataStore.Access.FillStatement(ls_sql)
            cboTeam.DataSource = ldt_Data
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1
            ' More than one row means at least one real team exists besides the no-team row. With
            ' only that row, the team is fixed to 0 and the combo is locked. The employee list is
            ' then filled here directly, because SelectionChangeCommitted fires only on user
            ' choices, not when SelectedValue is set in code.
            If ldt_Data.Rows.Count > 1 Then
                cboTeam.Enabled = True
            Else
                cboTeam.SelectedValue = 0
                cboTeam.Enabled = False
                wp_Fill_Combo_My_Employee()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill_Combo_Employee_ByTeamID(ByVal teamID As Long)
        Dim ldt_Data As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ' In Organization mode the no-team choice lists employees flagged empShowNoTeam rather
            ' than members of a team 0. Otherwise the list is the team's active, lead-assignable
            ' members plus its owner, named with a leading space and ' (Owner)'. For example, if
            ' team 3 is owned by employee 12, who is also a member, 12 appears twice.
            If pCallingFrm = "Organization" And teamID = 0 Then
                ls_sql = "SELECT emp.empid, emp.empName FROM Employee AS emp " _
                                & " WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) _
                                & " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            Else
                ls_sql = "SELECT te.empID, emp.empName FROM " _
                               & " (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID)" _
                               & " LEFT JOIN Team ON Team.tID= te.tID WHERE te.tID = " & teamID _
                               & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                ls_sql = ls_sql & " UNION select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" _
                        & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & teamID & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            End If
            ' Every branch gets an ID 0 ' - UNASSIGNED - ' row, so leads can be uploaded without
            ' an assignee.
            ls_sql = ls_sql & " UNION SELECT '0',' - UNASSIGNED - '"
            ls_sql = ls_sql & " order by emp.empName "
            ldt_Data = clsDataStore.Access.FillStatement(ls_sql)
            cboEmployee.DataSource = ldt_Data
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Try
            ' In "My" mode the employee combo stays locked to the user, so a team change does not
            ' refill it.
            If pCallingFrm <> "My" Then
                wp_Fill_Combo_Employee_ByTeamID(CLng(cboTeam.SelectedValue))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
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
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() = True Then
                wp_Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Save()
        Try
            ' A selected team of 0 means the no-team row was picked or cboTeam has no list. The
            ' flag is set before Close so the caller sees a completed save once ShowDialog
            ' returns.
            pTeamID = CLng(cboTeam.SelectedValue)
            pEmpID = CLng(cboEmployee.SelectedValue)
            pIsOkAction = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Function wf_IsValid() As Boolean
        Try
            ' A team is required only in edition 5, because other editions never fill cboTeam.
            If modLogin.lg_Edition = 5 Then
                ' The check fails when there is no selected row or the combo text is blank.
                If cboTeam.SelectedIndex = -1 Or cboTeam.Text = "" Then
                    MsgBox("Select a Team", MsgBoxStyle.Exclamation, "SalesTracker")
                    errSetUploadDetails.SetError(cboTeam, "Select a Team.")
                    cboTeam.Focus()
                    Return False
                Else
                    errSetUploadDetails.SetError(cboTeam, "")
                End If
            End If
            ' An employee is required in every edition. The unassigned row, where present, counts
            ' as a valid choice.
            If cboEmployee.SelectedIndex = -1 Or cboEmployee.Text = "" Then
                MsgBox("Select a Employee", MsgBoxStyle.Exclamation, "SalesTracker")
                errSetUploadDetails.SetError(cboEmployee, "Select a Employee.")
                cboEmployee.Focus()
                Return False
            Else
                errSetUploadDetails.SetError(cboEmployee, "")
            End If
            Return True
        Catch ex As Exception
            ' After a caught exception the function reaches its end and returns the default False,
            ' so nothing is saved.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
    Private Sub wp_Fill_Combo_Employee()
        Dim ldt_Data As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ls_sql = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            ' Edition 1 gets no unassigned row, so a real employee must be chosen. Other editions
            ' add row ID 0, and the ORDER BY sorts the union by name.
            If Not modLogin.lg_Edition = 1 Then
                ls_sql = ls_sql & " UNION  SELECT '0',' - UNASSIGNED - '  from Employee  ORDER BY Employee.empName "
            End If
            ldt_Data = clsDataStore.Access.FillStatement(ls_sql)
            cboEmployee.DataSource = ldt_Data
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
