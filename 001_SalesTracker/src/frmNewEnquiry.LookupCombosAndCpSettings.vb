' Fills the new-enquiry form's lookup combo boxes and applies control-panel switches for
' attachments and notifications. wp_Fill loads six lookup lists in the same way: a usrChild query
' filtered by a parent key and an active flag, sorted by name, bound with usrcName shown and
' usrcID as the value, then left with nothing selected. After that it picks which team and
' employee lists to fill, and which to lock, from lg_Edition and CallingFrm. The settings methods
' either copy control-panel values into form fields or disable and uncheck an SMS or mail check
' box when that feature is off. Every method catches its own exceptions and shows them in a
' message box, so a failed step ends only that method and its caller carries on.
#Region "Imports"

Imports SalesTracker.VB

#End Region


Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements SalesTracker.ITransaction

#Region "Controls"
#End Region

#Region "Control Panel"

#End Region

#Region "Variables"

#End Region



#Region "Functions"

    ''' <summary>
    ''' Loads the six lookup lists first, then branches on lg_Edition and CallingFrm. A CallingFrm
    ''' value matching no Case leaves the team and employee combos unfilled.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Call Me.wp_Fill_Combo_Region()
            Call Me.wp_Fill_Combo_CustomerType()
            Call Me.wp_Fill_Combo_SourceType()
            Call Me.wp_Fill_Combo_PriorityType()
            Call Me.wp_Fill_Combo_LeadStage()
            Call Me.wp_Fill_Combo_LeadType()
            ' With edition 5 the team combo is involved as well. Every other edition only deals
            ' with the employee combo.
            If lg_Edition = 5 Then
                Select Case Me.CallingFrm
                    ' The enquiry is pinned to the title employee: the list is filled, that
                    ' employee is selected and the combo is locked.
                    Case "My"
                        Call Me.wp_Fill_My_team()
                        Call Me.wp_Fill_Combo_Employee()
                        ' Set only after wp_Fill_Combo_Employee has bound the list. A
                        ' SelectedValue given before binding has nothing to match and is lost,
                        ' and so has a Long one on Mono: the list's int column holds Integers.
                        Me.cboEmpAssignedTo.SelectedValue = CInt(Me.wl_Title_empID)
                        Me.cboEmpAssignedTo.Enabled = False
                    Case "Coordinator"
                        Call Me.wp_Fill_Combo_Team()
                        If Me.wl_Title_TeamID = -1 Then
                            Me.cboTeam.Enabled = True
                        Else
                            Me.cboTeam.Enabled = False
                        End If
                        Call Me.wp_Fill_Combo_Employee()
                        Me.cboEmpAssignedTo.SelectedValue = CInt(Me.wl_Title_empID)
                        Me.cboEmpAssignedTo.Enabled = False
                        Me.cboTeam.SelectedValue = CInt(Me.wl_Title_TeamID)
                        Me.cboTeam.Enabled = False
                    Case "Team"

                        ' Only the teams returned for the employee are loaded. When there are any,
                        ' the title team is selected, its employees are loaded and the team combo
                        ' is locked.
                        Call Me.wp_Fill_Combo_Team_By_Employee()
                        If Me.cboTeam.Items.Count > 0 Then
                            Me.cboTeam.SelectedValue = CInt(Me.wl_Title_TeamID)
                            Call Me.wp_Fill_Combo_Employee_By_TeamID_Team(Me.wl_Title_TeamID)
                            Me.cboTeam.Enabled = False
                        Else
                            ' With no team rows, the title fields fall back to ID 0 and the name
                            ' "<No Team>", and the employee combo is not filled on this path.
                            Me.wl_Title_TeamID = 0
                            Me.ws_Title_TeamName = "<No Team>"
                        End If

                    ' Only the team list is filled here. The employee combo is left for later
                    ' code, and nothing is locked.
                    Case "Organization"
                        If lg_Edition = 5 Then
                            Call Me.wp_Fill_Combo_Team()

                        Else
                            Call Me.wp_Fill_Combo_Employee()

                        End If
                End Select
            Else
                ' Outside edition 5 there is no team combo handling. "My" pins and locks the title
                ' employee, while "Organization" leaves the filled employee list open for choice.
                Select Case Me.CallingFrm
                    Case "My"
                        Call Me.wp_Fill_Combo_Employee()
                        Me.cboEmpAssignedTo.SelectedValue = CInt(Me.wl_Title_empID)
                        Me.cboEmpAssignedTo.Enabled = False
                    Case "Organization"

                        Call Me.wp_Fill_Combo_Employee()

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Fill_Combo_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ' The parent key picks which lookup group of usrChild rows is read. The value for True
            ' comes from ClsValueParser.BooleanValue, so the literal in the query is whatever form
            ' that method returns.
            ls_SQLSELECT = _
            "select usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Region & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                 & " ORDER BY usrcName ASC"
            ' The rows from FillStatement become the binding source. DisplayMember and ValueMember
            ' then choose the shown column and the column that SelectedValue reads and matches.
            Me.cboRegion.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboRegion.DisplayMember = "usrcName"
            Me.cboRegion.ValueMember = "usrcID"
            ' Binding a non-empty list selects its first row, so the index is reset to -1 to show
            ' a blank combo. The count check skips the reset when the query returns no rows.
            If Me.cboRegion.Items.Count > 0 Then
                Me.cboRegion.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits after the Try block, so the arrow cursor comes back even when an error was
        ' shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as the region list, using the CustomerType key and cboCustType.
    ''' </summary>
    Private Sub wp_Fill_Combo_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.CustomerType & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                   & " ORDER BY usrcName ASC"
            Me.cboCustType.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboCustType.DisplayMember = "usrcName"
            Me.cboCustType.ValueMember = "usrcID"
            If Me.cboCustType.Items.Count > 0 Then
                Me.cboCustType.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, using the Source key and cboSource.
    ''' </summary>
    Private Sub wp_Fill_Combo_SourceType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Source & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                   & " ORDER BY usrcName ASC"
            Me.cboSource.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboSource.DisplayMember = "usrcName"
            Me.cboSource.ValueMember = "usrcID"
            If Me.cboSource.Items.Count > 0 Then
                Me.cboSource.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Same pattern, using the Priority key and cboPriority.
    ''' </summary>
    Private Sub wp_Fill_Combo_PriorityType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.Priority & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                & " ORDER BY usrcName ASC"
            Me.cboPriority.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboPriority.DisplayMember = "usrcName"
            Me.cboPriority.ValueMember = "usrcID"
            If Me.cboPriority.Items.Count > 0 Then
                Me.cboPriority.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, using the LeadStage key and cboEnqStage.
    ''' </summary>
    Private Sub wp_Fill_Combo_LeadStage()

        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.LeadStage & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                 & " ORDER BY usrcName ASC"
            Me.cboEnqStage.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboEnqStage.DisplayMember = "usrcName"
            Me.cboEnqStage.ValueMember = "usrcID"
            If Me.cboEnqStage.Items.Count > 0 Then
                Me.cboEnqStage.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, using the LeadType key and cboEnqType.
    ''' </summary>
    Private Sub wp_Fill_Combo_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.LeadType & _
                 "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                  & " ORDER BY usrcName ASC"
            Me.cboEnqType.DataSource = clsDataStore.Access.FillStatement(ls_SQLSELECT)
            Me.cboEnqType.DisplayMember = "usrcName"
            Me.cboEnqType.ValueMember = "usrcID"
            If Me.cboEnqType.Items.Count > 0 Then
                Me.cboEnqType.SelectedIndex = -1
            End If
            ls_SQLSELECT = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reloads only the six lookup lists. The team and employee combos keep their items, selections
    ''' and enabled states.
    ''' </summary>
    Private Sub wp_Fill_Refresh()
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Each inner method clears its own selection, so anything chosen before a refresh in
            ' these six combos is lost.
            Call Me.wp_Fill_Combo_Region()
            Call Me.wp_Fill_Combo_CustomerType()
            Call Me.wp_Fill_Combo_SourceType()
            Call Me.wp_Fill_Combo_PriorityType()
            Call Me.wp_Fill_Combo_LeadStage()
            Call Me.wp_Fill_Combo_LeadType()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Shows gs_DeleteProcdureMSG as a critical message before touching any combo. It then selects
    ''' the first team and first employee, or clears a combo that has no items, and locks both.
    ''' </summary>
    Private Sub wp_Set_Coordinator_Title()

        Try
            MsgBox(gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")

            If Me.cboTeam.Items.Count > 0 Then
                Me.cboTeam.SelectedIndex = 0
            Else
                Me.cboTeam.SelectedIndex = -1
            End If
            Me.cboTeam.Enabled = False

            ' Selects the first employee when there is one; otherwise the selection is cleared.
            If Me.cboEmpAssignedTo.Items.Count > 0 Then
                Me.cboEmpAssignedTo.SelectedIndex = 0
            Else
                Me.cboEmpAssignedTo.SelectedIndex = -1
            End If
            Me.cboEmpAssignedTo.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Reads the empShowCustomer_syscID column for the employee ObjectForm.gl_EmpID into
    ''' wl_ShowCustomer. The column is wrapped in ClsFieldParser.FieldIsNull with 0 as its second
    ''' argument.
    ''' </summary>
    Private Sub wp_GetShowCustomer()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQLSELECT As String
        Try
            ls_SQLSELECT = _
            "Select " & ClsFieldParser.FieldIsNull("empShowCustomer_syscID", 0) & _
            " From Employee WHERE  empID = " & ObjectForm.gl_EmpID
            ' If the read or the CLng conversion throws, wl_ShowCustomer keeps whatever value it
            ' had before.
            wl_ShowCustomer = CLng(clsDataStore.Access.GetSingleValue(ls_SQLSELECT))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only editions 5 and 7 read attachment settings. For any other edition the attachment fields
    ''' stay as they were.
    ''' </summary>
    Private Sub wp_CP_Settings()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Or lg_Edition = 7 Then


                ' Each control-panel object is kept in a form field, and its flags and path are
                ' copied into separate fields for later use.
                Me.wo_cpAttachment = New clsControlPanel.Attachment
                Me.wb_EnableAttachment = Me.wo_cpAttachment.pIsAttachment
                Me.ws_AttachmentPath = Me.wo_cpAttachment.pAttachmentFilePath

                Me.wo_cpAttachmentS = New clsControlPanel.AttachmentS
                Me.wb_EnableAttachment_S = Me.wo_cpAttachmentS.pIsAttachmentS

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Reads the employee SMS switch once and releases the object. The check box is only ever
    ''' disabled here: when the feature is on, its state is left as set elsewhere.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_Sms As New clsApp.Utility.SMS.Employee()
            Dim wb_IsEnabled As Boolean = lo_Sms.IsEnable
            lo_Sms = Nothing

            ' Unchecking as well as disabling makes sure a locked box cannot still be in the
            ' ticked state.
            If wb_IsEnabled = False Then
                Me.chkEmpSMS.Enabled = False
                Me.chkEmpSMS.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same rule as the employee SMS check, applied to chkEmpMail through the employee mail
    ''' setting.
    ''' </summary>
    Private Sub wp_Get_CP_EmployeeMail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_Mail As New clsApp.Utility.Mail.Employee()
            Dim wb_IsEnabled As Boolean = lo_Mail.IsEnable
            lo_Mail = Nothing

            If wb_IsEnabled = False Then
                Me.chkEmpMail.Enabled = False
                Me.chkEmpMail.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same rule applied to chkCusSMS through the customer SMS setting.
    ''' </summary>
    Private Sub wp_Get_CP_CustomerSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_Sms As New clsApp.Utility.SMS.Customer()
            Dim wb_IsEnabled As Boolean = lo_Sms.IsEnable
            lo_Sms = Nothing

            If wb_IsEnabled = False Then
                Me.chkCusSMS.Enabled = False
                Me.chkCusSMS.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same rule applied to chkCusMail through the customer mail setting.
    ''' </summary>
    Private Sub wp_Get_CP_CustomerMail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_Mail As New clsApp.Utility.Mail.Customer()
            Dim wb_IsEnabled As Boolean = lo_Mail.IsEnable
            lo_Mail = Nothing

            If wb_IsEnabled = False Then
                Me.chkCusMail.Enabled = False
                Me.chkCusMail.Checked = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


End Class
