''' <summary>
''' Deactivates one employee and creates a replacement employee under a newly typed name. The
''' replacement takes over the old employee's open enquiries, team memberships and team ownership in
''' one database transaction. The caller supplies EmployeeName and EmployeeID. Each edit of the new
''' name refreshes a note that shows the live count of open leads. Saving, from the button or
''' Ctrl+S, validates the name, asks for confirmation, runs the transaction, then refreshes and
''' clears the employee form before closing. Closing without saving zeroes that form's
''' wl_DeactivateEmloyeeID.
''' </summary>
Public Class FrmDeactivateEmployee
    ''' <summary>
    ''' Name of the employee being deactivated. It is used only inside message and note texts, never
    ''' in SQL.
    ''' </summary>
    Private ls_EmployeeName As String
    Public Property EmployeeName() As String
        Get
            Return ls_EmployeeName
        End Get
        Set(ByVal value As String)
            ls_EmployeeName = value
        End Set
    End Property

    ''' <summary>
    ''' ID of the employee being deactivated. Every query and update in this form filters on it, so
    ''' it must be set before the user saves.
    ''' </summary>
    Private wl_EmpID As Long
    Public Property EmployeeID() As Long
        Get
            Return wl_EmpID
        End Get
        Set(ByVal value As Long)
            wl_EmpID = value
        End Set
    End Property

    ''' <summary>
    ''' Escape closes only after a Yes answer. Ctrl+S follows the same gating as the Save button,
    ''' firing only while that button is both enabled and visible.
    ''' </summary>
    Private Sub FrmDeactivateEmployee_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim Nret As Long
            If e.KeyValue = Keys.Escape Then
                Nret = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If Nret = MsgBoxResult.Yes Then
                    Call wp_Close()
                End If
            End If



            If e.Control Then
                Dim kc As Keys = e.KeyData
                ' KeyData includes the modifier bits, so this matches exactly Ctrl+S and not, for
                ' example, Ctrl+Shift+S.
                If kc = (Keys.Control Or Keys.S) Then
                    If btnSave.Enabled = True And btnSave.Visible = True Then
                        Call wp_SaveDeactivate()
                    End If
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub FrmDeactivateEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Icon = My.Resources.GalbetiaLogo
        Me.Cursor = Cursors.WaitCursor
        Try
            lblNote.Text = ""
            ' The team list is loaded only in edition 5, the same edition whose confirmation text
            ' mentions teams.
            If lg_Edition = 5 Then

                ' The combo is filled here, but nothing in the save reads its selection.
                Call wp_Fill_Combo_Team()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Combo_Team()
        Dim rsTeams As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ' The result is the active teams plus a placeholder row with ID '0' labelled NO TEAM.
            ' The placeholder is selected once per Team row, and UNION collapses those copies into
            ' one. If the Team table is empty, no placeholder row appears at all.
            ls_sql = "SELECT tID,tName from Team " _
                   & "WHERE tIsActive =" & ClsValueParser.BooleanValue(True)

            ls_sql = ls_sql & " UNION SELECT '0',' - NO TEAM - ' FROM Team"
            rsTeams = clsDataStore.Access.FillStatement(ls_sql)

            cboTeam.DataSource = rsTeams
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' An index of -1 leaves the combo blank after binding, so no team is preselected.
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Try
            ' This is zeroed on the explicit close path only. The save path closes the form
            ' directly without touching it.
            ObjectForm.ObjFrmEmployee.wl_DeactivateEmloyeeID = 0

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click


        Try
            Call wp_SaveDeactivate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' wp_Save catches its own errors and returns normally, both on a failure and when the user
    ''' cancels the confirmation. Because of that, the grid refresh, clear and close below run in
    ''' those cases too.
    ''' </summary>
    Private Sub wp_SaveDeactivate()
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() = True Then
                Call wp_Save()
                ObjectForm.ObjFrmEmployee.wp_fillgrdEmployee()
                ObjectForm.ObjFrmEmployee.wp_Clear()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Save()
        Me.Cursor = Cursors.WaitCursor

        ' The transaction object is created outside the Try block so the Catch block can roll it
        ' back.
        Dim lTran As New clsDataStore.Access.Transaction

        Try


            Dim ls_sql As String
            Dim lb_ShowNoteam As Boolean
            Dim ll_NewEmpID As Long
            Dim lngCount As Long
            Dim ls_NewEmpName As String = txtEmployee.Text & ""

            ls_sql = "select count(*) from enquiry where empid = " & wl_EmpID & " and enqstatus_syscid= 0 "
            lngCount = clsDataStore.Access.GetSingleValue(ls_sql)


            Dim struRation As String

            ' Edition 5 adds lines about team membership and ownership. In every edition, the same
            ' SQL runs, including the two team updates.
            Select Case lg_Edition
                Case 5
                    struRation = "Do you wish to deactivate " & EmployeeName & " & transfer data to " & ls_NewEmpName & "?" & vbCrLf & vbCrLf & _
                                   "On clicking Ok," & vbCrLf & " - New user will be created " & ls_NewEmpName & "." & vbCrLf & _
                                   " - All open leads will be transferred from " & EmployeeName & " to " & ls_NewEmpName & "." & vbCrLf & _
                                   " - " & ls_NewEmpName & " will be a member of all teams, which " & EmployeeName & " was member of." & vbCrLf & _
                                   " - " & ls_NewEmpName & " will be a owner of all teams of " & EmployeeName & "." & vbCrLf & _
                                   " - " & EmployeeName & " will be deactivated." & vbCrLf & vbCrLf & _
                                    "Click Ok to continue, or cancel to ignore."
                Case Else
                    struRation = "Do you wish to deactivate " & EmployeeName & " & transfer data to " & ls_NewEmpName & "?" & vbCrLf & vbCrLf & _
                                   "On clicking Ok," & vbCrLf & " - New user will be created " & ls_NewEmpName & "." & vbCrLf & _
                                   " - All open leads will be transferred from " & EmployeeName & " to " & ls_NewEmpName & "." & vbCrLf & _
                                   " - " & EmployeeName & " will be deactivated." & vbCrLf & vbCrLf & _
                                    "Click Ok to continue, or cancel to ignore."

            End Select

            If MessageBox.Show(struRation, "Deactivate Employee: " + EmployeeName, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                ' The transaction opens only after OK is clicked, so Cancel writes nothing.
                lTran.BeginTransaction()

                ' The old employee's empShowNoTeam flag is read inside the transaction so the new
                ' employee inherits it.
                ls_sql = "SELECT empShowNoTeam FROM Employee WHERE empID= " & wl_EmpID
                lb_ShowNoteam = lTran.GetSingleValue(ls_sql)

                ' The old employee is deactivated first. The insert must come before the three
                ' updates, because they need the new ID it produces.
                ls_sql = "UPDATE Employee SET empIsActive=" & ClsValueParser.BooleanValue(False) & " WHERE empID=" & wl_EmpID
                lTran.UpdateStatement(ls_sql)

                'insert new employee
                ls_sql = "INSERT INTO Employee (empName,empIsActive,empAssignLeads,empShowNoTeam)" _
                       & " VALUES(" & "'" & Replace(ls_NewEmpName, "'", "''") _
                       & "'," & ClsValueParser.BooleanValue(True) _
                       & "," & ClsValueParser.BooleanValue(True) _
                       & "," & ClsValueParser.BooleanValue(lb_ShowNoteam) & ")"
                ' The new employee starts active and assignable. Single quotes in the name are
                ' doubled for the SQL literal, so a name such as O'Neil is stored as typed. The
                ' returned value is used as the new employee ID by the updates below.
                ll_NewEmpID = lTran.InsertStatement(ls_sql)

                ' Only open enquiries (status 0) move, which is the same filter wp_showMessage
                ' counts. Enquiries with any other status stay with the deactivated employee.
                ls_sql = "UPDATE Enquiry SET empID=" & ll_NewEmpID & " WHERE empID=" & wl_EmpID & " AND enqStatus_syscID = 0 "
                lTran.UpdateStatement(ls_sql)

                ' Membership rows are reassigned, not copied, so the old employee ends up in no
                ' team.
                ls_sql = "UPDATE TeamEmployee SET empID=" & ll_NewEmpID & " WHERE empID=" & wl_EmpID
                lTran.UpdateStatement(ls_sql)

                ' Team ownership moves to the new employee as well.
                ls_sql = "UPDATE Team SET empID=" & ll_NewEmpID & " WHERE empID=" & wl_EmpID
                lTran.UpdateStatement(ls_sql)

                ' Commit happens only after all four statements succeed. An exception in any of
                ' them lands in the Catch block, which rolls back every change.
                lTran.CommitTransaction()

                MsgBox("Data successfully transferred from '" + EmployeeName + "' To '" + ls_NewEmpName + "' " & vbCrLf _
                       + "Employee '" + EmployeeName + "' has been deactivated." & vbCrLf _
                       + "For New Employee '" + ls_NewEmpName + "' Kindly update details such as Login Name, Password, Profile etc.", MsgBoxStyle.Information, "SalesTracker")
            End If
        Catch ex As Exception
            lTran.RollbackTransaction()

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' The only rule is that the new name is not blank after trimming. A failure shows a message,
    ''' flags the box through the error provider and focuses it.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            If Trim(txtEmployee.Text) = "" Then
                MsgBox("Please Enter New Employee Name", MsgBoxStyle.Exclamation, "SalesTracker")
                errProDeactivate.SetError(txtEmployee, "Please Enter New Employee Name")
                txtEmployee.Focus()
                Return False
            End If

            ' This clears an error mark left by an earlier failed attempt.
            errProDeactivate.SetError(txtEmployee, "")

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.WaitCursor
    End Function

    ''' <summary>
    ''' The note is built from a fresh count of the old employee's open leads (status 0) and the
    ''' currently typed name. For example, with 3 open leads and "Ann" typed, it reads "3 open leads
    ''' of … would be transferred to Ann".
    ''' </summary>
    Private Sub wp_showMessage()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            Dim lngcount As Long

            ls_sql = "SELECT COUNT(*) FROM Enquiry WHERE empID = " & wl_EmpID & " And enqStatus_syscID= 0 "
            lngcount = clsDataStore.Access.GetSingleValue(ls_sql)
            lblNote.Text = "Please note : " & lngcount & " open leads of " & EmployeeName & " would be transferred to " & txtEmployee.Text & vbCrLf & _
                         EmployeeName & " would be marked as InActive, hence the users access would be blocked." & vbCrLf & vbCrLf & _
                        "Click on Save to continue or Close to cancel"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent because ToolStrip1 exists only once the
    ''' designer code has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ToolStrip1.Renderer = New ClsToolbarRenderer

    End Sub

    ''' <summary>
    ''' Every keystroke re-runs the count query, so the note always matches the current text.
    ''' </summary>
    Private Sub txtEmployee_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmployee.TextChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_showMessage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
