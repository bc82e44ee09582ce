''' <summary>
''' Keeps sales enquiries entered directly on this form: a grid lists every Enquiry row, clicking
''' one loads it with its product lines, and the toolbar saves, deletes or starts a new one. The
''' ITransaction members share state through wl_enqID, which picks insert or update in wp_Save, and
''' wl_cusID, which is written into the enquiry's CusID column. Product lines are held in the
''' in-memory table dt_EnqProdDetail and edited through frmEnquiryProductDetail. A removed line is
''' only flagged IsDeleted, so wp_Add and wp_Edit can turn the table into EnquiryProduct inserts,
''' updates and deletes inside one transaction. Load must run wp_Fill, TableFormat and
''' wp_Addtblstyle in that order, because the styling indexes grid columns that data binding
''' creates.
''' </summary>
Public Class frmSelfEnquiry
    Implements ITransaction

#Region "M:Variables"
    ''' <summary>
    ''' Key of the enquiry on screen. 0 means a new, unsaved enquiry: wp_Save inserts on 0 and
    ''' updates otherwise. wp_Clear and a failed wp_Add reset it to 0, and a grid click or Enter in
    ''' txtEnquiryNo sets it.
    ''' </summary>
    Private wl_enqID As Long
    ''' <summary>
    ''' Set by wp_RetrieveFollowUp to the fupID of the first Followup row returned for the loaded
    ''' enquiry. It keeps its previous value when there is none.
    ''' </summary>
    Private wl_fupId As Long
    ''' <summary>
    ''' Enquiry number used in the WHERE clause of wp_RetrieveFromEnquiryNo. It is set from
    ''' txtEnquiryNo by the PageUp/PageDown and Enter handlers.
    ''' </summary>
    Private wl_enqNumber As Long
    ''' <summary>
    ''' Customer key written into Enquiry.CusID on insert and update. 0 when no customer is linked;
    ''' set from cboName by wp_RetrieveCustomerDetails or from the stored row by wp_Retrieve.
    ''' </summary>
    Private wl_cusID As Long
    ''' <summary>
    ''' Working copy of the product lines, built by TableFormat, bound to grdProductDetail and
    ''' shared by reference with frmEnquiryProductDetail. A row with EPID 0 has not been stored yet,
    ''' and IsDeleted rows stay in the table until a save processes them.
    ''' </summary>
    Dim dt_EnqProdDetail As DataTable
#End Region

#Region "E:Toolstrip New,Save,Delete,Close Click"
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' wp_Clear also zeroes the key. Setting it here first keeps the next save an insert even
        ' if wp_Clear fails part way.
        wl_enqID = 0
        wp_Clear()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        wp_Save()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' Goes through the dependency check, which only calls wp_Delete when the check passes.
        wp_CheckCanDelete()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

#Region "P: Add Table Style"
    ''' <summary>
    ''' Column indexes follow the field order of the queries that feed each grid. For grdSelfEnquiry
    ''' that is wp_Fill's SELECT (enqID, enqDate, enqTime, CusID, enqName, enqContactPerson,
    ''' enqAddress, enqmoblie, enqemail). For grdProductDetail it is the column order built in
    ''' TableFormat. Adding or reordering a column in either source shifts these indexes.
    ''' </summary>
    Private Sub wp_Addtblstyle()
        Try
            With grdSelfEnquiry

                .Columns(0).HeaderText = "Enquiry NO"
                .Columns(0).Width = 50
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 90
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Time"
                .Columns(2).Width = 120
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Index 3 is CusID, a key with no meaning to the user, so it is hidden.
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Customer Name"
                .Columns(4).Width = 120
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(5).HeaderText = "Contact Person Name"
                .Columns(5).Width = 120
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Address"
                .Columns(6).Width = 120
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Mobile No"
                .Columns(7).Width = 100
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "EmailId"
                .Columns(8).Width = 100
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

            With grdProductDetail
                ' The three hidden columns are EPDetailStaticID, EPID and ProdID, the local key,
                ' stored key and product key. btnProdEdit and btnProdDelete still read
                ' EPDetailStaticID from the hidden cell.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Product Name"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.[True]
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Qty"
                .Columns(4).Width = 90
                .Columns(4).Resizable = DataGridViewTriState.[True]
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Rate"
                .Columns(5).Width = 90
                .Columns(5).Resizable = DataGridViewTriState.[True]
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Amount"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.[True]
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Index 7 is the IsDeleted flag. The row filter already hides flagged rows, so the
                ' column itself is never shown.
                .Columns(7).Visible = False

            End With
        Catch ex As Exception
            ' Any failure, such as a grid with fewer columns than the indexes used, is reported
            ' and leaves the remaining columns unstyled.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try

    End Sub
#End Region

#Region "P: Save"
    ''' <summary>
    ''' Both paths must pass validation first. After a save the form is emptied and the lists and
    ''' grid reloaded, so the new or changed enquiry shows up in grdSelfEnquiry.
    ''' </summary>
    Private Sub wp_Save()
        Try
            ' When wf_Isvalid returns False, nothing is written and the form keeps its contents so
            ' the error icons stay next to the fields.
            If wf_Isvalid() Then
                If wl_enqID = 0 Then	'Insert new Record
                    ' wp_Add rethrows its errors after rolling back, so a failed insert jumps to
                    ' this method's Catch and skips the clear and reload below, keeping the user's
                    ' input.
                    wp_Add()
                Else	'Update Existing Record
                    ' wp_Edit catches and reports its own errors. After a failed update, control
                    ' still returns here and the form is cleared and reloaded.
                    wp_Edit()
                End If
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: wp_RetrieveFromEnquiryNo"
    ''' <summary>
    ''' Looks an enquiry up by wl_enqNumber and shows the customer master record joined to it (name,
    ''' address, phones, email, website, type). The enquiry's own copies of these fields are not
    ''' shown. Lookup names, not keys, are returned for type, source, priority and promotion and put
    ''' into the combo boxes' Text.
    ''' </summary>
    Private Sub wp_RetrieveFromEnquiryNo()
        Dim ls_sql As String
        Dim ldt_Enquiry As DataTable
        Try
            ldt_Enquiry = New DataTable
            ' usrChild is joined three times under different aliases: once for the customer's
            ' type, once as Source and once as Priority. The alias cusType_usrcID carries the
            ' type's name text, not its key.
            ls_sql = _
                "SELECT Enquiry.enqID, " & _
                    "Enquiry.enqDate, " & _
                    "Enquiry.enqTime, " & _
                    "Customer.cusName, " & _
                    "Customer.cusAddress, " & _
                    "Customer.cusTelNo, " & _
                    "Customer.cusMobileNo, " & _
                    "Customer.cusEmail, " & _
                    "Customer.cusWebsite, " & _
                    "usrChild.usrcName AS cusType_usrcID,Source.usrcname as Source, Priority.usrcname as Priority, Enquiry.enqRefferredBy AS enqReferredBy, Enquiry.enqRemarks, Promotion.promNo " & _
                "FROM ((((Enquiry LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
                    " LEFT JOIN usrChild ON Customer.cusType_usrcID = usrChild.usrcID) " & _
                    " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID " & _
                "WHERE enqId =  " & wl_enqNumber

            ldt_Enquiry = clsDataStore.Access.FillStatement(ls_sql)

            ' An unknown number leaves every field as it was and only shows a message.
            If ldt_Enquiry.Rows.Count = 0 Then
                MsgBox("Enquiry No. does not exits !", MsgBoxStyle.Exclamation, "Invalid Enquiry No.")
                Exit Sub
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("enqId")) Then
                txtEnquiryNo.Text = "<<NEW>>"
            Else
                txtEnquiryNo.Text = ldt_Enquiry.Rows(0)("enqId")
            End If


            ' enqDate and enqTime go straight into the pickers with no DBNull test, unlike the
            ' text fields below.
            dtpEnqDate.Value = ldt_Enquiry.Rows(0)("enqDate")
            dtpEnqTime.Value = ldt_Enquiry.Rows(0)("enqTime")

            If IsDBNull(ldt_Enquiry.Rows(0)("cusName")) Then
                cboName.Text = ""
            Else
                cboName.Text = ldt_Enquiry.Rows(0)("cusName")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusAddress")) Then
                txtAddress.Text = ""
            Else
                txtAddress.Text = ldt_Enquiry.Rows(0)("cusAddress")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusTelNo")) Then
                txtTelNo.Text = ""
            Else
                txtTelNo.Text = ldt_Enquiry.Rows(0)("cusTelNo")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusMobileNo")) Then
                txtMobileNo.Text = ""
            Else
                txtMobileNo.Text = ldt_Enquiry.Rows(0)("cusMobileNo")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusEmail")) Then
                txtEmailId.Text = ""
            Else
                txtEmailId.Text = ldt_Enquiry.Rows(0)("cusEmail")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusWebsite")) Then
                txtWebsite.Text = ""
            Else
                txtWebsite.Text = ldt_Enquiry.Rows(0)("cusWebsite")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("cusType_usrcID")) Then
                cboCustType.Text = ""
            Else
                ' Setting Text on a bound combo box selects the item whose display name matches. A
                ' name that matches no item leaves no item selected.
                cboCustType.Text = ldt_Enquiry.Rows(0)("cusType_usrcID")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("Source")) Then
                cboSource.Text = ""
            Else
                cboSource.Text = ldt_Enquiry.Rows(0)("Source")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("Priority")) Then
                cboPriority.Text = ""
            Else
                cboPriority.Text = ldt_Enquiry.Rows(0)("Priority")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("promNo")) Then
                cboPromoNo.Text = ""
            Else
                cboPromoNo.Text = ldt_Enquiry.Rows(0)("promNo")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("enqReferredBy")) Then
                txtReferredBy.Text = ""
            Else
                txtReferredBy.Text = ldt_Enquiry.Rows(0)("enqReferredBy")
            End If

            If IsDBNull(ldt_Enquiry.Rows(0)("enqRemarks")) Then
                txtRemarks.Text = ""
            Else
                txtRemarks.Text = ldt_Enquiry.Rows(0)("enqRemarks")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P:Retrieve Customer Details"
    ''' <summary>
    ''' Copies the customer chosen in cboName into the contact fields and records its key in
    ''' wl_cusID. The next save will then link the enquiry to that customer.
    ''' </summary>
    Private Sub wp_RetrieveCustomerDetails()
        Dim ls_sql As String
        Dim ldt_Cus As New System.Data.DataTable
        Try
            ls_sql = "SELECT Customer.CusName,Customer.cusAddress, Customer.cusTelNo, Customer.cusMobileNo, Customer.cusEmail, Customer.cusWebsite, usrChild.usrcName AS cusType_usrcID FROM Customer " & _
            " LEFT JOIN usrChild ON Customer.cusType_usrcID = usrChild.usrcID WHERE cusID = " & cboName.SelectedValue

            ldt_Cus = clsDataStore.Access.FillStatement(ls_sql)
            ' The key is taken from the combo box rather than the query result, so it is set even
            ' if the query returned no row.
            wl_cusID = cboName.SelectedValue

            ' IIf evaluates both branches, which is harmless here because reading a DBNull field
            ' does not throw. An empty result does make Rows(0) throw, and the Catch reports it
            ' after wl_cusID was already set.
            txtName.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusName")), "", ldt_Cus.Rows(0)("CusName"))
            txtAddress.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusAddress")), "", ldt_Cus.Rows(0)("CusAddress"))
            txtTelNo.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusTelNo")), "", ldt_Cus.Rows(0)("CusTelNo"))
            txtMobileNo.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusMobileNo")), "", ldt_Cus.Rows(0)("CusMobileNo"))
            txtEmailId.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusEmail")), "", ldt_Cus.Rows(0)("CusEmail"))
            txtWebsite.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusWebsite")), "", ldt_Cus.Rows(0)("CusWebsite"))
            cboCustType.Text = IIf(IsDBNull(ldt_Cus.Rows(0)("CusType_usrcID")), "", ldt_Cus.Rows(0)("CusType_usrcID"))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        Finally
            ' The local result table is disposed whether or not the copy succeeded.
            ldt_Cus.Dispose()
        End Try
    End Sub
#End Region

#Region "P: Check Can Delete"
    ''' <summary>
    ''' Delete is only offered for a stored enquiry (wl_enqID &gt; 0). The check query counts its
    ''' EnquiryProduct rows. CanDeleteStatements decides from that collection of count queries, and
    ''' wp_Delete runs only when it returns True.
    ''' </summary>
    Private Sub wp_CheckCanDelete()
        Dim coll_statements As New Collection
        Try

            If wl_enqID > 0 Then

                ' One statement per dependent table. More dependency checks would be added to the
                ' same collection.
                coll_statements.Add(Item:="SELECT COUNT(1) FROM EnquiryProduct WHERE enqID=" & wl_enqID)

                If clsDataStore.Access.CanDeleteStatements(coll_statements) Then
                    wp_Delete()
                Else
                    MsgBox("Data Already Use In Other Forms. Cannot Delete this Record!!!", MsgBoxStyle.Information, Title:=Nothing)
                End If
            Else
                MsgBox("Select the Record to Delete!!!", MsgBoxStyle.Exclamation, "EQMS")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: Validate"
    ''' <summary>
    ''' Validates all three rules on every call instead of stopping at the first failure, so every
    ''' missing field gets its ErrorProvider icon at once. Focus moves each time a rule fails, so
    ''' the last failing control ends up focused: region over customer type over name. If an
    ''' exception is caught, the function returns whatever it had set so far, which starts as True.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            If txtName.Text = "" Then
                wf_Isvalid = False
                ErrSelfEnquiry.SetError(txtName, "Enter a Name")
                txtName.Focus()
            Else
                ' An empty message clears an icon left by an earlier failed validation.
                ErrSelfEnquiry.SetError(txtName, "")
            End If

            If cboCustType.SelectedValue = Nothing Then
                wf_Isvalid = False
                ErrSelfEnquiry.SetError(cboCustType, "Select Customer Type")
                cboCustType.Focus()
            Else
                ErrSelfEnquiry.SetError(cboCustType, "")
            End If

            If cboRegion.SelectedValue = Nothing Then
                wf_Isvalid = False
                ErrSelfEnquiry.SetError(cboRegion, "Select Customer Type")
                cboRegion.Focus()
            Else
                ErrSelfEnquiry.SetError(cboRegion, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Function
#End Region

#Region "P: Add Enquiry"
    ''' <summary>
    ''' Inserts the enquiry header, its product lines and one Followup row in a single transaction,
    ''' so either all of them are stored or none. The key returned for the Enquiry insert is kept in
    ''' wl_enqID and used as the foreign key for the other two inserts.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim ldt_DataRow As DataRow
        Dim ldt_enqdate As Date
        Dim ldt_enqtime As Date
        Dim ldt_fupdate As Date
        Dim ldt_fuptime As Date
        Dim ldt_nextfupdate As Date
        Dim ldt_nextfuptime As Date
        Dim ll_InsertedID As Long

        Dim ls_ContactPerson As String
        Dim ls_Address As String
        Dim ls_Name As String
        Dim ls_MobileNo As String
        Dim ls_EmailId As String
        Dim ls_Website As String
        Dim ldb_Amount As Double
        Dim ls_Remarks As String
        Dim ls_ReferredBy As String
        Dim ls_TelNo As String
        Dim ll_Source As String
        Dim ll_Priority As String
        Dim ll_promoNo As String
        Dim ls_FupRemarks As String
        Dim ls_NextFupRemarks As String


        Dim Trans As New clsDataStore.Access.Transaction

        Try

            ' Opened before the values are read, so a conversion failure below, such as
            ' non-numeric text in txtAmount, still ends in a rollback.
            Trans.BeginTransaction()

            ldt_enqdate = dtpEnqDate.Value.Date
            ' Formatting to a short time string and parsing it back drops the seconds. For
            ' example, 14:35:27 becomes "2:35 PM" and then a time value of 14:35.
            ldt_enqtime = CDate(dtpEnqTime.Value.ToShortTimeString)

            If IsNothing(cboSource.SelectedValue) Then
                ' No selection is stored as 0. The variables are Strings, so 0 and the selected
                ' key are both concatenated as bare numbers.
                ll_Source = 0
            Else
                ll_Source = cboSource.SelectedValue
            End If

            If IsNothing(cboPriority.SelectedValue) Then
                ll_Priority = 0
            Else
                ll_Priority = cboPriority.SelectedValue
            End If

            If IsNothing(cboPromoNo.SelectedValue) Then
                ll_promoNo = 0
            Else
                ll_promoNo = cboPromoNo.SelectedValue
            End If

            If txtReferredBy.Text = "" Then
                ls_ReferredBy = ""
            Else : ls_ReferredBy = Trim(txtReferredBy.Text.Replace("'", "''"))
            End If

            If txtRemarks.Text = "" Then
                ls_Remarks = ""
            Else : ls_Remarks = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            If txtName.Text = "" Then
                ls_Name = ""
            Else : ls_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            If txtContactPerson.Text = "" Then
                ls_ContactPerson = ""
            Else : ls_ContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            End If

            If txtAddress.Text = "" Then
                ls_Address = ""
            Else : ls_Address = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            If txtTelNo.Text = "" Then
                ls_TelNo = ""
            Else : ls_TelNo = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            If txtMobileNo.Text = "" Then
                ls_MobileNo = ""
            Else : ls_MobileNo = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If

            If txtEmailId.Text = "" Then
                ls_EmailId = ""
            Else : ls_EmailId = Trim(txtEmailId.Text.Replace("'", "''"))
            End If

            If txtWebsite.Text = "" Then
                ls_Website = ""
            Else : ls_Website = Trim(txtWebsite.Text.Replace("'", "''"))
            End If

            If txtAmount.Text = "" Then
                ldb_Amount = 0
            Else : ldb_Amount = txtAmount.Text
            End If
            ldt_fupdate = dtpFupDate.Value.Date

            ldt_fuptime = CDate(dtpFupTime.Value.ToShortTimeString)

            If txtFupRemarks.Text = "" Then
                ls_FupRemarks = ""
            Else : ls_FupRemarks = Trim(txtFupRemarks.Text.Replace("'", "''"))
            End If

            ldt_nextfupdate = dtpNextFupDate.Value.Date

            ldt_nextfuptime = CDate(dtpNextFupTime.Value.ToShortTimeString)

            If txtNextFupRemarks.Text = "" Then
                ls_NextFupRemarks = ""
            Else : ls_NextFupRemarks = Trim(txtNextFupRemarks.Text.Replace("'", "''"))
            End If


            ' Dates go in through their default string conversion and times as short-time strings.
            ' cboCustType and cboRegion are read directly, relying on wf_Isvalid having required a
            ' selection.
            wl_enqID = Trans.InsertStatement( _
                "INSERT INTO Enquiry(enqDate,enqTime,CusId,enqSource_usrcID,enqPriority_usrcID,promID,enqRefferredBy,enqRemarks,enqname,enqcontactperson,enqaddress,enqtelephone,enqMoblie,enqemail,enqwebsite,enqamount," & _
                "enqCustType_usrcID,enqRegion_usrcID,enqNextFupDate,enqNextFupTime,enqNextFupRemarks) values('" & ldt_enqdate & "','" & FormatDateTime(ldt_enqtime, DateFormat.ShortTime) & "'," & _
                wl_cusID & "," & ll_Source & "," & _
                ll_Priority & "," & ll_promoNo & ",'" & _
                ls_ReferredBy & "','" & _
                ls_Remarks & "','" & _
                ls_Name & "','" & _
                ls_ContactPerson & "','" & _
                ls_Address & "','" & _
                ls_TelNo & "','" & _
                ls_MobileNo & "','" & _
                ls_EmailId & "','" & _
                ls_Website & "'," & _
                ldb_Amount & "," & _
                cboCustType.SelectedValue & "," & cboRegion.SelectedValue & ",'" & ldt_nextfupdate & "','" & FormatDateTime(ldt_nextfuptime, DateFormat.ShortTime) & "','" & ls_NextFupRemarks & "')")

            ' Rows flagged IsDeleted were never stored for a new enquiry, so they are skipped
            ' instead of being turned into deletes.
            For Each ldt_DataRow In dt_EnqProdDetail.Rows
                If ldt_DataRow("IsDeleted") = False Then
                    ll_InsertedID = Trans.InsertStatement( _
                    "INSERT INTO EnquiryProduct(enqID,ProdID,epQuantity,epRate,epAmount) VALUES(" & wl_enqID & "," & _
                    ldt_DataRow("ProdID") & "," & ldt_DataRow("Qty") & "," & ldt_DataRow("Rate") & "," & ldt_DataRow("Amount") & ")")
                End If
            Next

            ' Every new enquiry also gets one Followup row with empID 0, built from the follow-up
            ' pickers and remarks. The next follow-up date, time and remarks are stored both here
            ' and on the Enquiry row.
            ll_InsertedID = Trans.InsertStatement("INSERT INTO Followup(enqID,empID,fupDate,fupTime,fupType_usrcID,fupRemarks,fupNextDate,fupNextTime,fupNextRemarks) VALUES (" & _
                        wl_enqID & ",0,'" & ldt_fupdate & "','" & ldt_fuptime & "'," & IIf(IsNothing(cboFupType.SelectedValue), 0, cboFupType.SelectedValue) & _
                        ",'" & ls_FupRemarks & "','" & ldt_nextfupdate & "','" & ldt_nextfuptime & "','" & ls_NextFupRemarks & "')")

            Trans.CommitTransaction()
            MsgBox("Records Saved !!!", MsgBoxStyle.Information, "EQMS")

        Catch ex As Exception
            ' After a rollback the key returned by the Enquiry insert no longer exists, so
            ' wl_enqID goes back to 0 and a retry inserts again. The rethrow lets wp_Save show the
            ' error.
            Trans.RollbackTransaction()
            wl_enqID = 0
            Throw
        End Try
    End Sub
#End Region

#Region "P: Clear"
    ''' <summary>
    ''' Puts the form back into new-enquiry state: keys zeroed, text fields emptied and every lookup
    ''' combo deselected. dt_EnqProdDetail must already exist (built by TableFormat), because its
    ''' rows are cleared here too.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            wl_enqID = 0
            wl_cusID = 0
            dtpEnqDate.ResetText()
            txtEnquiryNo.Text = "<<NEW>>"
            txtContactPerson.Text = ""
            txtAddress.Text = ""
            txtTelNo.Text = ""
            txtMobileNo.Text = ""
            txtEmailId.Text = ""
            txtWebsite.Text = ""
            txtReferredBy.Text = ""
            txtRemarks.Text = ""
            txtName.Text = ""
            lblCusname.Text = ""
            txtAmount.Text = ""
            txtNextFupRemarks.Text = ""
            txtFupRemarks.Text = ""
            txtAttendedBy.Text = ""
            ' Clear keeps the table object and its columns, so the grid binding and the reference
            ' held by the product dialog stay valid.
            dt_EnqProdDetail.Clear()

            ' The count check is needed because selecting index 0 in an empty list throws.
            ' Selecting the first item before -1 makes sure the index actually changes, so the box
            ' ends with no selection.
            If cboCustType.Items.Count > 0 Then
                cboCustType.SelectedIndex = 0
                cboCustType.SelectedIndex = -1
            End If

            If cboSource.Items.Count > 0 Then
                cboSource.SelectedIndex = 0
                cboSource.SelectedIndex = -1
            End If

            If cboPriority.Items.Count > 0 Then
                cboPriority.SelectedIndex = 0
                cboPriority.SelectedIndex = -1
            End If

            If cboPromoNo.Items.Count > 0 Then
                cboPromoNo.SelectedIndex = 0
                cboPromoNo.SelectedIndex = -1
            End If


            If cboRegion.Items.Count > 0 Then
                cboRegion.SelectedIndex = 0
                cboRegion.SelectedIndex = -1
            End If

            If cboFupType.Items.Count > 0 Then
                cboFupType.SelectedIndex = 0
                cboFupType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try

    End Sub
#End Region

#Region "P: Delete Enquiry"
    ''' <summary>
    ''' Deletes only the Enquiry row for wl_enqID, and only after the user confirms.
    ''' wp_CheckCanDelete is the caller that first checks for dependent EnquiryProduct rows.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim sql As String
        Dim enqId As Integer
        Try
            If MessageBox.Show("Are you sure you want to Delete this record ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                sql = "DELETE FROM Enquiry WHERE enqID = " & wl_enqID
                enqId = clsDataStore.Access.DeleteStatement(sql)
                MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "EQMS")
                sql = Nothing
                ' The reload runs before the clear, so the grid drops the deleted row and the form
                ' then returns to new-enquiry state.
                wp_Fill()
                wp_Clear()
            ElseIf DialogResult = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: Edit Enquiry"
    ''' <summary>
    ''' Updates the stored enquiry header and reconciles dt_EnqProdDetail against EnquiryProduct
    ''' within one transaction. Follow-up data is not touched. Errors are reported here and the
    ''' transaction is rolled back, so wp_Save continues to its own clear and reload afterwards.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim Trans As New clsDataStore.Access.Transaction
        Dim ldt_DataRow As DataRow
        Dim ldt_enqdate As Date
        Dim ldt_enqtime As Date
        Dim ll_InsertedID As Long

        Dim ls_ContactPerson As String
        Dim ls_Address As String
        Dim ls_Name As String
        Dim ls_MobileNo As String
        Dim ls_EmailId As String
        Dim ls_Website As String
        Dim ldb_Amount As Double
        Dim ls_Remarks As String
        Dim ls_ReferredBy As String
        Dim ls_TelNo As String
        Dim ll_Source As String
        Dim ll_Priority As String
        Dim ll_promoNo As String


        Try

            ldt_enqdate = dtpEnqDate.Value.Date
            ' Same seconds-dropping round trip as in wp_Add.
            ldt_enqtime = CDate(dtpEnqTime.Value.ToShortTimeString)

            If IsNothing(cboSource.SelectedValue) Then
                ll_Source = 0
            Else
                ll_Source = cboSource.SelectedValue
            End If

            If IsNothing(cboPriority.SelectedValue) Then
                ll_Priority = 0
            Else
                ll_Priority = cboPriority.SelectedValue
            End If

            If IsNothing(cboPromoNo.SelectedValue) Then
                ll_promoNo = 0
            Else
                ll_promoNo = cboPromoNo.SelectedValue
            End If

            If txtReferredBy.Text = "" Then
                ls_ReferredBy = ""
            Else : ls_ReferredBy = Trim(txtReferredBy.Text.Replace("'", "''"))
            End If

            If txtRemarks.Text = "" Then
                ls_Remarks = ""
            Else : ls_Remarks = Trim(txtRemarks.Text.Replace("'", "''"))
            End If

            If txtName.Text = "" Then
                ls_Name = ""
            Else : ls_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            If txtContactPerson.Text = "" Then
                ls_ContactPerson = ""
            Else : ls_ContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            End If

            If txtAddress.Text = "" Then
                ls_Address = ""
            Else : ls_Address = Trim(txtAddress.Text.Replace("'", "''"))
            End If

            If txtTelNo.Text = "" Then
                ls_TelNo = ""
            Else : ls_TelNo = Trim(txtTelNo.Text.Replace("'", "''"))
            End If

            If txtMobileNo.Text = "" Then
                ls_MobileNo = ""
            Else : ls_MobileNo = Trim(txtMobileNo.Text.Replace("'", "''"))
            End If

            If txtEmailId.Text = "" Then
                ls_EmailId = ""
            Else : ls_EmailId = Trim(txtEmailId.Text.Replace("'", "''"))
            End If

            If txtWebsite.Text = "" Then
                ls_Website = ""
            Else : ls_Website = Trim(txtWebsite.Text.Replace("'", "''"))
            End If

            If txtAmount.Text = "" Then
                ldb_Amount = 0
            Else : ldb_Amount = txtAmount.Text
            End If


            Trans.BeginTransaction()


            ll_InsertedID = Trans.UpdateStatement( _
            "UPDATE Enquiry set " & _
            "enqDate = '" & ldt_enqdate & "' ," & _
            " enqTime = '" & Format(ldt_enqtime, "hh:mm tt") & "' ," & _
            " enqSource_usrcID = " & ll_Source & " ," & _
            " enqPriority_usrcID = " & ll_Priority & " ," & _
            " promID = " & ll_promoNo & " ," & _
            " enqRefferredBy = '" & ls_ReferredBy & "' ," & _
            " enqRemarks = '" & ls_Remarks & "'," & _
            " enqName='" & ls_Name & "'," & _
            " enqContactPerson='" & ls_ContactPerson & "'," & _
            " enqAddress='" & ls_Address & "'," & _
            " enqTelephone='" & ls_TelNo & "'," & _
            " enqMoblie='" & ls_MobileNo & "'," & _
            " enqEmail='" & ls_EmailId & "'," & _
            " enqWebsite='" & ls_Website & "'," & _
            " enqAmount=" & ldb_Amount & ",cusID=" & wl_cusID & _
            " ,enqCustType_usrcID =" & cboCustType.SelectedValue & _
            ",enqRegion_usrcID=" & cboRegion.SelectedValue & _
            " WHERE enqID = " & wl_enqID)

            ' Each line's action comes from its two flags. Flagged with epID > 0: the stored row
            ' is deleted. Flagged with epID 0: never stored, so nothing happens. Not flagged with
            ' epID 0: inserted. Not flagged with epID > 0: updated. Lookup by "epID" finds the
            ' column named "EPID" because DataRow column names are matched without regard to case.
            For Each ldt_DataRow In dt_EnqProdDetail.Rows
                If ldt_DataRow("IsDeleted") = True Then
                    If ldt_DataRow("epID") > 0 Then
                        Trans.DeleteStatement("DELETE FROM EnquiryProduct WHERE epID = " & ldt_DataRow("epID"))
                    End If
                Else
                    If ldt_DataRow("epID") = 0 Then
                        ll_InsertedID = Trans.InsertStatement( _
                        "INSERT INTO EnquiryProduct(enqID,ProdID,epQuantity,epRate,epAmount) VALUES(" & wl_enqID & "," & _
                        ldt_DataRow("ProdID") & "," & ldt_DataRow("Qty") & "," & ldt_DataRow("Rate") & "," & ldt_DataRow("Amount") & ")")
                    ElseIf ldt_DataRow("epID") > 0 Then
                        Trans.UpdateStatement( _
                        " UPDATE EnquiryProduct SET " & _
                        "enqID = " & wl_enqID & "," & _
                        " ProdID = " & ldt_DataRow("ProdID") & "," & _
                        " epQuantity=" & ldt_DataRow("Qty") & "," & _
                        "epRate=" & ldt_DataRow("Rate") & "," & _
                        "epAmount =" & ldt_DataRow("Amount") & _
                        " WHERE epID = " & ldt_DataRow("epID") & " ")
                    End If
                End If
            Next

            Trans.CommitTransaction()
            MsgBox("Records Updated !!!", MsgBoxStyle.Information, "EQMS")
            ' Reloaded before clearing so the grid shows the changed values. wp_Save then clears
            ' and reloads once more after this returns.
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: Fill"
    ''' <summary>
    ''' Binds each lookup combo box to a fresh query result and binds grdSelfEnquiry to the full
    ''' Enquiry list. Every combo box is left with no selection. The grid query's field order is
    ''' what wp_Addtblstyle's column indexes depend on.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Dim ls_SQLString As String

        Try


            ' Each usrChild-based combo box gets the active rows of one usrpID group, sorted by
            ' name: 1 here, 8 for region, 2 for source, 3 for priority and 4 for follow-up type.
            ' The literal for "active" is whatever ClsValueParser.BooleanValue renders for True.
            ls_SQLString = _
                    "select usrcID, usrcName from usrChild" & _
                    " Where usrcIsActive = " & ClsValueParser.BooleanValue(True) & " and usrpID = 1 " & _
                    " ORDER BY usrcName ASC"

            cboCustType.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboCustType.DisplayMember = "usrcName"
            ' usrcName is shown and usrcID becomes SelectedValue, which wp_Add and wp_Edit write
            ' into the Enquiry row.
            cboCustType.ValueMember = "usrcID"


            ' Assigning a DataSource selects the first item automatically. Selecting 0 and then -1
            ' leaves the box empty until the user chooses.
            If cboCustType.Items.Count > 0 Then
                cboCustType.SelectedIndex = 0
                cboCustType.SelectedIndex = -1
            End If

            ls_SQLString = _
                    "select usrcID, usrcName from usrChild" & _
                    " Where usrcIsActive = " & ClsValueParser.BooleanValue(True) & " and usrpID = 8 " & _
                    " ORDER BY usrcName ASC"

            cboRegion.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboRegion.DisplayMember = "usrcName"
            cboRegion.ValueMember = "usrcID"


            If cboRegion.Items.Count > 0 Then
                cboRegion.SelectedIndex = 0
                cboRegion.SelectedIndex = -1
            End If


            ls_SQLString = _
                   "select usrcID, usrcName from usrChild" & _
                   " Where usrcIsActive = " & ClsValueParser.BooleanValue(True) & " and usrpID = 2 " & _
                   " ORDER BY usrcName ASC"

            cboSource.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboSource.DisplayMember = "usrcName"
            cboSource.ValueMember = "usrcID"


            If cboSource.Items.Count > 0 Then
                cboSource.SelectedIndex = 0
                cboSource.SelectedIndex = -1
            End If

            ls_SQLString = _
                   "select usrcID, usrcName from usrChild" & _
                   " Where usrcIsActive = " & ClsValueParser.BooleanValue(True) & " and usrpID = 3 " & _
                   " ORDER BY usrcName ASC"

            cboPriority.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboPriority.DisplayMember = "usrcName"
            cboPriority.ValueMember = "usrcID"


            If cboPriority.Items.Count > 0 Then
                cboPriority.SelectedIndex = 0
                cboPriority.SelectedIndex = -1
            End If

            ls_SQLString = _
                   "select usrcID, usrcName from usrChild" & _
                   " Where usrcIsActive = " & ClsValueParser.BooleanValue(True) & " and usrpID = 4 " & _
                   " ORDER BY usrcName ASC"

            cboFupType.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboFupType.DisplayMember = "usrcName"
            cboFupType.ValueMember = "usrcID"


            If cboFupType.Items.Count > 0 Then
                cboFupType.SelectedIndex = 0
                cboFupType.SelectedIndex = -1
            End If

            ' Every promotion is listed without an active filter or sort. PromNo is shown and
            ' PromId is saved.
            ls_SQLString = "Select PromId,PromNo From Promotion"
            cboPromoNo.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)
            cboPromoNo.DisplayMember = "PromNo"
            cboPromoNo.ValueMember = "PromId"


            If cboPromoNo.Items.Count > 0 Then
                cboPromoNo.SelectedIndex = 0
                cboPromoNo.SelectedIndex = -1
            End If

            ls_SQLString = "SELECT enqID,enqDate,enqTime,CusID,enqName,enqContactPerson,enqAddress,enqmoblie,enqemail FROM Enquiry Order by EnqID"
            ' Setting DataSource again replaces the earlier list, so a reload after save or delete
            ' shows the current rows.
            grdSelfEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_SQLString)

            dtpEnqDate.ResetText()
            ' Without this the grid would show its first row as selected even though nothing is
            ' loaded into the form.
            grdSelfEnquiry.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: Retrieve"
    ''' <summary>
    ''' Loads the enquiry wl_enqID from its own Enquiry columns, not from the Customer record, and
    ''' then loads its product lines into dt_EnqProdDetail. Callers clear the form first, because
    ''' the product query adds rows to the table and does not replace them.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ls_SQLString As String
        Dim ldt_Enquiry As DataTable
        Dim ls_cusname As String
        Try
            ldt_Enquiry = New DataTable

            ls_SQLString = _
                "SELECT Enquiry.enqID, " & _
                    "Enquiry.enqDate, " & _
                    "Enquiry.enqTime, " & _
                    "Source.usrcName AS Source, " & _
                    "Priority.usrcName AS Priority, " & _
                    "Enquiry.enqRefferredBy, " & _
                    "Enquiry.enqRemarks, " & _
                    "Promotion.promNo, " & _
                    "Enquiry.enqName, " & _
                    "Enquiry.enqContactPerson, " & _
                    "Enquiry.enqAddress, " & _
                    "Enquiry.enqTelephone, " & _
                    "Enquiry.enqMoblie, " & _
                    "Enquiry.enqEmail, " & _
                    "Enquiry.enqWebsite, " & _
                    "Enquiry.enqAmount, " & _
                    "Enquiry.CusID,Enquiry.enqCustType_usrcID,Enquiry.enqRegion_usrcID " & _
                "FROM ((Enquiry LEFT JOIN usrChild AS Source ON  Enquiry.enqSource_usrcID = Source.usrcID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)  LEFT JOIN Promotion ON Enquiry.promID = Promotion.promID " & _
                "WHERE (((Enquiry.enqID)=" & wl_enqID & "))"

            ldt_Enquiry = clsDataStore.Access.FillStatement(ls_SQLString)

            If ldt_Enquiry.Rows.Count > 0 Then

                If IsDBNull(ldt_Enquiry.Rows(0)("enqId")) Then
                    txtEnquiryNo.Text = "<<NEW>>"
                Else
                    txtEnquiryNo.Text = ldt_Enquiry.Rows(0)("enqId")
                End If


                ' Date and time go straight into the pickers. Only the other fields are tested for
                ' DBNull.
                dtpEnqDate.Value = ldt_Enquiry.Rows(0)("enqDate")
                dtpEnqTime.Value = ldt_Enquiry.Rows(0)("enqTime")

                If IsDBNull(ldt_Enquiry.Rows(0)("enqName")) Then
                    txtName.Text = ""
                Else
                    txtName.Text = ldt_Enquiry.Rows(0)("enqName")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqContactPerson")) Then
                    txtContactPerson.Text = ""
                Else
                    txtContactPerson.Text = ldt_Enquiry.Rows(0)("enqContactPerson")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqAddress")) Then
                    txtAddress.Text = ""
                Else
                    txtAddress.Text = ldt_Enquiry.Rows(0)("enqAddress")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqTelephone")) Then
                    txtTelNo.Text = ""
                Else
                    txtTelNo.Text = ldt_Enquiry.Rows(0)("enqTelephone")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqMoblie")) Then
                    txtMobileNo.Text = ""
                Else
                    txtMobileNo.Text = ldt_Enquiry.Rows(0)("enqMoblie")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqEmail")) Then
                    txtEmailId.Text = ""
                Else
                    txtEmailId.Text = ldt_Enquiry.Rows(0)("enqEmail")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqWebsite")) Then
                    txtWebsite.Text = ""
                Else
                    txtWebsite.Text = ldt_Enquiry.Rows(0)("enqWebsite")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("Source")) Then
                    cboSource.Text = ""
                Else
                    cboSource.Text = ldt_Enquiry.Rows(0)("Source")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("Priority")) Then
                    cboPriority.Text = ""
                Else
                    cboPriority.Text = ldt_Enquiry.Rows(0)("Priority")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("promNo")) Then
                    cboPromoNo.Text = ""
                Else
                    cboPromoNo.Text = ldt_Enquiry.Rows(0)("promNo")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqRefferredBy")) Then
                    txtReferredBy.Text = ""
                Else
                    txtReferredBy.Text = ldt_Enquiry.Rows(0)("enqRefferredBy")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqRemarks")) Then
                    txtRemarks.Text = ""
                Else
                    txtRemarks.Text = ldt_Enquiry.Rows(0)("enqRemarks")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqAmount")) Then
                    ' A missing amount shows as 0. It is replaced further down when the enquiry
                    ' has product lines.
                    txtAmount.Text = 0
                Else
                    txtAmount.Text = ldt_Enquiry.Rows(0)("enqAmount").ToString
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("cusID")) Then
                    wl_cusID = 0
                Else
                    wl_cusID = ldt_Enquiry.Rows(0)("cusid")
                    ' The linked customer's current name goes only to lblCusname. txtName keeps
                    ' the name stored on the enquiry.
                    ls_SQLString = "SELECT cusName FROM Customer WHERE cusID=" & wl_cusID
                    ls_cusname = clsDataStore.Access.GetSingleValue(ls_SQLString)
                    lblCusname.Text = ls_cusname
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqCustType_usrcID")) Then
                    ' 0 matches no item, so a stored null leaves the combo box without a
                    ' selection, and validation then asks for a choice before saving.
                    cboCustType.SelectedValue = 0
                Else
                    cboCustType.SelectedValue = ldt_Enquiry.Rows(0)("enqCustType_usrcID")
                End If

                If IsDBNull(ldt_Enquiry.Rows(0)("enqRegion_usrcID")) Then
                    cboRegion.SelectedValue = 0
                Else
                    cboRegion.SelectedValue = ldt_Enquiry.Rows(0)("enqRegion_usrcID")
                End If

                ' The aliases match dt_EnqProdDetail's column names without regard to case (epID,
                ' ProdID, prodName, rate, qty, amount). EPDetailStaticID takes its next
                ' auto-increment value and IsDeleted takes its default, False. The INNER JOIN
                ' leaves out lines whose product no longer exists.
                ls_SQLString = _
                " SELECT EnquiryProduct.epID as epID," & _
                "EnquiryProduct.prodID as ProdID," & _
                " Product.prodName as prodName," & _
                " EnquiryProduct.epRate as rate," & _
                " EnquiryProduct.epQuantity as qty," & _
                " EnquiryProduct.epAmount as amount" & _
                " FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID" & _
                " WHERE EnquiryProduct.enqID=" & wl_enqID
                ' The shared table is passed, so the grid, already bound to it, shows the loaded
                ' lines.
                clsDataStore.Access.FillStatement(ls_SQLString, dt_EnqProdDetail)

                ' When product lines exist, their total replaces the stored enqAmount. For
                ' example, lines of 100 and 250 show 350. With no lines, SUM returns null and the
                ' stored amount stays.
                ls_SQLString = " SELECT sum( EnquiryProduct.epAmount) as amount FROM Product INNER JOIN EnquiryProduct ON Product.prodID = EnquiryProduct.prodID" & _
                " WHERE EnquiryProduct.enqID =" & wl_enqID
                Dim lo_ProdSum As Object = clsDataStore.Access.GetSingleValue(ls_SQLString)
                If lo_ProdSum IsNot Nothing AndAlso Not IsDBNull(lo_ProdSum) Then
                    txtAmount.Text = lo_ProdSum.ToString
                End If

            Else
                MsgBox("Enquiry No. Does not Exist!", MsgBoxStyle.Information, "Invalid Enquiry No.")
                ' A missing record puts the form back into new-enquiry state, so a later save
                ' cannot update a key that does not exist.
                wl_enqID = 0
                wp_Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub


#End Region

#Region "E: Form Load"
    Private Sub frmSelfEnquiry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()
            ' Order matters here. wp_Fill binds grdSelfEnquiry, TableFormat creates and binds the
            ' product table, and only then do both grids have the columns that wp_Addtblstyle
            ' indexes.
            TableFormat()
            wp_Addtblstyle()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmQuotation_Load")
        End Try
    End Sub
#End Region

#Region "E:GridView Cell Click"
    Private Sub grdSelfEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSelfEnquiry.CellClick
        Try
            ' With no rows there is no current row to read a key from.
            If grdSelfEnquiry.RowCount = 0 Then
                Exit Sub
            End If

            ' Clearing first empties dt_EnqProdDetail, so the next enquiry's lines are not added
            ' onto the previous one's. It also resets wl_enqID, which is set again just below.
            wp_Clear()

            ' Column 0 is enqID in wp_Fill's grid query. CInt accepts keys only up to Integer
            ' range even though wl_enqID is a Long.
            wl_enqID = CInt(grdSelfEnquiry.Item(0, grdSelfEnquiry.CurrentRow.Index).Value)
            wp_Retrieve()
            wp_RetrieveFollowUp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "E:Enquiry Number KeyDown"
    ''' <summary>
    ''' PageUp and PageDown step the displayed number by one and look that enquiry up. Val reads
    ''' "&lt;&lt;NEW&gt;&gt;" as 0, so PageUp from a new form asks for 1 and PageDown asks for -1.
    ''' Only wl_enqNumber changes; wl_enqID keeps its earlier value.
    ''' </summary>
    Private Sub txtEnquiryNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        Try
            Select Case e.KeyValue
                Case Keys.PageUp
                    txtEnquiryNo.Text = Val(txtEnquiryNo.Text) + 1
                    If IsNumeric(txtEnquiryNo.Text) Then
                        wl_enqNumber = txtEnquiryNo.Text
                        wp_RetrieveFromEnquiryNo()
                        txtEnquiryNo.SelectAll()
                    End If

                Case Keys.PageDown
                    txtEnquiryNo.Text = Val(txtEnquiryNo.Text) - 1
                    If IsNumeric(txtEnquiryNo.Text) Then
                        wl_enqNumber = txtEnquiryNo.Text
                        wp_RetrieveFromEnquiryNo()
                        txtEnquiryNo.SelectAll()
                    End If


            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "E:Enquiry No KeyPress"
    Private Sub txtEnquiryNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        Try
            ' 13 is the Enter key. Both keys are set from the text, so text that is not a number
            ' throws a conversion error, which is caught and shown.
            If Asc(e.KeyChar) = 13 Then
                wl_enqID = txtEnquiryNo.Text
                wl_enqNumber = txtEnquiryNo.Text
                wp_RetrieveFromEnquiryNo()
                txtEnquiryNo.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "E : Form Closing"
    Private Sub frmSelfEnquiry_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ' Drops the shared reference to this form when it closes, so the holder no longer
            ' points at a closed form.
            ObjectForm.ObjFrmSelfEnquiry = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "P: Table Format"
    ''' <summary>
    ''' Builds the schema of the in-memory product line table and binds it to grdProductDetail. The
    ''' column order must match the indexes used in wp_Addtblstyle, and the column names must match
    ''' the aliases in wp_Retrieve's product query.
    ''' </summary>
    Private Sub TableFormat()
        Try
            dt_EnqProdDetail = New DataTable

            ' EPDetailStaticID is a local primary key that auto-increments from 1. It names a line
            ' before the database has assigned it an epID: btnProdEdit passes it to the dialog and
            ' btnProdDelete finds the row with it.
            dt_EnqProdDetail.Columns.Add().ColumnName = "EPDetailStaticID" : dt_EnqProdDetail.Columns("EPDetailStaticID").DataType = GetType(Long) : dt_EnqProdDetail.PrimaryKey = New DataColumn() {dt_EnqProdDetail.Columns("EPDetailStaticID")} : dt_EnqProdDetail.Columns("EPDetailStaticID").AutoIncrement = True : dt_EnqProdDetail.Columns("EPDetailStaticID").AutoIncrementSeed = 1
            ' EPID defaults to 0, which wp_Edit reads as "not yet stored" and turns into an
            ' insert.
            dt_EnqProdDetail.Columns.Add().ColumnName = "EPID" : dt_EnqProdDetail.Columns("EPID").DataType = GetType(Long) : dt_EnqProdDetail.Columns("EPID").DefaultValue = 0
            dt_EnqProdDetail.Columns.Add().ColumnName = "ProdID" : dt_EnqProdDetail.Columns("ProdID").DataType = GetType(Long) : dt_EnqProdDetail.Columns("ProdID").DefaultValue = 0
            dt_EnqProdDetail.Columns.Add().ColumnName = "ProdName" : dt_EnqProdDetail.Columns("ProdName").DataType = GetType(String) : dt_EnqProdDetail.Columns("ProdName").DefaultValue = ""
            dt_EnqProdDetail.Columns.Add().ColumnName = "Qty" : dt_EnqProdDetail.Columns("Qty").DataType = GetType(Long) : dt_EnqProdDetail.Columns("Qty").DefaultValue = 0
            dt_EnqProdDetail.Columns.Add().ColumnName = "Rate" : dt_EnqProdDetail.Columns("Rate").DataType = GetType(Double) : dt_EnqProdDetail.Columns("Rate").DefaultValue = 0
            dt_EnqProdDetail.Columns.Add().ColumnName = "Amount" : dt_EnqProdDetail.Columns("Amount").DataType = GetType(Double) : dt_EnqProdDetail.Columns("Amount").DefaultValue = 0
            ' IsDeleted defaults to False, so new and loaded lines are live. The delete button
            ' sets it instead of removing the row, so wp_Edit can still delete the stored record.
            dt_EnqProdDetail.Columns.Add().ColumnName = "IsDeleted" : dt_EnqProdDetail.Columns("IsDeleted").DataType = GetType(Boolean) : dt_EnqProdDetail.Columns("IsDeleted").DefaultValue = False


            wp_EnqProductDetail()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TableFormat()")
        End Try
    End Sub
#End Region

#Region "P: Sub wp_EnqProductDetail() "
    Private Sub wp_EnqProductDetail()
        Try
            ' A grid bound to a DataTable shows its DefaultView, so this filter hides flagged
            ' lines while they stay in the table for the next save.
            dt_EnqProdDetail.DefaultView.RowFilter = "IsDeleted=false"
            Me.grdProductDetail.DataSource = Me.dt_EnqProdDetail
        Catch ex As Exception
            MsgBox(ex.Message & "wp_FillInvoiceDet")
        End Try
    End Sub
#End Region

#Region "P:Retrieve FollowUp Details"
    Private Sub wp_RetrieveFollowUp()
        Try
            Dim ldt_EnqFollowup As New DataTable
            Dim ls_sql As String

            ' Only the first row's fupID is kept. With no ORDER BY, that is whichever row the
            ' database returns first.
            ls_sql = " SELECT Followup.fupID, " & _
                    "Followup.fupDate, " & _
                    "Followup.fupTime, " & _
                    "usrChild.usrcName AS fupType_usrcID, " & _
                    "Followup.fupRemarks, " & _
                    "Followup.fupNextDate, " & _
                    "Followup.fupNextTime, " & _
                    "Followup.fupNextRemarks " & _
                "FROM Followup LEFT JOIN usrChild ON Followup.fupType_usrcID = usrChild.usrcID " & _
                "WHERE enqID= " & wl_enqID

            ldt_EnqFollowup = clsDataStore.Access.FillStatement(ls_sql)

            If ldt_EnqFollowup.Rows.Count > 0 Then
                wl_fupId = ldt_EnqFollowup.Rows(0)("fupID")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "EQMS")
        End Try
    End Sub
