''' <summary>
''' Provides a dialog where the user picks an employee, and in the Enterprise edition a team first,
''' with an optional reason and e-mail/SMS notification choices, and hands the picks back through
''' public properties. Before the form loads, the caller sets pCallingFrm and pIsReasonEnable. On
''' load the layout is adapted to the global lg_Edition and the combos are filled. In Enterprise,
''' committing a team reloads the employee list for that team; other editions show one flat list of
''' active employees who can be assigned leads. Saving, by button or Ctrl+S, validates and then
''' copies the selections into the properties and closes the form, while Close and Escape close
''' without copying anything.
''' </summary>
Public Class frmAssignDetails
#Region "Declaration"

    ''' <summary>
    ''' Employee and team ids returned to the caller. wp_Clear sets both to 0. wl_teamID is also
    ''' updated whenever a team is committed, so the employee refresh button can reload the list for
    ''' the current team.
    ''' </summary>
    Dim wl_empID As Long
    Dim wl_teamID As Long

    ''' <summary>
    ''' Name of the form that opened this one. "Organization", "My" and "Team" are the values the
    ''' queries below react to.
    ''' </summary>
    Dim ws_CallingFrm As String
    ''' <summary>
    ''' Whether the e-mail and SMS employee channels are available. Only the Enterprise load path
    ''' fills these, from the clsApp utility classes.
    ''' </summary>
    Private wb_cp_Employee_SMS As Boolean
    Private wb_cp_Employee_Mail As Boolean

    ''' <summary>
    ''' Must be set before the form loads. wp_SetEdition reads it to lay out the reason box, and
    ''' wf_IsValid reads it to decide whether a reason is required.
    ''' </summary>
    Private wb_IsReasonEnable As Boolean
    Private ws_Reason As String
    Private ws_EmployeeName As String

    ''' <summary>
    ''' Notification choices read from the checkboxes in wp_Save. They are exposed through
    ''' pEmployeeSMS and pEmployeeMail.
    ''' </summary>
    Private wb_Employee_SMS As Boolean
    Private wb_Employee_Mail As Boolean
#End Region

    Public Property pEmployeeSMS() As Boolean
        Get
            Return wb_Employee_SMS
        End Get
        Set(ByVal value As Boolean)
            wb_Employee_SMS = value
        End Set
    End Property

    Public Property pEmployeeMail() As Boolean
        Get
            Return wb_Employee_Mail
        End Get
        Set(ByVal value As Boolean)
            wb_Employee_Mail = value
        End Set
    End Property

    ''' <summary>
    ''' Holds the employee combo's display text at save time. For a team owner this includes the
    ''' padding and " (Owner)" suffix added by the team query.
    ''' </summary>
    Public Property pEmployeeName() As String
        Get
            Return ws_EmployeeName
        End Get
        Set(ByVal value As String)
            ws_EmployeeName = value
        End Set
    End Property

#Region "Property"

    Public Property pEmpID() As Long
        Get
            Return wl_empID
        End Get
        Set(ByVal value As Long)
            wl_empID = value
        End Set
    End Property

    Public Property pTeamID() As Long
        Get
            Return wl_teamID
        End Get
        Set(ByVal value As Long)
            wl_teamID = value
        End Set
    End Property

    ''' <summary>
    ''' Set before load: wp_Fill_Combo_Team and wp_Fill_Combo_Employee_By_TeamID choose their SQL
    ''' from this value.
    ''' </summary>
    Public Property pCallingFrm() As String
        Get
            Return ws_CallingFrm
        End Get
        Set(ByVal value As String)
            ws_CallingFrm = value
        End Set
    End Property

    ''' <summary>
    ''' Reports whether the SMS channel is enabled, as found on load. Use pEmployeeSMS instead for
    ''' the user's choice.
    ''' </summary>
    Public Property pIsEmployeeSMS() As Boolean
        Get
            Return wb_cp_Employee_SMS
        End Get
        Set(ByVal value As Boolean)
            wb_cp_Employee_SMS = value
        End Set
    End Property

    Public Property pIsEmployeeMail() As Boolean
        Get
            Return wb_cp_Employee_Mail
        End Get
        Set(ByVal value As Boolean)
            wb_cp_Employee_Mail = value
        End Set
    End Property

    ''' <summary>
    ''' Turns the reason field on or off. It affects layout only in the Standard, Professional and
    ''' Enterprise editions; Lite and Basic always hide the box.
    ''' </summary>
    Public Property pIsReasonEnable() As Boolean
        Get
            Return wb_IsReasonEnable
        End Get
        Set(ByVal value As Boolean)
            wb_IsReasonEnable = value
        End Set
    End Property

    ''' <summary>
    ''' Written by wp_Save only when pIsReasonEnable is True; otherwise it keeps whatever value the
    ''' caller assigned.
    ''' </summary>
    Public Property pReason() As String
        Get
            Return ws_Reason
        End Get
        Set(ByVal value As String)
            ws_Reason = value
        End Set
    End Property
#End Region

#Region "Form"

    Private Sub frmAssignDetails_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

    End Sub

    ''' <summary>
    ''' Handles the form-level shortcuts. Escape asks for confirmation before closing, and Ctrl+S
    ''' runs the same validate-then-save path as the Save button.
    ''' </summary>
    Private Sub frmAssignDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lg_Msg As Long
            If e.KeyValue = Keys.Escape Then
                lg_Msg = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lg_Msg = vbYes Then
                    wp_Close()
                End If
            End If

            ' KeyData holds the key together with its modifiers, so this case matches exactly
            ' Ctrl+S; for example, Ctrl+Shift+S does not match.
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.S Or Keys.Control
                        ' Ctrl+S must not save when the Save button is hidden or disabled;
                        ' checking both flags keeps the shortcut in line with the button.
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            If wf_IsValid() = True Then
                                wp_Save()
                            End If
                        End If

                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Main"

    ''' <summary>
    ''' Order matters here. The edition layout and the reset run before the combos are filled, and
    ''' the Enterprise-only channel checks disable the notify checkboxes before the user can see
    ''' them.
    ''' </summary>
    Private Sub frmAssignDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_CheckViewRights_OnLoad()
            wp_SetEdition()
            wp_Clear()
            ' Only Enterprise shows the team combo; the employee list there stays empty until a
            ' team is committed. The other editions load every eligible employee straight away.
            If lg_Edition = enumEdition.Enterprise Then
                wp_Fill_Combo_Team()
                wp_Get_CP_EmployeeSMS()
                wp_Get_CP_EmployeeMail()
            Else
                wp_Fill_Combo_Employee()
            End If

            wp_SetMaxLength_Reason()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads every employee flagged both active and lead-assignable, with the boolean literals
    ''' produced by ClsValueParser. No row starts out selected, so wf_IsValid forces an explicit
    ''' choice.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee()
        Dim dtb As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try


            Dim ls_SQL As String = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            dtb = clsDataStore.Access.FillStatement(ls_SQL)
            cboEmployee.DataSource = dtb
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            cboEmployee.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Editions that can show the reason box cap it at 250 characters; for any other edition the
    ''' designer's limit stays in place.
    ''' </summary>
    Private Sub wp_SetMaxLength_Reason()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Standard, enumEdition.Professional, enumEdition.Enterprise
                    txtReason.MaxLength = 250
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Adapts controls to the edition. Premium hides only the Notify tab and keeps the designer
    ''' layout. Lite and Basic also hide the team row and the reason box, moving the employee row to
    ''' fixed positions. Standard and Professional do the same, but show the reason box below the
    ''' employee row and grow the form from 300 to 400 high when pIsReasonEnable is True. Enterprise
    ''' keeps everything and shrinks the tab control to 319 only when there is no reason.
    ''' </summary>
    Private Sub wp_SetEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Premium
                    utcAssignDetails.Tabs("Notify").Visible = False
                Case enumEdition.Lite
                    utcAssignDetails.Tabs("Notify").Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    btnAddTeam.Visible = False
                    btnRefreshTeam.Visible = False
                    lblAssignTo.Location = New System.Drawing.Point(33, 61)
                    cboEmployee.Location = New System.Drawing.Point(157, 58)
                    btnAddEmployee.Location = New System.Drawing.Point(488, 60)
                    btnRefreshEmployee.Location = New System.Drawing.Point(520, 60)
                    lblReason.Visible = False
                    txtReason.Visible = False
                    Me.Height = 300
                    utcAssignDetails.Size = New Point(705, 150)

                Case enumEdition.Basic
                    utcAssignDetails.Tabs("Notify").Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    btnAddTeam.Visible = False
                    btnRefreshTeam.Visible = False
                    lblAssignTo.Location = New System.Drawing.Point(33, 61)
                    cboEmployee.Location = New System.Drawing.Point(157, 58)
                    btnAddEmployee.Location = New System.Drawing.Point(488, 60)
                    btnRefreshEmployee.Location = New System.Drawing.Point(520, 60)
                    lblReason.Visible = False
                    txtReason.Visible = False
                    Me.Height = 300
                    utcAssignDetails.Size = New Point(705, 150)

                Case enumEdition.Standard
                    utcAssignDetails.Tabs("Notify").Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    btnAddTeam.Visible = False
                    btnRefreshTeam.Visible = False
                    lblAssignTo.Location = New System.Drawing.Point(33, 61)
                    cboEmployee.Location = New System.Drawing.Point(157, 58)
                    btnAddEmployee.Location = New System.Drawing.Point(488, 60)
                    btnRefreshEmployee.Location = New System.Drawing.Point(520, 60)
                    If pIsReasonEnable = False Then
                        lblReason.Visible = False
                        txtReason.Visible = False
                        Me.Height = 300
                        utcAssignDetails.Size = New Point(705, 150)
                    Else
                        lblReason.Visible = True
                        txtReason.Visible = True
                        lblReason.Location = New System.Drawing.Point(33, 98)
                        txtReason.Location = New System.Drawing.Point(157, 92)
                        Me.Height = 400
                        utcAssignDetails.Size = New Point(705, 250)
                    End If

                Case enumEdition.Professional
                    utcAssignDetails.Tabs("Notify").Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    btnAddTeam.Visible = False
                    btnRefreshTeam.Visible = False
                    lblAssignTo.Location = New System.Drawing.Point(33, 61)
                    cboEmployee.Location = New System.Drawing.Point(157, 58)
                    btnAddEmployee.Location = New System.Drawing.Point(488, 60)
                    btnRefreshEmployee.Location = New System.Drawing.Point(520, 60)
                    If pIsReasonEnable = False Then
                        lblReason.Visible = False
                        txtReason.Visible = False
                        Me.Height = 300
                        utcAssignDetails.Size = New Point(705, 150)
                    Else
                        lblReason.Visible = True
                        txtReason.Visible = True
                        lblReason.Location = New System.Drawing.Point(33, 98)
                        txtReason.Location = New System.Drawing.Point(157, 92)
                        Me.Height = 400
                        utcAssignDetails.Size = New Point(705, 250)
                    End If

                ' Enterprise is the only edition whose team combo stays visible, which is why team
                ' validation and team-based employee loading are tied to it.
                Case enumEdition.Enterprise
                    utcAssignDetails.Tabs("Notify").Visible = True
                    If pIsReasonEnable = False Then
                        utcAssignDetails.Size = New Point(705, 319)
                        lblReason.Visible = False
                        txtReason.Visible = False
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Enables the add-team and add-employee shortcuts only when the matching menu tools on the
    ''' main form are enabled, so they follow the user's menu rights.
    ''' </summary>
    Private Sub wp_CheckViewRights_OnLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            btnAddTeam.Enabled = ow_Main.utmMenu.Tools("mnuTeam").SharedProps.Enabled
            btnAddEmployee.Enabled = ow_Main.utmMenu.Tools("mnuEmployee").SharedProps.Enabled
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Returns the form to a blank selection. The ids go to 0, both combos lose their selection,
    ''' error marks are removed and the reason text is emptied.
    ''' </summary>
    Private Sub wp_Clear()
        Me.Cursor = Cursors.WaitCursor
        Try
            cboTeam.Focus()
            wl_teamID = 0
            wl_empID = 0
            cboTeam.SelectedIndex = -1
            cboEmployee.SelectedIndex = -1

            errAssignDetails.SetError(cboTeam, "")
            errAssignDetails.SetError(cboEmployee, "")
            txtReason.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills the team combo with active teams. When opened from "Organization" or "My", a UNION
    ''' adds a synthetic row with tID 0 and the text " - NO TEAM - ". Choosing that row makes the
    ''' employee query switch to employees flagged to show without a team.
    ''' </summary>
    Private Sub wp_Fill_Combo_Team()
        Dim dtb As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ls_SQL As String
            ls_SQL = "SELECT tID,tName from Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True)

            If Me.pCallingFrm = "Organization" Or Me.pCallingFrm = "My" Then
                ls_SQL &= " UNION SELECT 0 AS tID,' - NO TEAM - ' AS tName "
            End If

            dtb = clsDataStore.Access.FillStatement(ls_SQL)
            cboTeam.DataSource = dtb
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the employee list for one team. A team id of 0 from "Organization" or "My" selects
    ''' active, lead-assignable employees with empShowNoTeam set. Otherwise, the team's members are
    ''' combined by UNION with the team's owner, whose display name becomes a space, the name, and "
    ''' (Owner)". Because that text differs from the plain member row, an owner who is also a member
    ''' shows up twice. The "Team" caller always uses the member query, even for id 0.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_By_TeamID(ByVal TeamId As Long)
        Dim dtb As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String
            Select Case Me.pCallingFrm

                Case "Organization"
                    If TeamId = 0 Then
                        'Special case for adding Employees with no Teams
                        ls_SQL = "SELECT emp.empid, emp.empName FROM Employee AS emp  WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                    Else
                        ls_SQL = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                        ls_SQL = ls_SQL & "UNION select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                    End If

                Case "My"
                    If TeamId = 0 Then
                        'Special case for adding Employees with no Teams
                        ls_SQL = "SELECT emp.empid, emp.empName FROM Employee AS emp  WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                    Else
                        ls_SQL = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                        ls_SQL = ls_SQL & "UNION select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                    End If
                Case "Team"
                    ls_SQL = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
                    ls_SQL = ls_SQL & "UNION select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            End Select
            ' Sorting is appended after whichever branch ran, so it applies to the combined member
            ' and owner rows.
            ls_SQL &= " order by emp.empName "
            dtb = clsDataStore.Access.FillStatement(ls_SQL)
            cboEmployee.DataSource = dtb
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            cboEmployee.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user choices, so the programmatic resets in wp_Clear
    ''' and the fill routines don't trigger a reload. The committed id is kept in wl_teamID for the
    ''' refresh button.
    ''' </summary>
    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            wl_teamID = cboTeam.SelectedValue
            wp_Fill_Combo_Employee_By_TeamID(wl_teamID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks the inputs in screen order and stops at the first failure. The failure is shown in a
    ''' message box, marked on the control through the error provider, and the control gets focus.
    ''' Each passed check clears its own mark, so stale errors disappear on a later save.
    ''' </summary>
    Private Function wf_IsValid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try

            If lg_Edition = enumEdition.Enterprise Then

                ' The team check fails only when nothing is selected and the text is empty. The "
                ' - NO TEAM - " row counts as a valid choice.
                If cboTeam.SelectedIndex = -1 And cboTeam.Text = "" Then
                    MsgBox("Select a Team", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                    errAssignDetails.SetError(cboTeam, "Select a Team.")
                    cboTeam.Focus()
                    Return False
                End If
                errAssignDetails.SetError(cboTeam, "")
            End If

            If cboEmployee.SelectedIndex = -1 And cboEmployee.Text = "" Then
                MsgBox("Select a Employee", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                errAssignDetails.SetError(cboEmployee, "Select a Employee.")
                cboEmployee.Focus()
                Return False
            End If
            errAssignDetails.SetError(cboEmployee, "")

            ' A reason is required only in editions that can show the box and only when the caller
            ' enabled it. Lite and Basic never ask for it.
            If lg_Edition = enumEdition.Enterprise Or lg_Edition = enumEdition.Professional Or lg_Edition = enumEdition.Standard Then
                If pIsReasonEnable = True Then
                    If txtReason.Text = "" Then
                        MsgBox("Please enter Reason", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                        errAssignDetails.SetError(txtReason, "Please enter Reason")
                        txtReason.Focus()
                        Return False
                    End If
                    errAssignDetails.SetError(txtReason, "")
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() Then
                wp_Save()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies the committed choices into the public properties and then closes, so the properties
    ''' hold the result once the form is gone. In non-Enterprise editions the team combo has no
    ''' data; its Nothing value converts to a team id of 0.
    ''' </summary>
    Private Sub wp_Save()

        Me.Cursor = Cursors.WaitCursor
        Try
            pTeamID = cboTeam.SelectedValue

            pEmpID = cboEmployee.SelectedValue
            ' The display text is taken as shown. For example, an owner row yields " Ann (Owner)"
            ' rather than "Ann".
            pEmployeeName = cboEmployee.Text

            If Me.pIsReasonEnable = True Then
                If txtReason.Text = "" Then
                    pReason = ""
                Else
                    pReason = txtReason.Text
                End If
            End If

            ' Outside Enterprise the Notify tab is hidden, so these values come from the
            ' checkboxes' designer state.
            wb_Employee_Mail = chkEmployeeMail.Checked
            wb_Employee_SMS = chkEmployeeSMS.Checked
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' After confirmation, closes this dialog without saving and then opens the shared team form as
    ''' an MDI child of ow_Main, or focuses it if it already exists. Any selection made here is
    ''' lost.
    ''' </summary>
    Private Sub btnAddTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddTeam.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmTeam) Then
                    ObjFrmTeam = New frmTeam
                    ObjFrmTeam.MdiParent = ow_Main
                    ObjFrmTeam.Show()
                Else
                    ObjFrmTeam.Focus()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Re-runs the team query, for example after teams were edited elsewhere. This resets the team
    ''' selection but leaves the employee list as it was.
    ''' </summary>
    Private Sub btnRefreshTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshTeam.Click
        Me.Cursor = Cursors.Arrow
        Try
            cboTeam.Focus()
            Call wp_Fill_Combo_Team()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnAddEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmEmployee) Then
                    ObjFrmEmployee = New frmEmployee
                    ObjFrmEmployee.MdiParent = ow_Main
                    ObjFrmEmployee.Show()
                Else
                    ObjFrmEmployee.Focus()
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' In Enterprise this reloads the last committed team. Before any team has been chosen
    ''' wl_teamID is 0, which yields the no-team list for "Organization" and "My" callers.
    ''' </summary>
    Private Sub btnRefreshEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshEmployee.Click
        Me.Cursor = Cursors.Arrow
        Try
            cboEmployee.Focus()
            If lg_Edition = enumEdition.Enterprise Then
                wp_Fill_Combo_Employee_By_TeamID(wl_teamID)
            Else
                wp_Fill_Combo_Employee()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes without touching the result properties, so the caller keeps the values it set before
    ''' the form opened.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The reason flag is reset before the designer builds the controls; the caller can enable it
    ''' afterwards, up until load. The toolbar then gets the application's custom renderer.
    ''' </summary>
    Public Sub New()
        wb_IsReasonEnable = False
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

#End Region

#Region "Custom"
    ''' <summary>
    ''' Asks the SMS employee utility whether the channel is enabled. If it is not, the checkbox is
    ''' both disabled and unchecked so that pEmployeeSMS cannot come back True.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cls As New clsApp.Utility.SMS.Employee
            wb_cp_Employee_SMS = cls.IsEnable
            cls = Nothing

            If wb_cp_Employee_SMS = False Then
                chkEmployeeSMS.Enabled = False
                chkEmployeeSMS.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern for e-mail: a disabled mail channel forces chkEmployeeMail off and locks it,
    ''' and pIsEmployeeMail exposes the channel state to the caller.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeMail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cls As New clsApp.Utility.Mail.Employee
            wb_cp_Employee_Mail = cls.IsEnable
            cls = Nothing

            If wb_cp_Employee_Mail = False Then
                chkEmployeeMail.Enabled = False
                chkEmployeeMail.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
