''' <summary>
''' Dialog that lets the user pick an employee either through a team (team first, then one of its
''' members or its owner) or directly from a list, with both lists limited to rows linked to the
''' employee ID in ObjectForm.gl_EmpID. The caller sets pTeamID and pEmpID before showing the form
''' so Load can preselect them, and after it closes reads pIsOkAction, pIsByTeam and the ID and name
''' properties. The two radio buttons decide which combos are enabled and which lists get filled. OK
''' and Ctrl+O both pass through wf_IsValid and then wp_OK, which copies the selection into the
''' properties and closes the form.
''' </summary>
Public Class frmSetTitleAdhoc
    Private wl_TeamID As Long
    Private ws_TeamName As String
    Private wl_empID As Long
    Private ws_empName As String
    ''' <summary>
    ''' Stays False unless wp_OK finishes, so closing with Escape or the Close button tells the
    ''' caller the selection was cancelled.
    ''' </summary>
    Private wb_IsOkAction As Boolean = False
    ''' <summary>
    ''' True when the result came from the team path; wp_OK sets it on every accepted close.
    ''' </summary>
    Private wb_IsByTeam As Boolean = False
    Public Property pTeamID() As Long
        Get
            pTeamID = wl_TeamID
        End Get
        Set(ByVal Value As Long)
            wl_TeamID = Value
        End Set
    End Property
    Public Property pTeamName() As String
        Get
            pTeamName = ws_TeamName
        End Get
        Set(ByVal Value As String)
            ws_TeamName = Value
        End Set
    End Property
    Public Property pEmpID() As Long
        Get
            pEmpID = wl_empID
        End Get
        Set(ByVal Value As Long)
            wl_empID = Value
        End Set
    End Property
    Public Property pEmpName() As String
        Get
            pEmpName = ws_empName
        End Get
        Set(ByVal Value As String)
            ws_empName = Value
        End Set
    End Property
    Public Property pIsOkAction() As Boolean
        Get
            pIsOkAction = wb_IsOkAction
        End Get
        Set(ByVal Value As Boolean)
            wb_IsOkAction = Value
        End Set
    End Property
    Public Property pIsByTeam() As Boolean
        Get
            pIsByTeam = wb_IsByTeam
        End Get
        Set(ByVal Value As Boolean)
            wb_IsByTeam = Value
        End Set
    End Property
    ''' <summary>
    ''' Escape asks for confirmation before closing. Ctrl+O acts as OK only while the OK button is
    ''' both enabled and visible, so the shortcut cannot get around a hidden or disabled button.
    ''' </summary>
    Private Sub frmSetTitleAdhoc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim result As Long
            If e.KeyValue = Keys.Escape Then
                result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If result = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control Then
                Dim pressedKey As Keys = e.KeyData
                '* <OK> = Ctrl - O
                If pressedKey = (Keys.Control Or Keys.O) Then
                    If btnOk.Enabled = True And btnOk.Visible = True Then
                        If wf_IsValid() Then
                            wp_OK()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' A nonzero pTeamID means team mode. The team list must be filled and the team selected before
    ''' the employee list is built, because wp_Fillcbo_Employee_byTeamID reads
    ''' cboByTeam.SelectedValue.
    ''' </summary>
    Private Sub frmSetTitleAdhoc_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            If pTeamID <> 0 Then
                rbByTeam.Checked = True
                wp_Fillcbo_Team()
                cboByTeam.SelectedValue = CInt(pTeamID)
                wp_Fillcbo_Employee_byTeamID()
                ' Given pTeamID 5 and pEmpID 12, team 5 is selected, its members and owner are
                ' loaded, and then employee 12 is selected if it is in that list.
                cboByTeamEmployee.SelectedValue = CInt(pEmpID)
            Else
                ' When this changes the check state it raises rbByEmployee_CheckedChanged, which
                ' fills cboByEmployee, so the next line has rows to select from.
                rbByEmployee.Checked = True
                cboByEmployee.SelectedValue = CInt(pEmpID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fillcbo_Team()
        Try
            Dim dt As New DataTable
            Dim st_Sql As String
            ' The WHERE test on att.attReportingTo_EmpID drops unmatched rows, so the LEFT JOIN
            ' acts as an inner join: only active teams linked through AdhocTeam to
            ' ObjectForm.gl_EmpID are listed.
            st_Sql = "SELECT t.tID,t.tName from Team t LEFT JOIN AdhocTeam att ON att.tID=t.tID " & _
                     "WHERE att.attReportingTo_EmpID=" & ObjectForm.gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY t.tName "
            dt = clsDataStore.Access.FillStatement(st_Sql)
            cboByTeam.DataSource = dt
            cboByTeam.ValueMember = "tID"
            cboByTeam.DisplayMember = "tName"
            ' Starts with no selection, so wf_IsValid makes the user pick a team.
            cboByTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fillcbo_Employee_byTeamID()
        Try
            Dim dt As New DataTable
            Dim st_Sql As String
            ' First part: active members of the selected team who have empAssignLeads set.
            st_Sql = "SELECT te.empID, emp.empName FROM " & _
                    " (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID " & _
                    "WHERE te.tID = " & cboByTeam.SelectedValue & " AND emp.empIsActive =" & ClsValueParser.BooleanValue(True) & _
                    " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            ' Second part adds the team owner from Team.empID, shown as a leading space, then the
            ' name, then " (Owner)". The leading space sorts the owner ahead of names that start
            ' with letters. UNION drops only rows that match exactly, so an owner who is also a
            ' listed member appears twice, once under each label.
            st_Sql = st_Sql & " UNION select t.empID, " & _
                             "' ' + " & _
                             "emp.empName + " & _
                             "' (Owner)'" & _
                             " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & cboByTeam.SelectedValue
            ' In a UNION the ORDER BY applies to the combined result and uses the first SELECT's
            ' column name.
            st_Sql = st_Sql & " order by emp.empName "
            dt = clsDataStore.Access.FillStatement(st_Sql)
            cboByTeamEmployee.DataSource = dt
            cboByTeamEmployee.ValueMember = "empID"
            cboByTeamEmployee.DisplayMember = "empName"
            cboByTeamEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fillcbo_Employee()
        Try
            Dim dt As New DataTable
            Dim st_Sql As String
            ' Direct mode lists active employees linked through AdhocEmployee to
            ' ObjectForm.gl_EmpID. The WHERE test on the joined table again makes this an inner
            ' join.
            st_Sql = "SELECT emp.empID, emp.empName from Employee emp " & _
                   "LEFT JOIN AdhocEmployee ade ON ade.empID = emp.empID  WHERE ade.ateReportingTo_EmpID= " & ObjectForm.gl_EmpID & _
                   " And emp.empIsActive = " & ClsValueParser.BooleanValue(True) & _
                   " order by emp.empName "
            dt = clsDataStore.Access.FillStatement(st_Sql)
            cboByEmployee.DataSource = dt
            cboByEmployee.ValueMember = "empID"
            cboByEmployee.DisplayMember = "empName"
            cboByEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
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
        MyBase.New()
        InitializeComponent()
        ' Sets a custom renderer on the toolbar once the designer controls exist.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only when the user commits a choice, not when code sets
    ''' SelectedValue, which is why Load rebuilds the employee list itself.
    ''' </summary>
    Private Sub cboByTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboByTeam.SelectionChangeCommitted
        Try
            cboByTeamEmployee.SelectedIndex = -1
            wp_Fillcbo_Employee_byTeamID()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() Then
                wp_OK()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Checks only the combo for the active mode. In team mode the team-employee combo is not
    ''' checked, so an empty employee choice reaches wp_OK and becomes pEmpID 0.
    ''' </summary>
    Private Function wf_IsValid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            If rbByTeam.Checked Then
                ' The combos are editable, so only an entry chosen from the list passes.
                If cboByTeam.SelectedIndex = -1 Then
                    errSetAdhoc.SetError(cboByTeam, "Please select Team from the list")
                    cboByTeam.Focus()
                    Return False
                Else
                    errSetAdhoc.SetError(cboByTeam, "")
                End If
            Else
                If cboByEmployee.SelectedIndex = -1 Then
                    errSetAdhoc.SetError(cboByEmployee, "Please select Employee from the list")
                    cboByEmployee.Focus()
                    Return False
                Else
                    errSetAdhoc.SetError(cboByEmployee, "")
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    Private Sub wp_OK()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedValue is an Object, so it is converted implicitly here. A missing employee
            ' selection becomes 0.
            If rbByTeam.Checked Then
                pTeamID = cboByTeam.SelectedValue
                pTeamName = cboByTeam.Text
                pEmpID = cboByTeamEmployee.SelectedValue
                pEmpName = cboByTeamEmployee.Text
                pIsByTeam = True
                ' If no positive team ID comes through, the form stays open. Exit Try skips
                ' setting pIsOkAction and closing, and clearing the employee list makes the user
                ' choose the team again.
                If pTeamID <= 0 Then
                    MsgBox("Please select the Team and then Employee.", MsgBoxStyle.Critical, "SalesTracker")
                    cboByTeamEmployee.DataSource = Nothing
                    Exit Try
                End If
            Else
                pEmpID = cboByEmployee.SelectedValue
                pEmpName = cboByEmployee.Text
                ' Direct mode clears the team fields, so the caller sees team 0 and an empty name.
                pTeamID = 0
                pTeamName = ""
                pIsByTeam = False
            End If
            pIsOkAction = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Switching modes raises CheckedChanged on both radio buttons, so this handler and
    ''' rbByEmployee_CheckedChanged both run. Between them they toggle the labels and combos and
    ''' refill the list for the newly active mode.
    ''' </summary>
    Private Sub rbByTeam_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByTeam.CheckedChanged
        Try
            If rbByTeam.Checked Then
                cboByEmployee.SelectedIndex = -1
                lblByEmployee.Enabled = False
                cboByEmployee.Enabled = False
                wp_Fillcbo_Team()
            Else
                lblByEmployee.Enabled = True
                cboByEmployee.Enabled = True
                wp_Fillcbo_Employee()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub rbByEmployee_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbByEmployee.CheckedChanged
        Try
            If rbByEmployee.Checked Then
                ' Clears the team selections so nothing from team mode is left behind while those
                ' combos are disabled.
                cboByTeam.SelectedIndex = -1
                lblByTeam.Enabled = False
                cboByTeam.Enabled = False
                cboByTeamEmployee.SelectedIndex = -1
                lblByTeamEmployee.Enabled = False
                cboByTeamEmployee.Enabled = False
                wp_Fillcbo_Employee()
            Else
                lblByTeam.Enabled = True
                cboByTeam.Enabled = True
                lblByTeamEmployee.Enabled = True
                cboByTeamEmployee.Enabled = True
                wp_Fillcbo_Team()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
