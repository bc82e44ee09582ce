Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster


    Private Sub wp_Edit() Implements IMaster.wp_Edit

        Dim dtr As DataRow
        Dim wdb_Transaction As New clsDataStore.Access.Transaction

        Dim ws_JoinDate As String
        Dim ws_LeaveDate As String
        Dim ws_Address As String
        Dim ws_Notes As String
        Dim ws_Name As String

        Dim ws_TelNo As String
        Dim ws_MobNo As String
        Dim ws_Email As String

        Dim wl_AttIdentity As Int64

        Dim wl_CheckLoginID As String = String.Empty
        Dim wi_NoOfUsers As Integer = 0

        Try

            'license no of user
            If lg_LicenseType <> 1 Then
                ' Under any licence type other than 1, an employee who was inactive when loaded
                ' (bw_flag False) cannot be saved as active. The refusal fires whatever the
                ' current active count is, and the message quotes NoOfUsers. Saving such an
                ' employee while still inactive, or editing one already active, goes ahead.
                wi_NoOfUsers = og_License.NoOfUsers
                If bw_flag = False Then
                    If chkIsActive.CheckState = CheckState.Checked Then
                        MsgBox("You have reached the maximum limit of " & wi_NoOfUsers & " user license." & ControlChars.CrLf & _
                        "To buy additional user license kindly contact Galbetia.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                End If

            End If

            ' Dates go into the SQL as quoted yyyy-MM-dd literals. An unchecked leaving date
            ' becomes the bare word Null, so the UPDATE sets empLeaveDate to NULL rather than to a
            ' string; wp_Retrieve reverses this by unchecking the picker for a NULL.
            ws_JoinDate = "'" & Format(dtpJoiningDate.Value.Date, "yyyy-MM-dd") & "'"
            If dtpLeavingDate.Checked = False Then
                ws_LeaveDate = "Null"
            Else
                ws_LeaveDate = "'" & Format(dtpLeavingDate.Value.Date, "yyyy-MM-dd") & "'"
            End If

            'Notes
            If txtRemarks.Text = "" Then
                ws_Notes = ""
            Else
                ' A blank field stays an empty string, so the column is set to '' rather than
                ' NULL. Non-blank text has its single quotes doubled for the SQL literal, so
                ' O'Neil is written as O''Neil, and Trim then removes only the outer spaces.
                ws_Notes = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            'Name 
            If txtName.Text = "" Then
                ws_Name = ""
            Else
                ws_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            'Address
            If txtAddress.Text = "" Then
                ws_Address = ""
            Else
                ws_Address = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            'TelNo
            If txtTelNo.Text = "" Then
                ws_TelNo = ""
            Else
                ws_TelNo = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            'MobNo
            If txtMobNo.Text = "" Then
                ws_MobNo = ""
            Else
                ws_MobNo = Trim(txtMobNo.Text.Replace("'", "''"))
            End If

            'Email
            If txtEmail.Text = "" Then
                ws_Email = ""
            Else
                ws_Email = Trim(txtEmail.Text.Replace("'", "''"))
            End If
            'Login Name
            If txtLogin.Text <> "" Then
                ' The query excludes the current empID, so keeping an employee's own login does
                ' not count as a clash. A login is checked only when one is entered. On a clash
                ' the error shows on txtLogin, the LoginDetails tab is selected so the user sees
                ' it, and nothing is written, because the transaction has not begun yet.
                wl_CheckLoginID = "SELECT empid FROM Employee WHERE empLoginID ='" & Trim(txtLogin.Text.Replace("'", "''")) & "'and empid <>" & wl_EmpID
                If wf_CheckLoginIdExist(wl_CheckLoginID) = True Then
                    errProvider.SetError(txtLogin, "LoginID already exist.")
                    utcEmployee.Tabs("LoginDetails").Selected = True
                    Exit Sub
                Else
                    errProvider.SetError(txtLogin, "")
                End If
            End If

            'reason id 
            Dim wl_ResaonID As String
            If IsNothing(cboLeaveReason.SelectedValue) = True Then
                ' wl_ResaonID is a String, so 0 becomes "0" and is written inside quotes in the
                ' UPDATE. Each unselected combo below maps to 0 in the same way.
                wl_ResaonID = 0
            Else
                wl_ResaonID = cboLeaveReason.SelectedValue
            End If

            'show customer 
            Dim wl_CustomerID As Int64
            If IsNothing(cboShowCustomer.SelectedValue) = True Then
                wl_CustomerID = 0
            Else
                wl_CustomerID = cboShowCustomer.SelectedValue
            End If

            Dim wd_MonthlyTarget As Double
            'Monthly Target
            If txtMonthlyTarget.Text = "" Then
                wd_MonthlyTarget = 0
            Else
                ' CDbl reads the text in the current culture, and a non-numeric entry throws into
                ' the Catch before any statement runs. The value is later written with the
                ' invariant culture, so the SQL always uses a period: 1500,5 typed under a comma
                ' culture is sent as 1500.5.
                wd_MonthlyTarget = CDbl(txtMonthlyTarget.Text)
            End If

            'designationID 
            Dim wl_DesignationID As Int64
            If IsNothing(cboDesignation.SelectedValue) = True Then
                wl_DesignationID = 0
            Else
                wl_DesignationID = cboDesignation.SelectedValue
            End If

            'Coordinator 
            Dim wl_CoordinatorID As Int64
            If IsNothing(cboCoordinator.SelectedValue) = True Then
                wl_CoordinatorID = 0
            Else
                wl_CoordinatorID = cboCoordinator.SelectedValue
            End If
            'Assign Leads
            Dim wb_SMS, wb_Email As Boolean

            ' Assigning a CheckState to a Boolean converts its numeric value: Unchecked (0) gives
            ' False, while Checked (1) and Indeterminate (2) both give True.
            ' ClsValueParser.BooleanValue then renders each flag for the SQL.
            wb_SMS = chkEmpSMS.CheckState
            wb_Email = chkEmpEmail.CheckState

            Dim wb_AssignLeads As Boolean
            wb_AssignLeads = chkAssignLeads.CheckState


            'default show customers without teams
            Dim wb_NoTeam As Boolean
            wb_NoTeam = chkAllowNoTeam.CheckState


            'Default Team id
            Dim wl_TeamID As Int64
            If IsNothing(cboDefaultTeam.SelectedValue) = True Then
                wl_TeamID = 0
            Else
                wl_TeamID = cboDefaultTeam.SelectedValue
            End If


            ' From here every statement shares one transaction. The employee UPDATE and all ad hoc
            ' changes commit together at CommitTransaction, and an exception anywhere in between
            ' rolls them all back in the Catch.
            wdb_Transaction.BeginTransaction()

            ' empIsActive receives the CheckState number in quotes, for example '1' when checked,
            ' while the other flags go through BooleanValue.
            wl_AttIdentity = wdb_Transaction.UpdateStatement(" UPDATE Employee SET " & _
            " empName = '" & ws_Name & "', " & _
            "empAddress = '" & ws_Address & "'," & _
            " empTelNo = '" & ws_TelNo & "', " & _
            "empMobileNo = '" & ws_MobNo & "'," & _
            " empEmail = '" & ws_Email & "'," & _
            "empReason_usrcID = '" & wl_ResaonID & "'," & _
            " empJoinDate = " & ws_JoinDate & ", " & _
            "empLeaveDate = " & ws_LeaveDate & ", " & _
            " empRemarks = '" & ws_Notes & "'," & _
            " empLoginID = '" & txtLogin.Text.Replace("'", "''") & "'," & _
            " empPassword= '" & txtPassword.Text.Replace("'", "''") & "'," & _
            " profID     = " & cboProfile.SelectedValue & "," & _
            " empIsActive = '" & chkIsActive.CheckState & "'," & _
            " empShowCustomer_syscID = " & wl_CustomerID & "," & _
            " empMonthlyTarget = " & wd_MonthlyTarget.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & _
            " empSMSLead = " & ClsValueParser.BooleanValue(wb_SMS) & "," & _
            " empEmailLead = " & ClsValueParser.BooleanValue(wb_Email) & "," & _
            " empDesignation_usrcID=" & wl_DesignationID & "," & _
            " empCoordinator_empID=" & wl_CoordinatorID & "," & _
            " empAssignLeads = " & ClsValueParser.BooleanValue(wb_AssignLeads) & "," & _
            " empShowNoTeam = " & ClsValueParser.BooleanValue(wb_NoTeam) & "," & _
            " empDefaultTeam_tid = " & wl_TeamID & _
            " WHERE empID = " & wl_EmpID & "")

            'team tab
            For Each dtr In odt_Team.Rows
                ' Select Case True runs only the first case whose test is true, so a row flagged
                ' IsDeleted is never inserted or updated. With AttID > 0 it is deleted from
                ' AdhocTeam; with AttID = 0, meaning it was added and then removed before saving,
                ' nothing happens. Unflagged rows with AttID 0 are inserted for this employee, and
                ' rows with an existing AttID are rewritten from their own values.
                Select Case True
                    Case dtr("IsDeleted") = True
                        If dtr("AttID") > 0 Then
                            wdb_Transaction.DeleteStatement("DELETE FROM AdhocTeam WHERE AttID = " & dtr("AttID") & "")
                        End If

                    Case dtr("AttID") = 0
                        wl_AttIdentity = wdb_Transaction.InsertStatement(" INSERT INTO AdhocTeam(AttReportingTo_EmpID,TId) VALUES(" & wl_EmpID & "," & dtr("tID") & ")")

                    Case dtr("AttID") > 0
                        wdb_Transaction.UpdateStatement(" UPDATE AdhocTeam SET " & _
                        "attReportingTo_EmpID =" & dtr("attReportingTo_EmpID") & "," & _
                        "tID=" & dtr("tID") & _
                        " WHERE AttID = " & dtr("AttID") & " ")

                End Select
            Next

            'employee tab
            For Each dtr In odt_Employee.Rows
                ' Ad hoc employee rows follow the same three cases, keyed on AteID. Deleted saved
                ' rows are removed, new rows are inserted with wl_EmpID as the reporting-to
                ' employee, and saved rows are rewritten.
                Select Case True
                    Case dtr("IsDeleted") = True
                        If dtr("AteID") > 0 Then
                            wdb_Transaction.DeleteStatement("DELETE FROM AdhocEmployee WHERE AteID = " & dtr("AteID") & "")

                        End If
                    Case dtr("AteID") = 0
                        wl_AttIdentity = wdb_Transaction.InsertStatement(" INSERT INTO AdhocEmployee(AteReportingTo_EmpID,empId) VALUES(" & wl_EmpID & "," & dtr("empID") & ")")
                    Case dtr("AteID") > 0
                        wdb_Transaction.UpdateStatement(" UPDATE AdhocEmployee SET " & _
                        "ateReportingTo_EmpID =" & dtr("ateReportingTo_EmpID") & "," & _
                        "empID=" & dtr("empID") & _
                         " WHERE AteID = " & dtr("AteID") & " ")
                End Select


            Next


            wdb_Transaction.CommitTransaction()

            MsgBox("Employee Saved.", MsgBoxStyle.Information, "SalesTracker")

            ' After the commit the combos and grid are reloaded so the grid shows the saved
            ' values, and wp_Clear then empties the form.
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            wdb_Transaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Builds the list of fields the free-text search can target. wp_Search reads each entry's ID
    ''' to pick a column (1 address through 6 login), so IDs must stay paired with their labels.
    ''' Columns added with Columns.Add() are String-typed, so the IDs are held as the text "0" to
    ''' "6".
    ''' </summary>
    Private Sub wp_FillSearchText()

        Me.Cursor = Cursors.WaitCursor

        Dim odr_Row As DataRow
        Dim odt_Table As New DataTable


        Try

            odt_Table.Columns.Add.ColumnName = "ID"
            odt_Table.Columns.Add.ColumnName = "SearchByText"

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 0
            odr_Row("SearchByText") = "(none)"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 1
            odr_Row("SearchByText") = "Address"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 2
            odr_Row("SearchByText") = "Telephone"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 3
            odr_Row("SearchByText") = "Mobile"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 4
            odr_Row("SearchByText") = "Email"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 5
            odr_Row("SearchByText") = "Notes"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 6
            odr_Row("SearchByText") = "Login Name"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            ' Sorting the view and copying it with ToTable puts the combo in alphabetical order
            ' while each label keeps its ID.
            odt_Table.DefaultView.Sort = "SearchByText ASC"
            odt_Table = odt_Table.DefaultView.ToTable

            cboSearchText.DataSource = odt_Table
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            cboSearchText.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds the list of what cboSearchValue's chosen value is matched against: 1 for profile, 2
    ''' for coordinator. The Coordinator entry is added only in the Enterprise edition.
    ''' </summary>
    Private Sub wp_FillSearchCombo()
        Me.Cursor = Cursors.WaitCursor

        Dim odr_Row As DataRow
        Dim odt_Table As New DataTable

        Try

            odt_Table.Columns.Add.ColumnName = "ID"
            odt_Table.Columns.Add.ColumnName = "SearchByCombo"

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 0
            odr_Row("SearchByCombo") = "(none)"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            odr_Row = odt_Table.NewRow
            odr_Row("ID") = 1
            odr_Row("SearchByCombo") = "Profile"
            odt_Table.Rows.Add(odr_Row)
            odr_Row = Nothing

            If lg_Edition = enumEdition.Enterprise Then
                odr_Row = odt_Table.NewRow
                odr_Row("ID") = 2
                odr_Row("SearchByCombo") = "Coordinator"
                odt_Table.Rows.Add(odr_Row)
                odr_Row = Nothing
            End If

            odt_Table.DefaultView.Sort = "SearchByCombo ASC"
            odt_Table = odt_Table.DefaultView.ToTable

            ' For Basic, Standard, Professional and Premium, ID 2 is passed to
            ' gp_RemoveRow_SearchCombo. Lite and Enterprise make no call.
            Select Case lg_Edition

                Case enumEdition.Basic
                    'removes "Coordinator" record from table according to edition 
                    gp_RemoveRow_SearchCombo(odt_Table, 2)

                Case enumEdition.Standard
                    gp_RemoveRow_SearchCombo(odt_Table, 2)

                Case enumEdition.Professional
                    gp_RemoveRow_SearchCombo(odt_Table, 2)

                Case enumEdition.Premium
                    gp_RemoveRow_SearchCombo(odt_Table, 2)

            End Select

            cboSearchCombo.DataSource = odt_Table
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Reloads the profile, show-customer and designation combos and refreshes the employee grid.
    ''' It runs at load and again after every save in wp_Edit.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill

        Dim ws_Sql As String

        Me.Cursor = Cursors.WaitCursor

        Try

            ' The profile list depends on the edition. Lite, Basic and Standard exclude profiles
            ' 14 and 15, Professional and Premium exclude 14 and 16, and Enterprise lists every
            ' profile.
            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard
                    ws_Sql = "SELECT profID,profName FROM Profile WHERE ProfID NOT IN(14,15) ORDER BY profName ASC "

                Case enumEdition.Professional, _
                 enumEdition.Premium
                    ws_Sql = "SELECT profID,profName FROM Profile  WHERE profID NOT IN(14,16) ORDER BY profName ASC "

                Case enumEdition.Enterprise

                    ws_Sql = "SELECT profID,profName FROM Profile ORDER BY profName ASC "

            End Select


            cboProfile.DataSource = clsDataStore.Access.FillStatement(ws_Sql)
            cboProfile.DisplayMember = "profName"
            cboProfile.ValueMember = "profID"
            If cboProfile.Items.Count > 0 Then cboProfile.SelectedIndex = -1

            'fills combo with all customers 
            wp_FillCboShowCustomer()

            'fill grid
            wp_fillgrdEmployee()
            wp_fillCboDesignation()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill_Combo_Employee()

        Dim ws_Sql As String
        Dim wdt_Employee As New DataTable
        Me.Cursor = Cursors.WaitCursor

        Try
            ws_Sql = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True)

            wdt_Employee = clsDataStore.Access.FillStatement(ws_Sql)
            cboSearchValue.DataSource = wdt_Employee
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Returns the multi-line module list shown when a delete is refused, one "- Module" line per
    ''' module for the current edition. An edition outside the three cases gets an empty string.
    ''' </summary>
    Private Function wf_UsedInModules() As String

        Dim ws_UsedinModule As String = ""

        Try

            Select Case lg_Edition

                Case enumEdition.Lite, enumEdition.Basic, enumEdition.Standard
                    ws_UsedinModule = "- Lead"

                Case enumEdition.Professional, enumEdition.Premium
                    ws_UsedinModule = "- Lead" & ControlChars.CrLf & "- Quotation"

                Case enumEdition.Enterprise

                    ws_UsedinModule = "- Team" & ControlChars.CrLf & "- Team Employee" & ControlChars.CrLf & _
                    "- Lead" & ControlChars.CrLf & "- Adhoc Team" & ControlChars.CrLf & "- Quotation"

            End Select
            Return ws_UsedinModule

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function
    ''' <summary>
    ''' Fills the show-customer combo from the sysChild entries under parent 3, plus a ' - NONE - '
    ''' entry with ID 0. The extra entry is selected once for each sysChild row, and UNION drops the
    ''' duplicates so it appears once; if sysChild has no rows, it does not appear at all. Its ID 0
    ''' is the same value wp_Edit stores when this combo has no selection.
    ''' </summary>
    Private Sub wp_FillCboShowCustomer()
        'fills combo with all customer
        Dim ws_Sql As String

        Me.Cursor = Cursors.WaitCursor
        Try
            ws_Sql = " SELECT syscID,syscName FROM sysChild WHERE syspID = " & 3 & _
                " UNION SELECT '0',' - NONE - ' FROM sysChild ORDER BY syscName "

            cboShowCustomer.DataSource = clsDataStore.Access.FillStatement(ws_Sql)
            cboShowCustomer.DisplayMember = "syscName"
            cboShowCustomer.ValueMember = "syscID"
            If cboShowCustomer.Items.Count > 0 Then cboShowCustomer.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

End Class
