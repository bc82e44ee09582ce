''' <summary>
''' Dialog that lets the user pick a team and, optionally, one of its employees, then hands the
''' choice back through its properties. The caller sets pTeamID, pEmpID and pEmployee_IsVisible
''' before the form loads. Load fills the team list, preselects the given team and employee, and
''' hides the employee controls if asked. Picking a team refills the employee list from the
''' database. OK (button or Ctrl+O) validates the choice and copies the ids and display texts into
''' the properties, while Show All (menu or Ctrl+S) resets them to -1 and empty; both set
''' pIsOkAction to True before closing, so a False value tells the caller the dialog was dismissed.
''' </summary>
Public Class frmSetTitleOrganization

#Region "Members"
    ''' <summary>
    ''' Team ids use -1 for the ' - ALL - ' row and 0 for the ' - NO TEAM - ' row built in
    ''' wp_Fillcbo_Team; an unset field is 0, so Load then preselects NO TEAM.
    ''' </summary>
    Private wl_TeamID As Long
    Private ws_TeamName As String
    ''' <summary>
    ''' Employee id 0 is the ' - ALL - ' row of the employee list; -1 is written when the whole
    ''' filter is reset.
    ''' </summary>
    Private wl_empID As Long
    Private ws_empName As String
    ''' <summary>
    ''' Refreshed only by wp_OK when an employee id above 0 is chosen; otherwise it keeps whatever
    ''' value it already had.
    ''' </summary>
    Private wb_empShowNoTeam As Boolean
    ''' <summary>
    ''' Stays False when the form is closed by the close button or Escape, so the caller can tell a
    ''' cancel from a confirmed choice.
    ''' </summary>
    Private wb_IsOkAction As Boolean = False
    ''' <summary>
    ''' When set to False before loading, wp_ShowEmployee hides the employee row and wf_IsValid
    ''' skips the employee check.
    ''' </summary>
    Private wb_Employee_IsVisible As Boolean = True

#End Region

#Region "Properties"

    Public Property pEmployee_IsVisible() As Boolean
        Get
            Return wb_Employee_IsVisible
        End Get
        Set(ByVal Value As Boolean)
            wb_Employee_IsVisible = Value
        End Set
    End Property

    Public Property pTeamID() As Long
        Get
            Return wl_TeamID
        End Get
        Set(ByVal Value As Long)
            wl_TeamID = Value
        End Set
    End Property

    Public Property pTeamName() As String
        Get
            Return ws_TeamName
        End Get
        Set(ByVal Value As String)
            ws_TeamName = Value
        End Set
    End Property

    Public Property pEmpID() As Long
        Get
            Return wl_empID
        End Get
        Set(ByVal Value As Long)
            wl_empID = Value
        End Set
    End Property

    Public Property pEmpName() As String
        Get
            Return ws_empName
        End Get
        Set(ByVal Value As String)
            ws_empName = Value
        End Set
    End Property

    Public Property pEmpShowNoTeam() As Boolean
        Get
            Return wb_empShowNoTeam
        End Get
        Set(ByVal Value As Boolean)
            wb_empShowNoTeam = Value
        End Set
    End Property

    Public Property pIsOkAction() As Boolean
        Get
            Return wb_IsOkAction
        End Get
        Set(ByVal Value As Boolean)
            wb_IsOkAction = Value
        End Set
    End Property

#End Region

#Region "Close"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Shared by the close button and the Escape path; neither touches the result properties.
    ''' </summary>
    Private Sub wp_Close()

        Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

#End Region

