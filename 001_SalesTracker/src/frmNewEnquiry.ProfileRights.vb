' Holds the enquiry form's routines for building the lead-contact grid table, loading one enquiry
' into the form's controls, guarding lead deletion, and switching toolbar, combo and add buttons
' on or off from profile rights. CallingFrm picks which module's rights are read.
' wp_CheckRightsOnLoad fills the shared fields bw_Add, bw_Modify, bw_Print and bw_Delete, and
' wp_CheckRightsOnGridClick later reads bw_Modify, so it only gives meaningful results after the
' load check has run. The assign-rights routines write bl_CanAssign and lock the team and employee
' combos, and the refresh buttons then copy those combos' enabled state. Every routine catches its
' own exceptions and shows the message in a box instead of passing them on.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form

#Region " Enquiry Level variables "
#End Region

#Region "Form level procedures"
    'Set the Lead Contact Details table
    Private Sub wp_TableFormatLeadContact()
        Try

            ' A new table replaces any earlier one, so contact rows already in the grid are
            ' dropped, and the grid is rebound to this empty table at the end.
            wodt_LeadContactDetail = New DataTable ' Create an instance of a DataTable.

            'Create the Static ID column - Static ID to identify the rows uniquely.
            wodt_LeadContactDetail.Columns.Add().ColumnName = "LCDetailStaticID"
            wodt_LeadContactDetail.Columns("LCDetailStaticID").DataType = GetType(Long)
            ' The auto-increment key gives new rows 1, 2, 3 and so on, so each row stays unique
            ' inside this table even before it has any database ID.
            wodt_LeadContactDetail.PrimaryKey = New DataColumn() {wodt_LeadContactDetail.Columns("LCDetailStaticID")}
            wodt_LeadContactDetail.Columns("LCDetailStaticID").AutoIncrement = True
            wodt_LeadContactDetail.Columns("LCDetailStaticID").AutoIncrementSeed = 1

            'Create the EnqID column i.e. it stores the enqID to which this quotation details
            'record is associiated
            wodt_LeadContactDetail.Columns.Add().ColumnName = "enqID"
            wodt_LeadContactDetail.Columns("enqID").DataType = GetType(Long)
            ' A default of 0 lets rows be added before they belong to a saved enquiry.
            wodt_LeadContactDetail.Columns("enqID").DefaultValue = 0

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConID" 'tbnRef->cmnContactDtls
            wodt_LeadContactDetail.Columns("lConID").DataType = GetType(Long)
            wodt_LeadContactDetail.Columns("lConID").DefaultValue = 0

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConName" 'tbRef->cmnContactDtls
            wodt_LeadContactDetail.Columns("lConName").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConName").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConDesignation" 'tblRef->usrChild
            wodt_LeadContactDetail.Columns("lConDesignation").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConDesignation").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConMobile"
            wodt_LeadContactDetail.Columns("lConMobile").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConMobile").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConTelephone"
            wodt_LeadContactDetail.Columns("lConTelephone").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConTelephone").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConEmailID"
            wodt_LeadContactDetail.Columns("lConEmailID").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConEmailID").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "lConAddress"
            wodt_LeadContactDetail.Columns("lConAddress").DataType = GetType(String)
            wodt_LeadContactDetail.Columns("lConAddress").DefaultValue = ""

            wodt_LeadContactDetail.Columns.Add().ColumnName = "IsDeleted"
            wodt_LeadContactDetail.Columns("IsDeleted").DataType = GetType(Boolean)
            ' Rows are flagged through IsDeleted rather than removed, so they stay in the table
            ' while the filter below hides them.
            wodt_LeadContactDetail.Columns("IsDeleted").DefaultValue = False

            ' Binding a DataTable binds its DefaultView, so the grid shows only rows whose
            ' IsDeleted is False.
            wodt_LeadContactDetail.DefaultView.RowFilter = "IsDeleted=false"
            Me.grdLeadContact.DataSource = wodt_LeadContactDetail

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits outside the Try, so the cursor is reset whether or not building the table
        ' failed.
        Me.Cursor = Cursors.Arrow
    End Sub

    'Populate the Form for Given EnquiryNumber
    Private Sub wp_RetrieveFromEnquiryNo()
        Try
            Dim ls_sql As String
            Dim odt_LeadDetails As New DataTable

            ' Each LEFT JOIN to usrChild turns a lookup ID into its usrcName and keeps the enquiry
            ' row when no match exists. Unmatched Source, Priority or CustType then come back as
            ' null, which is why they are checked for DBNull below.
            ls_sql = "SELECT Enquiry.enqID, Enquiry.enqDate, Enquiry.enqTime, Source.usrcName AS Source, Priority.usrcName AS Priority, CustType.usrcName AS CustType, Enquiry.enqRefferredBy, Enquiry.enqRemarks, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqAmount, Enquiry.CusID,Enquiry.enqCustType_usrcID,Enquiry.enqRegion_usrcID FROM ((Enquiry LEFT JOIN usrChild AS Source ON  Enquiry.enqSource_usrcID = Source.usrcID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN usrChild AS CustType ON Enquiry.enqCustType_usrcID = CustType.usrcID  WHERE (((Enquiry.enqID)=" & Me.wl_enqNumber & "))"
            odt_LeadDetails = clsDataStore.Access.FillStatement(ls_sql)


            ' Only the first row is read. If no enquiry matches, Rows(0) throws, the Catch shows
            ' the message, and no control is changed.
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqId")) = True Then
                txtEnquiryNo.Text = "auto"
            Else
                txtEnquiryNo.Text = odt_LeadDetails.Rows(0).Item("enqId")
            End If
            ' Date and time are assigned without a DBNull check. A null here throws, so every
            ' field after this line keeps its previous text.
            dtpEnqDate.Value = odt_LeadDetails.Rows(0).Item("enqDate")
            dtpEnqTime.Value = odt_LeadDetails.Rows(0).Item("enqTime")

            ' Each nullable text column follows the same rule: DBNull becomes an empty string, and
            ' any other value is shown as it is.
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqName")) = True Then
                txtName.Text = ""
            Else
                txtName.Text = odt_LeadDetails.Rows(0).Item("enqName")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqAddress")) = True Then
                txtAddress.Text = ""
            Else
                txtAddress.Text = odt_LeadDetails.Rows(0).Item("enqAddress")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqTelephone")) = True Then
                txtTelNo.Text = ""
            Else
                txtTelNo.Text = odt_LeadDetails.Rows(0).Item("enqTelephone")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqMoblie")) = True Then
                txtMobileNo.Text = ""
            Else
                txtMobileNo.Text = odt_LeadDetails.Rows(0).Item("enqMoblie")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqEmail")) = True Then
                txtEmailId.Text = ""
            Else
                txtEmailId.Text = odt_LeadDetails.Rows(0).Item("enqEmail")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqWebsite")) = True Then
                txtWebsite.Text = ""
            Else
                txtWebsite.Text = odt_LeadDetails.Rows(0).Item("enqWebsite")
            End If
            ' The lookup combos are set by display name taken from the joined usrChild names, not
            ' by ID.
            If IsDBNull(odt_LeadDetails.Rows(0).Item("CustType")) = True Then
                cboCustType.Text = ""
            Else
                cboCustType.Text = odt_LeadDetails.Rows(0).Item("CustType")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("Source")) = True Then
                cboSource.Text = ""
            Else
                cboSource.Text = odt_LeadDetails.Rows(0).Item("Source")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("Priority")) = True Then
                cboPriority.Text = ""
            Else
                cboPriority.Text = odt_LeadDetails.Rows(0).Item("Priority")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqRefferredBy")) = True Then
                txtReferredBy.Text = ""
            Else
                txtReferredBy.Text = odt_LeadDetails.Rows(0).Item("enqRefferredBy")
            End If
            If IsDBNull(odt_LeadDetails.Rows(0).Item("enqRemarks")) = True Then
                txtRemarks.Text = ""
            Else
                txtRemarks.Text = odt_LeadDetails.Rows(0).Item("enqRemarks")
            End If

            ' This warning depends on wl_enqID, which is set elsewhere, and not on whether the
            ' query returned a row.
            If Me.wl_enqID = 0 Then
                MsgBox("Lead No. does not exits !", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    'Check whether the selected Lead can be deleted, and delete it.
    Private Sub wp_CheckCanDelete()
        ' Each entry in this collection is a count query handed to CanDeleteStatements, which
        ' decides whether the lead is still in use.
        Dim lcol_MastersTransactions As New Collection
        Try
            ' An ID of 0 or less counts as no lead selected, so the user is warned and
            ' grdNewEnquiry gets an error marker.
            If Me.wl_enqID > 0 Then
                If MessageBox.Show("Do you wish to delete selected Lead ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                    ' The only usage check made is for QuotationHeader rows that point to this
                    ' enquiry. When it returns False the quotation message below is shown.
                    lcol_MastersTransactions.Add("SELECT COUNT(1) FROM QuotationHeader WHERE enqID=" & CStr(Me.wl_enqID))
                    If clsDataStore.Access.CanDeleteStatements(lcol_MastersTransactions) = True Then
                        Call Me.wp_Delete()
                    Else
                        MsgBox("Could not delete Lead " & vbCrLf & _
                               "The Selected Lead is already used in either:" & vbCrLf & _
                               " - Quotation ", MsgBoxStyle.Critical, "SalesTracker")
                    End If
                End If
            Else
                MsgBox("Please select lead to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrNewEnquiry.SetError(Me.grdNewEnquiry, "Please select lead to delete")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    'Check the rights for the User.
    Private Sub wp_GetProfileRights_AssignedTo()
        Me.Cursor = Cursors.WaitCursor
        ' These locals start as False. If CallingFrm is neither "Team" nor "Organization", no
        ' rights are read and assignment is treated as refused.
        Dim bl_ModuleCanAssign As Boolean
        Dim bw_ModuleCanSearch As Boolean
        Dim bw_ModuleCanPrint As Boolean
        Try
            'For getting profile rights based on the calling form(My Enquires)
            'For Team Assigned To combo
            'For Employee Assigned To
            Select Case CallingFrm
                Case "Team"
                    ' The three locals receive the assign, print and search rights in that order;
                    ' only the assign right is used afterward.
                    modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_ASSIGNENQUIRY, bl_ModuleCanAssign, bw_ModuleCanPrint, _
                                                                                                          bw_ModuleCanSearch)
                Case "Organization"
                    modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_ASSIGN, bl_ModuleCanAssign, bw_ModuleCanPrint, _
                                                                                         bw_ModuleCanSearch)
            End Select

            If bl_ModuleCanAssign Then
                bl_CanAssign = True
            Else
                bl_CanAssign = False
            End If

            ' When assignment is refused, the employee combo is reset to 0 and locked. In the
            ' Enterprise edition the title IDs pick the branch; in any other edition it is always
            ' locked.
            If Not bl_CanAssign Then
                If modLogin.lg_Edition = enumEdition.Enterprise Then
                    ' With team ID -1 and employee ID -1, only this branch runs, because both
                    ' later tests need a team ID of 0 or more. It also fills the employee list
                    ' first, so SelectedValue 0 is set against loaded items, and it locks the team
                    ' combo too.
                    If Me.wl_Title_TeamID = -1 And Me.wl_Title_empID = -1 Then 'Organization
                        Call Me.wp_Fill_Combo_Employee()
                        'Fill the the employees list
                        Me.cboEmpAssignedTo.SelectedValue = 0
                        Me.cboEmpAssignedTo.Enabled = False
                        Me.cboTeam.Enabled = False
                    End If

                    ' The branches below can overlap. For example, team 3 and employee 0 pass this
                    ' test and also the next one, because 0 >= 0, but both do the same thing.
                    If Me.wl_Title_TeamID >= 0 And Me.wl_Title_empID = 0 Then 'Coordinator
                        Me.cboEmpAssignedTo.SelectedValue = 0
                        Me.cboEmpAssignedTo.Enabled = False
                    End If

                    If Me.wl_Title_TeamID >= 0 And Me.wl_Title_empID >= 0 Then 'Team
                        Me.cboEmpAssignedTo.SelectedValue = 0
                        Me.cboEmpAssignedTo.Enabled = False
                    End If
                Else

                    Me.cboEmpAssignedTo.SelectedValue = 0
                    Me.cboEmpAssignedTo.Enabled = False
                End If
            End If
            ' The refresh buttons copy the combos' final state, including when assignment is
            ' allowed and the combos are left as they were.
            Me.btnRefreshEmployee.Enabled = Me.cboEmpAssignedTo.Enabled
            Me.btnRefreshTeam.Enabled = Me.cboTeam.Enabled
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_GetProfileRights_Team()
        Me.Cursor = Cursors.WaitCursor
        Dim bl_ModuleCanAssign As Boolean
        Dim bw_ModuleCanSearch As Boolean
        Dim bw_ModuleCanPrint As Boolean
        Try
            ' Unlike the assigned-to check, this always reads the team-lead assign module,
            ' whatever CallingFrm is.
            modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_ASSIGNENQUIRY, bl_ModuleCanAssign, bw_ModuleCanPrint, _
                                                                                                      bw_ModuleCanSearch)
            If bl_ModuleCanAssign Then
                bl_CanAssign = True
            Else
                ' The team is cleared before the combo is locked, so a locked combo does not keep
                ' an earlier team choice.
                Me.cboTeam.SelectedValue = 0
                bl_CanAssign = False

            End If
            ' The combo's enabled state follows the stored bl_CanAssign value, so it matches the
            ' rights just read.
            Me.cboTeam.Enabled = bl_CanAssign
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    'check the rights for CUStomerType   Regions Source Pripty Stages Type 
    Private Sub wp_CheckRightsOnLoad()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Sql As String
        Dim bl_CanView As Boolean

        Try
            'For getting profile rights based on the calling form(My Enquires)
            If Not ObjectForm.gl_ProfileID = -1 Then
                ' A profile ID of -1 skips this whole block and leaves the buttons unchanged. A
                ' CallingFrm not listed here leaves bw_Add, bw_Modify, bw_Print and bw_Delete at
                ' whatever they held before, because they are fields.
                Select Case CallingFrm
                    Case "My"
                        modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_ADD, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case "Team"
                        modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_LEADS, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case "Coordinator"
                        modLogin.wf_CheckModuleRights(g_enmModule.COORDINATORLEADS, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case "Organization"
                        modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_VIEW, bw_Add, bw_Modify, bw_Print, bw_Delete)
                End Select
                '________________________________
                'Check Rights for New toolbar item
                '________________________________
                If bw_Add = False Then
                    ' New and Save first follow bw_Add alone. The next block only changes Save
                    ' when both flags agree.
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If

                '________________________________
                'Check Rights for Save toolbar item
                '________________________________
                If bw_Modify = False And bw_Add = False Then
                    ' Worked through: bw_Add False with bw_Modify True leaves Save disabled from
                    ' the step above, and bw_Add True with bw_Modify False leaves it enabled. So
                    ' at load time Save ends up matching bw_Add.
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If

                '________________________________
                'Check Rights for New Delete toolbar item
                '________________________________
                If bw_Delete = False Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete = True Then
                    btnDelete.Enabled = True
                End If

                '________________________________
                'Check Rights for New Print toolbar item
                '________________________________
                If bw_Print = True Then
                    tsddbPrint.Enabled = True
                Else
                    tsddbPrint.Enabled = False
                End If

                ' The PARAMETER module's view right on this profile decides whether the user may
                ' open the lookup editors behind the six add buttons below.
                ls_Sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & " AND profID = " & CStr(ObjectForm.gl_ProfileID)

                ' The returned value is converted to Boolean on assignment. A value that cannot be
                ' converted throws, and the Catch leaves those buttons in their current state.
                bl_CanView = clsDataStore.Access.GetSingleValue(ls_Sql)
                If bl_CanView = True Then
                    btnAddCustomerType.Enabled = True
                    btnAddRegion.Enabled = True
                    btnAddSource.Enabled = True
                    btnAddPriority.Enabled = True
                    btnAddEnqStage.Enabled = True
                    btnAddEnqType.Enabled = True
                Else
                    btnAddCustomerType.Enabled = False
                    btnAddRegion.Enabled = False
                    btnAddSource.Enabled = False
                    btnAddPriority.Enabled = False
                    btnAddEnqStage.Enabled = False
                    btnAddEnqType.Enabled = False
                End If
            End If
            'For add employee button
            btnAddEmployee.Enabled = ow_Main.utmMenu.Tools("mnuEmployee").SharedProps.Enabled

            'for Add team button
            btnAddTeam.Enabled = ow_Main.utmMenu.Tools("mnuTeam").SharedProps.Enabled

            'For getting profile rights based on the calling form(My Enquires)
            Select Case CallingFrm
                ' This runs after the menu-based settings above, so for "My" the add-employee and
                ' refresh-employee buttons end up disabled whatever the menu allows.
                Case "My"
                    btnAddEmployee.Enabled = False
                    btnRefreshEmployee.Enabled = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_DisableRefreshButton()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' These mirror the combos so a refresh button is never usable for a combo that is
            ' locked.
            Me.btnRefreshEmployee.Enabled = Me.cboEmpAssignedTo.Enabled
            Me.btnRefreshTeam.Enabled = Me.cboTeam.Enabled

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_CheckRightsOnGridClick()
        Try
            ' This reuses bw_Modify from the last load check, so Save follows the modify right
            ' once a row is picked, even where bw_Add set it otherwise at load.
            If Not ObjectForm.gl_ProfileID = -1 Then
                If bw_Modify = True Then
                    Me.btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    Me.btnSave.Enabled = False
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
