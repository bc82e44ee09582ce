' Partial form logic for the enquiry screen: it fills the search value list, opens and refreshes
' lookup forms, sends SMS or mail about the selected lead, and changes the view's scope through
' the title strip. Most handlers follow one pattern: set the wait cursor, do the work inside Try,
' show any exception text in a critical message box, then restore the arrow cursor, so errors are
' reported to the user rather than raised to the caller. Shared form fields tie the handlers
' together. wl_enqID gates the messaging items. lg_Edition and CallingFrm choose which title
' dialog opens and how a team pick cascades. The wl_Title_ and ws_Title_ fields carry the chosen
' team and employee into wp_New, wp_SetIcon and wp_grdEnquiryFill. Lookup forms are kept as single
' instances on ObjectForm and shown as MDI children of ow_Main.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form

#Region "Variable Declration Part"
#End Region

#Region "Search"
    ''' <summary>
    ''' Loads the active Source entries from usrChild into cboSearchValue, sorted by name. The query
    ''' text is built by concatenating the enum value with the boolean text returned by
    ''' ClsValueParser.
    ''' </summary>
    Private Sub wp_FillSearch_Source()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The eUsrParent value picks which parameter list fills the shared search combo. The
            ' first three wp_FillSearch_ methods differ only in that value.
            Dim ls_Sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Source & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            ' Binding a data source selects its first row, so SelectedIndex is set back to -1
            ' afterwards and the search starts with no value chosen; every fill in this region
            ' ends with the same reset.
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same fill as wp_FillSearch_Source, but for the Priority parameter list.
    ''' </summary>
    Private Sub wp_FillSearch_Priority()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Priority & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same fill as wp_FillSearch_Source, but for the LeadStage parameter list.
    ''' </summary>
    Private Sub wp_FillSearch_LeadStage()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadStage & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Binds active employees instead of usrChild rows, so SelectedValue becomes an empID. Every
    ''' fill in this region replaces the same combo's source, so what its SelectedValue means
    ''' depends on which fill ran last.
    ''' </summary>
    Private Sub wp_FillSearch_AssignedTo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim As_Sql As String
            As_Sql = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY Employee.empName "
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(As_Sql)
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The customer text comes from picCustomer.Tag. A Tag of Nothing concatenates as an empty
    ''' string, so the message then shows only its fixed first line.
    ''' </summary>
    Private Sub picCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            MsgBox("This lead is linked to customer" & vbCrLf & picCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Shown fires once, after the form is first displayed, so the scroll position is forced back
    ''' to the top at that point rather than during load.
    ''' </summary>
    Private Sub frmNewEnquiry_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.VerticalScroll.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Enquiry Type Button Click"
    ''' <summary>
    ''' ObjectForm.ObjFrmParameter holds one shared parameter form. It is created as an MDI child of
    ''' ow_Main only when the field is empty; otherwise the existing instance is brought forward.
    ''' </summary>
    Private Sub btnAddEnqType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEnqType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjectForm.ObjFrmParameter) Then
                ObjectForm.ObjFrmParameter = New frmParameter
                ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                ' Show runs before the combo and focus are set, because Focus only takes effect on
                ' a visible control. The parameter type is then set to EnquiryType so the form
                ' opens on that list.
                ObjectForm.ObjFrmParameter.Show()
                ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.EnquiryType)
                ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
            Else
                ' The existing instance is reset to the same parameter type, so repeated clicks
                ' bring back the open form rather than creating another.
                ObjectForm.ObjFrmParameter.Focus()
                ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.EnquiryType)
                ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Reloads the enquiry type combo through wp_RefreshComboBox. This is the companion to
    ''' btnAddEnqType, letting entries added in the parameter form be picked up here.
    ''' </summary>
    Private Sub btnRefreshEnqType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEnqType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_RefreshComboBox(eComboBox.cboEnquiryType)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' A wl_enqID of 0 means no lead is loaded, so the send is refused with a warning. Otherwise
    ''' wp_EmployeeSms runs with True; tsmiSmsMe makes the same check and passes False.
    ''' </summary>
    Private Sub tsmiSmsExec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSmsExec.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send sms", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_EmployeeSms(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub tsmiSmsMe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSmsMe.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send sms", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_EmployeeSms(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same guard as the SMS items. The Exec item passes True to wp_EmployeeMail, and tsmiMailMe
    ''' passes False.
    ''' </summary>
    Private Sub tsmiMailExec_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMailExec.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send mail", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_EmployeeMail(True)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiMailMe_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMailMe.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send mail", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_EmployeeMail(False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Team Button Click"
    ''' <summary>
    ''' Same single-instance pattern as the parameter form, but the team form is shown with no
    ''' preset selection.
    ''' </summary>
    Private Sub btnAddTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTeam.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjectForm.ObjFrmTeam) Then
                ObjectForm.ObjFrmTeam = New frmTeam
                ObjectForm.ObjFrmTeam.MdiParent = ow_Main
                ObjectForm.ObjFrmTeam.Show()
            Else
                ObjectForm.ObjFrmTeam.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Focus moves to cboTeam before wp_Fill_Team_Common reloads it, so the refreshed list is the
    ''' active control.
    ''' </summary>
    Private Sub btnRefreshTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshTeam.Click
        Me.Cursor = Cursors.Arrow
        Try
            cboTeam.Focus()
            wp_Fill_Team_Common()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' SelectionChangeCommitted fires only for user picks, not when code assigns SelectedValue, so
    ''' the team lock in tsptitle_Click does not trigger this cascade. Only edition 5 cascades: Team
    ''' and Organization callers refill the employee list for the chosen team, while My, Coordinator
    ''' and any other caller leave it unchanged.
    ''' </summary>
    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Me.Cursor = Cursors.Arrow
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                    Case "Coordinator"
                    Case "Team"
                        wp_Fill_Combo_Employee_By_TeamID_Team(cboTeam.SelectedValue)
                    Case "Organization"
                        wp_Fill_Combo_Employee_By_TeamID_Org(cboTeam.SelectedValue)
                    Case Else
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Title Click"
    ''' <summary>
    ''' Opens the scope dialog that matches the edition and CallingFrm, seeded with the current
    ''' title fields. Results are copied back only when the dialog reports pIsOkAction. After that,
    ''' wp_New(0), wp_SetIcon and wp_grdEnquiryFill run in that order, so each of them sees the new
    ''' title values.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        Dim obj_Frm As New frmSetTitleMy
                        obj_Frm.pTeamID = wl_Title_TeamID
                        obj_Frm.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                        obj_Frm.ShowDialog()
                        If obj_Frm.pIsOkAction = True Then
                            wl_Title_TeamID = obj_Frm.pTeamID
                            ws_Title_TeamName = obj_Frm.pTeamName
                            wp_New(0)
                            wp_SetIcon()
                            wp_grdEnquiryFill()
                            ' A team ID of -1 leaves the team combo as it was and enabled. Any
                            ' other ID, such as 7, selects team 7 and disables the combo so the
                            ' user cannot change it.
                            If wl_Title_TeamID <> -1 Then
                                cboTeam.SelectedValue = CInt(wl_Title_TeamID)
                                cboTeam.Enabled = False
                            End If
                        End If
                        obj_Frm = Nothing
                    Case "Coordinator"
                        Dim obj_Frm As New frmSetTitleCoordinator
                        obj_Frm.pEmpID = wl_Title_empID
                        obj_Frm.pTeamID = wl_Title_TeamID
                        obj_Frm.ShowDialog()
                        If obj_Frm.pIsOkAction = True Then
                            wl_Title_empID = obj_Frm.pEmpID
                            ws_Title_empName = obj_Frm.pEmpName
                            wb_Title_Employee_ShowNoTeam = obj_Frm.pEmpShowNoTeam
                            wl_Title_TeamID = obj_Frm.pTeamID
                            ws_Title_TeamName = obj_Frm.pTeamName
                            ' wp_Fill_Coordinator_team runs after the new employee and team values
                            ' are stored and before wp_New, so it works from the updated title
                            ' fields.
                            wp_Fill_Coordinator_team()
                            wp_New(0)
                            wp_SetIcon()
                            wp_grdEnquiryFill()
                        End If
                        obj_Frm = Nothing
                    Case "Team"
                        Dim obj_Frm As New frmSetTitleTeam
                        obj_Frm.pTeamID = wl_Title_TeamID
                        obj_Frm.pEmpID = wl_Title_empID
                        obj_Frm.ShowDialog()
                        If obj_Frm.pIsOkAction = True Then
                            wl_Title_TeamID = obj_Frm.pTeamID
                            ws_Title_TeamName = obj_Frm.pTeamName
                            wl_Title_empID = obj_Frm.pEmpID
                            ws_Title_empName = obj_Frm.pEmpName
                            wp_New(0)
                            wp_SetIcon()
                            wp_grdEnquiryFill()
                        End If
                        obj_Frm = Nothing
                    Case "Organization"
                        Dim obj_Frm As New frmSetTitleOrganization
                        obj_Frm.pTeamID = wl_Title_TeamID
                        obj_Frm.pEmpID = wl_Title_empID
                        obj_Frm.ShowDialog()
                        If obj_Frm.pIsOkAction = True Then
                            wl_Title_empID = obj_Frm.pEmpID
                            ws_Title_empName = obj_Frm.pEmpName
                            wb_Title_Employee_ShowNoTeam = obj_Frm.pEmpShowNoTeam
                            wl_Title_TeamID = obj_Frm.pTeamID
                            ws_Title_TeamName = obj_Frm.pTeamName
                            wp_New(0)
                            wp_SetIcon()
                            wp_grdEnquiryFill()
                        End If
                        obj_Frm = Nothing
                    Case Else

                End Select
            Else
                ' Outside edition 5, only the Organization caller gets a dialog, and it picks an
                ' employee alone with no team. Any other caller gets no dialog.
                Select Case CallingFrm
                    Case "Organization"
                        Dim obj_Frm As New frmSetTitleOrganization_Others
                        obj_Frm.pEmpID = wl_Title_empID
                        obj_Frm.ShowDialog()
                        If obj_Frm.pIsOkAction = True Then
                            wl_Title_empID = obj_Frm.pEmpID
                            ws_Title_empName = obj_Frm.pEmpName
                            wp_New(0)
                            wp_SetIcon()
                            wp_grdEnquiryFill()
                        End If
                        obj_Frm = Nothing
                End Select
            End If
            ' This runs after every title click, whether the dialog was confirmed, cancelled or
            ' never shown.
            wp_DisableRefreshButton()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Lists the teams linked to wl_Title_empID through TeamEmployee and binds them to cboTeam.
    ''' Unlike the search fills, it does not reset SelectedIndex, so the first team returned stays
    ''' selected after binding.
    ''' </summary>
    Private Sub wp_SetCoordinator_TeamCombo()
        Me.Cursor = Cursors.WaitCursor
        Try
            MsgBox(gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
            Dim dt_temp As New DataTable
            Dim ls_Sql As String = "SELECT t.tID, t.tName FROM  (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID) LEFT JOIN Employee AS emp ON Te.empID= emp.empID WHERE te.empID = " & wl_Title_empID
            dt_temp = clsDataStore.Access.FillStatement(ls_Sql)
            cboTeam.DataSource = dt_temp
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills cboEmpAssignedTo with a single row built from the title employee's ID and name, so the
    ''' assignee list offers only that person, with nothing selected.
    ''' </summary>
    Private Sub wp_Set_AssignToCombo()
        Me.Cursor = Cursors.WaitCursor
        Try
            MsgBox(gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
            Dim dt_temp As New DataTable
            ' Columns added without a type are String columns, so the ID is stored in the row and
            ' returned by SelectedValue as text.
            dt_temp.Columns.Add.ColumnName = "empID"
            dt_temp.Columns.Add.ColumnName = "empName"
            Dim dr As DataRow = dt_temp.NewRow
            dr("empID") = wl_Title_empID
            dr("empName") = ws_Title_empName
            dt_temp.Rows.Add(dr)
            dr = Nothing
            cboEmpAssignedTo.DataSource = dt_temp
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            cboEmpAssignedTo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' General one-item fill: binds any combo to a single lID/sName row, then clears the selection.
    ''' For example, passing 12 and "North" gives one entry, "North", whose value is the text "12",
    ''' and nothing is selected until the user picks it.
    ''' </summary>
    Private Sub wp_Set_ComboByIDandName(ByVal cbo As ComboBox, ByVal l_Id As Long, ByVal s_Name As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt_temp As New DataTable
            Dim dr As DataRow
            dt_temp.Columns.Add.ColumnName = "lID"
            dt_temp.Columns.Add.ColumnName = "sName"
            dr = dt_temp.NewRow
            dr("lID") = l_Id
            dr("sName") = s_Name
            dt_temp.Rows.Add(dr)
            dr = Nothing
            cbo.DataSource = dt_temp
            cbo.ValueMember = "lID"
            cbo.DisplayMember = "sName"
            cbo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Search Close Click Events"
    ''' <summary>
    ''' The hover and leave handlers swap the close button's text colour between Firebrick and
    ''' Black, so the colour always returns to black once the pointer leaves.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Closing only hides the SearchBox panel. Its combo keeps whatever the last fill put there.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.SearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Customer Sms/Mail"
    ''' <summary>
    ''' Same lead guard as the employee messaging items; with a lead loaded, the message goes to the
    ''' customer through wp_CustomerSMS.
    ''' </summary>
    Private Sub tsmiSMSCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiSMSCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send sms", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_CustomerSMS()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Uses the same lead guard, then hands off to wp_CustomerEmail.
    ''' </summary>
    Private Sub tsmiMailCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMailCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send sms", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                wp_CustomerEmail()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Writes each tab caption with its grid's current row count, so three contact rows give
    ''' "Contacts (3)". Tabs are looked up by key, and the two attachment tabs count different
    ''' grids, grdAttachment and grdFTP. The captions do not update on their own, so this must be
    ''' called again after any of these grids is refilled.
    ''' </summary>
    Private Sub wp_TotalCount()
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.utcNewEnquiry.Tabs("EnqLeadContact").Text = "Contacts" & " (" & Me.grdLeadContact.RowCount & ")"
            Me.utcNewEnquiry.Tabs("EHProductDetails").Text = "Products" & " (" & Me.grdProductDetail.RowCount & ")"
            Me.utcNewEnquiry.Tabs("EHAttachment").Text = "Attachment" & " (" & Me.grdAttachment.RowCount & ")"
            Me.utcNewEnquiry.Tabs("EHAttachments").Text = "Attachment(S)" & " (" & Me.grdFTP.RowCount & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


End Class
