' Checks the employee entry form before it is saved, loads two system-setting flags for employee
' SMS and email, and fills the employee grid with active employees. The check runs the rules in a
' fixed order and stops at the first failure, marking that control through errProvider and
' switching utcEmployee to the tab that holds it. The flag loaders and the grid loader each run
' one SQL query through clsDataStore.Access, showing a wait cursor meanwhile.
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Returns True only when every rule passes; the first failing rule sets its error text and
    ''' returns False, so later fields keep whatever error text they had. If an exception is caught,
    ''' the function ends without a Return and so yields False, the Boolean default.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            If Trim(txtName.Text) = "" Then
                errProvider.SetError(txtName, "Please enter the Employee Name.")
                txtName.Focus()
                Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                Return False
            Else
                errProvider.SetError(txtName, "")
            End If
            ' Email is optional here: a blank value skips both the separator check and the format
            ' check.
            If Trim(txtEmail.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtEmail.Text) = True Then
                    If Not ClsValidation.IsValidEmail(txtEmail.Text) Then
                        errProvider.SetError(txtEmail, "Please enter valid email Id")
                        Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                        Return False
                    End If
                Else
                    errProvider.SetError(txtEmail, "Email ID should be seperator by ,and ;")
                    Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                    Return False
                End If
            End If

            ' Blank passes, while a value such as "12a" fails IsNumeric. Because And does not
            ' short-circuit, IsNumeric runs even for blank input, which is harmless.
            If Trim(txtMonthlyTarget.Text) <> "" And Not IsNumeric(Trim(txtMonthlyTarget.Text)) Then
                errProvider.SetError(txtMonthlyTarget, "Please Enter monthly target in numbers only")
                txtMonthlyTarget.Focus()
                Return False
            Else
                errProvider.SetError(txtMonthlyTarget, "")
            End If

            ' The leaving date is compared only when its checkbox is ticked. The comparison is
            ' strict, so a leaving date equal to the joining date passes.
            If dtpLeavingDate.Checked Then
                If dtpLeavingDate.Value < dtpJoiningDate.Value Then
                    errProvider.SetError(dtpLeavingDate, "Please enter Leaving Date Greater Than Joining Date")
                    dtpLeavingDate.Focus()
                    Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                    Return False
                Else
                    errProvider.SetError(dtpLeavingDate, "")
                End If
            End If
            If Trim(txtLogin.Text) = "" Then
                errProvider.SetError(txtLogin, "Please enter the Login ID.")
                txtLogin.Focus()
                Me.utcEmployee.Tabs.Item("LoginDetails").Selected = True
                Return False
            Else
                errProvider.SetError(txtLogin, "")
            End If

            If Trim(txtPassword.Text) = "" Then
                errProvider.SetError(txtPassword, "Please enter the Password.")
                txtPassword.Focus()
                Me.utcEmployee.Tabs.Item("LoginDetails").Selected = True
                Return False
            Else
                errProvider.SetError(txtPassword, "")
            End If

            ' A profile counts as chosen only when the combo has a SelectedValue, not merely text.
            If IsNothing(cboProfile.SelectedValue) Then
                errProvider.SetError(cboProfile, "Please select the Profile.")
                cboProfile.Focus()
                utcEmployee.Tabs.Item("LoginDetails").Selected = True
                Return False

            Else
                errProvider.SetError(cboProfile, "")
            End If

            ' An error set on txtEmail by the format checks above is cleared here once every rule
            ' before this one has passed.
            If chkEmpEmail.Checked = True And txtEmail.Text = "" Then
                errProvider.SetError(txtEmail, "Please enter Email ID")
                Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                Return False
            Else
                errProvider.SetError(txtEmail, "")
            End If
            If chkEmpSMS.Checked = True And txtMobNo.Text = "" Then
                errProvider.SetError(txtMobNo, "Please enter Mobile Number")
                Me.utcEmployee.Tabs.Item("EmployeeDetails").Selected = True
                Return False
            Else
                errProvider.SetError(txtMobNo, "")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

#Region " Child Processes"

    Private Sub wp_Get_CP_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim strSQL As String

            ' FieldIsNull substitutes 0 when sscYesNo1 is null, so a setting row with no value
            ' reads as off rather than as Nothing.
            strSQL = "SELECT " & ClsFieldParser.FieldIsNull("sscYesNo1", 0) & _
               " FROM SystemSettingsChild " & _
               " WHERE sscID = " & eSystemSettingsChild.SMS_Employee

            wb_cp_Employee_SMS = clsDataStore.Access.GetSingleValue(strSQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This line follows the Try block, and the Catch does not rethrow, so the cursor is
        ' restored even after a failed query.
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Get_CP_EmployeeEmail()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim strSQL As String

            strSQL = "SELECT " & ClsFieldParser.FieldIsNull("sscYesNo1", 0) & _
               " FROM SystemSettingsChild " & _
               " WHERE sscID = " & eSystemSettingsChild.Email_Employee

            wb_cp_Employee_Email = clsDataStore.Access.GetSingleValue(strSQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    Public Sub wp_fillgrdEmployee()
        Dim strSQL As String
        Cursor = Cursors.WaitCursor
        Try
            ' The LEFT JOIN keeps employees who have no matching profile; their ProfileName is
            ' null rather than the row being dropped.
            strSQL = "SELECT Employee.empID,Employee.empName,Employee.empAddress," & _
             "Employee.empTelNo, Employee.empEmail,Employee.empLoginID,Profile.profName AS ProfileName, Employee.empIsActive " & _
             "FROM Employee LEFT JOIN Profile ON Employee.profID=Profile.profID" & _
            " WHERE " & _
            "empIsActive =" & ClsValueParser.BooleanValue(True)

            strSQL = strSQL & " ORDER BY empName"
            ' Rebinding replaces the whole grid source, so the grid always shows a fresh query
            ' result sorted by empName.
            grdEmployee.DataSource = clsDataStore.Access.FillStatement(strSQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow


    End Sub
End Class