#Region "Sub"
    Public Sub New()
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub


    Private Sub frmSetTitleOrganization_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim wlAnswer As Long
        Cursor = Cursors.WaitCursor
        Try

            ' Escape asks for confirmation first; answering No leaves the form open.
            If e.KeyValue = Keys.Escape Then

                wlAnswer = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If wlAnswer = MsgBoxResult.Yes Then
                    wp_Close()
                End If

            End If

            ' Shortcuts fire only while the matching button or menu item is both enabled and
            ' visible, so they cannot run a command the form has switched off; Ctrl+O goes through
            ' the same validation as the OK button.
            If e.Control Then

                Select Case (e.KeyData)
                    Case Keys.Control Or Keys.O
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                            If wf_IsValid() Then wp_OK()
                        End If

                    Case Keys.Control Or Keys.S
                        If tsmiShowAll.Enabled = True And tsmiShowAll.Visible = True Then
                            wp_ShowAll()
                        End If


                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub frmSetTitleOrganization_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Cursor = Cursors.WaitCursor
        Try

            wp_Fillcbo_Team()
            ' -1 selects the ALL row and disables the employee list. Any value of 0 or more
            ' selects that team, loads its employees and then preselects pEmpID, which only works
            ' after the employee list is filled. A negative id other than -1 leaves both lists
            ' unselected.
            If pTeamID = -1 Then
                cboTeam.SelectedValue = -1
                cboOrganizationEmployee.Enabled = False
            ElseIf pTeamID >= 0 Then
                cboTeam.SelectedValue = CInt(pTeamID)
                wp_Fill_TeamEmployee()
                cboOrganizationEmployee.SelectedValue = CInt(pEmpID)
            End If

            ' Runs last so hidden-employee mode applies whatever the preselection did.
            wp_ShowEmployee()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_ShowEmployee()

        Cursor = Cursors.WaitCursor
        Try

            If Not pEmployee_IsVisible Then
                lblOrganizationEmployee.Visible = False
                cboOrganizationEmployee.Visible = False
                Me.Height = 190
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_Fillcbo_Team()

        Dim ldt_dt As New DataTable
        Dim ls_Sql As String

        Cursor = Cursors.WaitCursor
        Try

            ' Active teams are merged with two fixed rows, -1 for ALL and 0 for NO TEAM, whose ids
            ' drive the special cases in Load, wp_Fill_TeamEmployee and wp_OK; the combined rows
            ' are sorted by name.
            ls_Sql = "SELECT tID,tName from Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True)
            ls_Sql = ls_Sql & " UNION  "
            ls_Sql = ls_Sql & " SELECT -1, ' - ALL - ' "
            ls_Sql = ls_Sql & " UNION  "
            ls_Sql = ls_Sql & " SELECT 0, ' - NO TEAM - ' "
            ls_Sql = ls_Sql & " Order by tName"

            ldt_dt = clsDataStore.Access.FillStatement(ls_Sql)

            cboTeam.DataSource = ldt_dt
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Clears the automatic first-row selection so nothing is chosen until Load or the user
            ' sets it; wf_IsValid treats index -1 as no team chosen.
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_Fill_TeamEmployee()

        Cursor = Cursors.WaitCursor
        Try

            Dim ldt_dt As New DataTable
            Dim ls_Sql As String

            ' NO TEAM (0) lists active, lead-assignable employees flagged to show without a team,
            ' instead of team members.
            If cboTeam.SelectedValue = 0 Then

                ls_Sql = "SELECT emp.empid, emp.empName FROM Employee AS emp " & _
                " WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) & _
                " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                ""

            Else
                ' For a real team, members come from TeamEmployee; although the joins are LEFT
                ' JOINs, the WHERE tests on emp columns still drop members without an active,
                ' lead-assignable Employee row.
                ls_Sql = "SELECT te.empID, emp.empName FROM " & _
                " (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID" & _
                " WHERE te.tID = " & cboTeam.SelectedValue & _
                " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                ""

                ' The team's owner, stored on the Team row itself, is added with a leading space
                ' and an ' (Owner)' suffix; an owner who is also a member appears twice, since the
                ' names differ and UNION only drops exact duplicates.
                ls_Sql = ls_Sql & " UNION select t.empID, " & _
                "' ' + " & _
                "emp.empName + " & _
                "' (Owner)'" & _
                " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & cboTeam.SelectedValue & _
                " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                ""

            End If

            ' Every list, even for a team with no matching members, gets an ALL row with id 0, for
            ' which wp_OK skips the empShowNoTeam lookup.
            ls_Sql = ls_Sql & " UNION "
            ls_Sql = ls_Sql & " SELECT 0 as empID, ' - ALL - ' AS empName "
            ls_Sql = ls_Sql & " order by emp.empName "

            ldt_dt = clsDataStore.Access.FillStatement(ls_Sql)

            cboOrganizationEmployee.DataSource = ldt_dt
            cboOrganizationEmployee.ValueMember = "empID"
            cboOrganizationEmployee.DisplayMember = "empName"
            cboOrganizationEmployee.SelectedIndex = -1

            ' For the ALL team (-1) no members match, so only the ALL row is listed and the list
            ' is disabled, which also exempts it from the employee check in wf_IsValid.
            If cboTeam.SelectedValue = -1 Then
                cboOrganizationEmployee.Enabled = False
            Else
                cboOrganizationEmployee.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles cboTeam.SelectionChangeCommitted

        Cursor = Cursors.WaitCursor
        Try

            ' Clears the old choice before refilling so an employee from the previous team is not
            ' carried over.
            cboOrganizationEmployee.SelectedIndex = -1
            wp_Fill_TeamEmployee()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Cursor = Cursors.WaitCursor
        Try

            If wf_IsValid() Then wp_OK()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

