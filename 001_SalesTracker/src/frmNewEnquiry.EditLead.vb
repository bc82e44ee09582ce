Imports SalesTracker.clsDataStore

Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Saves the edits to an existing lead in one database transaction. Form values are read first,
    ''' with single quotes doubled, text trimmed and blank combos turned into 0. The Enquiry row is
    ''' updated, then the product, attachment, link, contact and FTP tables are walked, and each
    ''' row's IsDeleted flag and ID decide whether it is deleted, inserted, updated or left alone.
    ''' After the commit the cached enquiry row is patched and the grid rebound, and only then are
    ''' files of deleted attachment and FTP rows removed. Any exception rolls back and shows its
    ''' message.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim objTransaction As New clsDataStore.Access.Transaction
        Dim dr1, dr As DataRow
        Dim ld_EnqDate As String
        Dim ld_EnqTime As Date
        Dim ll_EmpAssignedTo, ll_SrNo, ll_custType, ll_priority, ll_source, ll_Stage, ll_Region, ll_Rows, ll_Team As Long
        Dim ls_ClosureDate, ls_Address, ls_Telephone, ls_Email, ls_Mobile, ls_Website, ls_RefferedBy, ls_Remarks, ls_EnqName, ls_ContactPerson, ls_AttendedBy As String
        Dim ll_amount As Double

        Dim ls_model As String

        Dim ls_Query As String
        ' Names of deleted attachment and FTP files are collected here instead of being deleted at
        ' once. The files are removed only after CommitTransaction succeeds, so a failure and
        ' rollback leaves both the database rows and their files in place.
        Dim lo_DeletedAttachments As New System.Collections.Generic.List(Of Object)
        Dim lo_DeletedFTP As New System.Collections.Generic.List(Of Object)
        Dim ll_pos As Long
        Dim ll_lConID As Long
        Dim ls_lConName, ls_lConDesignation, ls_lConMobile, ls_lConTelephone, ls_lConEmailID, ls_lConAddress As String

        Try
            'Enq Info
            ld_EnqDate = Format(dtpEnqDate.Value.Date, "yyyy/MM/dd")
            ' ToShortTimeString drops the seconds, and the string is then converted back to a
            ' Date. For example, 14:35:52 is kept as 14:35, which the UPDATE then writes through
            ' the "hh:mm tt" format as "02:35 PM".
            ld_EnqTime = dtpEnqTime.Value.ToShortTimeString
            ' A combo with no selection gives Nothing, which is stored as 0 instead of letting
            ' CLng fail. The same rule holds for every combo read below.
            If IsNothing(cboSource.SelectedValue) Then
                ll_source = 0
            Else
                ll_source = CLng(cboSource.SelectedValue)
            End If
            If IsNothing(cboPriority.SelectedValue) Then
                ll_priority = 0
            Else
                ll_priority = CLng(cboPriority.SelectedValue)
            End If
            ' Each text box is handled the same way. Single quotes are doubled so the value can
            ' sit inside a quoted SQL literal, then the text is trimmed. Example: "O'Neil "
            ' becomes "O''Neil".
            If (txtReferredBy.Text = "") Then
                ls_RefferedBy = ""
            Else
                ls_RefferedBy = Trim(txtReferredBy.Text.Replace("'", "''"))
            End If
            If (txtRemarks.Text = "") Then
                ls_Remarks = ""
            Else
                ls_Remarks = Trim(txtRemarks.Text.Replace("'", "''"))
            End If
            If (txtName.Text = "") Then
                ls_EnqName = ""
            Else
                ls_EnqName = Trim(txtName.Text.Replace("'", "''"))
            End If
            If (txtContactPerson.Text = "") Then
                ls_ContactPerson = ""
            Else
                ls_ContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            End If
            If (txtAddress.Text = "") Then
                ls_Address = ""
            Else
                ls_Address = Trim(txtAddress.Text.Replace("'", "''"))
            End If
            If (txtTelNo.Text = "") Then
                ls_Telephone = ""
            Else
                ls_Telephone = Trim(txtTelNo.Text.Replace("'", "''"))
            End If
            If (txtMobileNo.Text = "") Then
                ls_Mobile = ""
            Else
                ls_Mobile = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If
            If (txtEmailId.Text = "") Then
                ls_Email = ""
            Else
                ls_Email = Trim(txtEmailId.Text.Replace("'", "''"))
            End If
            If (txtWebsite.Text = "") Then
                ls_Website = ""
            Else
                ls_Website = Trim(txtWebsite.Text.Replace("'", "''"))
            End If
            ' CDbl reads the amount with the current culture. The UPDATE writes it with the
            ' invariant culture, so the SQL always uses a point as the decimal separator.
            If (txtAmount.Text = "") Then
                ll_amount = 0
            Else
                ll_amount = CDbl(txtAmount.Text)
            End If
            If IsNothing(cboCustType.SelectedValue) Then
                ll_custType = 0
            Else
                ll_custType = CLng(cboCustType.SelectedValue)
            End If
            If IsNothing(cboRegion.SelectedValue) Then
                ll_Region = 0
            Else
                ll_Region = CLng(cboRegion.SelectedValue)
            End If
            ' Unlike the other text fields, Attended By has its quotes doubled but is not trimmed.
            If (txtAttendedBy.Text = "") Then
                ls_AttendedBy = ""
            Else
                ls_AttendedBy = txtAttendedBy.Text.Replace("'", "''")
            End If
            If IsNothing(cboEmpAssignedTo.SelectedValue) Then
                ll_EmpAssignedTo = 0
            Else
                ll_EmpAssignedTo = CLng(cboEmpAssignedTo.SelectedValue)
            End If
            If IsNothing(cboEnqStage.SelectedValue) Then
                ll_Stage = 0
            Else
                ll_Stage = CLng(cboEnqStage.SelectedValue)
            End If
            If IsNothing(cboEnqType.SelectedValue) Then
                ll_SrNo = 0
            Else
                ll_SrNo = CLng(cboEnqType.SelectedValue)
            End If
            ' An unchecked picker writes the bare SQL keyword Null into the UPDATE. A checked one
            ' writes the date as a quoted yyyy-MM-dd literal, which is why the quotes are added
            ' here and not in the statement.
            If dtpClosureDate.Checked = False Then
                ls_ClosureDate = "Null"
            Else
                ls_ClosureDate = "'" & Format(dtpClosureDate.Value.Date, "yyyy-MM-dd") & "'"
            End If
            ' Only the Professional edition reads the team combo; every other edition gets 0.
            If lg_Edition = clsControlPanel.cp_Edition.Professional Then
                If IsNothing(cboTeam.SelectedValue) Then
                    ll_Team = 0
                Else
                    ll_Team = CLng(cboTeam.SelectedValue)
                End If
            Else
                ll_Team = 0
            End If

            'Begin Transaction
            objTransaction.BeginTransaction()

            'Enquiry
            ll_Rows = objTransaction.UpdateStatement("UPDATE Enquiry set enqDate = '" & ld_EnqDate & "' , enqTime = '" & Format(ld_EnqTime, "hh:mm tt") & "' , enqSource_usrcID = " & ll_source & " , enqPriority_usrcID = " & ll_priority & " , enqRefferredBy = '" & ls_RefferedBy & "' , enqRemarks = '" & ls_Remarks & "', enqName='" & ls_EnqName & "', enqContactPerson='" & ls_ContactPerson & "', enqAddress='" & ls_Address & "', enqTelephone='" & ls_Telephone & "', enqMoblie='" & ls_Mobile & "', enqEmail='" & ls_Email & "', enqWebsite='" & ls_Website & "', enqAmount=" & ll_amount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",cusID=" & wl_cusID & " ,enqCustType_usrcID =" & ll_custType & ",enqRegion_usrcID=" & ll_Region & ",enqAttendedBy='" & ls_AttendedBy & "', enqStage_usrcID=" & ll_Stage & ", enqType_usrcID=" & ll_SrNo & ", enqClosureDate=" & ls_ClosureDate & " WHERE enqID = " & wl_enqID)

            'Product
            ls_model = ""
            ' Products follow a four-way rule on IsDeleted and epID. A flagged row with epID above
            ' 0 is deleted. A flagged row with epID 0 was never saved, so it is skipped. An
            ' unflagged row with epID 0 is inserted, and an unflagged row with a positive epID is
            ' updated. Qty, Rate and Amount are written with the invariant culture so decimals
            ' always use a point.
            For Each dr In dt_EnqProdDetail.Rows
                If dr.Item("IsDeleted") = True Then
                    If dr.Item("epID") > 0 Then
                        objTransaction.DeleteStatement("DELETE FROM EnquiryProduct WHERE epID = " & dr.Item("epID"))
                    End If
                ElseIf dr.Item("epID") = 0 Then
                    ' Appending "" turns a DBNull model or description into an empty string before
                    ' its quotes are doubled.
                    ll_Rows = objTransaction.InsertStatement("INSERT INTO EnquiryProduct(enqID,ProdID,bndID,epModel,epQuantity,epRate,epAmount,epDescription) " _
                        & "VALUES(" & wl_enqID & "," & dr.Item("ProdID") & "," & dr.Item("bndID") & ", " & " '" & CStr(dr.Item("epModel") & "").Replace("'", "''") & "'," & Convert.ToString(dr.Item("Qty"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(dr.Item("Rate"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(dr.Item("Amount"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & CStr(dr.Item("epDescription") & "").Replace("'", "''") & "')")
                ElseIf dr.Item("epID") > 0 Then
                    ' For updates, the model's quotes are doubled separately, while the
                    ' description uses the same inline conversion as the insert.
                    ls_model = dr.Item("epModel")
                    ls_model = ls_model.Replace("'", "''")
                    objTransaction.UpdateStatement(" UPDATE EnquiryProduct SET enqID = " & wl_enqID & "," _
                    & " ProdID = " & dr.Item("ProdID") & ",bndID=" & dr.Item("bndID") & ", " _
                    & " epModel='" & ls_model & "', epQuantity=" & Convert.ToString(dr.Item("Qty"), System.Globalization.CultureInfo.InvariantCulture) & ", " _
                    & " epRate=" & Convert.ToString(dr.Item("Rate"), System.Globalization.CultureInfo.InvariantCulture) & ",epAmount =" & Convert.ToString(dr.Item("Amount"), System.Globalization.CultureInfo.InvariantCulture) & ",epDescription='" & CStr(dr.Item("epDescription") & "").Replace("'", "''") & "'" _
                    & " WHERE epID = " & dr.Item("epID") & " ")
                End If
            Next

            'Attachment
            For Each dr In odt_EnqAttachment.Rows
                ' Attachments use the same delete and insert rule as products. Saved rows that are
                ' not deleted need no statement, because nothing about them is edited here.
                If dr.Item("IsDeleted") = True Then
                    If dr.Item("eaID") > 0 Then
                        ls_Query = "DELETE FROM EnquiryAttachment WHERE eaID = " & dr.Item("eaID")
                        objTransaction.DeleteStatement(ls_Query)
                        ' Only the file name is queued; the file itself is deleted after the
                        ' commit.
                        lo_DeletedAttachments.Add(dr.Item("eaFileName"))
                    End If
                ElseIf dr.Item("eaID") = 0 Then
                    ' New attachments set the form fields ws_FileName and ws_FileFrom. The file is
                    ' then handed to wo_cpAttachment.AddFile from its source path under this
                    ' lead's enqID.
                    ws_FileName = dr.Item("eaFileName")
                    ws_FileFrom = dr.Item("eaFilePath")
                    ls_Query = "INSERT INTO EnquiryAttachment(enqID,eaFileName,eaDate,eaType_usrcID,eaRemarks,eaFileSize) " _
                        & " VALUES(" & wl_enqID & ",'" & CStr(dr.Item("eaFileName") & "").Replace("'", "''") & "'," _
                        & "'" & Format(dr.Item("eaDate"), "yyyy-MM-dd") & "'," & dr.Item("eaType_usrcID") & "," _
                        & "'" & CStr(dr.Item("eaRemarks") & "").Replace("'", "''") & "'," & dr.Item("eaFileSize") & ") "
                    objTransaction.InsertStatement(ls_Query)
                    wo_cpAttachment.AddFile(ws_FileFrom, clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID)
                ElseIf dr.Item("eaID") > 0 Then
                    'Update statement Not required
                End If
            Next

            'EnquiryLink
            For Each dr In odt_EnqLink.Rows
                ' Links follow the same rule as attachments, but no files are involved, so nothing
                ' is queued or copied.
                If dr.Item("IsDeleted") = True Then
                    If dr.Item("elID") > 0 Then
                        ls_Query = "DELETE FROM EnquiryLInk WHERE elID = " & dr.Item("elID")
                        objTransaction.DeleteStatement(ls_Query)
                    End If
                ElseIf dr.Item("elID") = 0 Then
                    ls_Query = "INSERT INTO EnquiryLink(enqID,elFileName,elDate,elType_usrcID, elRemarks,elFilePath)" _
                        & " VALUES(" & wl_enqID & ",'" & CStr(dr.Item("elFileName") & "").Replace("'", "''") & "'," _
                        & "'" & Format(dr.Item("elDate"), "yyyy-MM-dd") & "'," & dr.Item("elType_usrcID") & "," _
                        & "'" & CStr(dr.Item("elRemarks") & "").Replace("'", "''") & "','" & CStr(dr.Item("elFilePath") & "").Replace("'", "''") & "')"
                    objTransaction.InsertStatement(ls_Query)
                ElseIf dr.Item("elID") > 0 Then
                    'Update statement Not required
                End If
            Next

            'Contact
            For Each dr In wodt_LeadContactDetail.Rows
                ' Every contact field is read, quote-escaped and trimmed before the IsDeleted
                ' check, so deleted rows read these columns too.
                ls_lConName = dr.Item("lConName")
                ls_lConName = Trim(ls_lConName.Replace("'", "''"))
                ls_lConDesignation = dr.Item("lConDesignation")
                ls_lConDesignation = Trim(ls_lConDesignation.Replace("'", "''"))
                ls_lConMobile = dr.Item("lConMobile")
                ls_lConMobile = Trim(ls_lConMobile.Replace("'", "''"))
                ls_lConTelephone = dr.Item("lConTelephone")
                ls_lConTelephone = Trim(ls_lConTelephone.Replace("'", "''"))
                ls_lConEmailID = dr.Item("lConEmailID")
                ls_lConEmailID = Trim(ls_lConEmailID.Replace("'", "''"))
                ls_lConAddress = dr.Item("lConAddress")
                ls_lConAddress = Trim(ls_lConAddress.Replace("'", "''"))
                ' Contacts use the full four-way rule, like products. Saved rows that are not
                ' deleted are always rewritten with the current values.
                If dr.Item("IsDeleted") = True Then
                    If dr.Item("lConID") > 0 Then
                        ls_Query = "DELETE FROM LeadContact WHERE lConID = " & dr.Item("lConID")
                        objTransaction.DeleteStatement(ls_Query)
                    End If
                ElseIf dr.Item("lConID") = 0 Then
                    ls_Query = "INSERT INTO LeadContact(enqID,lConName,lConDesignation,lConMobile,lConTelephone,lConEmailID,lConAddress) " _
                             & "VALUES(" & wl_enqID & ",'" & ls_lConName & "','" & ls_lConDesignation & "','" & ls_lConMobile & "' ,'" & ls_lConTelephone & "','" & ls_lConEmailID & "','" & ls_lConAddress & "')"
                    ll_lConID = objTransaction.InsertStatement(ls_Query)
                ElseIf dr.Item("lConID") > 0 Then
                    ls_Query = "UPDATE LeadContact SET enqID = " & wl_enqID & "," _
                            & " lConName = '" & ls_lConName & "', lConDesignation='" & ls_lConDesignation & "'," _
                            & " lConMobile='" & ls_lConMobile & "',lConTelephone ='" & ls_lConTelephone & "'," _
                            & " lConEmailID='" & ls_lConEmailID & "',lConAddress ='" & ls_lConAddress & "' " _
                            & " WHERE lConID = " & dr.Item("lConID") & " "
                    objTransaction.UpdateStatement(ls_Query)
                End If
            Next
            'Enquiry FTP
            For Each dr In odt_EnqFTP.Rows
                ' A flagged FTP row issues its DELETE without the positive-ID check the other
                ' tables use, and its file name is queued for removal after the commit.
                If dr.Item("IsDeleted") = True Then
                    ls_Query = "DELETE FROM EnquiryFTP WHERE efID = " & dr.Item("efID")
                    objTransaction.DeleteStatement(ls_Query)
                    lo_DeletedFTP.Add(dr.Item("efFileName"))
                ElseIf dr.Item("efID") = 0 Then
                    ls_Query = "INSERT INTO EnquiryFTP(enqID,efFileName,efDate,efType_usrcID,efRemarks,efFilesize) " _
                        & "VALUES(" & wl_enqID & ",'" & CStr(dr.Item("efFileName") & "").Replace("'", "''") & "'," _
                        & "'" & Format(dr.Item("efDate"), "yyyy-MM-dd") & "'," & dr.Item("efType_usrcID") & "," _
                        & "'" & CStr(dr.Item("efRemarks") & "").Replace("'", "''") & "'," & dr.Item("efFilesize") & ")"
                    objTransaction.InsertStatement(ls_Query)
                    ' New FTP rows pass their stored efFilepath to wo_cpAttachmentS.AddFile, using
                    ' the same module and enqID as the insert.
                    wo_cpAttachmentS.AddFile(dr.Item("efFilepath"), clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                ElseIf dr.Item("efID") > 0 Then
                    'update not required
                End If
            Next

            ' Every statement since BeginTransaction becomes permanent here. The cached table, the
            ' grid and the file deletions below are updated only after this point.
            objTransaction.CommitTransaction()

            Dim dcArr(0) As DataColumn

            'Update DataTable
            'Enquiry
            With odt_enquiry
                ' Rows.Find needs a primary key, so enqID is set as the key before the lookup.
                dcArr(0) = odt_enquiry.Columns("enqID")
                .PrimaryKey = dcArr
            End With
            dr1 = odt_enquiry.Rows.Find(wl_enqID)
            ' If no row has this enqID, Find returns Nothing and IndexOf gives -1, and the cached
            ' table is left unchanged.
            ll_pos = odt_enquiry.Rows.IndexOf(dr1)
            With odt_enquiry
                If ll_pos = -1 Then
                    'No row found with the Specified Key
                Else
                    .Rows(ll_pos).Item("enqID") = wl_enqID
                    .Rows(ll_pos).Item("enqDate") = ld_EnqDate
                    ' The time column in odt_enquiry has a different name depending on the edition
                    ' and license type, so this branch picks the column to write the short time
                    ' into.
                    If lg_Edition = clsControlPanel.cp_Edition.Professional Or lg_Edition = clsControlPanel.cp_Edition.Standard Or lg_LicenseType = clsDataStore.LicenseType.Ultimate Then
                        .Rows(ll_pos).Item("Column1") = FormatDateTime(ld_EnqTime, DateFormat.ShortTime)
                    Else
                        .Rows(ll_pos).Item("Expr1002") = FormatDateTime(ld_EnqTime, DateFormat.ShortTime)
                    End If
                    .Rows(ll_pos).Item("CusId") = wl_cusID
                    ' The cached row takes the trimmed control text directly, not the
                    ' quote-doubled values built for the SQL. Example: "O'Neil" is shown as
                    ' "O'Neil", not "O''Neil".
                    .Rows(ll_pos).Item("enqname") = Trim(txtName.Text)
                    .Rows(ll_pos).Item("enqcontactperson") = Trim(txtContactPerson.Text)
                    .Rows(ll_pos).Item("enqAmount") = ll_amount
                    .Rows(ll_pos).Item("enqaddress") = Trim(txtAddress.Text)
                    .Rows(ll_pos).Item("enqMoblie") = Trim(txtMobileNo.Text)
                    .Rows(ll_pos).Item("enqemail") = Trim(txtEmailId.Text)
                End If
            End With

            ' The view is sorted newest enquiry first and the grid is rebound so it shows the
            ' patched row.
            odt_enquiry.DefaultView.Sort = "enqID Desc"
            grdNewEnquiry.DataSource = odt_enquiry
            ' Files are removed only after a successful commit. Attachments pass the module, enqID
            ' and file name, while FTP entries pass the file name first.
            For Each lo_FileName As Object In lo_DeletedAttachments
                wo_cpAttachment.DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, lo_FileName)
            Next
            For Each lo_FileName As Object In lo_DeletedFTP
                wo_cpAttachmentS.DeleteFile(lo_FileName, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
            Next
            MsgBox("Lead Saved.", MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            ' The rollback undoes the Enquiry update and every product, attachment, link, contact
            ' and FTP statement issued in this transaction. Queued file deletions never run on
            ' this path.
            objTransaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

End Class
