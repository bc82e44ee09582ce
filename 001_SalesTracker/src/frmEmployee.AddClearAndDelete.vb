Imports PririLio
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Declaration"

#End Region

#Region "Public Subs"

#End Region

#Region "Private Subs"


#End Region

    ''' <summary>
    ''' Saves the form as a new employee. It reads and quotes each field, rejects a login ID that is
    ''' already taken, and then inserts the employee row and its adhoc team and employee links in
    ''' one transaction. On success it reloads the list and resets the form.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add

        Me.Cursor = Cursors.WaitCursor
        Dim ldr_Team As DataRow
        Dim ldr_Employee As DataRow
        Dim ls_sql As String = String.Empty
        Dim lb_Sms As Boolean
        Dim lb_email As Boolean
        Dim lb_AssignLead As Boolean
        Dim lb_AllowNoTeam As Boolean

        Dim ll_StatusID As Int64
        Dim ll_DefaultTeam As Int64
        Dim ll_DesignationID As Int64
        Dim ll_Coordinator As Int64
        Dim ll_count_no As Int32 = 0
        Dim li_check As Int32 = 0
        Dim ldb_Target As Double
        Dim ll_Showcustomer As Int64
        Dim ls_empAddress As String
        Dim ls_empTelNo As String
        Dim ls_empEmail As String
        Dim ls_empName As String
        Dim ls_empJoindate As String
        Dim ls_empleavedate As String
        Dim ls_empReason As String
        Dim ls_empRemarks As String
        Dim ls_empMobileNo As String

        ' Created before the Try so that the Catch block can reach it and roll back.
        Dim ltrn As New clsDataStore.Access.Transaction

        Try
            ' Dates are written as quoted yyyy-MM-dd literals, with the time part dropped by
            ' .Date.
            ls_empJoindate = "'" & Format(dtpJoiningDate.Value.Date, "yyyy-MM-dd") & "'"

            ' An unticked leaving date is stored as SQL NULL. Because that value is unquoted, the
            ' INSERT uses it as it stands.
            If dtpLeavingDate.Checked = False Then

                ls_empleavedate = "NULL"

            Else

                ls_empleavedate = "'" & Format(dtpLeavingDate.Value.Date, "yyyy-MM-dd") & "'"

            End If


            ' Each text field is trimmed, and its single quotes are doubled so the value fits
            ' inside a quoted SQL literal. For example, it's becomes it''s. A field holding only
            ' spaces ends up as an empty string.
            If txtName.Text = "" Then
                ls_empName = ""
            Else
                ls_empName = Trim(txtName.Text.Replace("'", "''"))
            End If

            If txtAddress.Text = "" Then
                ls_empAddress = ""
            Else
                ls_empAddress = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            If txtTelNo.Text = "" Then
                ls_empTelNo = ""
            Else
                ls_empTelNo = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            If txtMobNo.Text = "" Then
                ls_empMobileNo = ""
            Else
                ls_empMobileNo = Trim(txtMobNo.Text.Replace("'", "''"))
            End If

            If txtEmail.Text = "" Then
                ls_empEmail = ""
            Else
                ls_empEmail = Trim(txtEmail.Text.Replace("'", "''"))
            End If

            ' With no leave reason selected, "0" is stored, and it is written quoted like the text
            ' fields.
            If IsNothing(cboLeaveReason.SelectedValue) Then
                ls_empReason = CStr(0)
            Else
                ls_empReason = CStr(cboLeaveReason.SelectedValue)
            End If

            If txtRemarks.Text = "" Then
                ls_empRemarks = ""
            Else
                ls_empRemarks = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            If txtLogin.Text <> "" Then
                ' If the login already exists, the error is flagged, the LoginDetails tab is
                ' brought forward, and Exit Try skips everything else. No transaction has begun at
                ' that point and nothing is inserted. An empty login skips this check.
                If wf_CheckLoginIdExist("SELECT empid FROM Employee WHERE empLoginID ='" & Trim(txtLogin.Text.Replace("'", "''")) & "'") = True Then
                    errProvider.SetError(txtLogin, "LoginID already exist.")
                    utcEmployee.Tabs("LoginDetails").Selected = True
                    Exit Try
                Else
                    errProvider.SetError(txtLogin, "")
                End If
            End If

            If IsNothing(cboShowCustomer.SelectedValue) Then
                ll_Showcustomer = 0
            Else
                ll_Showcustomer = CLng(cboShowCustomer.SelectedValue)
            End If

            If txtMonthlyTarget.Text = "" Then
                ldb_Target = 0
            Else
                ' Text that is not numeric makes CDbl throw, and the Catch shows the message
                ' before any insert runs.
                ldb_Target = CDbl(txtMonthlyTarget.Text)
            End If

            If IsNothing(cboDesignation.SelectedValue) Then
                ll_DesignationID = 0
            Else
                ll_DesignationID = CLng(cboDesignation.SelectedValue)
            End If

            If IsNothing(cboCoordinator.SelectedValue) Then
                ll_Coordinator = 0
            Else
                ll_Coordinator = CLng(cboCoordinator.SelectedValue)
            End If

            ' Each CheckState is converted to Boolean, so Unchecked gives False and both Checked
            ' and Indeterminate give True.
            lb_Sms = chkEmpSMS.CheckState
            lb_email = chkEmpEmail.CheckState
            lb_AssignLead = chkAssignLeads.CheckState
            lb_AllowNoTeam = chkAllowNoTeam.CheckState

            If IsNothing(cboDefaultTeam.SelectedValue) Then
                ll_DefaultTeam = 0
            Else
                ll_DefaultTeam = CLng(cboDefaultTeam.SelectedValue)
            End If

            ' Everything from here to the commit is one unit. If any adhoc insert fails, the Catch
            ' rolls back the employee row as well.
            ltrn.BeginTransaction()
            ' The value returned by InsertStatement is kept in wl_EmpID and used as the reporting
            ' employee in every adhoc row below. chkIsActive is concatenated as its numeric
            ' CheckState, so Checked becomes '1'. The target uses the invariant culture, so 1234.5
            ' stays "1234.5" whatever the locale's decimal separator.
            wl_EmpID = ltrn.InsertStatement(" INSERT INTO Employee(empName, empAddress, empTelNo, empMobileNo, empEmail, empJoinDate, " _
                                        & "empLeaveDate, empReason_usrcID, empRemarks,empLoginID,empPassword,profID, empIsActive," _
                                        & "empShowCustomer_syscID,empMonthlyTarget,empSMSLead, empEmailLead,empDesignation_usrcID, empCoordinator_empID,empAssignLeads,empShowNoTeam,empDefaultTeam_tid) " _
                                        & "VALUES('" & ls_empName & "', '" & ls_empAddress & "', '" & ls_empTelNo & "'," _
                                        & " '" & ls_empMobileNo & "', '" & ls_empEmail & "', " & ls_empJoindate & ", " & ls_empleavedate & "," _
                                        & " '" & ls_empReason & "', '" & ls_empRemarks & "','" & Trim(txtLogin.Text.Replace("'", "''")) & "','" & txtPassword.Text.Replace("'", "''") & "'," & cboProfile.SelectedValue & "," _
                                         & "'" & chkIsActive.CheckState & "'," & ll_Showcustomer & "," & ldb_Target.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & " " _
                                         & ClsValueParser.BooleanValue(lb_Sms) & "," & ClsValueParser.BooleanValue(lb_email) & "," & "" _
                                         & ll_DesignationID & "," & ll_Coordinator & "," & ClsValueParser.BooleanValue(lb_AssignLead) & "," & ClsValueParser.BooleanValue(lb_AllowNoTeam) & "," & ll_DefaultTeam & ")")

            ' Rows that the context-menu delete flagged with IsDeleted stay in odt_Team but are
            ' skipped here, so they never reach the database.
            For Each ldr_Team In odt_Team.Rows
                If ldr_Team("IsDeleted") = False Then
                    ll_StatusID = ltrn.InsertStatement(" INSERT INTO AdhocTeam(AttReportingTo_EmpID,Tid) VALUES(" & wl_EmpID & "," & ldr_Team("tid") & ")")
                End If
            Next

            For Each ldr_Employee In odt_Employee.Rows
                If ldr_Employee("IsDeleted") = False Then
                    ll_StatusID = ltrn.InsertStatement(" INSERT INTO AdhocEmployee(AteReportingTo_EmpID,empid) VALUES(" & wl_EmpID & "," & ldr_Employee("empid") & ")")
                End If
            Next

            ' wp_Fill and wp_Clear run only after the commit. wp_Clear then sets wl_EmpID back to
            ' 0.
            ltrn.CommitTransaction()

            MsgBox("Employee Saved.", MsgBoxStyle.Information, "SalesTracker")
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            ltrn.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

