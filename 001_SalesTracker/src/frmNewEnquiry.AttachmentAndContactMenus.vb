' Handles the enquiry form's menus and grid right-click menus for attachments, FTP files and lead
' contacts. It also loads the four signature texts, toggles and drags the search box, restyles the
' enquiry number, and opens the employee and SMS forms. Each handler shows a wait cursor, reports
' any exception in a critical message box and then restores the arrow cursor. Handlers share form
' state: lg_Edition switches extra behaviour on when it is 5, and wb_IsFTP must be set before
' wp_AddAttachFile runs. Deletions only mark rows IsDeleted in odt_EnqAttachment or odt_EnqFTP,
' and ll_mloc carries the grab point from MouseDown to MouseMove.
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Fills the employee mail, employee SMS, customer mail and customer SMS signature fields from
    ''' the sscText5 column of SystemSettingsChild, using the matching clsApp.eSettings value as
    ''' sscID. A DBNull result becomes an empty string. When lg_Edition is not 5, all four fields
    ''' are set to empty, so later code can concatenate them without null checks.
    ''' </summary>
    Private Sub wp_SetValues_CP()
        Dim ws_hide As Object
        Dim ws_SqlQuery As String
        Try
            If lg_Edition = 5 Then

                ws_SqlQuery = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.EmployeeMail
                ' ws_hide is reused for each of the four lookups, and each lookup is followed by
                ' the same DBNull test before its value is stored.
                ws_hide = clsDataStore.Access.GetSingleValue(ws_SqlQuery)

                If IsDBNull(ws_hide) Then
                    ws_CP_MailSignature_Employee = ""
                Else
                    ws_CP_MailSignature_Employee = ws_hide
                End If
                ws_hide = Nothing

                ws_SqlQuery = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.EmployeeSms
                ws_hide = clsDataStore.Access.GetSingleValue(ws_SqlQuery)

                If IsDBNull(ws_hide) Then
                    ws_CP_SMSSignature_Employee = ""
                Else
                    ws_CP_SMSSignature_Employee = ws_hide
                End If
                ws_hide = Nothing

                ws_SqlQuery = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.CustomerMail
                ws_hide = clsDataStore.Access.GetSingleValue(ws_SqlQuery)

                If IsDBNull(ws_hide) Then
                    ws_CP_MailSignature_Customer = ""
                Else
                    ws_CP_MailSignature_Customer = ws_hide
                End If
                ws_hide = Nothing

                ws_SqlQuery = "Select sscText5 FROM SystemSettingsChild WHERE sscID= " & clsApp.eSettings.CustomerSMS
                ws_hide = clsDataStore.Access.GetSingleValue(ws_SqlQuery)

                If IsDBNull(ws_hide) Then
                    ws_CP_SMSSignature_Customer = ""
                Else
                    ws_CP_SMSSignature_Customer = ws_hide
                End If
                ws_hide = Nothing

            Else
                ws_CP_MailSignature_Employee = ""
                ws_CP_SMSSignature_Employee = ""
                ws_CP_MailSignature_Customer = ""
                ws_CP_SMSSignature_Customer = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the floating search box. Showing it expands the box and places it 600 pixels left of
    ''' the toolstrip's right edge and 10 below its top. For example, a toolstrip with Right 1000
    ''' and Top 0 puts the box at (400, 10). Showing it also hides the date filter and focuses the
    ''' search name box. Hiding it sends focus back to txtName.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If Me.SearchBox.Visible = False Then
                Me.SearchBox.Visible = True
                SearchBox.Expanded = True
                Me.SearchBox.Location = New Point(Me.TlStrip.Right - 600, Me.TlStrip.Top + 10)
                Me.txtSName.Focus()
                Me.uegbDateFilter.Visible = False
            Else
                Me.SearchBox.Visible = False
                Me.txtName.Focus()
            End If
            ' This runs in both branches, so the form is scrolled to its top whenever the search
            ' box is toggled.
            Me.VerticalScroll.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Stores where inside the search box the left button went down, and MouseMove uses that as its
    ''' reference point.
    ''' </summary>
    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to the box. So moving the box by the pointer's offset
                ' from the grab point keeps the grab point under the pointer. Pressing at (20, 5)
                ' and moving to (30, 8) shifts the box by (10, 3). After the move, the pointer is
                ' back at (20, 5) inside the box, so each event applies only the new movement.
                Me.SearchBox.Location = Me.SearchBox.Location + (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnmnuPro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuPro.Click
        Try
            Me.ContextMenuProduct.Show(btnmnuPro, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The exact lowercase text "auto" is shown as a gray Tahoma 9.75 regular placeholder. Any
    ''' other text, including "Auto", gets bold Bookman Old Style 12 in RGB(37, 107, 142).
    ''' </summary>
    Private Sub txtEnquiryNo_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtEnquiryNo.TextChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            If txtEnquiryNo.Text = "auto" Then
                txtEnquiryNo.ForeColor = System.Drawing.Color.DarkGray
                txtEnquiryNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular)
            Else
                txtEnquiryNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(37, Byte), Integer), CType(CType(107, Byte), Integer), CType(CType(142, Byte), Integer))
                txtEnquiryNo.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Keeps one employee form in ObjectForm.ObjFrmEmployee. The first click creates it as an MDI
    ''' child of BasCommon.ow_Main, and later clicks only focus the existing instance.
    ''' </summary>
    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjectForm.ObjFrmEmployee) Then
                ObjectForm.ObjFrmEmployee = New frmEmployee
                ObjectForm.ObjFrmEmployee.MdiParent = BasCommon.ow_Main
                ObjectForm.ObjFrmEmployee.Show()
            Else
                ObjectForm.ObjFrmEmployee.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Reloads the assigned-to employee list. When lg_Edition is 5, a team must be selected first;
    ''' otherwise the error provider flags cboTeam and the list is left alone. A valid selection
    ''' clears that error and loads employees filtered by team. CallingFrm picks the filter: "Team"
    ''' and "Organization" each use their own method, and any other value leaves the list unchanged.
    ''' In other editions, the full employee list is loaded.
    ''' </summary>
    Private Sub btnRefreshEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEmployee.Click
        Me.Cursor = Cursors.Arrow
        Try
            Me.cboEmpAssignedTo.Focus()
            If lg_Edition = 5 Then
                If Me.cboTeam.SelectedIndex = -1 Then
                    ErrNewEnquiry.SetError(cboTeam, "Please select Team.")
                Else
                    ErrNewEnquiry.SetError(cboTeam, "")
                    If cboTeam.Items.Count = 0 Then
                        Call wp_Fill_Combo_Employee()
                    Else
                        Select Case Me.CallingFrm
                            Case "Team"
                                wp_Fill_Combo_Employee_By_TeamID_Team(Me.cboTeam.SelectedValue)
                            Case "Organization"
                                wp_Fill_Combo_Employee_By_TeamID_Org(Me.cboTeam.SelectedValue)
                        End Select
                    End If
                End If
            Else
                Call wp_Fill_Combo_Employee()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiAttachmentAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentAdd.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_AddAttachFile reads wb_IsFTP to decide which kind of file it adds. False means a
            ' regular enquiry attachment here, while tsmiAddFile sets it to True for an FTP file.
            wb_IsFTP = False
            Call wp_AddAttachFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Soft-deletes the attachment in the grid's current row. The row is kept in odt_EnqAttachment
    ''' and only flagged, so later processing still sees it.
    ''' </summary>
    Private Sub tsmiAttachmentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentDelete.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.grdAttachment.RowCount = 0 Then
                MsgBox("Please select a record to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                ' Exit Try skips the deletion and goes straight to restoring the cursor.
                Exit Try
            End If
            Dim wl_StaticID As Int64
            wl_StaticID = Me.grdAttachment.CurrentRow.Cells("AttStaticID").Value
            ' Rows.Find searches by the table's primary key, so AttStaticID must match that key.
            ' If no row is found, Find returns Nothing, the Item access throws, and the handler
            ' shows the message.
            Me.odt_EnqAttachment.Rows.Find(wl_StaticID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiAttachmentView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAttachmentView.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_ViewAttFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the attachment menu just below and right of its button. The grid's right-click opens
    ''' the same menu.
    ''' </summary>
    Private Sub btnmnuEnqAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuEnqAttachment.Click
        Me.cmsAttachment.Show(btnmnuEnqAttachment, 10, 15)
    End Sub

    ''' <summary>
    ''' On a right click, opens the attachment menu at the click point, in the grid's own
    ''' coordinates.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim ptTemp As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ptTemp.X = e.X
                ptTemp.Y = e.Y
                Me.cmsAttachment.Show(Me.grdAttachment, ptTemp)
                ptTemp = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddFile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' True sends wp_AddAttachFile down its FTP path, and the new file lands in the FTP
            ' list rather than the regular attachments.
            wb_IsFTP = True
            Call wp_AddAttachFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiViewFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiViewFile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ViewFTPFile()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Flags the current FTP file row IsDeleted without removing it. An empty grid gets both a
    ''' message box and an error-provider mark on grdFTP. When lg_Edition is 5, wp_TotalCount runs
    ''' afterwards so the totals reflect the deletion.
    ''' </summary>
    Private Sub tsmiDeleteFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeleteFile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.grdFTP.RowCount = 0 Then
                MsgBox("Please select a File to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrNewEnquiry.SetError(Me.grdFTP, "Please select a File to delete")
                Exit Try
            End If
            Dim wl_StaticID As Int64
            wl_StaticID = Me.grdFTP.CurrentRow.Cells("efStaticID").Value
            Me.odt_EnqFTP.Rows.Find(wl_StaticID).Item("IsDeleted") = True
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' On a right click, opens the FTP file menu at the click point inside grdFTP, matching the
    ''' attachment grid's behaviour.
    ''' </summary>
    Private Sub grdFTP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim ptTemp As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ptTemp.X = e.X
                ptTemp.Y = e.Y
                Me.cmsFTP.Show(Me.grdFTP, ptTemp)
                ptTemp = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnmnuCmsAttachS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuCmsAttachS.Click
        Me.cmsFTP.Show(btnmnuCmsAttachS, 10, 15)
    End Sub

    Private Sub btnmnuContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuContact.Click
        Me.cmsContact.Show(btnmnuContact, 10, 15)
    End Sub

    ''' <summary>
    ''' On a right click, opens the contact menu at the click point inside grdLeadContact, the same
    ''' menu the contact button shows.
    ''' </summary>
    Private Sub grdLeadContact_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdLeadContact.MouseDown
        Dim ptTemp As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                ptTemp.X = e.X
                ptTemp.Y = e.Y
                Me.cmsContact.Show(Me.grdLeadContact, ptTemp)
                ptTemp = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiAddCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAddCon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_AddContactDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opens frmCustomerContact modally with static ID 0 and gives it the form's
    ''' wodt_LeadContactDetail table to work on. Because ShowDialog blocks, the count refresh for
    ''' lg_Edition 5 runs only after the dialog closes.
    ''' </summary>
    Private Sub wp_AddContactDetails()
        Me.Cursor = Cursors.WaitCursor
        Dim ObjContact As New frmCustomerContact
        Try
            ObjContact.CusContactstaticID = 0
            ObjContact.CustomerContact = Me.wodt_LeadContactDetail
            ObjContact.ShowDialog()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ObjContact = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opens the same contact dialog for the selected contact. The dialog gets the ID from the
    ''' first column of the current row and the shared wodt_LeadContactDetail table. An empty grid
    ''' sets an error-provider mark and shows a message instead.
    ''' </summary>
    Private Sub wp_EditContactDetails()
        Me.Cursor = Cursors.WaitCursor
        Dim wl_StaticID As Int64
        Dim wo_datarow As DataRow
        Dim ObjContact As New frmCustomerContact
        Try
            If Me.grdLeadContact.RowCount = 0 Then
                ErrNewEnquiry.SetError(Me.grdLeadContact, "No Contact Details found to Edit")
                MsgBox("Please Select a Contact Details To Edit", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Try
            End If
            ' Item takes (column, row), so this reads column 0 of the current row as the contact's
            ' static ID.
            wl_StaticID = grdLeadContact.Item(0, Me.grdLeadContact.CurrentRow.Index).Value
            ObjContact = New frmCustomerContact
            ObjContact.CusContactstaticID = wl_StaticID
            ObjContact.CustomerContact = Me.wodt_LeadContactDetail
            ObjContact.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            wo_datarow = Nothing
            ObjContact = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiEditCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEditCon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_EditContactDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiDeleteCon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeleteCon.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_DeleteContacts()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Prepares an SMS about this enquiry in the single shared frmSMS. Executive picks whose name
    ''' and mobile number fill the recipient. An ID of 0 gives the name "- UNASSIGNED -" and no
    ''' number. Otherwise the Employee table is queried, and a DBNull name or number becomes an
    ''' empty string.
    ''' </summary>
    Private Sub wp_EmployeeSms(ByVal Executive As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wl_EmpID As Int64
            Dim wl_EnqueryID As Int64
            Dim ws_EmpName, ws_EmpMobile, ws_Message, ws_SqlQuery As String
            Dim wo_table As New DataTable
            ws_EmpMobile = ""
            ws_EmpName = ""
            ' The enquiry number text is converted to Int64. While it still reads "auto", the
            ' conversion throws and the handler reports it, so no SMS form opens.
            wl_EnqueryID = Me.txtEnquiryNo.Text
            ' True takes the employee chosen in the assigned-to box. False takes the logged-in user (Me).
            If Executive = True Then
                wl_EmpID = Me.cboEmpAssignedTo.SelectedValue
            Else
                wl_EmpID = gl_EmpID
            End If
            If wl_EmpID <> 0 Then
                ws_SqlQuery = "SELECT emp.empName , emp.empMobileNo FROM  Employee emp  WHERE emp.empID = " & wl_EmpID
                wo_table = clsDataStore.Access.FillStatement(ws_SqlQuery)
                ' Only the first returned row is read, because the query is filtered on a single
                ' empID.
                If IsDBNull(wo_table.Rows(0).Item("empName")) Then
                    ws_EmpName = ""
                Else
                    ws_EmpName = wo_table.Rows(0).Item("empName")
                End If
                If IsDBNull(wo_table.Rows(0).Item("empMobileNo")) Then
                    ws_EmpMobile = ""
                Else
                    ws_EmpMobile = wo_table.Rows(0).Item("empMobileNo")
                End If
            Else
                ws_EmpName = "- UNASSIGNED -"
                ws_EmpMobile = ""
            End If

            ' The message is built line by line. For enquiry 1024 it reads "LN: 1024", then the
            ' name, "CP: " plus the contact person, a blank line, the address, another blank line,
            ' and then "T: ", "M: " and "E: " lines. An empty textbox leaves its label with
            ' nothing after it.
            ws_Message = "LN: " & wl_EnqueryID & vbNewLine & Me.txtName.Text & vbNewLine & "CP: " & Me.txtContactPerson.Text & vbNewLine & vbNewLine & Me.txtAddress.Text & vbNewLine & vbNewLine & "T: " & Me.txtTelNo.Text & vbNewLine & "M: " & Me.txtMobileNo.Text & vbNewLine & "E: " & Me.txtEmailId.Text

            ' Only a fresh frmSMS receives the new name, number and message. If one is already
            ' held in ObjectForm.objfrmSMS, it is only restored and focused, keeping its earlier
            ' content.
            If IsNothing(ObjectForm.objfrmSMS) Then
                ObjectForm.objfrmSMS = New frmSMS
                ObjectForm.objfrmSMS.SMSName = ws_EmpName
                ObjectForm.objfrmSMS.SMSMobile = ws_EmpMobile
                ObjectForm.objfrmSMS.SMSMessage = ws_Message
                ObjectForm.objfrmSMS.p_CallingFrm = "Employee"
                ' With no mobile number, pCanSendSMS is set to False before the form opens.
                If ws_EmpMobile = "" Then
                    ObjectForm.objfrmSMS.pCanSendSMS = False
                Else
                    ObjectForm.objfrmSMS.pCanSendSMS = True
                End If
                ObjectForm.objfrmSMS.ShowDialog()
            Else
                ObjectForm.objfrmSMS.WindowState = FormWindowState.Normal
                ObjectForm.objfrmSMS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
