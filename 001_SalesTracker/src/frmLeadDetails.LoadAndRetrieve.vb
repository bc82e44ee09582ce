' Loads one enquiry record, chosen by the form-level wl_enqID, into this details form and lays out
' its grids. The Load handler checks rights, styles the grids, binds an empty quotation table and
' sets remark limits, then calls wp_Retrieve. wp_Retrieve runs a chain of SQL statements through
' clsDataStore.Access, copies the main row into text boxes, and fills the shared wodt_* tables for
' contacts, follow-ups, attachments, FTP entries, links, products and quotations. Each of those
' tables is bound to its grid only when rows come back. modLogin.lg_Edition decides remark
' lengths, which product columns show, and whether team data is displayed.
Imports Microsoft.VisualBasic
Imports System
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Data
Imports System.Windows.Forms

Imports Microsoft.Office.Interop
Imports Microsoft.Win32

Imports System.ComponentModel

Imports IxdetraLicense
Imports SalesTracker.clsMain

Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The order matters: grids are styled and the quotation table is given its columns before
    ''' wp_Retrieve fills them, and the report title and edition controls are set afterwards. An
    ''' exception from any step skips the remaining steps and shows its message. The cursor is reset
    ''' after the Catch, so it returns to the arrow even on failure.
    ''' </summary>
    Private Sub frmLeadDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

            '================  CHECK USER RIGHTS   ================
            wp_CheckRightsOnLoad()
            ''================================================================================
            wp_TableFormat()
            wp_AddTableStyles()
            wp_CP_Settings()
            wp_AddTableStylesToProduct()
            wp_AddTableStylesToContacts()
            ' The condition 1 <> 1 is never true, so this returns the four quotation columns with
            ' zero rows. grdQuotation then has QID, Quotation No, Date and Amount to style even
            ' before wp_Retrieve passes the same table to FillStatement.
            Dim ls_Sql As String = "SELECT QuotationHeader.qhID AS [QID], QuotationHeader.qhNo AS [Quotation No]," & _
                                    "QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount]" & _
                                    " FROM QuotationHeader WHERE 1 <> 1 "
            wodt_Quotation = clsDataStore.Access.FillStatement(ls_Sql)
            grdQuotation.DataSource = wodt_Quotation
            wp_AddTableStylesQuotation()
            wp_SetRemarkLength()
            ' This is a default only. wp_Retrieve overwrites it with enqAmount, or with 0 again
            ' when that field is null.
            txtAmount.Text = 0
            ' wp_Retrieve reads wl_enqID, so that field has to hold the wanted enquiry before the
            ' form loads. wp_Retrieve catches its own errors, so a failure inside it does not stop
            ' the report-title and edition steps that follow.
            Call wp_Retrieve()
            wp_SetReportTitle()
            wp_SetControlEdition()

            ' For edition 5 only, the team report title is set and wp_TotalCount runs. wp_Retrieve
            ' has already called wp_TotalCount for edition 5, so on load it runs twice.
            If modLogin.lg_Edition = 5 Then
                wp_Get_ReportTitle_Team()
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Edition 5 allows 1000 characters in both remark boxes; every other edition allows 250.
    ''' MaxLength limits only what the user types, so longer stored remarks that wp_Retrieve assigns
    ''' afterwards still appear in full.
    ''' </summary>
    Private Sub wp_SetRemarkLength()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

            If lg_Edition = 5 Then
                txtNextFollowupRemarks.MaxLength = 1000
                txtRemarks.MaxLength = 1000
            Else
                txtNextFollowupRemarks.MaxLength = 250
                txtRemarks.MaxLength = 250
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills every control on the form for enquiry wl_enqID from one main query plus six detail
    ''' queries. Any exception ends the method at the Catch, leaving the controls that come later
    ''' unchanged and the cursor still set to wait. When it is called from the Load handler, that
    ''' handler resets the cursor.
    ''' </summary>
    Private Sub wp_Retrieve()
        Try

            Dim ldt_slectCustomer As New DataTable
            Dim ls_Sql As String
            Dim ll_CusID As Long
            Dim ls_CusName As String

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            ' Each lookup table is joined with LEFT JOIN so a missing lookup gives a null column
            ' instead of dropping the row. usrChild is joined six times under different aliases
            ' (customer type, region, source, stage, priority, lead type). The nested parentheses
            ' are the form that Access SQL needs for several joins. The two time expressions are
            ' aliased enqTime and NextFollowupTime, and those are the names read below.
            ls_Sql = "SELECT Enquiry.enqID, Enquiry.enqDate," + ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " as enqTime, Enquiry.enqName, Enquiry.enqContactPerson, " & _
                                " Enquiry.enqAddress,Enquiry.enqTelephone, Enquiry.enqMoblie, Enquiry.enqEmail, Enquiry.enqWebsite, Enquiry.enqRefferredBy, " & _
                                " Enquiry.enqAttendedBy,Enquiry.enqAmount,Enquiry.enqRemarks, " & _
                                " Enquiry.enqNextFupDate," + ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " as NextFollowupTime , " & _
                                " Enquiry.enqNextFupRemarks, [Customer Type].usrcName as customertype, Region.usrcName as region, Source.usrcName as source,  " & _
                                " Priority.usrcName as priority, Stage.usrcName as [Stage] , LeadType.usrcName AS [Lead Type], Enquiry.enqClosureDate AS [Tentative Closure Date], emp.empName AS [Assigned To] , " & _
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
                                " WHERE enqId =  " & wl_enqID
            ' If no enquiry matches, Rows(0) throws and the Catch shows the message with the form
            ' only partly filled.
            ldt_slectCustomer = clsDataStore.Access.FillStatement(ls_Sql)

            ' The WHERE clause matches on enqId, so a returned row carries that id. The text
            ' "auto" appears only when the column is null.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqId")) Then
                txtEnquiryNo.Text = "auto"
            Else
                txtEnquiryNo.Text = ldt_slectCustomer.Rows(0).Item("enqId")
            End If


            ' These two fields have no null check. A null date or time cannot convert to String,
            ' so it throws and ends the method here.
            txtEnqDate.Text = ldt_slectCustomer.Rows(0).Item("enqDate")
            txtEnqTime.Text = ldt_slectCustomer.Rows(0).Item("enqTime")

            ' OrElse evaluates the null test first. Comparing DBNull to 0 would throw, so the
            ' order of the two tests cannot be swapped. A cusID of null or 0 means no linked
            ' customer: picCustomer is hidden and its Tag is emptied.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("cusID")) _
                OrElse (ldt_slectCustomer.Rows(0).Item("cusID") = 0) Then
                ll_CusID = 0
                picCustomer.Visible = False
                picCustomer.Tag = ""
            Else
                ll_CusID = ldt_slectCustomer.Rows(0).Item("cusID")
                ' cusName comes through a LEFT JOIN. If cusID points to no Customer row, this
                ' value is null and the assignment to the String throws.
                ls_CusName = ldt_slectCustomer.Rows(0).Item("cusName")
                picCustomer.Visible = True
                picCustomer.Tag = ls_CusName
            End If

            ' lblTitleName is set only in the non-null branch. A null name clears txtName but
            ' leaves the label showing its earlier text.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqName")) Then
                txtName.Text = ""
            Else
                txtName.Text = ldt_slectCustomer.Rows(0).Item("enqName")
                lblTitleName.Text = ldt_slectCustomer.Rows(0).Item("enqName")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqAddress")) Then
                txtAddress.Text = ""
            Else
                txtAddress.Text = ldt_slectCustomer.Rows(0).Item("enqAddress")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqTelephone")) Then
                txtTelNo.Text = ""
            Else
                txtTelNo.Text = ldt_slectCustomer.Rows(0).Item("enqTelephone")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqMoblie")) Then
                txtMobileNo.Text = ""
            Else
                txtMobileNo.Text = ldt_slectCustomer.Rows(0).Item("enqMoblie")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqEmail")) Then
                txtEmailId.Text = ""
            Else
                txtEmailId.Text = ldt_slectCustomer.Rows(0).Item("enqEmail")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqWebsite")) Then
                txtWebsite.Text = ""
            Else
                txtWebsite.Text = ldt_slectCustomer.Rows(0).Item("enqWebsite")
            End If

            '---------------------------------------------------------------------
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("customertype")) Then
                txtCustomerType.Text = ""
            Else
                txtCustomerType.Text = ldt_slectCustomer.Rows(0).Item("customertype")
            End If

            ' The region alias feeds both txtEnqRegion here and txtRegion further down.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("region")) Then
                txtEnqRegion.Text = ""
            Else
                txtEnqRegion.Text = ldt_slectCustomer.Rows(0).Item("region")
            End If

            ' The query aliases these columns in lower case (source, priority). DataRow lookup by
            ' name ignores case when no two columns differ only by case, so "Source" and
            ' "Priority" still find them.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("Source")) Then
                txtSource.Text = ""
            Else
                txtSource.Text = ldt_slectCustomer.Rows(0).Item("Source")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("Priority")) Then
                txtPriority.Text = ""
            Else
                txtPriority.Text = ldt_slectCustomer.Rows(0).Item("Priority")
            End If

            '---------------------------------------------------------------------
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqRefferredBy")) Then
                txtReferredBy.Text = ""
            Else
                txtReferredBy.Text = ldt_slectCustomer.Rows(0).Item("enqRefferredBy")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqRemarks")) Then
                txtRemarks.Text = ""
            Else
                txtRemarks.Text = ldt_slectCustomer.Rows(0).Item("enqRemarks")
            End If


            ' From here to enqContactPerson, the same values are copied into a second set of boxes
            ' (txtRegion, txtMobile, txtEnqName, txtEnqTeleNo, txtEnqEmailid, txtEnqContact), so
            ' both sets always show the same data.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("region")) Then
                txtRegion.Text = ""
            Else
                txtRegion.Text = ldt_slectCustomer.Rows(0).Item("region")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqMoblie")) Then
                txtMobile.Text = ""
            Else
                txtMobile.Text = ldt_slectCustomer.Rows(0).Item("enqMoblie")
            End If
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqName")) Then
                txtEnqName.Text = ""
            Else
                txtEnqName.Text = ldt_slectCustomer.Rows(0).Item("enqName")
            End If
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqTelephone")) Then
                txtEnqTeleNo.Text = ""
            Else
                txtEnqTeleNo.Text = ldt_slectCustomer.Rows(0).Item("enqTelephone")
            End If
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqEmail")) Then
                txtEnqEmailid.Text = ""
            Else
                txtEnqEmailid.Text = ldt_slectCustomer.Rows(0).Item("enqEmail")
            End If
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqContactPerson")) Then
                txtEnqContact.Text = ""
                txtContactPerson.Text = ""
            Else
                txtEnqContact.Text = ldt_slectCustomer.Rows(0).Item("enqContactPerson")
                txtContactPerson.Text = ldt_slectCustomer.Rows(0).Item("enqContactPerson")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqAttendedBy")) Then
                txtAttendedBy.Text = ""
            Else
                txtAttendedBy.Text = ldt_slectCustomer.Rows(0).Item("enqAttendedBy")
            End If

            ' DataRow.IsNull gives the same answer as IsDBNull on the item. The non-null date then
            ' becomes text using the current culture's default format.
            If ldt_slectCustomer.Rows(0).IsNull("enqNextFupDate") Then
                txtNextFollowupDate.Text = ""
            Else
                txtNextFollowupDate.Text = ldt_slectCustomer.Rows(0).Item("enqNextFupDate")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("NextFollowupTime")) Then
                txtNextFollowupTime.Text = ""
            Else
                txtNextFollowupTime.Text = ldt_slectCustomer.Rows(0).Item("NextFollowupTime")
            End If


            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqNextFupRemarks")) Then
                txtNextFollowupRemarks.Text = ""
            Else
                txtNextFollowupRemarks.Text = ldt_slectCustomer.Rows(0).Item("enqNextFupRemarks")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("Stage")) Then
                txtEnqStage.Text = ""
            Else
                txtEnqStage.Text = ldt_slectCustomer.Rows(0).Item("Stage")
            End If

            If IsDBNull(ldt_slectCustomer.Rows(0).Item("Lead Type")) Then
                txtEnqType.Text = ""
            Else
                txtEnqType.Text = ldt_slectCustomer.Rows(0).Item("Lead Type")
            End If

            ' In edition 5 the team name is appended when there is one. For example, employee A in
            ' team North shows as "A (North)", and wl_teamID takes that team's tID. With no team,
            ' wl_teamID is set to 0. Other editions show only the employee name and leave
            ' wl_teamID alone, as does a null Assigned To.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("Assigned To")) Then
                txtAssignedTo.Text = ""
            Else
                If modLogin.lg_Edition = 5 Then

                    If IsDBNull(ldt_slectCustomer.Rows(0).Item("tName")) Then
                        txtAssignedTo.Text = ldt_slectCustomer.Rows(0).Item("Assigned To")
                        wl_teamID = 0
                    Else
                        txtAssignedTo.Text = ldt_slectCustomer.Rows(0).Item("Assigned To") & " (" & ldt_slectCustomer.Rows(0).Item("tNAme") & ")"
                        ' tName comes from the LEFT JOIN on Team.tID = Enquiry.tID, so a non-null
                        ' tName means tID matched and is not null. The lookup "tNAme" still finds
                        ' the column because name lookup ignores case.
                        wl_teamID = ldt_slectCustomer.Rows(0).Item("tID")
                    End If
                Else
                    txtAssignedTo.Text = ldt_slectCustomer.Rows(0).Item("Assigned To")
                End If

            End If


            If ldt_slectCustomer.Rows(0).IsNull("Tentative Closure Date") Then
                TxtTentClosureDate.Text = ""
            Else
                TxtTentClosureDate.Text = ldt_slectCustomer.Rows(0).Item("Tentative Closure Date")
            End If

            ' A null amount is shown as 0 rather than left blank, which matches the default set in
            ' the Load handler.
            If IsDBNull(ldt_slectCustomer.Rows(0).Item("enqAmount")) Then
                txtAmount.Text = 0
            Else
                txtAmount.Text = ldt_slectCustomer.Rows(0).Item("enqAmount")
            End If

            ' This reads the contacts stored for the enquiry. The LEFT JOIN back to Enquiry only
            ' adds enq.enqID, and the filter is on lc.enqID.
            ls_Sql = " SELECT lc.lConID,enq.enqID,lc.lConName,lc.lConDesignation,lc.lConMobile, " & _
                           " lc.lConTelephone,lc.lConEmailID,lc.lConAddress FROM (LeadContact lc " & _
                           " LEFT JOIN Enquiry enq ON lc.enqID=enq.enqID) WHERE lc.enqID =" & wl_enqID


            clsDataStore.Access.FillStatement(ls_Sql, wodt_ContactDetail)

            ' The grid is rebound and restyled only when contacts exist. With zero rows it keeps
            ' whatever DataSource and styling it already had, and the same holds for each detail
            ' grid below.
            If wodt_ContactDetail.Rows.Count > 0 Then
                grdContact.DataSource = wodt_ContactDetail
                wp_AddTableStylesToContacts()
            End If
            ' Follow-up rows, with type name, employee and the enquiry's reminder settings, go
            ' into wodt_FollowUpDetail. This method does not bind that table to a grid. Further
            ' down it only toggles grdFollowUp's columns by name.
            ls_Sql = "SELECT Followup.fupID AS fupid, Followup.enqID AS enqid, Followup.fupDate AS fupdate," & _
                    ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                    " AS fupTime, Followup.fupType_usrcID AS fupType_usrcID, " & _
                    " usrChild.usrcName AS fuptype_name, Followup.fupRemarks AS fupRemarks, " & _
                    " Followup.fupNextDate AS fupnextdate," & _
                    ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                    " AS fupnexttime, " & _
                    " Enquiry.enqIsReminderNeeded AS enqIsReminderNeeded, " & _
                    " Enquiry.enqRemindBefore_syscID AS enqRemindBefore_syscID, Enquiry.enqRemindOn, Employee.empName, " & _
                    " Followup.fupNextRemarks AS fupnextremarks" & _
                    " FROM ((Followup" & _
                    " LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID) " & _
                    " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                    " LEFT JOIN Employee ON Followup.empID = Employee.empID " & _
                    " WHERE Followup.enqID =" & wl_enqID
            clsDataStore.Access.FillStatement(ls_Sql, wodt_FollowUpDetail)
            ls_Sql = Nothing

            ' The comma join with the WHERE equality acts as an inner join, so an EnquiryProduct
            ' row whose product is missing is left out. The list is bound to a new table each time
            ' and displays Prodname.
            ls_Sql = "Select Product.Prodname FROM Product, EnquiryProduct" & _
                     " WHERE Product.prodid = EnquiryProduct.Prodid" & _
                     " AND EnquiryProduct.Enqid =" & wl_enqID
            lstProdEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            lstProdEnquiry.DisplayMember = "Prodname"

            ls_Sql = "SELECT eaID, enqID, eaDate, eaFileName, eaType_UsrcID, uc.usrcName AS [Document Type], eaRemarks, eaFileSize" & _
                         " FROM EnquiryAttachment LEFT JOIN Usrchild AS uc ON uc.usrcID=EnquiryAttachment.eaType_usrcID " & _
                         " WHERE EnqID =" & wl_enqID
            clsDataStore.Access.FillStatement(ls_Sql, wodt_FollowUpAttachment)

            ' Column 0 is eaID, which is hidden once the grid has data. wp_AddTableStyles is
            ' called again whenever any of these three file grids gets rows.
            If wodt_FollowUpAttachment.Rows.Count > 0 Then
                grdAttachment.DataSource = wodt_FollowUpAttachment
                wp_AddTableStyles()
                grdAttachment.Columns(0).Visible = False
            End If


            ' This follows the attachment pattern for EnquiryFTP: it fills wodt_FollowupFTP, binds
            ' it when it has rows, and hides efID in column 0.
            ls_Sql = "SELECT efID,enqID,efDate,efFileName,efType_UsrcID, uc.usrcName AS [Document Type],efRemarks, efFileSize" & _
                         " FROM EnquiryFTP LEFT JOIN Usrchild AS uc ON uc.usrcID=EnquiryFTP.efType_usrcID " & _
                         " WHERE EnqID =" & wl_enqID
            clsDataStore.Access.FillStatement(ls_Sql, wodt_FollowupFTP)

            If wodt_FollowupFTP.Rows.Count > 0 Then
                grdFTP.DataSource = wodt_FollowupFTP
                wp_AddTableStyles()
                grdFTP.Columns(0).Visible = False
            End If

            ' Link rows fill wodt_FollowupLink. When there are rows, the grid is bound and elID in
            ' column 0 is hidden.
            ls_Sql = "SELECT elID,enqID,elFilePath,elFileName,elDate,elType_UsrcID,elRemarks" & _
                       " FROM EnquiryLink" & _
                       " WHERE EnqID =" & wl_enqID
            clsDataStore.Access.FillStatement(ls_Sql, wodt_FollowupLink)

            If wodt_FollowupLink.Rows.Count > 0 Then
                grdFollowupLink.DataSource = wodt_FollowupLink
                wp_AddTableStyles()
                grdFollowupLink.Columns(0).Visible = False
            End If

            ' wp_AddTableStylesToProduct addresses these columns by position, so this select order
            ' is a contract. Columns 0 to 3 are epID, enqID, prodID and bndID, which are hidden.
            ' Columns 4 to 10 are Product Name, Brand, Model, Quantity, Rate, Amount and
            ' epDescription. Adding or reordering a column here shifts every index there.
            ls_Sql = "SELECT EnquiryProduct.epID," & _
                    " EnquiryProduct.enqID," & _
                    " EnquiryProduct.prodID," & _
                    " EnquiryProduct.bndID, " & _
                    " Product.prodName AS [Product Name]," & _
                    " Brand.bndName AS [Brand]," & _
                    " EnquiryProduct.epModel AS [Model]," & _
                    " EnquiryProduct.epQuantity AS [Quantity]," & _
                    " EnquiryProduct.epRate AS [Rate]," & _
                    " EnquiryProduct.epAmount AS [Amount]," & _
                    " EnquiryProduct.epDescription " & _
                    " FROM (EnquiryProduct LEFT JOIN Product ON Product.prodID = EnquiryProduct.prodID)" & _
                    " LEFT JOIN Brand ON Brand.bndID = EnquiryProduct.bndID" & _
                    " WHERE EnquiryProduct.enqID=" & wl_enqID
            clsDataStore.Access.FillStatement(ls_Sql, wodt_ProductDetail)

            If wodt_ProductDetail.Rows.Count > 0 Then
                grdProductDetails.DataSource = wodt_ProductDetail
                wp_AddTableStylesToProduct()
            End If

            ls_Sql = "SELECT QuotationHeader.qhID AS [QID], QuotationHeader.qhNo AS [Quotation No]," & _
                    "QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount]" & _
                    " FROM QuotationHeader WHERE QuotationHeader.enqID = " & wl_enqID

            ' This is the table bound in the Load handler. When it has rows, the grid is bound to
            ' it again and restyled.
            clsDataStore.Access.FillStatement(ls_Sql, wodt_Quotation)

            If wodt_Quotation.Rows.Count > 0 Then
                grdQuotation.DataSource = wodt_Quotation
                wp_AddTableStylesQuotation()
            End If

            ' A checked box shows next date, next time and employee. fupNextRemarks stays hidden
            ' in both branches.
            If chkShowNextDetail.Checked = True Then
                With Me.grdFollowUp
                    .Columns("fupNextDate").Visible = True
                    .Columns("fupNextTime").Visible = True
                    .Columns("fupNextRemarks").Visible = False
                    .Columns("empName").Visible = True
                End With
            Else
                With Me.grdFollowUp
                    .Columns("fupNextDate").Visible = False
                    .Columns("fupNextTime").Visible = False
                    .Columns("fupNextRemarks").Visible = False
                    .Columns("empName").Visible = False
                End With
            End If


            ' Edition 5 refreshes its totals after every retrieve, including when the Load handler
            ' calls this method.
            If modLogin.lg_Edition = 5 Then
                wp_TotalCount()
            End If

            ' This reset sits inside Try, so after an exception the wait cursor remains until the
            ' caller resets it.
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
            ls_Sql = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lays out grdProductDetails by column index, matching the product query's column order in
    ''' wp_Retrieve. The Load handler calls it before data is bound. If the grid has fewer than
    ''' eleven columns at that point, the indexer throws, the message is shown, and the remaining
    ''' columns stay unstyled.
    ''' </summary>
    Private Sub wp_AddTableStylesToProduct()
        Try
            With Me.grdProductDetails

                '============ FONT SIZE ==================================================
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
                ' Columns 0 to 3 hold the ids epID, enqID, prodID and bndID, which are needed in
                ' the data but not shown.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Product Name"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 250
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Brand shows only in editions 4, 5 and 7. For example, edition 3 hides Brand but
                ' shows Model, and edition 1 hides both.
                If modLogin.lg_Edition = 5 Or modLogin.lg_Edition = 7 Or modLogin.lg_Edition = 4 Then
                    .Columns(5).HeaderText = "Brand"
                    .Columns(5).Width = 250
                    .Columns(5).Resizable = DataGridViewTriState.True
                    .Columns(5).ReadOnly = True
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(5).Visible = False
                End If

                ' Model is hidden only in editions 1 and 2. Together with the Brand rule, edition
                ' 4 shows both Brand and Model.
                If modLogin.lg_Edition = 1 Or modLogin.lg_Edition = 2 Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Model"
                    .Columns(6).ReadOnly = True
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).Width = 250
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                ' Quantity, Rate and Amount share one layout: read-only, resizable, 120 pixels
                ' wide and right-aligned so numbers line up.
                .Columns(7).HeaderText = "Quantity"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 120
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight


                .Columns(8).HeaderText = "Rate"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 120
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(9).HeaderText = "Amount"
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).Width = 120
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                ' Description is the last column, at index 10. It is left-aligned like the other
                ' text columns and read-only like every other column in this grid.
                .Columns(10).HeaderText = "Description"
                .Columns(10).ReadOnly = True
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).Width = 240
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