1:      Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Puts the form back into new-employee state. It empties the inputs, the adhoc tables and the
    ''' error marks, and sets the default check states.
    ''' </summary>
    Public Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            wl_EmpID = 0
            txtName.Text = ""
            txtAddress.Text = ""
            txtTelNo.Text = ""
            txtMobNo.Text = ""
            txtEmail.Text = ""
            txtRemarks.Text = ""
            txtLogin.Text = ""
            txtPassword.Text = ""
            dtpJoiningDate.Value = Today
            ' The leaving date is set to today but left unticked, so the next save writes NULL
            ' unless the user ticks it.
            dtpLeavingDate.Value = Today
            dtpLeavingDate.Checked = False
            chkIsActive.CheckState = CheckState.Checked
            txtMonthlyTarget.Text = ""
            chkEmpEmail.CheckState = CheckState.Unchecked
            chkEmpSMS.CheckState = CheckState.Unchecked
            cboDesignation.SelectedIndex = -1
            ' Clear removes the rows outright instead of flagging them, so links from the previous
            ' employee cannot be carried into the next save.
            odt_Team.Clear()


            odt_Employee.Clear()
            ' The Delete button is enabled only for edition 1 with gl_EmpID 1. In every other case
            ' its state is left as it was.
            If lg_Edition = 1 And ObjectForm.gl_EmpID = 1 Then
                btnDelete.Enabled = True
            End If
            txtName.Enabled = True
            txtLogin.Enabled = True
            cboProfile.Enabled = True

            If cboLeaveReason.Items.Count > 0 Then
                cboLeaveReason.SelectedIndex = -1
            End If

            If cboProfile.Items.Count > 0 Then
                cboProfile.SelectedIndex = -1
            End If

            If cboShowCustomer.Items.Count > 0 Then
                cboShowCustomer.SelectedIndex = -1
            End If


            ' Runs after the defaults above are set, so any rights it applies take effect over
            ' them.
            wp_CheckRightsOnLoad()
            txtName.Focus()

            errProvider.SetError(txtName, "")
            errProvider.SetError(txtLogin, "")
            errProvider.SetError(txtPassword, "")
            errProvider.SetError(cboProfile, "")
            errProvider.SetError(dtpLeavingDate, "")
            errProvider.SetError(grdEmployee, "")
            errProvider.SetError(txtEmail, "")
            errProvider.SetError(txtMobNo, "")

            ' The designation list is requeried only when the flag asks for it. The flag is then
            ' reset, so later clears skip the query.
            If wb_Reload_Designation Then
                wp_fillCboDesignation()
                wb_Reload_Designation = False
            End If

            cboCoordinator.SelectedIndex = -1
            chkAssignLeads.CheckState = CheckState.Checked
            chkAllowNoTeam.CheckState = CheckState.Checked

            lstTeam.DataSource = Nothing
            ' The selection is cleared before the data source is detached, and both the team list
            ' and the default-team combo end up unbound.
            cboDefaultTeam.SelectedIndex = -1
            cboDefaultTeam.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Deletes the employee whose ID is in wl_EmpID.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
            Dim ls_SQL As String = "DELETE FROM Employee WHERE empID=" & wl_EmpID
            Dim ll_recs As Integer
            ll_recs = clsDataStore.Access.DeleteStatement(ls_SQL)
            ' The list is refreshed and the form cleared only when at least one row was deleted. A
            ' count of zero shows no message at all.
            If ll_recs > 0 Then
                MsgBox("Employee Deleted.", MsgBoxStyle.Information)
                ' The grid is reloaded and restyled before wp_Clear resets wl_EmpID to 0, so a
                ' repeated delete has no employee selected.
                wp_Fill()
                wp_AddtableStyles()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
