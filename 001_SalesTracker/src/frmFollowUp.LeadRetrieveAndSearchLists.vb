Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Loads lead wl_enqID into the detail fields and fills its follow-up, attachment, link,
    ''' attachment(S), product, contact and quotation grids (as frmLeadDetails.wp_Retrieve does).
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        ' The wait cursor is reset at the end of the method, after the Catch, so it returns to the
        ' arrow even when loading fails and the error is shown.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Sql As String
            ' The joins are nested in parentheses, one closed after each join, so every join
            ' applies to the result of the previous ones. Both time columns come back as hh:mm
            ' text. The lead is matched through the parameter @p0 rather than by pasting in its
            ' number.
            ls_Sql = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                     " as enqTime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress,Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, " & _
                     " Enquiry.enqAttendedBy,Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                     " as NextFollowupTime, Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype, Region.usrcName as region, Source.usrcName as source, " & _
                     " Priority.usrcName as priority, Stage.usrcName as [Stage], LeadType.usrcName AS [Lead Type], Enquiry.enqClosureDate AS [Tentative Closure Date], emp.empName AS [Assigned To], " & _
                     " Enquiry.cusID, Customer.cusName, Team.tName, Enquiry.tID " & _
                     " FROM ((((((((Enquiry" & _
                     " LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID) " & _
                     " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                     " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                     " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = stage.usrcID) " & _
                     " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
                     " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                     " LEFT JOIN usrChild AS LeadType ON Enquiry.enqType_usrcID = LeadType.usrcID) " & _
                     " LEFT JOIN Employee AS emp ON Enquiry.empID = emp.empID) " & _
                     " LEFT JOIN Team ON Team.tID= Enquiry.tID" & _
                     " WHERE enqId = @p0"
            ' wl_enqID supplies @p0. If no lead has that ID, Rows(0) throws. The Catch then shows
            ' the message, and the detail fields keep whatever they held before.
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param(ls_Sql, wl_enqID).Rows(0)
            ' V turns a null column into an empty string and any other value into its string form,
            ' so every assignment below receives text and never DBNull.
            Dim V As Func(Of String, String) = Function(c As String) If(IsDBNull(lo_Row(c)), "", CStr(lo_Row(c)))

            txtEnquiryNo.Text = V("enqID")
            txtEnqDate.Text = V("enqDate")
            txtEnqTime.Text = V("enqTime")
            ' The customer picture is shown only when the lead has a customer ID that is neither
            ' null nor 0. Its Tag then holds the customer name; otherwise the Tag is empty.
            picCustomer.Visible = V("cusID") <> "" AndAlso V("cusID") <> "0"
            picCustomer.Tag = If(picCustomer.Visible, V("cusName"), "")
            ' Name, telephone, mobile, email, region and contact person are each written into two
            ' text boxes, so both copies show the same value.
            txtName.Text = V("enqName") : txtEnqName.Text = V("enqName")
            txtAddress.Text = V("enqAddress")
            txtTelNo.Text = V("enqTelephone") : txtEnqTeleNo.Text = V("enqTelephone")
            txtMobileNo.Text = V("enqMoblie") : txtMobile.Text = V("enqMoblie")
            txtEmailId.Text = V("enqEmail") : txtEnqEmailid.Text = V("enqEmail")
            txtWebsite.Text = V("enqWebsite")
            txtCustomerType.Text = V("customertype")
            txtEnqRegion.Text = V("region") : txtRegion.Text = V("region")
            txtSource.Text = V("source")
            txtPriority.Text = V("priority")
            txtReferredBy.Text = V("enqRefferredBy")
            txtRemarks.Text = V("enqRemarks")
            txtEnqContact.Text = V("enqContactPerson") : txtContactPerson.Text = V("enqContactPerson")
            txtAttendedBy.Text = V("enqAttendedBy")
            txtNextFollowupDate.Text = V("enqNextFupDate")
            txtNextFollowupTime.Text = V("NextFollowupTime")
            txtNextFollowupRemarks.Text = V("enqNextFupRemarks")
            txtEnqStage.Text = V("Stage")
            txtEnqType.Text = V("Lead Type")
            txtAssignedTo.Text = V("Assigned To")
            ' In edition 5 the team name is added only when both the team and the assignee are
            ' present. For example, assignee "A" in team "B" is shown as "A (B)". Otherwise the
            ' plain assignee from the line above stays.
            If lg_Edition = 5 And V("tName") <> "" And V("Assigned To") <> "" Then txtAssignedTo.Text = V("Assigned To") & " (" & V("tName") & ")"
            TxtTentClosureDate.Text = V("Tentative Closure Date")
            ' A null amount is shown as "0" rather than left blank.
            txtAmount.Text = If(V("enqAmount") = "", "0", V("enqAmount"))

            ' The contact grid gets a new table on every call. The table style is applied after
            ' binding, so the layout is set up for the table just bound.
            grdContact.DataSource = clsDataStore.Access.FillStatement_Param(" SELECT enq.enqID,lc.lConID,lc.lConName,lc.lConDesignation,lc.lConMobile, lc.lConTelephone,lc.lConEmailID,lc.lConAddress " & _
                                    "FROM LeadContact lc LEFT JOIN Enquiry enq ON lc.enqID=enq.enqID WHERE lc.enqID = @p0", wl_enqID)
            wp_AddContactTableStyle()

            ' This table is reused from call to call, so it is emptied before it is filled for the
            ' current lead. That keeps the previous lead's follow-ups out of the grid.
            dt_FollowUpDetail.Clear()
            clsDataStore.Access.FillTable_Param("SELECT Followup.fupID AS fupid, Followup.enqID AS enqid, Followup.empID, Followup.fupDate AS fupdate," & _
                    ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS fupTime, Followup.fupType_usrcID AS fupType_usrcID, " & _
                    " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, Followup.fupNextDate AS fupnextdate," & _
                    ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS fupnexttime, " & _
                    " Enquiry.enqIsReminderNeeded AS enqIsReminderNeeded, Enquiry.enqRemindBefore_syscID AS enqRemindBefore_syscID, Enquiry.enqRemindOn, Employee.empName, " & _
                    " Followup.fupNextRemarks AS fupnextremarks FROM ((Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) " & _
                    " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                    " WHERE Followup.enqID = @p0", dt_FollowUpDetail, wl_enqID)

            ' The product list shows names only. The product detail table below holds the
            ' quantity, rate and amount for the same lead.
            lstProdEnquiry.DataSource = clsDataStore.Access.FillStatement_Param("Select Product.Prodname FROM Product, EnquiryProduct WHERE Product.prodid = EnquiryProduct.Prodid AND EnquiryProduct.Enqid = @p0", wl_enqID)
            lstProdEnquiry.DisplayMember = "Prodname"

            ' The attachment, attachment(S) and link tables are each cleared and then filled by
            ' the same lead ID, in the same way as the follow-up table.
            dt_FollowUpAttachment.Clear()
            clsDataStore.Access.FillTable_Param("SELECT eaID, enqID, eaDate, eaFileName, eaType_UsrcID, eaRemarks FROM EnquiryAttachment WHERE EnqID = @p0", dt_FollowUpAttachment, wl_enqID)
            dt_FollowupFTP.Clear()
            clsDataStore.Access.FillTable_Param("SELECT efID,enqID,efDate,efFileName,efType_UsrcID,efRemarks FROM EnquiryFTP WHERE EnqID = @p0", dt_FollowupFTP, wl_enqID)
            dt_FollowupLink.Clear()
            clsDataStore.Access.FillTable_Param("SELECT elID,enqID,elFilePath,elFileName,elDate,elType_UsrcID,elRemarks FROM EnquiryLink WHERE EnqID = @p0", dt_FollowupLink, wl_enqID)

            dt_ProductDetail.Clear()
            clsDataStore.Access.FillTable_Param("SELECT Product.prodName AS [Product Name], EnquiryProduct.epQuantity AS [Quantity], EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount]" & _
                    " FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID WHERE EnquiryProduct.enqID = @p0", dt_ProductDetail, wl_enqID)

            odt_Quotation.Clear()
            ' The quotation table is cleared and refilled on each call, like the other tables, and
            ' lists the lead's quotations with their number, date and net amount.
            clsDataStore.Access.FillTable_Param("SELECT QuotationHeader.qhID AS [Quotation No],QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount] FROM QuotationHeader WHERE QuotationHeader.enqID = @p0", odt_Quotation, wl_enqID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opened from the reminder: lists only the reminded lead (Remind_EnquiryNo) and loads it.
    ''' </summary>
    Public Sub wp_FillByRemind()
        Try
            ' wp_Search replaces dt_followup with a new table. The row filter must therefore be
            ' set afterwards, because a filter set earlier would stay on the old table's view.
            wp_Search(True)
            ' The filter narrows the grid's view to the reminded lead without running another
            ' query.
            dt_followup.DefaultView.RowFilter = "[Lead No] = " & ll_RemindEnqID
            ' wp_Retrieve reads wl_enqID as its query parameter, so the ID has to be set before
            ' the call.
            wl_enqID = ll_RemindEnqID
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Takes a lead off the list (its next follow-up is no longer due).
    ''' </summary>
    Private Sub wp_RemoveRow(ByVal enqID As Long)
        Try
            ' If no rows match, nothing happens. Delete removes each matching row from the table's
            ' default view, which the grid shows. This method makes no database call.
            For Each lo_Row As DataRow In dt_followup.Select("[Lead No] = " & enqID)
                lo_Row.Delete()
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetCurrentMonth()
        Try
            Dim fd, td As Date
            ' The start and end of the current month are placed in fd and td, which then set both
            ' pickers.
            clsApp.DatePeriod.Current.Month(fd, td)
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            ' Both pickers are marked checked so the month range is shown as selected.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the Control Panel's attachment settings (as frmLeadDetails.wp_CP_Settings does):
    ''' wp_SetControlEdition shows the attachment tabs by them and wp_AddAttachFile passes them on.
    ''' </summary>
    Private Sub wp_CP_Settings()
        Try
            ' The attachment settings are read only in editions 4, 5 and 7. In any other edition
            ' these fields stay as they were.
            If lg_Edition = 5 Or lg_Edition = 7 Or lg_Edition = 4 Then
                wo_cpAttachment = New clsControlPanel.Attachment
                wb_EnableAttachment = wo_cpAttachment.pIsAttachment
                ws_AttachmentPath = wo_cpAttachment.pAttachmentFilePath
                wo_cpAttachmentS = New clsControlPanel.AttachmentS
                wb_EnableAttachment_S = wo_cpAttachmentS.pIsAttachmentS
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_set_Title_onLoad()
        ' This passes CallingFrm and the title fields to the title scope. wp_Fill_PendingFollowup
        ' and wp_Search read the same fields to build their scope filters.
        clsApp.TitleScope.OnLoad(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam)
    End Sub

#Region "Search lists"
    ''' <summary>
    ''' The text fields wp_Search looks in (ids 1 to 8); 0 is "(none)".
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Try
            ' Each ID is its position in the array, and wp_Search maps IDs 1 to 8 to columns in
            ' the same order. For example, "Email" is ID 5, which searches Enquiry.enqEmail.
            ' Reordering or adding an entry means changing wp_Search to match.
            Dim ldt As New DataTable
            ldt.Columns.Add("ID", GetType(Integer))
            ldt.Columns.Add("SearchByText")
            Dim la() As String = {"(none)", "Contact Person", "Address", "Telephone", "Mobile", "Email", "Website", "Referred By", "Remarks"}
            For li As Integer = 0 To la.Length - 1
                ldt.Rows.Add(li, la(li))
            Next
            cboSearchText.DataSource = ldt
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            cboSearchText.SelectedValue = 0
            ' The value box stays disabled until a field other than "(none)" is chosen.
            txtSearchValue.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The lookups wp_Search filters on (ids 1 to 8); 0 is "(none)".
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Try
            ' As with the text list, the IDs are positions that must line up with wp_Search and
            ' with the value list chosen on selection. For example, "Lead Type" is ID 4, which
            ' loads the lead-type entries and filters on Enquiry.enqType_usrcID.
            Dim ldt As New DataTable
            ldt.Columns.Add("ID", GetType(Integer))
            ldt.Columns.Add("SearchByCombo")
            Dim la() As String = {"(none)", "Customer", "Customer Type", "Region", "Lead Type", "Source", "Priority", "Lead Stage", "Assigned To"}
            For li As Integer = 0 To la.Length - 1
                ldt.Rows.Add(li, la(li))
            Next
            cboSearchCombo.DataSource = ldt
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedValue = 0
            cboSearchValue.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        ' Choosing "(none)" disables and empties the value box. wp_Search then adds no text
        ' condition.
        txtSearchValue.Enabled = cboSearchText.SelectedValue <> 0
        txtSearchValue.BackColor = If(txtSearchValue.Enabled, Color.White, Color.WhiteSmoke)
        If Not txtSearchValue.Enabled Then txtSearchValue.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the value list of the chosen lookup with its active entries.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Try
            ' ls_Active is placed into each query as the value compared with the active flag, so
            ' only active entries are listed.
            Dim ls_Active As String = ClsValueParser.BooleanValue(True)
            ' Cases 2 to 7 complete this query by appending the parent value of their lookup.
            ' Cases 1 and 8 replace it with a query on their own table.
            Dim ls_Sql As String = "SELECT usrcID AS ID,usrcName AS Name FROM usrChild WHERE usrcIsActive = " & ls_Active & " AND usrpID = "
            ' The enabled state is set before the Select, so "(none)" disables the value list even
            ' though the method exits early for it.
            cboSearchValue.Enabled = cboSearchCombo.SelectedValue <> 0
            Select Case cboSearchCombo.SelectedValue
                Case 1 : ls_Sql = "SELECT cusID AS ID,cusName AS Name FROM Customer WHERE cusIsActive=" & ls_Active & " ORDER BY cusName"
                Case 2 : ls_Sql &= eUsrParent.CustomerType & " ORDER BY usrcName"
                Case 3 : ls_Sql &= eUsrParent.Region & " ORDER BY usrcName"
                Case 4 : ls_Sql &= eUsrParent.LeadType & " ORDER BY usrcName"
                Case 5 : ls_Sql &= eUsrParent.Source & " ORDER BY usrcName"
                Case 6 : ls_Sql &= eUsrParent.Priority & " ORDER BY usrcName"
                Case 7 : ls_Sql &= eUsrParent.LeadStage & " ORDER BY usrcName"
                Case 8 : ls_Sql = "SELECT empID AS ID,empName AS Name FROM Employee WHERE empIsActive =" & ls_Active & " ORDER BY empName"
                Case Else
                    ' For "(none)" only the selection is cleared and the old list is kept. With
                    ' nothing selected, wp_Search skips the lookup condition.
                    cboSearchValue.SelectedIndex = -1
                    Exit Sub
            End Select
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboSearchValue.ValueMember = "ID"
            cboSearchValue.DisplayMember = "Name"
            ' The selection is cleared after binding, so no value counts as picked until the user
            ' chooses one. Otherwise a search could filter by an entry that was selected
            ' automatically.
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
