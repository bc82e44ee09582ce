Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form

    Implements ITransaction

    ''' <summary>
    '''     User Story 	:	188 Show remarks 	
    '''     Date        :   19 Jan 2011
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        '------------------------------------Cursor-----------------------
        Cursor = Cursors.WaitCursor

        ' Every insert below goes through this one transaction, so the enquiry and all its child
        ' rows are either committed together or rolled back together.
        Dim lo_Tran As New clsDataStore.Access.Transaction
        Dim lo_Enq As DataRow
        Dim lo_ProductList As DataRow
        Dim ls_enqDate, ls_enqName, ls_enqcontactperson, ls_enqaddress, ls_enqTel, ls_enqMoblie, ls_enqemail, ls_enqWebsite, ls_enqReferredBy, ls_enqRemark As String
        Dim li_LeadID As Int64
        Dim ll_LeadContID As Int64
        Dim ll_EnqProdID As Int64
        Dim ld_EnqAmount As Double
        Dim ls_txtAttendedBy As String
        Dim ll_SourceID As Int64
        Dim ll_priorityID As Int64
        Dim ll_cusTypeID As Int64
        Dim ll_regionID As Int64
        Dim ll_enqstageID As Int64
        Dim ll_EnqTypeID As Int64
        Dim ll_TeamID As Int64
        Dim ls_ClosureDate As String
        Dim ls_FTPFileName As String
        Dim ls_SQL, ls_lConName, ls_lConEmailID, ls_lConMobile, ls_lConDesignation, ls_lConAddress, ls_lConTelephone As String
        Dim ls_EmpName, ls_teamName As String
        Dim lo_ex As Exception
        Try
            ' The transaction is opened before any insert. The Catch block rolls it back on any
            ' failure, including one thrown after some rows have already been inserted.
            lo_Tran.BeginTransaction()

            'Lead
            ls_enqDate = Format(dtpEnqDate.Value.Date, "yyyy/MM/dd")
            ' The picker's short-time text is parsed back into a Date, so only hours and minutes
            ' matter. Both the insert and the grid row format it again as short time.
            Dim ls_enqTime As Date = FormatDateTime(CDate(dtpEnqTime.Value.ToShortTimeString()), DateFormat.ShortTime)

            ' With no selection the ID becomes 0 instead of CLng throwing. Priority, customer
            ' type, region, stage and type use the same 0 default below.
            If IsNothing(cboSource.SelectedValue) = True Then
                ll_SourceID = 0
            Else
                ll_SourceID = CLng(cboSource.SelectedValue)
            End If

            If IsNothing(cboPriority.SelectedValue) = True Then
                ll_priorityID = 0
            Else
                ll_priorityID = CLng(cboPriority.SelectedValue)
            End If

            ' Each text value has single quotes doubled and is then trimmed, because it is placed
            ' inside a quoted SQL literal. For example, " O'Neil " becomes "O''Neil".
            If txtReferredBy.Text = "" Then
                ls_enqReferredBy = ""
            Else
                ls_enqReferredBy = Trim(txtReferredBy.Text.Replace("'", "''"))
            End If

            If txtRemarks.Text = "" Then
                ls_enqRemark = ""
            Else
                ls_enqRemark = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            If txtName.Text = "" Then
                ls_enqName = ""
            Else
                ls_enqName = Trim(txtName.Text.Replace("'", "''"))
            End If
            If txtContactPerson.Text = "" Then
                ls_enqcontactperson = ""
            Else
                ls_enqcontactperson = Trim(txtContactPerson.Text.Replace("'", "''"))
            End If
            If txtAddress.Text = "" Then
                ls_enqaddress = ""
            Else
                ls_enqaddress = Trim(txtAddress.Text.Replace("'", "''"))
            End If
            If txtTelNo.Text = "" Then
                ls_enqTel = ""
            Else
                ls_enqTel = Trim(txtTelNo.Text.Replace("'", "''"))
            End If
            If txtMobileNo.Text = "" Then
                ls_enqMoblie = ""
            Else
                ls_enqMoblie = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If
            If txtEmailId.Text = "" Then
                ls_enqemail = ""
            Else
                ls_enqemail = Trim(txtEmailId.Text.Replace("'", "''"))
            End If
            If txtWebsite.Text = "" Then
                ls_enqWebsite = ""
            Else
                ls_enqWebsite = Trim(txtWebsite.Text.Replace("'", "''"))
            End If
            ' An empty amount is stored as 0. Non-numeric text makes CDbl throw, which reaches the
            ' Catch and rolls the whole save back.
            If txtAmount.Text = "" Then
                ld_EnqAmount = 0
            Else
                ld_EnqAmount = CDbl(txtAmount.Text)
            End If

            If IsNothing(cboCustType.SelectedValue) = True Then
                ll_cusTypeID = 0
            Else
                ll_cusTypeID = CLng(cboCustType.SelectedValue)
            End If

            If IsNothing(cboRegion.SelectedValue) = True Then
                ll_regionID = 0
            Else
                ll_regionID = CLng(cboRegion.SelectedValue)
            End If

            If txtAttendedBy.Text = "" Then
                ls_txtAttendedBy = ""
            Else
                ' Attended-by has its quotes doubled but, unlike the fields above, is not trimmed.
                ls_txtAttendedBy = (txtAttendedBy.Text.Replace("'", "''"))
            End If

            ' Both Nothing and a selected value of 0 mean no employee is assigned. The stored ID
            ' is 0 and the grid row shows an empty name.
            If IsNothing(cboEmpAssignedTo.SelectedValue) = True Then
                li_LeadID = 0
                ls_EmpName = ""
            Else
                If cboEmpAssignedTo.SelectedValue = 0 Then
                    li_LeadID = 0
                    ls_EmpName = ""
                Else
                    li_LeadID = CLng(cboEmpAssignedTo.SelectedValue)
                    ls_EmpName = cboEmpAssignedTo.Text
                End If
            End If

            If IsNothing(cboEnqStage.SelectedValue) = True Then
                ll_enqstageID = 0
            Else
                ll_enqstageID = CLng(cboEnqStage.SelectedValue)
            End If

            If IsNothing(cboEnqType.SelectedValue) = True Then
                ll_EnqTypeID = 0
            Else
                ll_EnqTypeID = CLng(cboEnqType.SelectedValue)
            End If

            ' An unchecked picker yields the bare SQL keyword NULL, and a checked one yields a
            ' date already wrapped in quotes. That is why the insert places ls_ClosureDate without
            ' adding quotes of its own.
            If dtpClosureDate.Checked = False Then
                ls_ClosureDate = "NULL"
            Else
                ls_ClosureDate = "'" & Format(Me.dtpClosureDate.Value.Date, "yyyy-MM-dd") & "'"
            End If

            If IsNothing(cboCustType.SelectedValue) = True Then
                ll_cusTypeID = 0
            Else
                ll_cusTypeID = CLng(cboCustType.SelectedValue)
            End If

            ' The team is read only in edition 5. Every other edition stores team ID 0 and an
            ' empty team name.
            If lg_Edition = 5 Then
                If IsNothing(cboTeam.SelectedValue) = True Then
                    ll_TeamID = 0
                    ls_teamName = ""
                Else
                    ll_TeamID = CLng(cboTeam.SelectedValue)
                    ls_teamName = cboTeam.Text
                End If
            Else
                ll_TeamID = 0
                ls_teamName = ""
            End If

            ' The returned value becomes wl_enqID, which every child insert below uses as its
            ' enqID. The amount is written with the invariant culture, so 1234.5 is sent as
            ' "1234.5" and never with a locale decimal comma.
            wl_enqID = lo_Tran.InsertStatement("INSERT INTO Enquiry(enqDate,enqTime,CusId,enqSource_usrcID,enqPriority_usrcID,enqRefferredBy,enqRemarks,enqname,enqcontactperson,enqaddress,enqtelephone,enqMoblie,enqemail,enqwebsite,enqamount,enqCustType_usrcID,enqRegion_usrcID, enqAttendedBy,empID,enqStage_usrcID,enqType_usrcID,enqClosureDate,tID) values('" & ls_enqDate & "','" & FormatDateTime(ls_enqTime, DateFormat.ShortTime) & "'," & wl_cusID & "," & ll_SourceID & "," & ll_priorityID & ",'" & ls_enqReferredBy & "','" & ls_enqRemark & "','" & ls_enqName & "','" & ls_enqcontactperson & "','" & ls_enqaddress & "','" & ls_enqTel & "','" & ls_enqMoblie & "','" & ls_enqemail & "','" & ls_enqWebsite & "'," & ld_EnqAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ll_cusTypeID & "," & ll_regionID & ",'" & ls_txtAttendedBy & "'," & li_LeadID & "," & ll_enqstageID & "," & ll_EnqTypeID & "," & ls_ClosureDate & "," & ll_TeamID & ")")

            'Product detail
            For Each lo_ProductList In dt_EnqProdDetail.Rows
                ' Rows flagged IsDeleted stay in the in-memory table but are skipped here, so only
                ' live product lines are saved. Qty, Rate and Amount also use the invariant
                ' culture, for the same reason as the amount.
                If lo_ProductList.Item("IsDeleted") = False Then
                    ll_EnqProdID = lo_Tran.InsertStatement("INSERT INTO EnquiryProduct(enqID,ProdID,bndID,epModel,epQuantity,epRate,epAmount,epDescription) " & " VALUES(" & wl_enqID & "," & lo_ProductList.Item("ProdID") & "," & lo_ProductList.Item("bndID") & "," & " '" & lo_ProductList.Item("epModel").ToString().Replace("'", "''") & "'," & Convert.ToString(lo_ProductList.Item("Qty"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(lo_ProductList.Item("Rate"), System.Globalization.CultureInfo.InvariantCulture) & " ," & Convert.ToString(lo_ProductList.Item("Amount"), System.Globalization.CultureInfo.InvariantCulture) & ", '" & lo_ProductList.Item("epDescription").ToString().Replace("'", "''") & "')")
                End If
            Next

            ' Attachment rows reuse lo_ProductList as the loop variable. After the loop,
            ' ws_FileName and ws_FileFrom hold the values of the last live row.
            For Each lo_ProductList In odt_EnqAttachment.Rows
                If lo_ProductList.Item("IsDeleted") = False Then
                    ws_FileName = lo_ProductList.Item("eaFileName")
                    ws_FileFrom = lo_ProductList.Item("eaFilePath")

                    ls_SQL = "INSERT INTO EnquiryAttachment(enqID,eaFileName,eaDate,eaType_usrcID,eaRemarks, eaFileSize) " & " VALUES(" & wl_enqID & ",'" & lo_ProductList.Item("eaFileName").ToString().Replace("'", "''") & "'," & "'" & Format(lo_ProductList.Item("eaDate"), "yyyy-MM-dd") & "'," & lo_ProductList.Item("eaType_usrcID") & "," & "'" & lo_ProductList.Item("eaRemarks").ToString().Replace("'", "''") & "', " & lo_ProductList.Item("eaFileSize") & ") "

                    lo_Tran.InsertStatement(ls_SQL)
                    ' The row's source path is handed to the attachment control panel under the
                    ' Lead module, keyed by the new enquiry ID, right after its row is inserted.
                    wo_cpAttachment.AddFile(ws_FileFrom, clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID)
                End If
            Next

            ' Links are saved only as rows. No file path is passed to a control panel, unlike
            ' attachments and shared files.
            For Each lo_EnqLink As DataRow In odt_EnqLink.Rows
                If lo_EnqLink.Item("IsDeleted") = False Then
                    ls_SQL = "INSERT INTO EnquiryLink(enqID,elFileName,elDate,elType_usrcID, elRemarks,elFilePath) VALUES(" & wl_enqID & ",'" & lo_EnqLink.Item("elFileName").ToString().Replace("'", "''") & "'," & "'" & Format(lo_EnqLink.Item("elDate"), "yyyy-MM-dd") & "'," & lo_EnqLink.Item("elType_usrcID") & "," & "'" & lo_EnqLink.Item("elRemarks").ToString().Replace("'", "''") & "','" & lo_EnqLink.Item("elFilePath").ToString().Replace("'", "''") & "')"

                    lo_Tran.InsertStatement(ls_SQL)

                End If
            Next

            ' Shared files follow the attachment pattern, but they go to EnquiryFTP and a separate
            ' control-panel object, and the path is read from efFilepath.
            For Each lo_ProductList In odt_EnqFTP.Rows
                If lo_ProductList.Item("IsDeleted") = False Then
                    ls_FTPFileName = lo_ProductList.Item("efFileName")
                    ls_SQL = "INSERT INTO EnquiryFTP(enqID,efFileName,efDate,efType_usrcID,efRemarks,efFilesize) VALUES(" & wl_enqID & ",'" & lo_ProductList.Item("efFileName").ToString().Replace("'", "''") & "'," & "'" & Format(lo_ProductList.Item("efDate"), "yyyy-MM-dd") & "'," & lo_ProductList.Item("efType_usrcID") & "," & "'" & lo_ProductList.Item("efRemarks").ToString().Replace("'", "''") & "', " & lo_ProductList.Item("efFileSize") & ")"
                    lo_Tran.InsertStatement(ls_SQL)
                    wo_cpAttachmentS.AddFile(lo_ProductList.Item("efFilepath"), clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                End If
            Next

            'LeadContact insert
            For Each lo_LConDetail As DataRow In wodt_LeadContactDetail.Rows
                ' All six contact fields are read and escaped for every row, deleted or not. A
                ' DBNull in any of them cannot convert to String, which sends the save to the
                ' Catch.
                ls_lConName = lo_LConDetail.Item("lConName")
                ls_lConName = Trim(ls_lConName.Replace("'", "''"))
                ls_lConDesignation = lo_LConDetail.Item("lConDesignation")
                ls_lConDesignation = Trim(ls_lConDesignation.Replace("'", "''"))
                ls_lConMobile = lo_LConDetail.Item("lConMobile")
                ls_lConMobile = Trim(ls_lConMobile.Replace("'", "''"))
                ls_lConTelephone = lo_LConDetail.Item("lConTelephone")
                ls_lConTelephone = Trim(ls_lConTelephone.Replace("'", "''"))
                ls_lConEmailID = lo_LConDetail.Item("lConEmailID")
                ls_lConEmailID = Trim(ls_lConEmailID.Replace("'", "''"))
                ls_lConAddress = lo_LConDetail.Item("lConAddress")
                ls_lConAddress = Trim(ls_lConAddress.Replace("'", "''"))
                If lo_LConDetail.Item("IsDeleted") = False Then
                    ls_SQL = " INSERT INTO LeadContact(enqID,lConName,lConDesignation,lConMobile,lConTelephone, lConEmailID,lConAddress) VALUES(" & wl_enqID & ",'" & ls_lConName & "','" & ls_lConDesignation & "','" & ls_lConMobile & "', '" & ls_lConTelephone & "','" & ls_lConEmailID & "','" & ls_lConAddress & "')"
                    ll_LeadContID = lo_Tran.InsertStatement(ls_SQL)
                End If
            Next

            'update grid
            lo_Enq = odt_enquiry.NewRow()

            ' The grid row is built from the values just saved, so the new lead appears without
            ' reloading odt_enquiry.
            lo_Enq("enqID") = wl_enqID
            lo_Enq("enqDate") = ls_enqDate

            ' The time column is named Column1 in editions 5 and 7 or under license type 3, and
            ' Expr1002 otherwise. Writing to a column the table does not have throws.
            If lg_Edition = 5 Or lg_Edition = 7 Or lg_LicenseType = 3 Then
                lo_Enq("Column1") = FormatDateTime(ls_enqTime, DateFormat.ShortTime)
            Else
                lo_Enq("Expr1002") = FormatDateTime(ls_enqTime, DateFormat.ShortTime)
            End If

            lo_Enq("CusId") = wl_cusID
            ' The grid gets the trimmed text as typed, not the quote-doubled copies, so an
            ' apostrophe shows once.
            lo_Enq("enqname") = Trim(txtName.Text)
            lo_Enq("enqcontactperson") = Trim(txtContactPerson.Text)
            lo_Enq("enqaddress") = Trim(txtAddress.Text)
            lo_Enq("enqMoblie") = Trim(txtMobileNo.Text)
            lo_Enq("enqemail") = Trim(txtEmailId.Text)
            lo_Enq("enqAmount") = ld_EnqAmount
            lo_Enq("empName") = ls_EmpName
            ' A team name is shown only when a team ID was stored, which happens only in edition
            ' 5.
            If ll_TeamID = 0 Then
                lo_Enq("tname") = ""
            Else
                lo_Enq("tname") = ls_teamName
            End If
            odt_enquiry.Rows.Add(lo_Enq)

            ' Sorting the default view on enqID descending lists higher IDs first.
            odt_enquiry.DefaultView.Sort = "enqID Desc"
            grdNewEnquiry.DataSource = odt_enquiry


            ' The commit comes after the grid row is added. If the commit throws, the Catch
            ' removes the row again, so the grid does not show an unsaved lead.
            lo_Tran.CommitTransaction()
            ' Notices are sent only after a successful commit. Their own Try blocks show any error
            ' themselves, so a failed SMS or mail never reaches this Catch or rolls anything back.
            wp_Notify_Employee()
            wp_Notify_Customer()
            MsgBox("New Lead no. " & wl_enqID & " is generated.", MsgBoxStyle.Information, "SalesTracker")

        Catch lo_ex
            ' lo_Enq is Nothing when the failure happened before NewRow. A row that was created
            ' but not yet added is Detached, so only a row already in the table is removed.
            If lo_Enq IsNot Nothing AndAlso lo_Enq.RowState <> DataRowState.Detached Then
                odt_enquiry.Rows.Remove(lo_Enq)
            End If
            lo_Tran.RollbackTransaction()
            MsgBox(lo_ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The Catch does not rethrow, so the cursor is restored after both success and failure.
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Customer notices depend on edition 5 and on each channel's check box, with SMS tried before
    ''' mail. Each called method catches its own errors, so a failed SMS does not stop the mail.
    ''' </summary>
    Private Sub wp_Notify_Customer()
        Dim lo_ex As Exception
        Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then

                If chkCusSMS.Checked = True Then
                    wp_Notify_CustomerSMS()
                End If

                If chkCusMail.Checked = True Then
                    wp_Notify_CustomerMail()
                End If
            End If
        Catch lo_ex
            MsgBox(lo_ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' An empty mobile box matches Case "" and sends nothing. Any other text is used as the number
    ''' exactly as typed, untrimmed.
    ''' </summary>
    Private Sub wp_Notify_CustomerSMS()
        Cursor = Cursors.WaitCursor
        Try
            'Customer SMS
            Dim ls_SMSTo As String = txtMobileNo.Text
            Dim ls_SMSBody As String
            Select Case ls_SMSTo
                Case ""
                Case Else
                    ' The reference number is wl_enqID, so this must run after wp_Add has set it.
                    ' The body ends with the customer SMS signature, which is empty outside
                    ' edition 5.
                    ls_SMSBody = "Thanks for your interest in our products & services." & vbCrLf & vbCrLf & "Your Reference No. is " & wl_enqID & "." & vbCrLf & vbCrLf & "We will attend you shortly." & vbCrLf & ws_CP_SMSSignature_Customer
                    ' A new sender is created for each message and released right after the single
                    ' send.
                    Dim lo_SMS As New clsApp.Utility.SMS.Customer
                    lo_SMS.SendSMS(ls_SMSTo, ls_SMSBody)
                    lo_SMS = Nothing
            End Select
        Catch lo_ex As Exception
            MsgBox(lo_ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mail follows the SMS pattern. An empty address sends nothing, and both the subject and the
    ''' body carry the new wl_enqID.
    ''' </summary>
    Private Sub wp_Notify_CustomerMail()
        Cursor = Cursors.WaitCursor
        Try
            'Customer Mail
            Dim ls_MailTo As String = txtEmailId.Text
            Dim ls_MailSubject As String
            Dim ls_MailBody As String
            Select Case ls_MailTo
                Case ""
                Case Else
                    ls_MailSubject = "Your Reference No. " & wl_enqID & " is Registered."
                    ' The greeting uses the raw name text, not the quote-doubled copy, and the
                    ' body ends with the customer mail signature.
                    ls_MailBody = "Dear " & txtName.Text & "," & vbCrLf & vbCrLf & "Thanks for your interest in our products & services." & vbCrLf & vbCrLf & "Your Reference No. is " & wl_enqID & "." & vbCrLf & vbCrLf & "We will attend you shortly." & vbCrLf & ws_CP_MailSignature_Customer
                    Dim lo_Mail As New clsApp.Utility.Mail.Customer
                    lo_Mail.SendMail(ls_MailTo, ls_MailSubject, ls_MailBody, False, "")
                    lo_Mail = Nothing
            End Select
        Catch lo_ex As Exception
            MsgBox(lo_ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Employee notices are skipped when nobody is assigned or when the form was opened with
    ''' CallingFrm "My". Exit Try jumps straight to the cursor reset.
    ''' </summary>
    Private Sub wp_Notify_Employee()
        Cursor = Cursors.WaitCursor

        Try
            If cboEmpAssignedTo.SelectedValue = 0 Then Exit Try
            If Me.CallingFrm = "My" Then Exit Try

            ' As with customers, only edition 5 sends employee notices, each channel depending on
            ' its check box.
            If lg_Edition = 5 Then
                If chkEmpSMS.Checked = True Then
                    wp_Notify_EmployeeSMS()
                End If

                If chkEmpMail.Checked = True Then
                    wp_Notify_EmployeeMail()
                End If
            End If


        Catch lo_ex As Exception
            MsgBox(lo_ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

End Class