#End Region

#Region "Functions"

    ''' <summary>
    ''' Returns False at the first missing choice, marking that combo through the error provider and
    ''' focusing it; passing checks clear their marks. On an exception it shows the message and
    ''' returns the default, False.
    ''' </summary>
    Private Function wf_IsValid() As Boolean

        Cursor = Cursors.WaitCursor
        Try

            If cboTeam.SelectedIndex = -1 Then
                errSetOrganization.SetError(cboTeam, "Please select Team from the list")
                cboTeam.Focus()
                Return False
            Else
                errSetOrganization.SetError(cboTeam, "")
            End If

            If pEmployee_IsVisible Then
                ' A disabled employee list (ALL team) needs no selection.
                If cboOrganizationEmployee.SelectedIndex = -1 And cboOrganizationEmployee.Enabled = True Then
                    errSetOrganization.SetError(cboOrganizationEmployee, "Please select Employee from the list")
                    cboOrganizationEmployee.Focus()
                    Return False
                Else
                    errSetOrganization.SetError(cboOrganizationEmployee, "")
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Function

    Private Sub wp_OK()

        Cursor = Cursors.WaitCursor
        Try

            ' Values are copied before any further checks; with no employee selected or the row
            ' hidden, SelectedValue is Nothing and pEmpID becomes 0.
            pTeamID = cboTeam.SelectedValue
            pTeamName = cboTeam.Text

            pEmpID = cboOrganizationEmployee.SelectedValue
            pEmpName = cboOrganizationEmployee.Text

            ' Only a real employee id triggers the database lookup of empShowNoTeam; the ALL row
            ' (0) skips it.
            If pEmpID > 0 Then
                Dim ls_Sql As String = ""
                ls_Sql = "SELECT empShowNoTeam FROM Employee Where empID= " & pEmpID
                wb_empShowNoTeam = CBool(clsDataStore.Access.GetSingleValue(ls_Sql))
            End If

            ' Choosing the ALL team forces both ids to -1, the same ids wp_ShowAll produces,
            ' whatever the employee list held.
            If cboTeam.SelectedValue = -1 Then
                pTeamID = -1
                pEmpID = -1
            End If

            If pTeamID = -1 And pEmpID > 0 Then
                MsgBox("Please select the Team and then Employee.", MsgBoxStyle.Critical, "SalesTracker")
                cboOrganizationEmployee.DataSource = Nothing
                Exit Try
            End If

            ' Set before Close so the caller sees a confirmed result once the form has closed.
            pIsOkAction = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub
#End Region

#Region "Show All"

    Private Sub tsmiShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tsmiShowAll.Click

        Cursor = Cursors.WaitCursor
        Try
            wp_ShowAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Confirms an unfiltered result without validation: both ids become -1 and both names empty,
    ''' and pIsOkAction is set so the caller applies the reset rather than treating it as a cancel.
    ''' </summary>
    Private Sub wp_ShowAll()

        Cursor = Cursors.WaitCursor
        Try
            pTeamID = -1
            pTeamName = ""
            pEmpID = -1
            pEmpName = ""

            pIsOkAction = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub
#End Region

End Class
