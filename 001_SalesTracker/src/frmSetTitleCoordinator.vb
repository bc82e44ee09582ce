''' <summary>
''' Dialog that lets the user pick a coordinator employee and one of that employee's teams, then
''' returns the choice through its public properties. On load it fills the employee combo; if the
''' caller preset pEmpID it also selects that employee, loads the teams and preselects pTeamID.
''' Picking another employee reloads the team list and a pending show-no-team flag. OK, by button or
''' Ctrl+O, validates both combos, copies the selection into the properties, sets pIsOkAction and
''' closes, so the caller reads pIsOkAction to tell a confirmed choice from a cancel.
''' </summary>
Public Class frmSetTitleCoordinator
    Private wl_empID As Long
    Private ws_empName As String
    Private wb_empShowNoTeam As Boolean
    ''' <summary>
    ''' Show-no-team flag for the employee currently selected; it is copied into wb_empShowNoTeam
    ''' only in wp_OK, so a cancelled dialog leaves pEmpShowNoTeam as the caller set it.
    ''' </summary>
    Private wb_empShowNoTeam_Temp As Boolean
    ''' <summary>
    ''' Stays False unless wp_OK runs, so closing by Escape or the Close button reports no
    ''' confirmation.
    ''' </summary>
    Private wb_IsOkAction As Boolean = False

    Private wl_TeamID As Long
    Private ws_TeamName As String

#Region "User properties"
    Public Property pEmpID() As Long
        Get
            Return wl_empID
        End Get
        Set(ByVal value As Long)
            wl_empID = value
        End Set
    End Property

    Public Property pEmpName() As String
        Get
            Return ws_empName
        End Get
        Set(ByVal value As String)
            ws_empName = value
        End Set
    End Property

    Public Property pEmpShowNoTeam() As Boolean
        Get
            Return wb_empShowNoTeam
        End Get
        Set(ByVal value As Boolean)
            wb_empShowNoTeam = value
        End Set
    End Property

    Public Property pTeamID() As Long
        Get
            Return wl_TeamID
        End Get
        Set(ByVal value As Long)
            wl_TeamID = value
        End Set
    End Property

    Public Property pTeamName() As String
        Get
            Return ws_TeamName
        End Get
        Set(ByVal value As String)
            ws_TeamName = value
        End Set
    End Property

    Public Property pIsOkAction() As Boolean
        Get
            Return wb_IsOkAction
        End Get
        Set(value As Boolean)
            wb_IsOkAction = value
        End Set
    End Property
