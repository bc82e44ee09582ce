' Sets the quotation form's title scope, fills its team and creator filter combos, and runs the
' custom date-filter panel. The title fields (team ID and name, employee ID and name, show-no-team
' flag) are changed only by the per-menu dialog in tsptitle_Click, and wp_Fill_OnLoad reads them
' to bind cboTeam and cboCreatedBy and decide which of them stay editable. Each fill method builds
' a SQL string, loads it through clsDataStore.Access.FillStatement, binds the table to a combo and
' clears the selection so the caller can pick a row. The login edition is tested first and
' CallingMenu second. Every handler catches its own exceptions and shows them in a message box.
Imports System.Data
Imports System.Data.SqlClient

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Opens the title dialog that matches the edition and calling menu and seeds it with the
    ''' current title fields. Only when the dialog reports OK are its choices copied back, and each
    ''' such branch ends with wp_New(0), wp_SetIcon and wp_Fill_QuotationGrid in that order. A
    ''' cancelled dialog leaves the title fields and the grid as they were.
    ''' </summary>
    Private Sub tsptitle_Click(sender As System.Object, e As System.EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' change title by authority
            If modLogin.lg_Edition = enumEdition.Enterprise Then 'company
                Select Case CallingMenu
                    Case CallingMenuList.My
                        Dim frm As New frmSetTitleMy
                        frm.pTeamID = wl_Title_TeamID
                        frm.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                        frm.ShowDialog()
                        If frm.pIsOkAction Then
                            wl_Title_TeamID = frm.pTeamID
                            ws_Title_TeamName = frm.pTeamName
                            ' reload data
                            wp_New(0)
                            wp_SetIcon()
                            wp_Fill_QuotationGrid()

                            ' -1 means the title holds no specific team. Only a real team is
                            ' selected and locked; with -1 the combo keeps its current state.
                            If Not wl_Title_TeamID = -1 Then
                                cboTeam.SelectedValue = CInt(wl_Title_TeamID) ' select current team
                                cboTeam.Enabled = False
                            End If
                        End If
                        frm = Nothing

                    Case CallingMenuList.Coordinator
                        Dim frm As New frmSetTitleCoordinator
                        frm.pEmpID = wl_Title_empID
                        frm.pTeamID = wl_Title_TeamID
                        frm.ShowDialog()
                        If frm.pIsOkAction Then
                            wl_Title_empID = frm.pEmpID
                            ws_Title_empName = frm.pEmpName
                            wb_Title_Employee_ShowNoTeam = frm.pEmpShowNoTeam
                            wl_Title_TeamID = frm.pTeamID
                            ws_Title_TeamName = frm.pTeamName
                            ' reload data
                            wp_Fill_Coordinator_team()
                            wp_New(0)
                            wp_SetIcon()
                            wp_Fill_QuotationGrid()
                        End If
                        frm = Nothing

                    Case CallingMenuList.Team
                        Dim frm As New frmSetTitleTeam
                        frm.pTeamID = wl_Title_TeamID
                        frm.pEmpID = wl_Title_empID
                        frm.ShowDialog()
                        If frm.pIsOkAction Then
                            wl_Title_TeamID = frm.pTeamID
                            ws_Title_TeamName = frm.pTeamName
                            wl_Title_empID = frm.pEmpID
                            ws_Title_empName = frm.pEmpName
                            ' reload data
                            wp_New(0)
                            wp_SetIcon()
                            wp_Fill_QuotationGrid()
                        End If
                        frm = Nothing

                    Case CallingMenuList.Organization
                        Dim frm As New frmSetTitleOrganization
                        frm.pTeamID = wl_Title_TeamID
                        frm.pEmpID = wl_Title_empID
                        frm.ShowDialog()
                        If frm.pIsOkAction Then
                            wl_Title_empID = frm.pEmpID
                            ws_Title_empName = frm.pEmpName
                            wb_Title_Employee_ShowNoTeam = frm.pEmpShowNoTeam
                            wl_Title_TeamID = frm.pTeamID
                            ws_Title_TeamName = frm.pTeamName
                            ' reload data
                            wp_New(0)
                            wp_SetIcon()
                            wp_Fill_QuotationGrid()
                        End If
                        frm = Nothing
                End Select

            Else 'retail
                Select Case CallingMenu
                    ' The retail edition's My menu opens no dialog, so clicking the title changes
                    ' nothing.
                    Case CallingMenuList.My 'N/A


                    Case CallingMenuList.Organization
                        ' The retail Organization dialog takes and returns only an employee, so
                        ' the team title fields are not touched.
                        Dim frm As New frmSetTitleOrganization_Others
                        frm.pEmpID = wl_Title_empID
                        frm.ShowDialog()
                        If frm.pIsOkAction Then
                            wl_Title_empID = frm.pEmpID
                            ws_Title_empName = frm.pEmpName

                            ' reload data
                            wp_New(0)
                            wp_SetIcon()
                            wp_Fill_QuotationGrid()
                        End If
                        frm = Nothing
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' This runs after the Try block, so the arrow cursor comes back whether the reload
        ' finished or an error was shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds and locks the filter combos from the title fields set by tsptitle_Click. Each combo is
    ''' bound before its SelectedValue is assigned, because a value only matches a row once the data
    ''' source is in place. Unlike the fill methods, this method never sets the wait cursor; it only
    ''' restores the arrow at the end.
    ''' </summary>
    Private Sub wp_Fill_OnLoad()
        Try
            ' change title by authority
            If modLogin.lg_Edition = enumEdition.Enterprise Then 'company
                Select Case CallingMenu
                    Case CallingMenuList.My ' My Menu
                        wp_Fill_My_team()
                        ' Free again after a lead's quotation locked it (frmQuotation.5), unless
                        ' the title holds a team, which stays selected as tsptitle_Click left it.
                        If wl_Title_TeamID <> -1 Then cboTeam.SelectedValue = CInt(wl_Title_TeamID)
                        cboTeam.Enabled = (wl_Title_TeamID = -1)
                        wp_fill_CboEmployee()
                        ' Pins the creator filter to the title employee and locks it, so the My
                        ' menu filters on that one person.
                        cboCreatedBy.SelectedValue = CInt(wl_Title_empID)
                        cboCreatedBy.Enabled = False

                    Case CallingMenuList.Coordinator 'Coordintors
                        ' The coordinator list holds every active team plus the tID 0 "no team"
                        ' row, because CallingMenu is not Team and the Case Else branch in
                        ' wp_Fill_Combo_Team applies.
                        wp_Fill_Combo_Team()
                        If wl_Title_TeamID = -1 Then
                            cboTeam.Enabled = True ' coordinator sees all
                        Else
                            cboTeam.Enabled = False
                        End If
                        wp_fill_CboEmployee()
                        cboCreatedBy.SelectedValue = CInt(wl_Title_empID)
                        cboCreatedBy.Enabled = False
                        cboTeam.SelectedValue = CInt(wl_Title_TeamID)
                        cboTeam.Enabled = False

                    Case CallingMenuList.Team ' Team
                        ' The Team menu offers only active teams owned by the logged-in employee.
                        wp_Fill_Combo_Team_By_Employee()
                        If cboTeam.Items.Count > 0 Then
                            cboTeam.SelectedValue = CInt(wl_Title_TeamID)
                            ' Fills the creator combo with the title team's members and owner, not
                            ' with every employee.
                            wp_Fill_Combo_Employee_By_TeamID_Team(wl_Title_TeamID)
                            cboTeam.Enabled = False
                        Else
                            ' With no owned team, the title falls back to team 0, shown as "<No
                            ' Team>", and both combos keep whatever they held before.
                            wl_Title_TeamID = 0
                            ws_Title_TeamName = "<No Team>"
                        End If

                    Case CallingMenuList.Organization ' Organization
                        ' Free again after a lead's quotation locked them (frmQuotation.5).
                        cboTeam.Enabled = True
                        cboCreatedBy.Enabled = True
                        If modLogin.lg_Edition = enumEdition.Enterprise Then
                            wp_Fill_Combo_Team()
                        Else
                            wp_fill_CboEmployee()
                        End If
                End Select
            Else 'retail
                Select Case CallingMenu
                    Case CallingMenuList.My
                        ' In the retail edition the My menu pins the creator the same way as in
                        ' the Enterprise edition, but there is no team combo to fill.
                        wp_fill_CboEmployee()
                        cboCreatedBy.SelectedValue = CInt(wl_Title_empID)
                        cboCreatedBy.Enabled = False

                    Case CallingMenuList.Organization
                        wp_fill_CboEmployee()
                End Select
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills cboTeam for the My menu with the active teams where the logged-in employee is a
    ''' member, then the teams they own. UNION removes only identical rows. A team named "Sales"
    ''' that the user both belongs to and owns therefore gives two rows: "Sales" and "Sales
    ''' (Owner)".
    ''' </summary>
    Private Sub wp_Fill_My_team()
        '--Assign value to combo box
        Try
            Dim wdt_Data As DataTable
            Dim ls_Sql As String = ""
            wdt_Data = New DataTable

            '--a team indirectly added by the owner in the team member multiselect box
            ls_Sql = "SELECT t.tID,t.tName from Team t" & _
                            " LEFT JOIN TeamEmployee temp ON temp.tID=t.tID" & _
                            " WHERE temp.empID=" & ObjectForm.gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            '--a team where the user is the owner
            ls_Sql = ls_Sql & " UNION "
            ls_Sql = ls_Sql & " select t.tID, t.tName + " & "' (Owner)'" & " FROM Team as t" & _
                   " LEFT JOIN Employee AS emp ON emp.empID=t.empID" & _
                   " where t.empID=" & ObjectForm.gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            '--a team not existing in the database,is a global team filter, with empID 0 and tID 0
            If wb_Title_Employee_ShowNoTeam Then
                ls_Sql = ls_Sql & " UNION "
                ls_Sql = ls_Sql & "SELECT 0 AS tID, " & "'- NO TEAM -'" & " AS tName "
            End If

            wdt_Data = clsDataStore.Access.FillStatement(ls_Sql)
            cboTeam.DataSource = wdt_Data
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Binding a DataSource selects the first row by default. Resetting to -1 leaves
            ' nothing chosen until wp_Fill_OnLoad assigns SelectedValue.
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists all active teams, not only the user's. Callers decide afterwards whether the combo
    ''' stays editable.
    ''' </summary>
    Private Sub wp_Fill_Combo_Team()
        Dim wdt_Data As New DataTable
        Dim ls_Sql As String
        Me.Cursor = Cursors.WaitCursor
        Try

            ls_Sql = "SELECT tID,tName from Team" & _
            " WHERE tIsActive =" & ClsValueParser.BooleanValue(True)
            ' The Team menu gets no tID 0 row. Every other menu gets the "- NO TEAM -" row
            ' appended.
            Select Case CallingMenu
                Case CallingMenuList.Team
                Case Else
                    ls_Sql = ls_Sql & " UNION SELECT " & "0" & " AS tID," & "' - NO TEAM - '" & " AS tName "
            End Select
            wdt_Data = clsDataStore.Access.FillStatement(ls_Sql)
            cboTeam.DataSource = wdt_Data
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Matches Team.empID against the logged-in employee, so only teams this user owns appear.
    ''' There is no no-team row.
    ''' </summary>
    Private Sub wp_Fill_Combo_Team_By_Employee()
        Dim wdt_Data As New DataTable
        Dim ls_Sql As String
        Me.Cursor = Cursors.WaitCursor
        Try


            ls_Sql = "SELECT tID,tName from Team" & _
            " WHERE empID=" & ObjectForm.gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True)
            wdt_Data = clsDataStore.Access.FillStatement(ls_Sql)
            cboTeam.DataSource = wdt_Data
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills the creator combo for the Organization menu from the chosen team. TeamId 0 is the "no
    ''' team" row and lists active, lead-assignable employees flagged empShowNoTeam.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_By_TeamID_Org(TeamId As Long)
        Dim wdt_Data As New DataTable
        Dim ls_Sql As String
        Me.Cursor = Cursors.WaitCursor
        Try

            If TeamId = 0 Then
                ls_Sql = "SELECT emp.empid, emp.empName FROM Employee AS emp " & _
                " WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) & _
                " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            Else
                ' For a real team, lists active, lead-assignable members, then in a second query
                ' the team's owner under the same two conditions.
                ls_Sql = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID)" & _
                   " LEFT JOIN Team ON Team.tID= te.tID" & _
                   " WHERE te.tID = " & TeamId & _
                   " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                   " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

                ' The owner's label gets a leading space and an " (Owner)" suffix. The label then
                ' differs from the member row, so an owner who is also a member is listed twice.
                ls_Sql = ls_Sql & "UNION select t.empID, " & "' '" & " + " & _
                   "emp.empName + " & "' (Owner)'" & " FROM Team as t" & _
                   " LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId & _
                   " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                   " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            End If

            ls_Sql = ls_Sql & " order by emp.empName "
            wdt_Data = clsDataStore.Access.FillStatement(ls_Sql)
            cboCreatedBy.DataSource = wdt_Data
            cboCreatedBy.ValueMember = "empID"
            cboCreatedBy.DisplayMember = "empName"
            ' Clears the default first-row selection, so no creator filter is chosen until the
            ' user picks one.
            cboCreatedBy.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Does the same as the non-zero branch of the Organization version. It needs no 0 case because
    ''' the Team menu's team list never contains the tID 0 row.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_By_TeamID_Team(TeamId As Long)
        Dim wdt_Data As New DataTable
        Dim ls_Sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_Sql = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID)" & _
                   " LEFT JOIN Team ON Team.tID= te.tID" & _
                   " WHERE te.tID = " & TeamId & _
                   " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                   " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

            ls_Sql = ls_Sql & "UNION select t.empID, " & "' '" & " + " & _
                                "emp.empName + " & "' (Owner)'" & " FROM Team as t" & _
                               " LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId & _
                               " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & _
                               " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

            ls_Sql = ls_Sql & " order by emp.empName "
            wdt_Data = clsDataStore.Access.FillStatement(ls_Sql)
            cboCreatedBy.DataSource = wdt_Data
            cboCreatedBy.ValueMember = "empID"
            cboCreatedBy.DisplayMember = "empName"
            cboCreatedBy.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only the Team and Organization menus refill the creator list from the committed team. The My
    ''' and Coordinator cases do nothing, so their pinned creator stays as it is.
    ''' </summary>
    Private Sub cboTeam_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Me.Cursor = Cursors.Arrow
        Try
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingMenu
                    Case CallingMenuList.My

                    Case CallingMenuList.Coordinator

                    Case CallingMenuList.Team
                        wp_Fill_Combo_Employee_By_TeamID_Team(cboTeam.SelectedValue)

                    Case CallingMenuList.Organization
                        ' SelectedValue is the tID of the chosen row. Picking the "- NO TEAM -"
                        ' row passes 0 and switches to the empShowNoTeam employee list.
                        wp_Fill_Combo_Employee_By_TeamID_Org(cboTeam.SelectedValue)
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub txtHeaderNote_TextChanged(sender As Object, e As System.EventArgs) Handles txtHeaderNote.TextChanged
        Try
            ' Shows characters used against the limit. For example, 37 characters in a box with
            ' MaxLength 500 displays "37/500".
            lblNotesCountHeader.Text = txtHeaderNote.Text.Length & "/" & txtHeaderNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtThankYouNote_TextChanged(sender As Object, e As System.EventArgs) Handles txtThankYouNote.TextChanged
        Try
            lblNotesCountThankYou.Text = txtThankYouNote.Text.Length & "/" & txtThankYouNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs wp_Search with True and then marks the label as showing all quotations in black.
    ''' </summary>
    Private Sub tsmiAll_Click(sender As System.Object, e As System.EventArgs) Handles tsmiAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_Search(True)
            lblTrialentry.Visible = True
            lblTrialentry.Text = "All Quotations"
            lblTrialentry.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the date-filter panel and raises it above the other controls on every click. Showing
    ''' it places it 900 pixels left of the toolstrip's right edge and 10 below its top, focuses the
    ''' name box and hides the search box. A second click hides the panel again.
    ''' </summary>
    Private Sub tsmiCustom_Click(sender As System.Object, e As System.EventArgs) Handles tsmiCustom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbDateFilter.BringToFront()
            If Not uegbDateFilter.Visible Then
                uegbDateFilter.Visible = True
                uegbDateFilter.Expanded = True
                uegbDateFilter.Location = New Point((TlStrip.Right) - 900, TlStrip.Top + 10)
                txtDateFilterName.Focus()
                ultraSearchBox.Visible = False
            Else
                txtDateFilterName.Focus()
                uegbDateFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnCloseFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnCloseFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' This only hides the panel; the search box hidden in tsmiCustom_Click is not shown
            ' again here.
            uegbDateFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uegbDateFilter_MouseDown(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Stores the press point, which is relative to the panel, in the shared field ll_mloc
            ' for the drag in MouseMove.
            If (e.Button = Windows.Forms.MouseButtons.Left) Then ll_mloc = e.Location
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uegbDateFilter_MouseMove(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If (e.Button = Windows.Forms.MouseButtons.Left) Then
                ' Moves the panel by the pointer's offset from the stored grab point. Pressed at
                ' (20,5) and now at (35,9), the panel moves 15 right and 4 down. Because
                ' e.Location is relative to the panel, the grab point then stays under the cursor.
                uegbDateFilter.Location += (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDateFilterSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnDateFilterSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Opens the quick-date menu at 10,15 relative to the search button, not at the mouse
            ' position.
            cmsQuickDateQ.Show(btnDateFilterSearch, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_ShowCustomDateFilter()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Calls wp_ShowDateFilter first and wp_Set_DateFilter_Title second. If the first throws, the
    ''' title step is skipped and only the error is shown.
    ''' </summary>
    Private Sub wp_ShowCustomDateFilter()
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_ShowDateFilter()


            wp_Set_DateFilter_Title()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' This restores the arrow before btnFilter_Click's own reset, because the calls are
        ' nested.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