#End Region

#Region "E : Ok Button"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Without a chosen customer, the customer fields are left as they are.
        If IsNothing(cboName.SelectedValue) Then
            Exit Sub
        Else : wp_RetrieveCustomerDetails()
        End If
    End Sub
#End Region

#Region "E : Cancel Button"
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
#End Region

#Region "E:Customer Open"
    Private Sub btnCustOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustOpen.Click

    End Sub
#End Region

#Region "E:Product Add"
    Private Sub btnProdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdAdd.Click
        Dim frmEnquiryProductDetail As New frmEnquiryProductDetail
        Dim ldt_DataRow As DataRow
        Dim ldb_Amount As Double = 0
        Try

            ' A key of 0 matches no line, since EPDetailStaticID starts at 1. The dialog receives
            ' the same table object, so any rows it adds appear in grdProductDetail without
            ' rebinding.
            frmEnquiryProductDetail.StaticID = 0
            frmEnquiryProductDetail.EnquiryProdDetail = dt_EnqProdDetail
            frmEnquiryProductDetail.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnAdd_Click")
        Finally
            ldb_Amount = Nothing
            ldt_DataRow = Nothing
            ' The dialog is disposed on every path, including when ShowDialog throws.
            frmEnquiryProductDetail.Dispose()
            frmEnquiryProductDetail = Nothing
        End Try
    End Sub
