Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Private Sub frmEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The calls run in a fixed order. Data and combos are loaded before wp_AddtableStyles,
        ' which styles grid columns by position and fails if they are not there yet, and wp_Clear
        ' runs last so the form opens empty. A failure skips the remaining calls and shows the
        ' message.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            SearchBox.BringToFront()
            wp_DataTable()
            wp_Fill()
            wp_AddtableStyles()
            wp_fillCbo_Coordinator()
            wp_FillSearchText()
            wp_FillSearchCombo()
            wp_SetControlEdition()
            wp_SetRemarkLength()
            wp_SetBackColor()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmEmployee_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            gp_SetFormTitle(Me, "Employee")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmEmployee_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Resetting wl_EmpID and the shared form reference means the next opening starts with no
        ' employee loaded, and ObjectForm no longer points at this closed window.
        wl_EmpID = 0
        ObjectForm.ObjFrmEmployee = Nothing
    End Sub

    ''' <summary>
    ''' Escape asks before closing; Ctrl+N, Ctrl+S and Ctrl+F do New, Save and Search when their
    ''' buttons are usable (as in frmTax).
    ''' </summary>
    Private Sub frmEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                If MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker") = MsgBoxResult.Yes Then Me.Close()
            End If
            ' KeyData includes the modifier keys, so only the exact combinations match;
            ' Ctrl+Shift+S, for example, does nothing. Each shortcut checks Enabled and Visible,
            ' so rights that disable a button also block its key.
            Select Case e.KeyData
                Case Keys.Control + Keys.N : If btnNew.Enabled And btnNew.Visible Then wp_Clear()
                Case Keys.Control + Keys.S : If btnSave.Enabled And btnSave.Visible Then wp_Save()
                Case Keys.Control + Keys.F : If btnShowSearch.Enabled And btnShowSearch.Visible Then wp_ShowSearch()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
        ' Clearing the grid highlight means no row looks loaded after the form is emptied.
        grdEmployee.ClearSelection()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        wp_Save()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        wp_Search()
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' An employee is deleted only when no lead, quotation, team or ad hoc row refers to it; the
    ''' message then lists where it may be used.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            ' wl_EmpID is 0 or less when no employee has been loaded from the grid.
            If wl_EmpID <= 0 Then
                MsgBox("Please select employee to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdEmployee, "Please select employee to delete")
                Exit Sub
            End If
            If MessageBox.Show("Do you wish to delete selected Employee ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Exit Sub
            Dim lcol_Check As New Collection
            ' Each entry pairs a table with the column that refers to an employee. With wl_EmpID =
            ' 12, the third entry becomes "SELECT COUNT(1) FROM Team WHERE empID=12".
            For Each ls_Check As String In New String() {"Enquiry WHERE empID", "QuotationHeader WHERE empID", "Team WHERE empID", "TeamEmployee WHERE empID", _
                                                         "AdhocTeam WHERE attReportingTo_EmpID", "AdhocEmployee WHERE empID"}
                lcol_Check.Add("SELECT COUNT(1) FROM " & ls_Check & "=" & wl_EmpID)
            Next
            If clsDataStore.Access.CanDeleteStatements(lcol_Check) Then
                wp_Delete()
            Else
                MsgBox("Could not delete Employee" & ControlChars.NewLine & "The Selected Employee is being used in one or more of the following modules:" & _
                       ControlChars.NewLine & wf_UsedInModules(), MsgBoxStyle.Critical, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub grdEmployee_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEmployee.CellClick
        Try
            ' Header clicks give a RowIndex of -1 and are ignored. Rights are applied before the
            ' employee is loaded, so Save follows the modify right while a row is being edited.
            If e.RowIndex < 0 Then Exit Sub
            wp_CheckRightsOnGridClick()
            wl_EmpID = CLng(grdEmployee.Rows(e.RowIndex).Cells("empID").Value)
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads employee wl_EmpID into the form: its fields, its teams (list and default team) and
    ''' its ad hoc teams and employees, each row keeping its id so wp_Edit updates it in place.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Try
            ' Rows(0) throws when no employee has this ID, and the Catch shows the message while
            ' the form stays as it was. V maps NULL to "" and N maps NULL to 0. B checks a box
            ' only when the value's text is "True", so NULL or any other text unchecks it.
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param("SELECT * FROM Employee WHERE empID = @p0", wl_EmpID).Rows(0)
            Dim V As Func(Of String, String) = Function(c As String) If(IsDBNull(lo_Row(c)), "", CStr(lo_Row(c)))
            Dim N As Func(Of String, Integer) = Function(c As String) If(IsDBNull(lo_Row(c)), 0, CInt(lo_Row(c)))
            Dim B As Func(Of String, CheckState) = Function(c As String) If(V(c) = "True", CheckState.Checked, CheckState.Unchecked)
            txtName.Text = V("empName")
            txtAddress.Text = V("empAddress")
            txtTelNo.Text = V("empTelNo")
            txtMobNo.Text = V("empMobileNo")
            txtEmail.Text = V("empEmail")
            txtRemarks.Text = V("empRemarks")
            txtLogin.Text = V("empLoginID")
            txtPassword.Text = V("empPassword")
            txtMonthlyTarget.Text = V("empMonthlyTarget")
            ' A NULL join date leaves the picker at its previous value. The leaving-date checkbox
            ' mirrors NULL, which matches wp_Edit writing Null when the box is unchecked.
            If Not IsDBNull(lo_Row("empJoinDate")) Then dtpJoiningDate.Value = CDate(lo_Row("empJoinDate"))
            dtpLeavingDate.Checked = Not IsDBNull(lo_Row("empLeaveDate"))
            If dtpLeavingDate.Checked Then dtpLeavingDate.Value = CDate(lo_Row("empLeaveDate"))
            chkIsActive.CheckState = B("empIsActive")
            ' bw_flag records whether the employee was active as loaded, and wp_Edit reads it to
            ' decide whether saving as active counts as a new activation.
            bw_flag = (chkIsActive.CheckState = CheckState.Checked)
            chkEmpSMS.CheckState = B("empSMSLead")
            chkEmpEmail.CheckState = B("empEmailLead")
            chkAssignLeads.CheckState = B("empAssignLeads")
            chkAllowNoTeam.CheckState = B("empShowNoTeam")
            cboProfile.SelectedValue = N("profID")
            cboLeaveReason.SelectedValue = N("empReason_usrcID")
            cboShowCustomer.SelectedValue = N("empShowCustomer_syscID")
            cboDesignation.SelectedValue = N("empDesignation_usrcID")
            cboCoordinator.SelectedValue = N("empCoordinator_empID")

            Dim ldt_Teams As DataTable = clsDataStore.Access.FillStatement_Param("SELECT t.tID, t.tName FROM Team t INNER JOIN TeamEmployee te ON te.tID=t.tID WHERE te.empID = @p0 ORDER BY t.tName", wl_EmpID)
            lstTeam.DataSource = ldt_Teams
            lstTeam.DisplayMember = "tName"
            ' The combo gets a copy of the team table so it has its own binding; if both were
            ' bound to the same table, choosing a default team would also move the list's current
            ' item. Only teams the employee belongs to can be chosen as the default.
            cboDefaultTeam.DataSource = ldt_Teams.Copy
            cboDefaultTeam.ValueMember = "tID"
            cboDefaultTeam.DisplayMember = "tName"
            cboDefaultTeam.SelectedValue = N("empDefaultTeam_tid")

            ' Both ad hoc tables are cleared before filling, so rows from the previously loaded
            ' employee do not carry over. The column aliases match the names wp_Edit reads, and
            ' the LEFT JOIN keeps an ad hoc row even when its team or employee no longer exists,
            ' leaving its name empty.
            odt_Team.Clear()
            clsDataStore.Access.FillTable_Param("SELECT att.attID AS AttID, att.attReportingTo_EmpID AS AttReportingTo_EmpID, att.tID, t.tName FROM AdhocTeam att LEFT JOIN Team t ON t.tID=att.tID WHERE att.attReportingTo_EmpID = @p0", odt_Team, wl_EmpID)
            odt_Employee.Clear()
            clsDataStore.Access.FillTable_Param("SELECT ate.ateID AS AteID, ate.ateReportingTo_EmpID AS AteReportingTo_EmpID, ate.empID, emp.empName FROM AdhocEmployee ate LEFT JOIN Employee emp ON emp.empID=ate.empID WHERE ate.ateReportingTo_EmpID = @p0", odt_Employee, wl_EmpID)
            ' Clears any "select employee" error that btnDelete_Click left on the grid.
            errProvider.SetError(grdEmployee, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
