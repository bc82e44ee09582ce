' Searches, lists and styles the employee grid, gates saving against a licensed user count,
' applies profile rights to the buttons, and loads the lookup combos. Search and show-all join
' Employee to Profile and bind the result to grdEmployee. wp_AddtableStyles then hides and labels
' columns by position, so those SELECT lists and the style indices must stay aligned.
' wp_CheckRightsOnLoad fills the form-level bw_Add, bw_Modify and bw_Delete flags, which
' wp_CheckRightsOnGridClick reads later. Deleting from the adhoc team and employee grids flags
' rows in odt_Team and odt_Employee as IsDeleted instead of removing them.
Imports PririLio
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Builds a filtered employee query through ClsConditionBuilder. Each non-empty criterion adds
    ''' one condition. A search text with a forbidden character marks its box with errProvider and
    ''' stops without querying, so the grid keeps its previous contents.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_SQL As String
        Dim lcls_Sql As ClsConditionBuilder
        lcls_Sql = New ClsConditionBuilder
        Dim lo_Warning As Object
        Dim lo_WarnProfile As Object
        Try
            Cursor = Cursors.WaitCursor
            ' Column positions here are what wp_AddtableStyles relies on: 0 empID, 1 name, 5
            ' login, 6 profile name, 7 active flag. Address, e-mail and phone sit in 2 to 4, all
            ' hidden, so their order may differ from wp_ShowAll without changing the display.
            ls_SQL = "SELECT Employee.empID,Employee.empName,Employee.empAddress,Employee.empEmail, " & _
                     "Employee.empTelNo,Employee.empLoginID,Profile.profName AS ProfileName,Employee.empIsActive" & _
                     " FROM Employee LEFT JOIN Profile ON Employee.profID=Profile.profID"

            lcls_Sql.BaseQuery = ls_SQL

            ' Exit Sub inside the Try still runs the Finally block, so the cursor is reset on this
            ' path as well.
            If Not txtSearchName.Text = "" Then
                If BasCommon.HasSpecialChr(txtSearchName.Text) Then
                    errProvider.SetError(txtSearchName, "A search string cannot contain any of the following characters:" & Chr(13) & Chr(10) & _
                                                        "',*,[,]")
                    Cursor = Cursors.Arrow
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchName, "")
                    ' The name is matched with Contains on empName, with single quotes doubled,
                    ' because the value goes into SQL text.
                    lcls_Sql.Add("empName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchName.Text.Replace("'", "''"), , True)
                End If
            Else
                errProvider.SetError(txtSearchName, "")
            End If

            If Not txtSearchValue.Text = "" Then
                If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & Chr(13) & Chr(10) & _
                                                        "',*,[,]")
                    Cursor = Cursors.Arrow
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchValue, "")
                    ' The selected value picks the column for the free-text search: 1 address, 2
                    ' telephone, 3 mobile, 4 e-mail, 5 remarks, 6 login. Any other value adds no
                    ' condition, so the text is ignored. For example, value 4 with text "abc" adds
                    ' a Contains condition on Employee.empEmail.
                    lo_Warning = cboSearchText.SelectedValue

                    If lo_Warning = 1 Then
                        lcls_Sql.Add("Employee.empAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)

                    ElseIf lo_Warning = 2 Then
                        lcls_Sql.Add("Employee.empTelNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Warning = 3 Then
                        lcls_Sql.Add("Employee.empMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Warning = 4 Then
                        lcls_Sql.Add("Employee.empEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Warning = 5 Then
                        lcls_Sql.Add("Employee.empRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    ElseIf lo_Warning = 6 Then
                        lcls_Sql.Add("Employee.empLoginID", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                    End If
                End If
            End If

            ' This filter applies whenever cboSearchValue has a selection, independent of the text
            ' boxes. cboSearchCombo value 1 compares the selection with the profile ID, and 2
            ' compares it with the coordinator's employee ID, both as numeric equality.
            If Not IsNothing(cboSearchValue.SelectedValue) Then
                lo_WarnProfile = cboSearchCombo.SelectedValue
                If lo_WarnProfile = 1 Then
                    lcls_Sql.Add("Employee.profID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)
                ElseIf lo_WarnProfile = 2 Then
                    lcls_Sql.Add("Employee.empCoordinator_empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)
                End If
            End If

            ' ORDER BY is appended after GetQuery has placed the conditions, so it always ends the
            ' statement.
            ls_SQL = lcls_Sql.GetQuery
            ls_SQL = ls_SQL & " Order by empName"

            ' Binding a new table regenerates the grid columns, so the styles are applied again
            ' after each bind. ClearSelection then leaves no employee row selected.
            grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            wp_AddtableStyles()
            grdEmployee.ClearSelection()

            Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
            lcls_Sql = Nothing
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Lists every employee, without conditions, in the same column layout that wp_AddtableStyles
    ''' expects.
    ''' </summary>
    Private Sub wp_ShowAll()
        Dim ls_SQL As String
        Me.Cursor = Cursors.Arrow
        Cursor = Cursors.WaitCursor
        Try
            ls_SQL = "SELECT Employee.empID,Employee.empName,Employee.empAddress,Employee.empTelNo, " & _
                     "Employee.empEmail,Employee.empLoginID,Profile.profName AS ProfileName,Employee.empIsActive" & _
                     " FROM Employee LEFT JOIN Profile ON Employee.profID=Profile.profID ORDER BY empName"

            grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            wp_AddtableStyles()
            grdEmployee.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Sits outside the Try, so the cursor returns to normal after both success and a reported
        ' error.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Cursor = Cursors.WaitCursor

        Try
            wp_ShowAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Editing the name, login or password clears that field's error mark and the profile combo's
    ''' mark, so validation messages disappear as soon as the user corrects input.
    ''' </summary>
    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        Try
            errProvider.SetError(cboProfile, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        errProvider.SetError(txtName, "")
    End Sub

    Private Sub txtLogin_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLogin.TextChanged
        Try
            errProvider.SetError(cboProfile, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        errProvider.SetError(txtLogin, "")
    End Sub

    Private Sub txtPassword_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassword.TextChanged
        Try
            errProvider.SetError(cboProfile, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        errProvider.SetError(txtPassword, "")
    End Sub

    Private Sub cboProfile_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProfile.SelectedIndexChanged
        Try
            errProvider.SetError(cboProfile, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only where attached with AddHandler.
    ''' </summary>
    Private Sub dtpLeavingDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            errProvider.SetError(dtpLeavingDate, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the adhoc team dialog modally with StaticID 0 and a reference to the form's odt_Team
    ''' table, so the dialog works on the same table instance this form later reads.
    ''' </summary>
    Private Sub btnAddTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTeam.Click
        Dim ofrm_AdhocTeam As frmAdhocTeam
        ofrm_AdhocTeam = New frmAdhocTeam

        Try
            ofrm_AdhocTeam.StaticID = 0
            ofrm_AdhocTeam.odt_TeamName = odt_Team
            ofrm_AdhocTeam.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Takes AtStaticId from the current row of grdAdhocTeam and marks matching rows in odt_Team as
    ''' deleted, keeping them in the table.
    ''' </summary>
    Private Sub btnDeleteTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteTeam.Click
        Dim ll_StaticID As Long
        Dim odr_Team As DataRow

        Try
            If grdAdhocTeam.RowCount = 0 Then
                MsgBox(" Please select a team to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ll_StaticID = grdAdhocTeam.CurrentRow.Cells("AtStaticId").Value
            ' Rows.Find requires a primary key on odt_Team. If no row matches, it returns Nothing
            ' and the assignment throws, which the Catch reports.
            odt_Team.Rows.Find(ll_StaticID).Item("IsDeleted") = True
            ' The Select pass flags every row that shares the static ID, not only the key match.
            ' The filter is built as text, for example "AtStaticId =12". DataTable column lookup
            ' ignores case here, so "ISDeleted" reaches the same column as "IsDeleted".
            For Each odr_Team In odt_Team.Select("AtStaticId =" & ll_StaticID)
                odr_Team.Item("ISDeleted") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Dim ofrm_AdhocEmployee As frmAdhocEmployee
        ofrm_AdhocEmployee = New frmAdhocEmployee

        Try
            ofrm_AdhocEmployee.StaticID = 0
            ofrm_AdhocEmployee.odt_EmployeeName = odt_Employee
            ofrm_AdhocEmployee.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Same marking scheme as the team delete, applied to grdAdhocEmployee and odt_Employee.
    ''' </summary>
    Private Sub btnDeleteEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteEmployee.Click
        Dim ll_StaticID As Long
        Dim odr_Team As DataRow

        Try
            If grdAdhocEmployee.RowCount = 0 Then
                MsgBox(" Please select a employee to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ll_StaticID = grdAdhocEmployee.CurrentRow.Cells("AtStaticId").Value
            odt_Employee.Rows.Find(ll_StaticID).Item("IsDeleted") = True
            For Each odr_Team In odt_Employee.Select("AtStaticId =" & ll_StaticID)
                odr_Team.Item("ISDeleted") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Keeps a single Profile Rights MDI child in ObjectForm.ObjFrmProfileRights. While that
    ''' reference is set, the existing window is focused instead of opening another.
    ''' </summary>
    Private Sub btnAddProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProfile.Click
        Try
            If IsNothing(ObjectForm.ObjFrmProfileRights) Then
                ObjectForm.ObjFrmProfileRights = New frmProfileRights
                ObjectForm.ObjFrmProfileRights.MdiParent = BasCommon.ow_Main
                ObjectForm.ObjFrmProfileRights.Show()
            Else
                ObjectForm.ObjFrmProfileRights.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the profile list, for example after profiles were changed in the rights window.
    ''' DataSource is set before DisplayMember and ValueMember, and SelectedIndex -1 leaves no
    ''' profile chosen, so the user must pick one again.
    ''' </summary>
    Private Sub btnProfileRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProfileRefresh.Click

        Dim ls_SQL As String

        Try
            ls_SQL = "SELECT profID,profName FROM Profile ORDER BY profName ASC"

            cboProfile.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProfile.DisplayMember = "profName"
            cboProfile.ValueMember = "profID"

            If cboProfile.Items.Count > 0 Then
                cboProfile.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddLeaveReason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLeaveReason.Click
    End Sub

    ''' <summary>
    ''' With a profile ID of -1, no rights are applied and btnSave keeps its state. Otherwise, Save
    ''' follows only the modify right after a grid row is clicked.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If Not ObjectForm.gl_ProfileID = -1 Then

                If bw_Modify = True Then
                    btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    btnSave.Enabled = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Styles the three grids by hard-coded column index. A grid with fewer columns than indexed
    ''' throws, and the Catch reports it, so the column order of the bound queries must not change.
    ''' </summary>
    Private Sub wp_AddtableStyles()
        Dim Dg_Table As DataGridView
        Dim Dg_TableTeam As DataGridView
        Dim Dg_TableEmployee As DataGridView

        Try
            ' The main grid gets bold headers, while the two adhoc grids get regular ones.
            grdEmployee.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point)
            grdAdhocTeam.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            grdAdhocEmployee.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point)
            Dg_Table = grdEmployee


            With Dg_Table
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Login Name"
                .Columns(5).Width = 250
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Profile Name"
                .Columns(6).Width = 250
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).Visible = False

                .Columns(7).HeaderText = "Is Acive"
                .Columns(7).Width = 100
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            End With
            Dg_Table = Nothing

            Dg_TableTeam = grdAdhocTeam


            ' In each adhoc grid, only column 4 is shown as a read-only name column 220 wide.
            ' Columns 0 to 3 and 5 are hidden.
            With Dg_TableTeam
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False


                .Columns(4).HeaderText = "Team Name"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Width = 220
                .Columns(4).ReadOnly = True

                .Columns(5).Visible = False
            End With
            Dg_TableTeam = Nothing

            Dg_TableEmployee = grdAdhocEmployee


            With Dg_TableEmployee
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False


                .Columns(4).HeaderText = "Employee Name"
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Width = 220
                .Columns(4).ReadOnly = True
                .Columns(5).Visible = False
            End With
            Dg_TableEmployee = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts active employees and compares the count with the licence. When lg_Edition and
    ''' lg_LicenseType are both 1, a count of 3 or more returns False. Any other case with
    ''' lg_LicenseType 1 returns True, with no limit. Otherwise the count must stay below
    ''' og_License.NoOfUsers: with NoOfUsers 10, a count of 9 gives True and 10 gives False.
    ''' </summary>
    Private Function wf_CanAddEmployee() As Boolean
        Dim ln_TotalEmployee As Long
        Dim ls_Sql As String

        Me.Cursor = Cursors.WaitCursor

        Try
            ' BooleanValue supplies the database literal for true, so only active employees count
            ' against the limit.
            ls_Sql = "SELECT COUNT(*) FROM Employee WHERE empIsActive= " & ClsValueParser.BooleanValue(True)

            ln_TotalEmployee = clsDataStore.Access.GetSingleValue(ls_Sql)
            If (lg_Edition = 1 And lg_LicenseType = 1) Then
                If ln_TotalEmployee >= 3 Then
                    wf_CanAddEmployee = False
                    Exit Function
                End If
            End If
            If lg_LicenseType = 1 Then
                wf_CanAddEmployee = True
                Exit Function
            End If

            If ln_TotalEmployee >= og_License.NoOfUsers Then
                wf_CanAddEmployee = False
                Exit Function
            Else
                wf_CanAddEmployee = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ' On an error, the function returns the Boolean default False and resets the cursor at
            ' StandardPart. The normal path exits before that label and leaves the cursor to the
            ' caller, which wp_Save resets at its end.
            GoTo StandardPart
        End Try
        Exit Function
StandardPart:
        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Saves only when wf_Isvalid passes. A new record goes through the licence check and wp_Add,
    ''' and an existing one goes through wp_Edit.
    ''' </summary>
    Private Sub wp_Save()
        Dim ln_TotalEmployee As Long
        Dim ls_Message As String

        Cursor = Cursors.WaitCursor

        Try
            If wf_Isvalid() Then

                ' An ID of 0 marks a new employee. Only adds are counted against the licence, so
                ' editing an employee that was active when loaded (bw_flag) never hits the limit.
                If wl_EmpID = 0 Then
                    If wf_CanAddEmployee() = True Then
                        wp_Add()
                    Else
                        ' The first message covers the case where lg_Edition and lg_LicenseType
                        ' are both 1. Every other refusal asks the user to deactivate an employee.
                        If (lg_Edition = 1 And lg_LicenseType = 1) Then
                            ls_Message = ""
                            ls_Message = "You have exceeded the maximum users limit for " & Chr(13) & Chr(10) & _
                                         "SalesTracker Lite (Free Edition)" & Chr(13) & Chr(10) & Chr(13) & Chr(10) & _
                                         "If you wish to purchase additional users." & Chr(13) & Chr(10) & _
                                         "kindly contact vendor.example Or mail us at sales@vendor.example"
                            MsgBox(ls_Message, MsgBoxStyle.Exclamation, Me.Text)
                        Else
                            ln_TotalEmployee = MsgBox("You have exceeded the maximum user limit." & Chr(13) & Chr(10) & _
                                                      " Kindly deactivate current employee.", MsgBoxStyle.Information, Me.Text)

                        End If
                        Cursor = Cursors.Arrow
                        ' Leaving here skips wp_AddtableStyles, because nothing was saved.
                        Exit Sub
                    End If
                Else
                    wp_Edit()
                End If
                ' Restyles grdEmployee after an add or edit so its columns keep their headers,
                ' widths and hidden state.
                wp_AddtableStyles()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Me.Text)
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds the result of the caller's query to grdEmployee without calling wp_AddtableStyles, so
    ''' the grid shows whatever columns that query returns.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            Dim odt_Table As DataTable

            odt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            grdEmployee.DataSource = odt_Table
            grdEmployee.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the button states from the Employee module rights and the Profile module view right. A
    ''' profile ID of -1 skips all of this and leaves the designer states.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Dim lb_BooleanRights As Boolean
        Dim ls_SQL As String
        Try


            If Not ObjectForm.gl_ProfileID = -1 Then

                ' Rights are read for the Employee module into the three form-level flags that
                ' later handlers reuse.
                modLogin.wf_CheckModuleRights(g_enmModule.EMPLOYEE, bw_Add, bw_Modify, bw_Delete)
                'Record action rights......
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True

                End If

                ' This block changes Save only when both rights agree. Traced with the block
                ' above, Save ends up enabled exactly when bw_Add is True. For example, add False
                ' with modify True stays disabled, and add True with modify False stays enabled.
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If


                If bw_Delete = False Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete = True Then
                    btnDelete.Enabled = True
                End If


                ' The profile button is enabled only when this profile may view the Profile module.
                ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PROFILE & " AND profID = " & ObjectForm.gl_ProfileID
                ' The single value read from ProfileRights becomes a Boolean here. A conversion
                ' failure lands in the Catch, which disables the button.
                lb_BooleanRights = clsDataStore.Access.GetSingleValue(ls_SQL)
                If lb_BooleanRights = True Then
                    btnAddProfile.Enabled = True
                Else
                    btnAddProfile.Enabled = False
                End If

                ' Mirrors the enabled state of the main menu's mnuParameter tool, so designation
                ' editing here follows the same permission as that menu.
                btnAddempDesignationCombo.Enabled = ow_Main.utmMenu.Tools("mnuParameter").SharedProps.Enabled

            End If

        Catch ex As Exception
            ' On any error, only the profile button is forced off. The other buttons keep whatever
            ' the Try had already set.
            btnAddProfile.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the designation combo with active usrChild entries under the Designation parent,
    ''' sorted by name, with nothing preselected.
    ''' </summary>
    Private Sub wp_fillCboDesignation()
        Dim ls_Sql As String
        Me.Cursor = Cursors.WaitCursor

        Try
            ls_Sql = "SELECT usrcID,usrcName FROM usrChild" & _
                     " WHERE usrpID=" & eUsrParent.Designation & _
                     "" & _
                     " AND usrcIsActive =" & ClsValueParser.BooleanValue(True) & _
                      " ORDER BY usrcName"

            cboDesignation.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboDesignation.DisplayMember = "usrcName"
            cboDesignation.ValueMember = "usrcID"
            cboDesignation.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only active employees are offered as coordinators, and no coordinator is preselected.
    ''' </summary>
    Private Sub wp_fillCbo_Coordinator()
        Dim ls_Sql As String

        Me.Cursor = Cursors.WaitCursor

        Try
            ls_Sql = "SELECT empID,empName FROM Employee " & _
                     " WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY empName"

            cboCoordinator.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboCoordinator.DisplayMember = "empName"
            cboCoordinator.ValueMember = "empID"
            cboCoordinator.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs the caller's count query and reports True for any count above 0. On an error, the
    ''' message is shown and the function returns the default False, so a failed check reads as "not
    ''' found".
    ''' </summary>
    Private Function wf_CheckLoginIdExist(ByVal SQL As String) As Boolean
        Dim ln_Exist As Integer
        Dim ls_SQl As String

        Try
            ls_SQl = SQL

            ln_Exist = clsDataStore.Access.GetSingleValue(ls_SQl)

            If ln_Exist > 0 Then
                wf_CheckLoginIdExist = True
            Else
                wf_CheckLoginIdExist = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

End Class
