' Loads one lead, identified by the form-level wl_enqID, into every tab of the enquiry history
' form. wp_Retrieve first clears the form with wp_Clear, then runs a series of OleDb queries
' through clsDataStore.Access.FillStatement, each keyed on wl_enqID. It writes single-row results
' into text boxes and binds multi-row results to grids, calling a wp_AddTableStyle… helper after
' each grid's table is filled. The form-level DataTables, wl_TeamID and the picCustomer tag are
' left in place for other members of the partial class. Some queries, the closure banner and the
' totals step depend on lg_Edition.
Imports System.Data.OleDb
Imports ZipHelper

Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

#Region "Retrieve"
    ''' <summary>
    ''' Fills the form in a fixed order: followups, header fields, products, orders, attachments,
    ''' FTP files, links, quotations, reassignments, status, contacts, then grid layout. wl_enqID
    ''' must be set before calling. Any exception stops the remaining steps, shows a message box and
    ''' leaves the controls partly filled.
    ''' </summary>
    Private Sub wp_Retrieve()
        Dim dtEnquiry As DataTable = New DataTable
        Dim dtStatus As New DataTable
        Dim wobj_Row As DataRow
        Dim wl_CustID As Long
        Dim wl_CustNAme As String
        Dim wStr_SQL As String
        Try
            ' The wait cursor is reset at the end of the Try block on success and again after the
            ' Try, so an exception also restores the arrow cursor.
            Cursor = Cursors.WaitCursor
            ' Clearing first keeps values from the previously shown lead from staying in controls
            ' that this pass does not overwrite.
            wp_Clear()

            ''****************************************
            '' Get Followup Details
            ''****************************************
            wStr_SQL = "SELECT Followup.fupDate AS [Date]," & ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time], usrChild.usrcName AS [Type], Followup.fupRemarks AS [Notes], Followup.fupNextDate AS [Next Date]," & ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Time],  Employee.empName AS [Followed By], Followup.fupNextRemarks AS [Follow Up History]  FROM (Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) LEFT JOIN Employee ON Followup.empID = Employee.empID  WHERE enqID = " & wl_enqID
            ' dt_FollowupDetails is a form-level table, so other members can use the followup rows
            ' after this call. The SELECT column order matters, because the chkShowNextDetail
            ' block below hides and sizes grdFollowUp columns by index.
            clsDataStore.Access.FillStatement(wStr_SQL, dt_FollowupDetails)
            grdFollowUp.DataSource = dt_FollowupDetails

            ''****************************************
            '' Get Enquiry Details
            ''****************************************

            wStr_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAddress,  Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, Enquiry.enqAttendedBy,  Enquiry.enqAmount,Enquiry.enqRemarks, Enquiry.enqNextFupDate," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as Enqnextfollowuptime, Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype,  Region.usrcName as region, Source.usrcName as source, Priority.usrcName as priority,Status.syscName as Status,  Stage.usrcName AS [Stage], Enquiry.cusID, Customer.cusName, LeadType.usrcName AS [LeadType], Enquiry.enqClosureDate, Team.tName, Emp.empName, Enquiry.tID  FROM (((((((((Enquiry LEFT JOIN usrChild AS [Customer Type] ON Enquiry.enqCustType_usrcID = [Customer Type].usrcID)  LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) LEFT JOIN usrChild LeadType ON Enquiry.enqType_usrcID = LeadType.usrcID) LEFT JOIN Team ON Team.tID = Enquiry.tID) LEFT JOIN Employee AS Emp ON Emp.empID = Enquiry.empID WHERE enqId =  " & wl_enqID
            ' One query returns the header, its lookup names and the customer, team and employee
            ' names together. Every join is a LEFT JOIN, so a missing lookup row gives DBNull for
            ' that name instead of dropping the lead.
            clsDataStore.Access.FillStatement(wStr_SQL, dtEnquiry)

            ' All reads from row 0 below sit inside this check, so a lead with no Enquiry row
            ' leaves the header controls as wp_Clear left them.
            If dtEnquiry.Rows.Count > 0 Then
                ' Every pass reads row 0, not wobj_Row, so the controls end up with the first
                ' returned row's values whatever the row count.
                For Each wobj_Row In dtEnquiry.Rows
                    ' A null ID shows "auto" rather than an empty box.
                    If IsDBNull(dtEnquiry.Rows(0)("enqId")) = True Then
                        txtEnquiryNo.Text = "auto"
                    Else
                        txtEnquiryNo.Text = dtEnquiry.Rows(0)("enqId")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqDate")) = True Then
                        txtEnqDate.Text = ""
                    Else
                        txtEnqDate.Text = dtEnquiry.Rows(0)("enqDate")
                    End If
                    ' The column is aliased "enqtime" in the SELECT. DataRow name lookup ignores
                    ' case when no two columns differ only by case, so "enqTime" resolves to it.
                    ' The same applies to "leadtype" and "Source" below.
                    If IsDBNull(dtEnquiry.Rows(0)("enqTime")) = True Then
                        txtEnqTime.Text = ""
                    Else
                        txtEnqTime.Text = dtEnquiry.Rows(0)("enqTime")
                    End If
                    ' A customer ID of either DBNull or 0 means no linked customer. OrElse matters
                    ' here, because it stops the 0 comparison from running against DBNull.
                    If IsDBNull(dtEnquiry.Rows(0)("cusID")) = True OrElse dtEnquiry.Rows(0)("cusID") = 0 Then
                        wl_CustID = 0
                        picCustomer.Visible = False
                        ' Clearing the Tag keeps a previous lead's customer name from staying on
                        ' the hidden picture box.
                        picCustomer.Tag = ""
                    Else
                        wl_CustID = dtEnquiry.Rows(0)("cusID")
                        wl_CustNAme = dtEnquiry.Rows(0)("cusName")
                        picCustomer.Visible = True
                        ' The customer name is kept in the picture box Tag so other handlers on
                        ' the form can read it without a new query.
                        picCustomer.Tag = wl_CustNAme
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqName")) = True Then
                        txtName.Text = ""
                        txtEnqName.Text = ""
                    Else
                        ' Some values are written to two controls, one for each tab or panel that
                        ' shows them. Name, contact, telephone, email, region and mobile are
                        ' mirrored this way.
                        txtName.Text = dtEnquiry.Rows(0)("enqName")
                        txtEnqName.Text = dtEnquiry.Rows(0)("enqName")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqContactPerson")) = True Then
                        txtEnqContact.Text = ""
                        txtMore_ContactPerson.Text = ""
                    Else
                        txtEnqContact.Text = dtEnquiry.Rows(0)("enqContactPerson")
                        txtMore_ContactPerson.Text = dtEnquiry.Rows(0)("enqContactPerson")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqAddress")) = True Then
                        txtAddress.Text = ""
                    Else
                        txtAddress.Text = dtEnquiry.Rows(0)("enqAddress")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqTelephone")) = True Then
                        txtTelNo.Text = ""
                        txtEnqTeleNo.Text = ""
                    Else
                        txtTelNo.Text = dtEnquiry.Rows(0)("enqTelephone")
                        txtEnqTeleNo.Text = dtEnquiry.Rows(0)("enqTelephone")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqMoblie")) = True Then
                        txtMobileNo.Text = ""
                    Else
                        txtMobileNo.Text = dtEnquiry.Rows(0)("enqMoblie")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqEmail")) = True Then
                        txtEmailId.Text = ""
                        txtEnqEmailid.Text = ""
                    Else
                        txtEmailId.Text = dtEnquiry.Rows(0)("enqEmail")
                        txtEnqEmailid.Text = dtEnquiry.Rows(0)("enqEmail")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqWebsite")) = True Then
                        txtWebsite.Text = ""
                    Else
                        txtWebsite.Text = dtEnquiry.Rows(0)("enqWebsite")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("customertype")) = True Then
                        txtCustomerType.Text = ""
                    Else
                        txtCustomerType.Text = dtEnquiry.Rows(0)("customertype")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("Source")) = True Then
                        txtSource.Text = ""
                    Else
                        txtSource.Text = dtEnquiry.Rows(0)("Source")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("Priority")) = True Then
                        txtPriority.Text = ""
                    Else
                        txtPriority.Text = dtEnquiry.Rows(0)("Priority")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqRefferredBy")) = True Then
                        txtReferredBy.Text = ""
                    Else
                        txtReferredBy.Text = dtEnquiry.Rows(0)("enqRefferredBy")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqAttendedBy")) = True Then
                        txtAttendedBy.Text = ""
                    Else
                        txtAttendedBy.Text = dtEnquiry.Rows(0)("enqAttendedBy")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqRemarks")) = True Then
                        txtRemarks.Text = ""
                    Else
                        txtRemarks.Text = dtEnquiry.Rows(0)("enqRemarks")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("region")) = True Then
                        txtRegion.Text = ""
                        txtEnqRegion.Text = ""
                    Else
                        txtRegion.Text = dtEnquiry.Rows(0)("region")
                        txtEnqRegion.Text = dtEnquiry.Rows(0)("region")
                    End If
                    ' Second read of enqMoblie, this time for txtMobile. The first read above
                    ' fills txtMobileNo.
                    If IsDBNull(dtEnquiry.Rows(0)("enqMoblie")) = True Then
                        txtMobile.Text = ""
                    Else
                        txtMobile.Text = dtEnquiry.Rows(0)("enqMoblie")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqAmount")) = True Then
                        ' A null amount shows 0 rather than an empty box. The integer becomes the
                        ' text "0" through VB's implicit conversion.
                        txtAmount.Text = 0
                    Else
                        txtAmount.Text = dtEnquiry.Rows(0)("enqAmount")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("Stage")) = True Then
                        txtEnqStage.Text = ""
                    Else
                        txtEnqStage.Text = dtEnquiry.Rows(0)("Stage")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("leadtype")) = True Then
                        txtEnqType.Text = ""
                    Else
                        txtEnqType.Text = dtEnquiry.Rows(0)("leadtype")
                    End If
                    If IsDBNull(dtEnquiry.Rows(0)("enqClosureDate")) = True Then
                        txtTentClosureDate.Text = ""
                    Else
                        txtTentClosureDate.Text = dtEnquiry.Rows(0)("enqClosureDate")
                    End If
                Next
            ' The next-followup, team and assigned-employee fields are read once, outside the loop
            ' but still inside the row-count check.
            If dtEnquiry.Rows(0).IsNull("enqNextFupDate") = True Then
                txtNextFollowupDate.Text = ""
            Else
                txtNextFollowupDate.Text = dtEnquiry.Rows(0)("enqNextFupDate")
            End If
            If IsDBNull(dtEnquiry.Rows(0)("Enqnextfollowuptime")) = True Then
                txtNextFollowupTime.Text = ""
            Else
                txtNextFollowupTime.Text = dtEnquiry.Rows(0)("Enqnextfollowuptime")
            End If

            If IsDBNull(dtEnquiry.Rows(0)("enqNextFupRemarks")) = True Then
                txtNextFollowupRemarks.Text = ""
            Else
                txtNextFollowupRemarks.Text = dtEnquiry.Rows(0)("enqNextFupRemarks")
            End If


            ' The team name is tested, but the ID is taken from tID. With no team found, wl_TeamID
            ' is reset to 0 so a previous lead's team does not carry over.
            If IsDBNull(dtEnquiry.Rows(0)("tName")) = True Then
                txtTeam.Text = ""
                wl_TeamID = 0
            Else
                txtTeam.Text = dtEnquiry.Rows(0)("tName")
                wl_TeamID = dtEnquiry.Rows(0)("tID")
            End If

            If IsDBNull(dtEnquiry.Rows(0)("empName")) = True Then
                txtAssignedTo.Text = ""
            Else
                txtAssignedTo.Text = dtEnquiry.Rows(0)("empName")
            End If
            End If

            ''****************************************
            '' Product Fill Under Basic Tab
            ''****************************************
            wStr_SQL = "Select Product.Prodname FROM Product, EnquiryProduct WHERE Product.prodid = EnquiryProduct.Prodid AND EnquiryProduct.Enqid =" & wl_enqID
            ' This FillStatement overload returns a new DataTable, which is bound directly to the
            ' list box. Only product names are shown.
            lstProdEnquiry.DataSource = clsDataStore.Access.FillStatement(wStr_SQL)
            lstProdEnquiry.DisplayMember = "Prodname"

            ''****************************************
            '' Fill Product Details Under Product Tab
            ''****************************************
            wStr_SQL = "SELECT Product.prodName AS [Product Name], Brand.bndName As [Brand], EnquiryProduct.epModel As [Model], EnquiryProduct.epQuantity AS [Quantity],  EnquiryProduct.epRate AS [Rate], EnquiryProduct.epAmount AS [Amount], EnquiryProduct.epDescription AS [Description] FROM (Product LEFT JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID) LEFT JOIN Brand ON Brand.bndID = EnquiryProduct.bndID WHERE EnquiryProduct.enqID=" & wl_enqID
            ' The WHERE clause tests EnquiryProduct.enqID, so products with no EnquiryProduct row
            ' for this lead are filtered out despite the LEFT JOIN. The table is filled before
            ' wp_AddTableStylesToProduct runs.
            clsDataStore.Access.FillStatement(wStr_SQL, dt_ProductDetail)
            wp_AddTableStylesToProduct()

            ' Same column set as the enquiry product query, but read from OrderProduct, so both
            ' product grids share one layout.
            wStr_SQL = "SELECT Product.prodName AS [Product Name], Brand.bndName As [Brand], OrderProduct.opModel As [Model], OrderProduct.opQuantity AS [Quantity],  OrderProduct.opRate AS [Rate], OrderProduct.opAmount AS [Amount], OrderProduct.opDescription AS [Description] FROM (Product LEFT JOIN OrderProduct ON Product.prodID = OrderProduct.prodID) LEFT JOIN Brand ON Brand.bndID = OrderProduct.bndID WHERE OrderProduct.enqID=" & wl_enqID
            clsDataStore.Access.FillStatement(wStr_SQL, dt_OrderProductDetail)
            grdOrderProduct.DataSource = dt_OrderProductDetail
            ' wp_AddTableStyleStatus runs right after the order grid is bound.
            wp_AddTableStyleStatus()

            ''****************************************
            '' Attachments under Followup Tab
            ''****************************************
            wStr_SQL = "SELECT  eaDate as [Date], eaFileName as [File Name], uc.usrcName AS [Document Type], eaRemarks as [Notes] FROM EnquiryAttachment LEFT JOIN UsrChild AS uc ON uc.usrcID=EnquiryAttachment.eaType_usrcID  WHERE EnqID =" & wl_enqID
            ' Attachment types come from UsrChild. Attachments without a type still appear, with a
            ' null Document Type.
            clsDataStore.Access.FillStatement(wStr_SQL, dt_FollowUpAttachment)
            grdAttachment.DataSource = dt_FollowUpAttachment
            wp_AddTableStyleAttachment()


            ''****************************************
            '' Attachments under FTP Tab
            ''****************************************
            wStr_SQL = "SELECT efDate as [Date],efFileName as [File Name],uc.usrcName AS [Document Type], efRemarks as [Notes] FROM EnquiryFTP LEFT JOIN UsrChild AS uc ON uc.usrcID=EnquiryFTP.efType_usrcID  WHERE EnqID =" & wl_enqID
            ' FTP entries use the same four column names as attachments. They are styled by the
            ' separate helper wp_AddTableStyleAttachmentS.
            clsDataStore.Access.FillStatement(wStr_SQL, dt_FollowupFTP)
            grdFTP.DataSource = dt_FollowupFTP
            wp_AddTableStyleAttachmentS()


            ''****************************************
            '' Link under Followup Tab
            ''****************************************
            wStr_SQL = "SELECT elDate As [File Date],elFilePath as [File Path],elFileName as [File Name],elRemarks as [Remarks] FROM EnquiryLink WHERE EnqID =" & wl_enqID
            ' Links are bound without a styling helper, so the grid shows the aliased column names
            ' as they stand.
            clsDataStore.Access.FillStatement(wStr_SQL, dt_FollowupLink)
            grdFollowupLink.DataSource = dt_FollowupLink

            ''****************************************
            '' Fill Quotation Detail under Basic Tab
            ''****************************************

            wStr_SQL = "SELECT  QuotationHeader.qhID AS [QID], QuotationHeader.qhNo AS [Quotation No] ,QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount] FROM QuotationHeader WHERE QuotationHeader.enqID = " & wl_enqID
            ' QID is selected with the quotation number, date and net amount, so the quotation
            ' grid rows carry the header ID.
            clsDataStore.Access.FillStatement(wStr_SQL, odt_Quotation)
            grdQuotation.DataSource = odt_Quotation
            wp_AddTableStyleQuotation()

            ''****************************************
            '' Fill Quotation REassign detail
            ''****************************************
            If lg_Edition = 5 Then
                ' When lg_Edition is 5, the Team table is joined twice, aliased T1 and T2, to get
                ' the from-team and to-team names.
                wStr_SQL = "SELECT enqID AS [Lead No],erhDate AS [Date],E1.empName AS [From Employee],E2.empName AS [To Employee], T1.tName AS [From Team], T2.tName AS [To Team],erhReason AS [Reason]   FROM (((EnquiryReassignHistory LEFT JOIN Employee AS E1 ON EnquiryReassignHistory.empID_From = E1.empID) LEFT JOIN Employee AS E2 ON EnquiryReassignHistory.empID_To = E2.empID) LEFT JOIN Team AS T1 ON EnquiryReassignHistory.tID_From = T1.tID) LEFT JOIN Team AS T2 ON EnquiryReassignHistory.tID_To = T2.tID WHERE enqID = " & wl_enqID
            Else
                ' Otherwise the team columns are empty-string literals. Both branches then give
                ' the same seven columns in the same order for grdReAssign and
                ' wp_AddTableStyleReassign.
                wStr_SQL = "SELECT enqID AS [Lead No],erhDate AS [Date],E1.empName AS [From Employee],E2.empName AS [To Employee], '' AS [From Team], '' AS [To Team],erhReason AS [Reason]  FROM (EnquiryReassignHistory LEFT JOIN Employee AS E1 ON EnquiryReassignHistory.empID_From = E1.empID) LEFT JOIN Employee AS E2 ON EnquiryReassignHistory.empID_To = E2.empID WHERE enqID = " & wl_enqID
            End If
            clsDataStore.Access.FillStatement(wStr_SQL, odt_ReAssign)
            grdReAssign.DataSource = odt_ReAssign
            wp_AddTableStyleReassign()



            ''****************************************
            '' Fill Status detail under Status Tab
            ''****************************************
            wStr_SQL = "SELECT Enquiry.enqID, Enquiry.enqStatusDate, Enquiry.enqStatusRemarks, Enquiry.enqBankName, Enquiry.enqChequeNo, Enquiry.enqAmountPaid, Enquiry.enqPaymentDate, " _
                        & " Enquiry.enqPaymentRemark, Enquiry.enqBookedAmount, Enquiry.enqIncentive, " _
                        & " sysChild.syscName, Payment.usrcName as payment, Reason.usrcName as reason FROM ((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " _
                        & " LEFT JOIN usrChild AS Reason ON Enquiry.enqReason_usrcID = Reason.usrcID) " _
                        & " LEFT JOIN usrChild AS Payment ON Enquiry.enqPaymentType_usrcID = Payment.usrcID WHERE Enquiry.enqID=" & wl_enqID
            ' Status, reason and payment come from a separate query on the same Enquiry row, with
            ' lookups in sysChild and usrChild.
            clsDataStore.Access.FillStatement(wStr_SQL, dtStatus)

            ' With no Enquiry row, the status tab keeps what wp_Clear left.
            If dtStatus.Rows.Count > 0 Then
                If IsDBNull(dtStatus.Rows(0)("enqStatusDate")) = True Then
                    txtStatusDate.Text = ""
                Else
                    txtStatusDate.Text = dtStatus.Rows(0)("enqStatusDate")
                End If


                ' A lead with no status lookup name is shown as "Open". When lg_Edition is 5, the
                ' closure picture and label are hidden for it.
                If IsDBNull(dtStatus.Rows(0)("syscName")) Then
                    txtOstatus.Text = "Open"
                    If lg_Edition = 5 Then
                        pbClosure.Visible = False
                        lblClosureStatus.Visible = False
                    End If
                Else
                    txtOstatus.Text = dtStatus.Rows(0)("syscName")
                    ' The banner is shown only when lg_Edition is 5 and the status text is not
                    ' "Open". `And` evaluates both sides here, which is harmless because neither
                    ' side has side effects.
                    If lg_Edition = 5 And txtOstatus.Text <> "Open" Then
                        pbClosure.Visible = True
                        lblClosureStatus.Visible = True
                        lblClosureStatus.Text = txtOstatus.Text
                        ' Only "Won", "Lost" and "Cancel" pick an image. Any other status shows
                        ' the label but keeps whatever image pbClosure already had.
                        If lblClosureStatus.Text = "Won" Then
                            pbClosure.Image = My.Resources.wWon2018
                        ElseIf lblClosureStatus.Text = "Lost" Then
                            pbClosure.Image = My.Resources.wLost2018
                        ElseIf lblClosureStatus.Text = "Cancel" Then
                            pbClosure.Image = My.Resources.wCanel2018
                        End If
                    End If
                End If


                If IsDBNull(dtStatus.Rows(0)("reason")) = True Then
                    txtReason.Text = ""
                Else
                    txtReason.Text = dtStatus.Rows(0)("reason")
                End If


                If IsDBNull(dtStatus.Rows(0)("enqStatusRemarks")) = True Then
                    txtStatusRemarks.Text = ""
                Else
                    txtStatusRemarks.Text = dtStatus.Rows(0)("enqStatusRemarks")
                End If

                If IsDBNull(dtStatus.Rows(0)("payment")) = True Then
                    txtPaymentType.Text = ""
                Else
                    txtPaymentType.Text = dtStatus.Rows(0)("payment")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqBankName")) = True Then
                    txtBankName.Text = ""
                Else
                    txtBankName.Text = dtStatus.Rows(0)("enqBankName")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqChequeNo")) = True Then
                    txtChequeNo.Text = ""
                Else
                    txtChequeNo.Text = dtStatus.Rows(0)("enqChequeNo")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqAmountPaid")) = True Then
                    txtAmountPaid.Text = ""
                Else
                    txtAmountPaid.Text = dtStatus.Rows(0)("enqAmountPaid")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqPaymentDate")) = True Then
                    txtPaymentdate.Text = ""
                Else
                    txtPaymentdate.Text = dtStatus.Rows(0)("enqPaymentDate")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqPaymentRemark")) = True Then
                    txtPaymentRemarks.Text = ""
                Else
                    txtPaymentRemarks.Text = dtStatus.Rows(0)("enqPaymentRemark")
                End If

                If IsDBNull(dtStatus.Rows(0)("enqBookedAmount")) = True Then
                    txtTotalAmt.Text = ""
                Else
                    txtTotalAmt.Text = dtStatus.Rows(0)("enqBookedAmount")
                End If
                If IsDBNull(dtStatus.Rows(0)("enqIncentive")) = True Then
                    txtIncentive.Text = ""
                Else
                    txtIncentive.Text = dtStatus.Rows(0)("enqIncentive")
                End If


            End If

            '***************************************************
            '' find lead contact person data
            '**************************************************
            wStr_SQL = " SELECT c.enqID,c.lConID,c.lConName,c.lConDesignation, c.lConMobile,c.lConTelephone,c.lConEmailID, c.lConAddress From LeadContact c LEFT JOIN Enquiry e ON e.enqID=c.enqID WHERE c.enqID= " & wl_enqID
            ' wodt_LeadContacts is form-level, so the contacts stay available after this call. The
            ' LEFT JOIN to Enquiry adds no columns and the filter is on c.enqID.
            clsDataStore.Access.FillStatement(wStr_SQL, wodt_LeadContacts)
            grdLeadContacts.DataSource = wodt_LeadContacts
            wp_AddTableStyleLeadContact()

            ' Column indexes follow the followup SELECT: 3 is Notes, and 4 to 7 are Next Date,
            ' Next Time, Followed By and Follow Up History. Reordering that SELECT would hide or
            ' resize the wrong columns.
            If chkShowNextDetail.Checked = True Then
                With grdFollowUp
                    .Columns(4).Visible = True
                    .Columns(5).Visible = True
                    .Columns(6).Visible = True
                    .Columns(7).Visible = True
                    ' With the next-followup columns visible, Notes is 250 wide and Follow Up
                    ' History is 350 wide.
                    .Columns(3).Width = 250
                    .Columns(7).Width = 350
                End With
            Else
                With grdFollowUp
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False
                    ' With columns 4 to 7 hidden, Notes widens to 547 to fill the space they used.
                    .Columns(3).Width = 547
                End With
            End If


            ' Totals are computed only when lg_Edition is 5, after all grids are filled.
            If lg_Edition = 5 Then
                Call wp_TotalCount()
            End If
            ' Passing an empty string clears any error icon that ErrEnquiry holds on these grids,
            ' such as one left from the previous lead.
            ErrEnquiry.SetError(grdAttachment, "")
            ErrEnquiry.SetError(grdFTP, "")
            ErrEnquiry.SetError(grdQuotation, "")
            Cursor = Cursors.Arrow
        Catch ex As Exception
            ' The message box shows the exception text. The remaining retrieval steps are skipped.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The locals are released whether or not an exception occurred. dtStatus is not among
            ' them.
            dtEnquiry = Nothing

            wobj_Row = Nothing
            wStr_SQL = Nothing
        End Try
        ' Also reached after the Catch, so the arrow cursor comes back when loading fails.
        Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
