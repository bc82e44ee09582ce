''' <summary>
''' Lets the user pick one of the current user's active teams and, optionally, an employee on that
''' team, then hands the choice back through public properties. A caller sets pTeamID, pEmpID and
''' pEmployee_IsVisible before showing the form, since Load reads them to preselect values and to
''' hide the employee row. Load fills the team list first, and changing the team refills the
''' employee list from that team's selected value. OK or Ctrl+O validates, copies the selection into
''' the properties and sets pIsOkAction. Every other way of closing leaves pIsOkAction False.
''' </summary>
Public Class frmSetTitleTeam

    Private wl_TeamID As Long
    Private ws_TeamName As String
    Private wl_empID As Long
    Private ws_empName As String
    ''' <summary>
    ''' Stays False unless wp_OK runs, so after the dialog closes the caller can tell a confirmed
    ''' choice from Escape or Close.
    ''' </summary>
    Private wb_IsOkAction As Boolean = False

    ''' <summary>
    ''' When False, wp_ShowEmployee hides the employee controls and wf_IsValid stops requiring an
    ''' employee.
    ''' </summary>
    Private wb_Employee_IsVisible As Boolean = True
    Public Property pEmployee_IsVisible() As Boolean
        Get
            Return wb_Employee_IsVisible
        End Get
        Set(ByVal value As Boolean)
            wb_Employee_IsVisible = value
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

    Public Property pIsOkAction() As Boolean
        Get
            Return wb_IsOkAction
        End Get
        Set(ByVal value As Boolean)
            wb_IsOkAction = value
        End Set
    End Property

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Installs the custom toolbar renderer after the designer controls exist.
    ''' </summary>
    Public Sub New()

        ' This call is required by the windows form designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub frmSetTitleTeam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Cursor = Cursors.WaitCursor
        Try

            ' Escape closes only after a Yes answer to the confirmation prompt.
            If e.KeyValue = Keys.Escape Then 'Close on Escape
                Dim ll_Test As Long
                ll_Test = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Test = MsgBoxResult.Yes Then wp_Close()
            End If

            If e.Control Then
                Select Case e.KeyData
                    ' Ctrl+O behaves like the OK button, but only while that button is enabled and
                    ' visible, and it runs the same validation first.
                    Case Keys.Control Or Keys.O
                        If btnOk.Enabled And btnOk.Visible Then
                            If wf_IsValid() Then wp_OK()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSetTitleTeam_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Try
            wp_Fillcbo_Team()
            ' A positive incoming team ID means a choice is being edited. The team is selected
            ' before wp_Fill_Employee runs because that query reads cboTeam.SelectedValue. Only
            ' after the list is filled can the stored employee be selected in it. Both IDs are
            ' converted to Integer before the lookup.
            If pTeamID > 0 Then
                cboTeam.SelectedValue = CInt(pTeamID)
                wp_Fill_Employee()
                cboEmployee.SelectedValue = CInt(pEmpID)
            End If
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
                lblEmployee.Visible = False
                cboEmployee.Visible = False
                ' Shrinks the form to cover the space left by the hidden employee row.
                Me.Height = 190
            End If
           
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fillcbo_Team()
        Dim lds_Combo As New DataTable
        Cursor = Cursors.WaitCursor
        Try
            Dim ls_Sql As String
            ' Lists only active teams whose empID is the global gl_EmpID, sorted by name. The
            ' boolean literal is formatted by ClsValueParser for the SQL text.
            ls_Sql = "SELECT tID,tName from Team" _
            & " WHERE empID=" & gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True) & " Order by tName "
            lds_Combo = clsDataStore.Access.FillStatement(ls_Sql)
            cboTeam.DataSource = lds_Combo
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Starts with no team selected, so the user must choose one.
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Employee()
        Cursor = Cursors.WaitCursor
        Try
            Dim lds_Combo As New DataTable
            Dim ls_Sql As String
            ' The first part returns active employees on the selected team who have empAssignLeads
            ' set.
            ls_Sql = "SELECT te.empID, emp.empName FROM " _
                & " (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID)" _
                & " LEFT JOIN Team ON Team.tID= te.tID WHERE te.tID = " & cboTeam.SelectedValue _
                & " AND emp.empIsActive =" & ClsValueParser.BooleanValue(True) _
                & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            ' The second part adds the team owner. The name is wrapped with a leading space and an
            ' " (Owner)" suffix, so an owner named N shows as " N (Owner)".
            ls_Sql &= " UNION " _
            & "select t.empID, " _
            & "' ' + " _
            & "emp.empName + " _
            & "' (Owner)'" _
            & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID" _
            & " where t.tid= " & cboTeam.SelectedValue

            ls_Sql = ls_Sql & " UNION "
            ' The last part adds a fixed row with empID 0 labelled " - ALL - ", so choosing it
            ' gives the caller an employee ID of 0.
            ls_Sql = ls_Sql & " SELECT 0 as empID, ' - ALL - ' AS empName "
            ls_Sql = ls_Sql & " order by emp.empName "
            lds_Combo = clsDataStore.Access.FillStatement(ls_Sql)
            cboEmployee.DataSource = lds_Combo
            cboEmployee.ValueMember = "empID"
            cboEmployee.DisplayMember = "empName"
            ' Clears the employee selection after every refill, so changing the team drops any
            ' earlier employee choice.
            cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Function wf_IsValid() As Boolean
        Cursor = Cursors.WaitCursor
        Try
            ' Each check sets or clears its ErrorProvider message, so a field's error marker
            ' disappears once that field is fixed.
            If cboTeam.SelectedValue = 0 Then
                errSetTeam.SetError(cboTeam, "Please select Team")
                Return False
            Else
                errSetTeam.SetError(cboTeam, "")
            End If

            ' The employee check applies only while the combo is visible. A hidden employee row
            ' never blocks OK.
            If cboEmployee.SelectedIndex = -1 And cboEmployee.Visible = True Then
                errSetTeam.SetError(cboEmployee, "Please select Employee the list")
                Return False
            Else
                errSetTeam.SetError(cboEmployee, "")
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' SelectionChangeCommitted fires only on user changes. Setting SelectedValue in Load therefore
    ''' does not trigger this refill, which is why Load calls wp_Fill_Employee itself.
    ''' </summary>
    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Employee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() Then wp_OK()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_OK()
        Cursor = Cursors.WaitCursor
        Try
            ' Copies both the IDs and the displayed texts back to the caller. For the owner row,
            ' pEmpName includes the " (Owner)" suffix.
            pTeamID = cboTeam.SelectedValue
            pTeamName = cboTeam.Text

            pEmpID = cboEmployee.SelectedValue
            pEmpName = cboEmployee.Text

            ' Set before closing, so the flag is already True when the caller regains control.
            pIsOkAction = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
End Class