#End Region

#Region "E:Product Edit"
    Private Sub btnProdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdEdit.Click
        Dim frmEnquiryProductDetail As New frmEnquiryProductDetail
        Dim ldt_DataRow As DataRow
        Dim ldb_Amount As Double = 0

        Try
            ' An empty grid has no current row, and reading CurrentRow.Cells would throw.
            If grdProductDetail.RowCount = 0 Then
                MsgBox("Please Select A Record To Edit", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            ' The line's local key tells the dialog which row of the shared table to change.
            frmEnquiryProductDetail.StaticID = grdProductDetail.CurrentRow.Cells("EPDetailStaticID").Value
            frmEnquiryProductDetail.EnquiryProdDetail = dt_EnqProdDetail
            frmEnquiryProductDetail.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " btnProdEdit_Click")
        Finally
            ldb_Amount = Nothing
            ldt_DataRow = Nothing
            frmEnquiryProductDetail.Dispose()
            frmEnquiryProductDetail = Nothing
        End Try
    End Sub
#End Region

#Region "E:Product Delete"
    Private Sub btnProdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdDelete.Click
        Try
            If grdProductDetail.RowCount = 0 Then
                MsgBox(" Please Select A record To Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Dim ll_StatticID As Long = grdProductDetail.CurrentRow.Cells("EPDetailStaticID").Value
            ' Find uses the primary key set in TableFormat. Flagging the row hides it through the
            ' row filter, while wp_Edit later deletes the stored record if it has an epID. If no
            ' row is found, Find returns Nothing and the assignment throws, which the Catch
            ' reports.
            dt_EnqProdDetail.Rows.Find(ll_StatticID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnProdDelete_Click")
        End Try
    End Sub
#End Region


End Class
