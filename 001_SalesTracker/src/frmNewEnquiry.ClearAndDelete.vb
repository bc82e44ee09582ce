' Sends new-lead notifications and implements the clear and delete steps of the lead entry form's
' ITransaction contract. The mail and SMS routines look up the employee chosen in cboEmpAssignedTo
' and build messages from the lead number in wl_enqID and the name in txtName. wp_Clear zeroes
' wl_enqID and blanks txtName, so any notification must run before it. wp_Clear resets every input
' and reloads lookup lists whose reload flags are set. wp_Delete removes the lead's rows in one
' database transaction, then its stored files, then its grid row, and finally hands off to
' wp_New(0).
Imports SalesTracker.BasCommon
Imports SalesTracker.clsApp
Imports SalesTracker.clsApp.Utility
Imports SalesTracker.Reports
Imports SalesTracker.clsDataStore
Imports Microsoft.Office.Interop

Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports ZipHelper
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction


#Region "Email/SMS"
    ''' <summary>
    ''' Sends nothing when the employee has no email address stored; a null empEmail becomes an
    ''' empty string so that the check below skips the send.
    ''' </summary>
    Private Sub wp_Notify_EmployeeMail()

        ' The cursor is reset after the Try block, so the wait cursor is cleared whether the send
        ' succeeds or fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wo_Mail As New clsApp.Utility.Mail.Employee

            Dim wl_EmpID As Long

            Dim wo_dt_Employee As New DataTable

            Dim ws_MailID As String
            Dim ws_MailSubject As String
            Dim ws_MailBody As String
            Dim ws_EmpName As String
            Dim ws_SQuery As String

            wl_EmpID = cboEmpAssignedTo.SelectedValue
            ws_SQuery = " SELECT empName, empEmail " & _
                        " FROM EMPLOYEE " & _
                        " WHERE empID= " & wl_EmpID

            ' If no EMPLOYEE row matches the selected ID, Rows(0) throws, and the Catch below
            ' shows that message instead of sending.
            wo_dt_Employee = Access.FillStatement(ws_SQuery)

            If IsDBNull(wo_dt_Employee.Rows(0)("empName")) Then
                ws_EmpName = ""
            Else
                ws_EmpName = wo_dt_Employee.Rows(0)("empName")
            End If


            If IsDBNull(wo_dt_Employee.Rows(0)("empEmail")) Then
                ws_MailID = ""
            Else
                ws_MailID = wo_dt_Employee.Rows(0)("empEmail")
            End If

            If ws_MailID <> "" Then
                ' Subject and body read wl_enqID and txtName at call time, so a cleared form would
                ' produce lead number 0 and a blank name.
                ws_MailSubject = "SalesTracker : New Lead Number " & wl_enqID
                ws_MailBody = "Hi " & ws_EmpName & "," & vbCrLf & vbCrLf & "You have got new Lead." & vbCrLf & _
                                     "Lead Number : " & wl_enqID & vbCrLf & _
                                     "Name : " & txtName.Text & _
                                     vbCrLf & vbCrLf & "Login to SalesTracker for more details" & _
                                     vbCrLf & vbCrLf & "SalesTracker" & vbCrLf & vbCrLf & ws_CP_MailSignature_Employee
                ' The signature comes from ws_CP_MailSignature_Employee, which is not set in this
                ' method and is appended after the fixed footer.
                wo_Mail.SendMail(ws_MailID, ws_MailSubject, ws_MailBody)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Mirrors the mail routine but reads empMobileNo and skips sending when the number is null or
    ''' empty.
    ''' </summary>
    Private Sub wp_Notify_EmployeeSMS()

        Me.Cursor = Cursors.WaitCursor
        Try

            Dim wl_EmpID As Long

            Dim wo_dt_employee As New DataTable
            Dim ws_MobileNumber As String
            Dim ws_SQuery As String
            Dim ws_SMS As String


            wl_EmpID = cboEmpAssignedTo.SelectedValue
            ws_SQuery = " SELECT empMobileNo " & _
                        " FROM EMPLOYEE " & _
                        " WHERE empID= " & wl_EmpID

            wo_dt_employee = Access.FillStatement(ws_SQuery)

            If IsDBNull(wo_dt_employee.Rows(0)("empMobileNo")) Then
                ws_MobileNumber = ""
            Else
                ws_MobileNumber = wo_dt_employee.Rows(0)("empMobileNo")
            End If

            If ws_MobileNumber <> "" Then


                ' The text ends with ws_CP_SMSSignature_Employee, the SMS counterpart of the mail
                ' signature, and likewise uses the current lead number and name.
                ws_SMS = "New Lead for you." & vbCrLf & _
                                            "Lead No.: " & wl_enqID & vbCrLf & _
                                            "Name: " & txtName.Text & _
                                            vbCrLf & vbCrLf & "Login to SalesTracker for more details." & _
                                            vbCrLf & vbCrLf & "SalesTracker" & vbCrLf & vbCrLf & ws_CP_SMSSignature_Employee


                ' Assigns the form-level wo_SMSEmployee a new sender on each call instead of
                ' reusing a local instance.
                wo_SMSEmployee = New clsApp.Utility.SMS.Employee
                wo_SMSEmployee.SendSMS(ws_MobileNumber, ws_SMS)

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Database Transaction"

    ''' <summary>
    ''' Returns the form to a blank new-lead state; any exception is reported in a message box, and
    ''' the steps after the failing one are skipped.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear

        Try

            ' Zeroing both IDs marks the form as holding no saved lead or customer.
            wl_enqID = 0
            wl_cusID = 0

            ' Setting Value to Today when MaxDate is already in the past would throw, because
            ' DateTimePicker rejects values above MaxDate. For example, with MaxDate of yesterday,
            ' only the limit is moved to the license expiry date and Value is left unchanged.
            If dtpEnqDate.MaxDate < Today Then
                dtpEnqDate.MaxDate = og_License.ExpiryDate
            Else
                dtpEnqDate.Value = Today
            End If



            dtpEnqTime.ResetText()
            txtContactPerson.Text = ""
            txtAddress.Text = ""
            txtTelNo.Text = ""

            txtMobileNo.Text = ""
            txtEmailId.Text = ""
            txtWebsite.Text = ""
            txtReferredBy.Text = ""

            txtRemarks.Text = ""

            txtName.Text = ""
            picCustomer.Visible = False
            picCustomer.Tag = ""
            txtAmount.Text = ""
            txtAttendedBy.Text = ""
            txtStatus.Text = ""
            txtTotalAmount.Text = ""
            txtName.Focus()

            ' SelectedIndex is set to -1 only when a combo has items, and the same guard is used
            ' for every lookup combo below.
            If cboEnqType.Items.Count > 0 Then
                cboEnqType.SelectedIndex = -1
            End If
            dtpClosureDate.Value = Today
            dtpClosureDate.Checked = False

            ' Clearing these tables empties the product, attachment, FTP, link and lead-contact
            ' grids bound to them.
            dt_EnqProdDetail.Clear()
            odt_EnqAttachment.Clear()
            odt_EnqFTP.Clear()
            odt_EnqLink.Clear()
            wodt_LeadContactDetail.Clear()

            If cboCustType.Items.Count > 0 Then
                cboCustType.SelectedIndex = -1
            End If

            If cboSource.Items.Count > 0 Then
                cboSource.SelectedIndex = -1
            End If


            If cboPriority.Items.Count > 0 Then
                cboPriority.SelectedIndex = -1
            End If

            If cboRegion.Items.Count > 0 Then
                cboRegion.SelectedIndex = -1
            End If

            If cboEnqStage.Items.Count > 0 Then
                cboEnqStage.SelectedIndex = -1
            End If


            ' Blanks every error-provider message so validation icons from the previous lead do
            ' not carry over.
            ErrNewEnquiry.SetError(txtName, "")
            ErrNewEnquiry.SetError(txtEmailId, "")
            ErrNewEnquiry.SetError(cboCustType, "")
            ErrNewEnquiry.SetError(cboRegion, "")

            ErrNewEnquiry.SetError(grdFTP, "")
            ErrNewEnquiry.SetError(grdLeadContact, "")
            ErrNewEnquiry.SetError(grdProductDetail, "")

            ErrNewEnquiry.SetError(grdNewEnquiry, "")

            ErrNewEnquiry.SetError(cboEmpAssignedTo, "")

            ErrNewEnquiry.SetError(grdAttachment, "")
            ErrNewEnquiry.SetError(cboTeam, "")

            ' When the form is opened from "Team" with no fixed employee (wl_Title_empID = 0), the
            ' assignee combo is unlocked.
            If CallingFrm = "Team" Then

                If wl_Title_empID = 0 Then
                    cboEmpAssignedTo.Enabled = True
                End If

            End If

            ' A disabled assignee combo keeps its selection, so a locked assignment survives the
            ' clear.
            If cboEmpAssignedTo.Enabled = True Then
                cboEmpAssignedTo.SelectedIndex = -1
            End If

            ' Each reload flag is reset after its reload, so lookup lists are refetched only after
            ' they have been marked as changed.
            If wb_Reload_Region = True Then
                wp_Fill_Load()
                wb_Reload_Region = False
            End If

            If wb_Reload_Type = True Then
                wp_Fill_Load()
                wb_Reload_Type = False
            End If

            If wb_Reload_Source = True Then
                wp_Fill_Load()
                wb_Reload_Source = False
            End If

            If wb_Reload_Priority = True Then
                wp_Fill_Load()
                wb_Reload_Priority = False
            End If

            ' Editions other than EnterpriseTeam reload the employee list, while EnterpriseTeam
            ' reloads the team list instead.
            If lg_Edition <> clsApp.Generic.eEdition.EnterpriseTeam Then
                If wb_Reload_AssignEmp = True Then
                    wp_Fill_Combo_Employee()
                    wb_Reload_AssignEmp = False
                End If
            End If

            If wb_Reload_Stage = True Then
                wp_Fill_Load()
                wb_Reload_Stage = False
            End If

            If wb_Reload_EnquiryType = True Then
                wp_Fill_Load()
                wb_Reload_EnquiryType = False
            End If

            If lg_Edition = clsApp.Generic.eEdition.EnterpriseTeam Then

                If wb_Reload_Team = True Then
                    wp_Fill_Combo_Team()
                    wb_Reload_Team = False
                End If

            End If

            ' Rights are reapplied after the combos are reloaded and enabled, so they can override
            ' the enabling done above.
            wp_CheckRightsOnLoad()

            chkCusMail.CheckState = CheckState.Unchecked
            chkCusSMS.CheckState = CheckState.Unchecked
            chkEmpMail.CheckState = CheckState.Unchecked
            chkEmpSMS.CheckState = CheckState.Unchecked


            ' In the EnterpriseTeam edition, the totals are refreshed and the closure progress bar
            ' and its label are hidden.
            If lg_Edition = clsApp.Generic.eEdition.EnterpriseTeam Then
                wp_TotalCount()
                pbClosure.Visible = False
                lblClosureStatus.Visible = False

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Removes the lead in wl_enqID from the database, its attachment folders and the lead grid, in
    ''' that order.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim wo_DBTran As New Access.Transaction
        Dim ws_SQuery As String = String.Empty
        Dim odr_SelectedRecord As DataRow


        Try
            'Inform to all attachmentgrid rows delete the file


            wo_DBTran.BeginTransaction()

            ' Child rows are deleted before the Enquiry row, so the lead row is removed last
            ' inside the same transaction.
            ws_SQuery = "DELETE FROM EnquiryProduct WHERE enqID=" & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)


            ws_SQuery = "DELETE FROM Followup WHERE enqID=" & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)


            ws_SQuery = "DELETE FROM EnquiryLink WHERE enqID=" & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)


            ws_SQuery = "DELETE FROM LeadContact WHERE enqID=" & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)

            ' Attachment and FTP rows are deleted only when their feature flag is on, and the same
            ' flags control file removal after the commit.
            If wb_EnableAttachment Then
                ws_SQuery = "DELETE FROM EnquiryAttachment WHERE enqID=" & wl_enqID
                wo_DBTran.DeleteStatement(ws_SQuery)
            End If

            If wb_EnableAttachment_S Then
                ws_SQuery = "DELETE FROM EnquiryFTP WHERE enqID=" & wl_enqID
                wo_DBTran.DeleteStatement(ws_SQuery)
            End If

            ' OrderProduct rows linked to the lead go too, so orders built from it lose those
            ' product lines.
            ws_SQuery = "DELETE FROM OrderProduct WHERE enqID=" & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)

            ws_SQuery = "DELETE FROM Enquiry WHERE enqID = " & wl_enqID
            wo_DBTran.DeleteStatement(ws_SQuery)

            ws_SQuery = Nothing

            wo_DBTran.CommitTransaction()

            ' Files are removed only once the database delete has been committed.
            Try
                ' The names to delete come from odt_EnqAttachment as loaded in the form, so only
                ' files listed there are removed one by one; the folder delete then removes
                ' anything left.
                If wb_EnableAttachment Then
                    For Each odr_SelectedRecord In odt_EnqAttachment.Rows
                        'Delete One Attachment Attanchment
                        wo_cpAttachment.DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, odr_SelectedRecord.Item("eaFileName"))
                    Next
                    'Here we make sure whether all attanchments are deleted or not.
                    wo_cpAttachment.DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, "Thumbs.db")

                    'If we found that any files or sub-folders are still exits then delete.
                    wo_cpAttachment.DeleteFolder(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID)
                End If

                If wb_EnableAttachment_S Then

                    ' This store's DeleteFile takes the file name first and the module and ID
                    ' after, which is the reverse of wo_cpAttachment's argument order.
                    For Each odr_SelectedRecord In odt_EnqFTP.Rows
                        wo_cpAttachmentS.DeleteFile(odr_SelectedRecord.Item("efFileName"), clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                    Next

                    ' Thumbs.db is removed explicitly so that the folder delete that follows finds
                    ' no leftover system file.
                    wo_cpAttachmentS.DeleteFile("Thumbs.db", clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                    wo_cpAttachmentS.DeleteFolder(clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                End If
            Catch exFile As Exception
                ' A file error is shown here and does not reach the outer Catch, so the committed
                ' delete still proceeds to the grid update.
                MsgBox(exFile.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

            ' Setting the primary key makes Rows.Find possible; Find returns Nothing when the lead
            ' is not in the loaded table.
            odt_enquiry.PrimaryKey = New DataColumn() {odt_enquiry.Columns("enqID")}
            odr_SelectedRecord = odt_enquiry.Rows.Find(wl_enqID)
            Dim wi_Index As Long

            wi_Index = odt_enquiry.Rows.IndexOf(odr_SelectedRecord)
            ' With no matching row, IndexOf gives -1, so Delete is skipped and the grid keeps its
            ' rows unchanged.
            If wi_Index <> -1 Then
                odr_SelectedRecord.Delete()
            End If

            ' Delete marks the row as deleted, and the default view then hides it; the descending
            ' sort keeps the newest leads first.
            odt_enquiry.DefaultView.Sort = "enqID Desc"
            grdNewEnquiry.DataSource = odt_enquiry

            ' The grid is updated only after the commit, so it keeps the lead if the delete is
            ' rolled back.
            MsgBox("Lead Deleted.", MsgBoxStyle.Information, "SalesTracker")

            ' wp_New is called with 0 after the message, so the form moves on from the deleted
            ' lead.
            wp_New(0)

        Catch ex As Exception
            ' Any database failure before the commit undoes every delete statement issued in this
            ' transaction.
            wo_DBTran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


#End Region

End Class