#End Region
    ''' <summary>
    ''' Escape closes only after a Yes answer; Ctrl+O acts like OK but only while the OK button is
    ''' enabled and visible and validation passes.
    ''' </summary>
    Private Sub frmSetTitleCoordinator_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.KeyValue = Keys.Escape Then
                Dim lByteResult As Long
                lByteResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lByteResult = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                Select Case e.KeyData
                    ' KeyData holds the key together with its modifiers, so only exactly Ctrl+O
                    ' matches; Ctrl+Shift+O does not.
                    Case Keys.O Or Keys.Control
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                            If wf_IsValid() = True Then
                                wp_OK()
                            End If
                        End If
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks the coordinator first and the team second, returning at the first failure so one
    ''' error icon shows per attempt; a passing check clears its icon with an empty message.
    ''' </summary>
    Private Function wf_IsValid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            ' An empID value of 0 is treated as no employee chosen.
            If cboTeamCoordinator.SelectedValue = 0 Then
                errSetCoordinator.SetError(cboTeamCoordinator, "Please select Employee")
                Return False
            Else
                errSetCoordinator.SetError(cboTeamCoordinator, "")
            End If

            ' The team check uses the index, so the -1 ALL TEAM and 0 NO TEAM rows count as valid
            ' choices.
            If cboTeam.SelectedIndex = -1 Then
                errSetCoordinator.SetError(cboTeam, "Please select Team")
                Return False
            Else
                errSetCoordinator.SetError(cboTeam, "")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    Private Sub frmSetTitleCoordinator_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Seeds the pending flag from the caller's value so that OK without a team reload
            ' returns it unchanged; the preset branch below overwrites it from the database.
            wb_empShowNoTeam_Temp = wb_empShowNoTeam
            wp_Fill_CoordinatorEmployee()
            If Me.pEmpID > 0 Then
                ' Setting the selection in code does not raise SelectionChangeCommitted, so the
                ' team list is loaded explicitly next, and pTeamID can only be selected once that
                ' list exists.
                cboTeamCoordinator.SelectedValue = CInt(Me.pEmpID)
                wp_Fill_Team_ByEmployeeID()
                cboTeam.SelectedValue = CInt(Me.pTeamID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_CoordinatorEmployee()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_stmt As String
            Dim ldt_gr As New DataTable

            ' Lists only active employees allowed to receive leads whose coordinator is
            ' ObjectForm.gl_EmpID; the boolean literals come from ClsValueParser.BooleanValue.
            ls_stmt = "SELECT empID,empName from Employee WHERE empCoordinator_empID=" & ObjectForm.gl_EmpID & _
                      " AND empIsActive =" & ClsValueParser.BooleanValue(True) & _
                      " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                      ""
            ldt_gr = clsDataStore.Access.FillStatement(ls_stmt)
            Me.cboTeamCoordinator.DataSource = ldt_gr
            Me.cboTeamCoordinator.ValueMember = "empID"
            Me.cboTeamCoordinator.DisplayMember = "empName"
            ' Clears the first row that binding selects automatically, so the user has to choose.
            Me.cboTeamCoordinator.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set after InitializeComponent because TlStrip only exists once the designer code has
        ' run.
        Me.TlStrip.Renderer = New ClsToolbarRenderer

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() = True Then
                wp_OK()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_OK()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedValue is the bound empID, while pEmpName takes the displayed employee name.
            pEmpID = cboTeamCoordinator.SelectedValue
            pEmpName = cboTeamCoordinator.Text
            wb_empShowNoTeam = wb_empShowNoTeam_Temp

            ' pTeamID can be -1 or 0 for the special rows, and pTeamName then holds that row's
            ' marker text.
            pTeamID = cboTeam.SelectedValue
            pTeamName = cboTeam.Text


            pIsOkAction = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds one UNION query: teams the employee belongs to through TeamEmployee, active teams the
    ''' employee owns (name suffixed " (Owner)"), a fixed -1 ALL TEAM row, and a 0 NO TEAM row only
    ''' when empShowNoTeam is true. UNION drops exact duplicates, but a team that is both joined and
    ''' owned appears twice because the names differ: member and owner of team 5 "North" gives
    ''' "North" and "North (Owner)".
    ''' </summary>
    Private Sub wp_Fill_Team_ByEmployeeID()
        Try
            Dim ls_sql As String = ""
            Dim ldt_temp As New DataTable
            ls_sql = "SELECT empShowNoTeam FROM Employee Where empID= " & CLng(cboTeamCoordinator.SelectedValue)
            ' The result goes to the pending flag, which decides whether the NO TEAM row is added
            ' and reaches pEmpShowNoTeam only on OK.
            wb_empShowNoTeam_Temp = clsDataStore.Access.GetSingleValue(ls_sql)

            ls_sql = "SELECT t.tID,t.tName from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID" & _
                     " WHERE temp.empID=" & CLng(cboTeamCoordinator.SelectedValue) & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "
            ls_sql = ls_sql & " UNION  "
            ls_sql = ls_sql & " select t.tID, t.tName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID" & _
                     " where t.empID=" & CLng(cboTeamCoordinator.SelectedValue) & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            ls_sql = ls_sql & " UNION "
            ls_sql = ls_sql & " SELECT -1, ' - ALL TEAM - ' "

            If Me.wb_empShowNoTeam_Temp = True Then
                ls_sql = ls_sql & " UNION "
                ls_sql = ls_sql & " SELECT 0, ' - NO TEAM - ' "
            End If

            ' The first SELECT's column names, tID and tName, name the result columns that the
            ' combo binds to below.
            ls_sql = ls_sql & " ORDER BY t.tName "
            ldt_temp = clsDataStore.Access.FillStatement(ls_sql)
            cboTeam.DataSource = ldt_temp
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Each reload leaves no team selected, so changing the employee forces a fresh team
            ' choice.
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Raised only by user-driven changes, so the programmatic selection made in Load does not
    ''' trigger a second team reload.
    ''' </summary>
    Private Sub cboTeamCoordinator_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeamCoordinator.SelectionChangeCommitted
        Try
            wp_Fill_Team_ByEmployeeID()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
