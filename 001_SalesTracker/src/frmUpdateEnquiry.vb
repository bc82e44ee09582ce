Imports SalesTracker.clsDataStore

''' <summary>
''' Closes an enquiry (lead) by writing its status, reason, payment and incentive fields. When the
''' status is Won it also writes the lead's product lines to OrderProduct. Product lines are edited
''' in memory in dt_EnqProdDetail, which the child dialogs change directly, and are only written to
''' the database when the form is saved.
''' </summary>
Public Class frmUpdateEnquiry
    Implements iTransaction


#Region " Global Variables "

    ''' <summary>
    ''' Key of the enquiry being closed. The caller sets it through StaticID before the form loads.
    ''' wp_Fill uses it to load the product lines, and the save uses it both as the UPDATE filter
    ''' and as the enqID of every OrderProduct row it inserts.
    ''' </summary>
    Private wl_enqID As Long
    ''' <summary>
    ''' In-memory product lines shared with the product detail dialogs. A row with opID 0 is not yet
    ''' in OrderProduct. IsDeleted marks a row for removal without removing it, so the save can
    ''' still see the opID it has to delete.
    ''' </summary>
    Dim dt_EnqProdDetail As DataTable
    ''' <summary>
    ''' Result of the ProfileRights lookup in wp_CheckRightsOnLoad. It decides whether the
    ''' add-reason and add-payment-type buttons are enabled.
    ''' </summary>
    Private CanView As Boolean

    ''' <summary>
    ''' Lower bound for the status date picker. It must be set before Load, because wp_setMaxDate
    ''' copies it into MinDate.
    ''' </summary>
    Private wdt_LeadDate As Date

#End Region

#Region " Properties "

    ''' <summary>
    ''' Public handle for wl_enqID. Setting it after Load has run does not reload the product lines.
    ''' </summary>
    Property StaticID() As Long
        Get
            Return wl_enqID
        End Get
        Set(ByVal Value As Long)
            wl_enqID = Value
        End Set
    End Property

    ''' <summary>
    ''' Date the lead was created. The closing status date cannot be earlier than this.
    ''' </summary>
    Property pLeadDate() As Date
        Get
            Return wdt_LeadDate
        End Get
        Set(ByVal value As Date)
            wdt_LeadDate = value
        End Set
    End Property
#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Validates the free-entry fields, then writes the enquiry and, for Won, its product lines in
    ''' one transaction. On a validation failure it sets an error icon, focuses the field and
    ''' returns before any statement runs. On any exception it rolls back and the form stays open
    ''' with its data intact.
    ''' </summary>
    Private Sub wp_UpdateEnquiryStatus()

        Dim myTrans As Access.Transaction = New Access.Transaction()
        Try
            ' Formatted as yyyy-MM-dd so the value can be embedded directly as a quoted SQL date
            ' literal, independent of the user's regional date format.
            Dim ld_StatusDate As String = Format(dtpEnquiryStatus.Value.Date, "yyyy-MM-dd")
            Dim ll_StatusId As Long
            ' An empty status becomes 0. On the wp_Save path this branch is not reached with an
            ' empty status, because wf_IsValid has already rejected it.
            If IsNothing(cboStatus.SelectedValue) Then
                ll_StatusId = 0
            Else
                ll_StatusId = cboStatus.SelectedValue
            End If
            Dim ldb_amountpaid As Double
            ' A blank amount counts as zero. Any other text must pass IsNumeric, otherwise the
            ' save stops here, before the transaction is begun.
            If txtAmountPaid.Text = "" Then
                ldb_amountpaid = 0.0
            Else
                If IsNumeric(txtAmountPaid.Text) = True Then
                    ldb_amountpaid = CType(txtAmountPaid.Text, Double)
                    ErrEnquiryStatus.SetError(txtAmountPaid, "")
                Else
                    ErrEnquiryStatus.SetError(txtAmountPaid, "Please enter numeric data.")
                    txtAmountPaid.Focus()
                    Exit Sub
                End If
            End If
            Dim ldb_bookedamount As Double
            Dim ld_PaymentDate As String

            ' Lost and Cancel close the lead with nothing booked. The amount is forced to 0 and
            ' the payment date becomes the unquoted SQL keyword NULL. Any other status takes the
            ' product total and a quoted payment date literal.
            If cboStatus.SelectedValue = modLogin.eSysChild.Lost Or cboStatus.SelectedValue = modLogin.eSysChild.Cancel Then
                ldb_bookedamount = 0.0
                ld_PaymentDate = "NULL"
            Else
                ' The trimmed total text is converted implicitly to Double. Text that cannot be
                ' converted throws, and the Catch below handles it.
                ldb_bookedamount = Trim(txtTotalAmt.Text.Replace("'", "''"))
                ld_PaymentDate = "'" & Format(Me.dtpPaymentDate.Value.Date, "yyyy-MM-dd") & "'"
            End If

            Dim ll_ReasonID As Long
            Dim ll_PaymentTypeID As Long
            Dim ldb_Incentive As Double

            ' An unselected reason or payment type is stored as 0 rather than left out of the
            ' UPDATE.
            If IsNothing(cboReason.SelectedValue) Then
                ll_ReasonID = 0
            Else
                ll_ReasonID = cboReason.SelectedValue
            End If


            If IsNothing(cboPaymentType.SelectedValue) Then
                ll_PaymentTypeID = 0
            Else
                ll_PaymentTypeID = cboPaymentType.SelectedValue
            End If


            ' The incentive is read only for Won. For every other status ldb_Incentive keeps its
            ' default of 0, so a previously stored incentive is overwritten with 0.
            If cboStatus.SelectedValue = modLogin.eSysChild.Won Then
                ' Accepts a blank field (stored as 0) or numeric text. Anything else sets an error
                ' on the incentive box and aborts the save.
                If Trim(txtIncentive.Text) = "" Or IsNumeric(Trim(txtIncentive.Text)) = True Then
                    ErrEnquiryStatus.SetError(txtIncentive, "")
                    If Trim(txtIncentive.Text) = "" Then
                        ldb_Incentive = 0.0
                    Else
                        ldb_Incentive = CType(txtIncentive.Text, Double)
                    End If
                Else
                    ErrEnquiryStatus.SetError(txtIncentive, "Please enter numeric value in Incentive.")
                    txtIncentive.Focus()
                    Exit Sub
                End If

            End If
            Dim ls_StatusRemarks As String
            Dim ls_PaymentRemarks As String
            Dim ls_BankName As String
            Dim ls_ChequeNo As String

            ' Each free-text field has single quotes doubled so the value survives being placed
            ' inside a quoted SQL literal. For example, it's becomes it''s.
            If txtStatusRemarks.Text = "" Then
                ls_StatusRemarks = ""
            Else
                ls_StatusRemarks = Trim(txtStatusRemarks.Text.Replace("'", "''"))
            End If

            If txtPaymentRemarks.Text = "" Then
                ls_PaymentRemarks = ""
            Else
                ls_PaymentRemarks = Trim(txtPaymentRemarks.Text.Replace("'", "''"))
            End If
            If txtBankName.Text = "" Then
                ls_BankName = ""
            Else
                ls_BankName = Trim(txtBankName.Text.Replace("'", "''"))
            End If
            If txtChequeNo.Text = "" Then
                ls_ChequeNo = ""
            Else
                ls_ChequeNo = Trim(txtChequeNo.Text.Replace("'", "''"))
            End If

            ' The transaction starts only after every check that can exit early, so an aborted
            ' validation never opens it.
            myTrans.BeginTransaction()

            ' Numbers are rendered with InvariantCulture so the decimal separator is always a dot.
            ' For example, 1234.5 is written as 1234.5, not 1234,5, whatever the user's locale.
            myTrans.UpdateStatement("UPDATE Enquiry set enqStatusDate = '" & ld_StatusDate & "', enqStatus_syscID =" & ll_StatusId & ", enqReason_usrcID =" & ll_ReasonID & ", enqBookedAmount =" & ldb_bookedamount.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", enqIncentive =" & ldb_Incentive.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", enqStatusRemarks ='" & ls_StatusRemarks & "', enqPaymentType_usrcID=" & ll_PaymentTypeID & ", enqBankName='" & ls_BankName & "', enqChequeNo='" & ls_ChequeNo & "', enqAmountPaid=" & ldb_amountpaid.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", enqPaymentDate=" & ld_PaymentDate & ", enqPaymentRemark='" & ls_PaymentRemarks & "' WHERE enqID = " & wl_enqID)

            ' Product lines are written only when the status text reads Won. This test uses the
            ' display text, while the checks above compare SelectedValue with eSysChild.Won.
            If cboStatus.Text = "Won" Then
                ' Each row falls into one case. Deleted with opID above 0: DELETE. Deleted with
                ' opID 0: skipped, since it was never stored. Live with opID 0: INSERT. Live with
                ' opID above 0: UPDATE. Rows loaded by wp_Fill all carry opID 0, so on the first
                ' save they are all inserted.
                For Each dr As DataRow In dt_EnqProdDetail.Rows
                    Dim ls_opDescription As String = ""
                    If dr("IsDeleted") = True Then
                        If dr("opID") > 0 Then
                            myTrans.DeleteStatement("DELETE FROM OrderProduct WHERE opID = " & dr("opID"))
                        End If
                    ElseIf dr("opID") = 0 Then
                        ls_opDescription = dr.Item("opDescription")
                        ls_opDescription = Trim(ls_opDescription.Replace("'", "''"))
                        ' New rows are linked to this enquiry through wl_enqID. Model and
                        ' description are quote-escaped, and quantity, rate and amount use
                        ' invariant formatting like the enquiry UPDATE.
                        Dim lOrderProductID = myTrans.InsertStatement("INSERT INTO OrderProduct(enqID,ProdID,bndID,opModel,opQuantity,opRate,opAmount,opDescription) " & _
                         "VALUES(" & wl_enqID & "," & dr("ProdID") & "," & dr("bndID") & ",'" & dr("opModel").ToString().Replace("'", "''") & "'," & Convert.ToString(dr("Qty"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(dr("Rate"), System.Globalization.CultureInfo.InvariantCulture) & "," & Convert.ToString(dr("Amount"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & ls_opDescription & "')")
                    ElseIf dr("opID") > 0 Then
                        ls_opDescription = dr.Item("opDescription")
                        ls_opDescription = Trim(ls_opDescription.Replace("'", "''"))
                        ' Rewrites every column of an existing OrderProduct row from the in-memory
                        ' row, matched by its opID.
                        myTrans.UpdateStatement(" UPDATE OrderProduct SET enqID = " & wl_enqID & "," + " ProdID = " & dr("ProdID") & _
                                               ",bndID=" & dr("bndID") & ",opModel='" & dr("opModel").ToString().Replace("'", "''") & "', opQuantity=" & Convert.ToString(dr("Qty"), System.Globalization.CultureInfo.InvariantCulture) & "," & " opRate=" & Convert.ToString(dr("Rate"), System.Globalization.CultureInfo.InvariantCulture) & _
                                                ",opAmount =" & Convert.ToString(dr("Amount"), System.Globalization.CultureInfo.InvariantCulture) & ",opDescription= '" & ls_opDescription & "'" & " WHERE opID = " & dr("opID") & " ")
                    End If

                Next
            End If
            ' Committed only after the enquiry and all product statements succeed. The form is
            ' cleared and closed only on this success path.
            myTrans.CommitTransaction()
            MsgBox("Lead Closed.", MsgBoxStyle.Information, "SalesTracker")
            wp_Clear()
            Close()

        Catch ex As Exception
            ' Any failure from the point the transaction begins undoes the enquiry update and
            ' every product statement together.
            myTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the schema of dt_EnqProdDetail and binds it to the grid. Column order matters:
    ''' wp_AddTableStyles styles the grid by index, 0 opStaticID through 12 IsDeleted, so adding or
    ''' reordering columns here shifts every header and visibility setting there.
    ''' </summary>
    Private Sub wp_TableFormat()
        Try
            'Product Details Grid 
            dt_EnqProdDetail = New Data.DataTable()
            With dt_EnqProdDetail
                .Columns.Add.ColumnName = "opStaticID"
                .Columns("opStaticID").DataType = GetType(Long)
                ' opStaticID is a client-side key that rises from 1. Rows.Find in the delete
                ' handlers and the edit dialogs look rows up by it, independent of the database
                ' opID.
                .PrimaryKey = New DataColumn() {.Columns("opStaticID")}
                .Columns("opStaticID").AutoIncrement = True
                .Columns("opStaticID").AutoIncrementSeed = 1


                .Columns.Add.ColumnName = "opID"
                .Columns("opID").DataType = GetType(Long)
                ' opID 0 marks a line that does not yet exist in OrderProduct. The save relies on
                ' this to choose INSERT or UPDATE.
                .Columns("opID").DefaultValue = 0

                .Columns.Add.ColumnName = "enqID"
                .Columns("enqID").DataType = GetType(Long)
                .Columns("enqID").DefaultValue = 0


                .Columns.Add.ColumnName = "ProdID"
                .Columns("ProdID").DataType = GetType(Long)
                .Columns("ProdID").DefaultValue = 0


                .Columns.Add.ColumnName = "ProdName"
                .Columns("ProdName").DataType = GetType(String)
                .Columns("ProdName").DefaultValue = ""

                .Columns.Add.ColumnName = "bndID"
                .Columns("bndID").DataType = GetType(Long)
                .Columns("bndID").DefaultValue = 0


                .Columns.Add.ColumnName = "bndName"
                .Columns("bndName").DataType = GetType(String)
                .Columns("bndName").DefaultValue = ""

                .Columns.Add.ColumnName = "opModel"
                .Columns("opModel").DataType = GetType(String)
                .Columns("opModel").DefaultValue = ""

                .Columns.Add.ColumnName = "Qty"
                .Columns("Qty").DataType = GetType(Double)
                .Columns("Qty").DefaultValue = 0

                .Columns.Add.ColumnName = "Rate"
                .Columns("Rate").DataType = GetType(Double)
                .Columns("Rate").DefaultValue = 0

                .Columns.Add.ColumnName = "Amount"
                .Columns("Amount").DataType = GetType(Double)
                .Columns("Amount").DefaultValue = 0

                .Columns.Add.ColumnName = "opDescription"
                .Columns("opDescription").DataType = GetType(String)
                .Columns("opDescription").DefaultValue = ""

                ' Soft-delete flag. Rows flagged True stay in the table so the save can still
                ' issue a DELETE for their opID.
                .Columns.Add.ColumnName = "IsDeleted"
                .Columns("IsDeleted").DataType = GetType(Boolean)
                .Columns("IsDeleted").DefaultValue = False

            End With
            wp_EnqProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Filters the default view to live rows. A DataTable bound to a DataGridView shows its
    ''' DefaultView, so rows flagged IsDeleted drop out of the grid, and out of its RowCount, as
    ''' soon as they are flagged.
    ''' </summary>
    Private Sub wp_EnqProductDetail()
        Try
            dt_EnqProdDetail.DefaultView.RowFilter = "IsDeleted=false"
            grdProductDetails.DataSource = dt_EnqProdDetail
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_AddTableStyles()
        Try
            'Product Details Grid         
            Dim grid As DataGridView = grdProductDetails
            grid.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            With grid
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Product Name"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False

                If lg_Edition = 5 Or (lg_Edition = 7) Or lg_Edition = 4 Then
                    .Columns(6).HeaderText = "Brand"
                    .Columns(6).Width = 100
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).ReadOnly = True
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(6).Visible = False
                End If
                If (lg_Edition = 1 Or lg_Edition = 2) Then
                    .Columns(7).Visible = False
                Else
                    .Columns(7).HeaderText = "Model"
                    .Columns(7).Width = 100
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).ReadOnly = True
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If



                .Columns(8).HeaderText = "Qty"
                .Columns(8).Width = 90
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).HeaderText = "Rate"
                .Columns(9).Width = 90
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(10).HeaderText = "Amount"
                .Columns(10).Width = 120
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).ReadOnly = True
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(11).HeaderText = "Description"
                .Columns(11).Width = 150
                .Columns(11).Resizable = DataGridViewTriState.True
                .Columns(11).ReadOnly = True
                .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(12).Visible = False
            End With
            grid = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Caps both remark boxes according to lg_Edition. An edition not listed keeps the designer's
    ''' MaxLength. The counters then show used/maximum, for example 0/250 for edition 2 with empty
    ''' boxes.
    ''' </summary>
    Private Sub wp_SetRemarkLength()

        Cursor = Cursors.WaitCursor

        Try
            Select Case lg_Edition
                Case 1
                    txtStatusRemarks.MaxLength = 100
                    txtPaymentRemarks.MaxLength = 100
                Case 2
                    txtStatusRemarks.MaxLength = 250
                    txtPaymentRemarks.MaxLength = 250
                Case 3
                    txtStatusRemarks.MaxLength = 250
                    txtPaymentRemarks.MaxLength = 250
                Case 4
                    txtStatusRemarks.MaxLength = 250
                    txtPaymentRemarks.MaxLength = 250
                Case 7
                    txtStatusRemarks.MaxLength = 500
                    txtPaymentRemarks.MaxLength = 500
                Case 5
                    txtStatusRemarks.MaxLength = 1000
                    txtPaymentRemarks.MaxLength = 1000
            End Select
            lblNotesCountLead.Text = CStr(txtStatusRemarks.Text.Length) & "/" & CStr(txtStatusRemarks.MaxLength)
            lblNoteCountPayment.Text = CStr(txtPaymentRemarks.Text.Length) & "/" & CStr(txtPaymentRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hides or moves controls per edition. Editions 1, 6, 2 and 3 hide incentive, payment and
    ''' reason entry. Edition 4 shows payment but hides incentive. Editions 5 and 7 keep the
    ''' designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case lg_Edition
                ' For editions 1 and 6 the product context menu is disabled rather than hidden, so
                ' the right-click handler still opens it but its items cannot be used.
                Case 1, 6
                    txtIncentive.Visible = False
                    lblIncentive.Visible = False
                    grpPayment.Visible = False
                    lblReason.Visible = False
                    cboReason.Visible = False
                    btnAddReason.Visible = False
                    btnRefreshReason.Visible = False
                    btnmnuProDeatils.Visible = False
                    cmsProductDeatils.Enabled = False
                    utcClosure.Tabs("Payment").Visible = False
                    lblstatusRemarks.Location = New Point(41, 103)
                    txtStatusRemarks.Location = New Point(109, 99)
                    txtStatusRemarks.Height = 250


                Case 2
                    txtIncentive.Visible = False
                    lblIncentive.Visible = False
                    grpPayment.Visible = False
                    lblReason.Visible = False
                    cboReason.Visible = False
                    btnAddReason.Visible = False
                    btnRefreshReason.Visible = False
                    utcClosure.Tabs("Payment").Visible = False
                    lblstatusRemarks.Location = New Point(41, 103)
                    txtStatusRemarks.Location = New Point(109, 99)
                    txtStatusRemarks.Height = 250
                    btnmnuProDeatils.Visible = False
                    cmsProductDeatils.Visible = False


                Case 3
                    utcClosure.Tabs("Payment").Visible = False
                    txtIncentive.Visible = False
                    lblIncentive.Visible = False
                    grpPayment.Visible = False
                    lblReason.Visible = False
                    cboReason.Visible = False
                    btnAddReason.Visible = False
                    btnRefreshReason.Visible = False
                    lblstatusRemarks.Location = New Point(41, 110)
                    txtStatusRemarks.Location = New Point(109, 101)
                    txtStatusRemarks.Height = 250

                Case 4
                    grpPayment.Visible = True
                    lblIncentive.Visible = False
                    txtIncentive.Visible = False
                    lblAmountBooked.Location = New Point(511, 381)
                    txtTotalAmt.Location = New Point(615, 378)
                    grdProductDetails.Height = 310
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Looks up whether the current profile may view the parameter module, and enables or disables
    ''' the two buttons that open the parameter form. If the lookup throws, the buttons keep their
    ''' designer state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            Dim ProfileRights As String = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & " AND profID = " & ObjectForm.gl_ProfileID
            CanView = CType(clsDataStore.Access.GetSingleValue(ProfileRights), Boolean)
            If CanView = True Then
                btnAddReason.Enabled = True
                btnAddPaymentType.Enabled = True
            Else
                btnAddReason.Enabled = False
                btnAddPaymentType.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

#Region " Format Buttons "

    ''' <summary>
    ''' Form-level shortcuts. Escape asks before closing, Ctrl+S saves only when the Save button is
    ''' enabled and visible, and Ctrl+plus (numeric keypad or main keyboard) opens the product menu
    ''' under its button.
    ''' </summary>
    Private Sub frmUpdateEnquiry_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles MyBase.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ll_YesNo As Long = MsgBox("Do you wish to close the window ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "SalesTracker")
                If ll_YesNo = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.S
                        If Me.btnSave.Enabled = True And Me.btnSave.Visible = True Then
                            wp_Save()
                        End If

                    Case Keys.Control + Keys.Add, Keys.Control + Keys.Oemplus
                        If btnmnuProDeatils.Enabled = True And btnmnuProDeatils.Visible = True Then
                            Me.cmsProductDeatils.Show(btnmnuProDeatils, 10, 15)
                        End If

                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

#Region " ITransaction "

    ''' <summary>
    ''' The only required field is the status. On failure it switches to the Details tab so the
    ''' error icon is visible. If an exception is caught, the function ends without a Return and
    ''' yields False, which blocks the save.
    ''' </summary>
    Private Function wf_IsValid() As Boolean Implements iTransaction.wf_Isvalid
        Try
            If IsNothing(cboStatus.SelectedValue) Then
                ErrEnquiryStatus.SetError(cboStatus, "Select the Lead Status Type.")
                cboStatus.Focus()
                Me.utcClosure.Tabs("Details").Selected = True
                Return False
            Else
                ErrEnquiryStatus.SetError(Me.cboStatus, "")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements iTransaction.wp_Add
        ' Do Nothing
    End Sub

    ''' <summary>
    ''' Resets the status and reason combos to no selection and clears the incentive and error
    ''' icons. Setting SelectedIndex to 0 and then -1 leaves a bound combo with nothing selected
    ''' even when it had no selection before.
    ''' </summary>
    Private Sub wp_Clear() Implements iTransaction.wp_Clear
        Try
            If cboStatus.Items.Count > 0 Then
                cboStatus.SelectedIndex = 0
                cboStatus.SelectedIndex = -1
            End If

            If cboReason.Items.Count > 0 Then
                cboReason.SelectedIndex = 0
                cboReason.SelectedIndex = -1
            End If
            txtIncentive.Text = ""
            ErrEnquiryStatus.SetError(Me.cboStatus, "")
            ErrEnquiryStatus.SetError(Me.grdProductDetails, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements iTransaction.wp_Delete
        ' Do Nothing
    End Sub

    Private Sub wp_Edit() Implements iTransaction.wp_Edit
        ' Do Nothing
    End Sub

    ''' <summary>
    ''' Loads the status list (edition 1 excludes Cancel), the payment types, and the enquiry's
    ''' quoted products into dt_EnqProdDetail. The combos end with nothing selected, so the user
    ''' must pick a status before wf_IsValid allows a save.
    ''' </summary>
    Private Sub wp_Fill() Implements iTransaction.wp_Fill
        Dim ls_SQL As String
        Try
            If lg_Edition = 1 Then
                ls_SQL = "SELECT syscID, syscName from sysChild " & " WHERE syscIsActive= " & ClsValueParser.BooleanValue(True) & " and syspID=" & modLogin.eSysParent.EnquiryStatus & " AND syscID <> " & modLogin.eSysChild.Cancel & " ORDER BY syscID ASC"
            Else
                ls_SQL = "SELECT syscID, syscName from sysChild " & " WHERE syscIsActive= " & ClsValueParser.BooleanValue(True) & " and syspID  = " & modLogin.eSysParent.EnquiryStatus & " ORDER BY syscID ASC"
            End If

            ' DataSource is assigned before ValueMember, so SelectedIndexChanged can fire while
            ' SelectedValue is not yet a numeric id. cboStatus_SelectedIndexChanged guards against
            ' this with IsNumeric.
            cboStatus.DataSource = Access.FillStatement(ls_SQL)

            cboStatus.DisplayMember = "syscName"
            cboStatus.ValueMember = "syscID"

            If cboStatus.Items.Count > 0 Then
                cboStatus.SelectedIndex = 0
                cboStatus.SelectedIndex = -1
            End If


            ls_SQL = "SELECT usrcID, usrcName from usrChild" & " Where usrpID = " & modLogin.eUsrParent.PaymentType & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"

            cboPaymentType.DataSource = Access.FillStatement(ls_SQL)

            cboPaymentType.DisplayMember = "usrcName"
            cboPaymentType.ValueMember = "usrcID"
            If cboPaymentType.Items.Count > 0 Then
                cboPaymentType.SelectedIndex = 0
                cboPaymentType.SelectedIndex = -1
            End If

            ' Products come from EnquiryProduct, not OrderProduct, and every row is given opID 0.
            ' The aliases rename the query columns to the names in the table built by
            ' wp_TableFormat. opStaticID and IsDeleted are filled by their auto-increment and
            ' default.
            ls_SQL = "SELECT  0 as OPID, EP.enqID as enqid,EP.prodID as prodid, Product.prodName as prodname, EP.bndID , Brand.bndName, EP.epModel AS [opModel], " & _
                     " EP.epQuantity as qty, EP.epRate as rate, EP.epAmount as amount, EP.epDescription AS [opDescription] " & _
                     " FROM (EnquiryProduct AS EP LEFT JOIN Product ON EP.prodID = Product.prodID) LEFT JOIN Brand ON EP.bndID = Brand.bndID" & _
                     " WHERE EP.enqID=" & wl_enqID
            Access.FillStatement(ls_SQL, dt_EnqProdDetail)
            grdProductDetails.DataSource = dt_EnqProdDetail

            ' Only edition 5 shows the product count in the Products tab caption.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements iTransaction.wp_Retrieve
        ' Do Nothing
    End Sub

#End Region

#Region " Form "

    ''' <summary>
    ''' The order matters. The date limits need pLeadDate. The table must exist before the grid
    ''' styling, and the styling before the fill. The total and the edition layout come after the
    ''' rows are loaded.
    ''' </summary>
    Private Sub frmUpdateEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.Cursor = Cursors.WaitCursor
            wp_setMaxDate()
            wp_CheckRightsOnLoad()
            wp_TableFormat()
            wp_AddTableStyles()
            wp_Fill()
            ' Numeric fields start at 0. The integer is converted implicitly to the text "0".
            txtIncentive.Text = 0
            txtChequeNo.Text = 0
            txtAmountPaid.Text = 0
            Dim ldb_totalAmount As Double = 0
            ' Sums the amounts of rows not marked deleted and rounds to two places. For example,
            ' lines of 25 and 3.333 give 28.333, which is shown as 28.33. The same recalculation
            ' follows every add, edit and delete below.
            For Each dr As DataRow In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            wp_SetControlEdition()
            wp_SetRemarkLength()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Puts the grid's visible row count in the Products tab caption. Deleted rows are filtered
    ''' out, so they are not counted.
    ''' </summary>
    Private Sub wp_TotalCount()
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.utcClosure.Tabs("Products").Text = "Products (" & Me.grdProductDetails.RowCount & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The status date may not be before the lead date. For any licence type other than 1, it is
    ''' also capped at whichever is earlier, the licence expiry or today. Licence type 1 gets no cap
    ''' here.
    ''' </summary>
    Private Sub wp_setMaxDate()
        Me.Cursor = Cursors.WaitCursor
        Try
            dtpEnquiryStatus.MinDate = pLeadDate
            If lg_LicenseType <> 1 Then
                If og_License.ExpiryDate < Today.Date Then
                    dtpEnquiryStatus.MaxDate = og_License.ExpiryDate
                Else
                    dtpEnquiryStatus.MaxDate = Today.Date
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the Products and Payment tabs only for Won, then hides Payment again for editions 1 to
    ''' 3. Afterwards it reloads the reason list with the reasons that belong to the chosen status.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        Try
            Dim ls_SQL As String
            ErrEnquiryStatus.SetError(txtIncentive, "")
            ErrEnquiryStatus.SetError(txtAmountPaid, "")
            If cboStatus.Text = "Won" Then
                Me.utcClosure.Tabs("Products").Visible = True
                Me.utcClosure.Tabs("Payment").Visible = True
            Else
                Me.utcClosure.Tabs("Products").Visible = False
                Me.utcClosure.Tabs("Payment").Visible = False
            End If

            Select Case lg_Edition
                Case 1
                    Me.utcClosure.Tabs("Payment").Visible = False
                Case 2
                    Me.utcClosure.Tabs("Payment").Visible = False
                Case 3
                    Me.utcClosure.Tabs("Payment").Visible = False
            End Select

            ' Returns during binding or when nothing is selected, when SelectedValue is not an id
            ' and cannot be compared with the status enums.
            If IsNumeric(cboStatus.SelectedValue) = False Then
                Exit Sub
            End If

            ' Each closing status has its own reason group. For a status other than Won, Lost or
            ' Cancel, the reason list keeps whatever it last held.
            If cboStatus.SelectedValue = modLogin.eSysChild.Won Then
                ls_SQL = "SELECT usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Booked & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

                cboReason.DataSource = Access.FillStatement(ls_SQL)

                cboReason.DisplayMember = "usrcName"

                cboReason.ValueMember = "usrcID"
                If cboReason.Items.Count > 0 Then
                    cboReason.SelectedIndex = -1
                End If
            End If

            If cboStatus.SelectedValue = modLogin.eSysChild.Lost Then
                ls_SQL = "SELECT usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Lost & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""


                cboReason.DataSource = Access.FillStatement(ls_SQL)

                cboReason.DisplayMember = "usrcName"

                cboReason.ValueMember = "usrcID"
                If cboReason.Items.Count > 0 Then
                    cboReason.SelectedIndex = -1
                End If
            End If

            If cboStatus.SelectedValue = modLogin.eSysChild.Cancel Then
                ls_SQL = "SELECT usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Cancel & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

                cboReason.DataSource = Access.FillStatement(ls_SQL)

                cboReason.DisplayMember = "usrcName"

                cboReason.ValueMember = "usrcID"
                If cboReason.Items.Count > 0 Then
                    cboReason.SelectedIndex = -1
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the incentive error as soon as the user edits the field.
    ''' </summary>
    Private Sub txtIncentive_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIncentive.TextChanged
        Try
            ErrEnquiryStatus.SetError(txtIncentive, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the enquiry product dialog with StaticID 0, meaning a new line, and hands it the
    ''' shared table, which it edits directly. The total is recomputed afterwards. If the dialog
    ''' sets wb_Flag, this form closes too.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim go_frmEnquiryProdDetail As New frmEnquiryProductDetail
        Try
            go_frmEnquiryProdDetail.StaticID = 0
            go_frmEnquiryProdDetail.EnquiryProdDetail = dt_EnqProdDetail
            go_frmEnquiryProdDetail.ShowDialog()
            Dim ldb_totalAmount As Double = 0
            For Each dr As DataRow In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            If go_frmEnquiryProdDetail.wb_Flag = True Then
                Me.Close()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            go_frmEnquiryProdDetail = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Edits the line under the grid's current row, identified by its opStaticID. An empty grid
    ''' shows a message instead.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Dim go_frmEnquiryProdDetail As New frmEnquiryProductDetail
        Try
            If Me.grdProductDetails.RowCount = 0 Then
                MsgBox("Please Select A Enquiry To Edit", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            go_frmEnquiryProdDetail.StaticID = Me.grdProductDetails.CurrentRow.Cells("opStaticID").Value
            go_frmEnquiryProdDetail.EnquiryProdDetail = dt_EnqProdDetail
            go_frmEnquiryProdDetail.ShowDialog()

            Dim ldb_totalAmount As Double = 0
            For Each dr As DataRow In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            If go_frmEnquiryProdDetail.wb_Flag = True Then
                Me.Close()

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            go_frmEnquiryProdDetail = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Marks the current line deleted by finding it through the opStaticID primary key. The row
    ''' vanishes from the grid through the row filter, and it is deleted from OrderProduct on save
    ''' only if it already had an opID.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If Me.grdProductDetails.RowCount = 0 Then
                MsgBox(" Please Select A Enquiry To Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim ll_EnqProdStaticID As Long
            ll_EnqProdStaticID = (CType((grdProductDetails.CurrentRow.Cells("opStaticID").Value), Long))
            Me.dt_EnqProdDetail.Rows.Find(ll_EnqProdStaticID).Item("IsDeleted") = True
            Dim ldb_totalAmount As Double = 0
            For Each dr As DataRow In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fires only when the user changes the status, not on programmatic changes. It clears the
    ''' payment type so a choice made for an earlier status does not carry over.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted
        Try
            cboPaymentType.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes this form, then opens the shared parameter form, or focuses it if it is already open.
    ''' For a new instance it preselects the reason group that matches the status. An existing
    ''' instance is only focused.
    ''' </summary>
    Private Sub btnAddReason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddReason.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjectForm.ObjFrmParameter) Then
                    ObjectForm.ObjFrmParameter = New frmParameter()
                    ObjectForm.ObjFrmParameter.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmParameter.Show()

                    If cboStatus.SelectedValue = modLogin.eSysChild.Won Then
                        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Status_Reason_Booked)
                        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                    End If
                    If cboStatus.SelectedValue = modLogin.eSysChild.Lost Then
                        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Status_Reason_Lost)
                        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                    End If
                    If cboStatus.SelectedValue = modLogin.eSysChild.Cancel Then
                        ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Status_Reason_Cancel)
                        ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                    End If
                Else
                    ObjectForm.ObjFrmParameter.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the reason list for the current status, for example after reasons were added in the
    ''' parameter form, and leaves it with no selection.
    ''' </summary>
    Private Sub btnRefreshReason_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshReason.Click
        Dim ls_SQL As String
        Try
            If Not IsNothing(cboStatus.SelectedValue) Then
                If cboStatus.SelectedValue = modLogin.eSysChild.Won Then
                    ls_SQL = "SELECT usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Booked & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

                    cboReason.DataSource = Access.FillStatement(ls_SQL)

                    cboReason.DisplayMember = "usrcName"

                    cboReason.ValueMember = "usrcID"

                End If
                If cboStatus.SelectedValue = modLogin.eSysChild.Lost Then
                    ls_SQL = "select usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Lost & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

                    cboReason.DataSource = Access.FillStatement(ls_SQL)

                    cboReason.DisplayMember = "usrcName"

                    cboReason.ValueMember = "usrcID"

                End If
                If cboStatus.SelectedValue = modLogin.eSysChild.Cancel Then
                    ls_SQL = "SELECT usrcID,usrcName from usrChild" & " where usrpID = " & eUsrParent.Status_Reason_Cancel & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

                    cboReason.DataSource = Access.FillStatement(ls_SQL)

                    cboReason.DisplayMember = "usrcName"

                    cboReason.ValueMember = "usrcID"
                End If
                If cboReason.Items.Count > 0 Then
                    cboReason.SelectedIndex = 0
                    cboReason.SelectedIndex = -1
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Like the reason button, except that both the new and the existing parameter form are
    ''' switched to the payment-type group.
    ''' </summary>
    Private Sub btnAddPaymentType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPaymentType.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjectForm.ObjFrmParameter) Then
                    ObjectForm.ObjFrmParameter = New frmParameter()

                    ObjectForm.ObjFrmParameter.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmParameter.Show()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.PaymentType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()

                Else
                    ObjectForm.ObjFrmParameter.Focus()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.PaymentType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the active payment types with the same query as wp_Fill, ordered by name, and leaves
    ''' no selection.
    ''' </summary>
    Private Sub btnRefreshPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPayment.Click
        Dim ls_SQL As String
        Try

            ls_SQL = "select usrcID, usrcName from usrChild" & " Where usrpID = " & modLogin.eUsrParent.PaymentType & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"

            cboPaymentType.DataSource = Access.FillStatement(ls_SQL)
            cboPaymentType.DisplayMember = "usrcName"
            cboPaymentType.ValueMember = "usrcID"
            If cboPaymentType.Items.Count > 0 Then
                cboPaymentType.SelectedIndex = 0
                cboPaymentType.SelectedIndex = -1

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Toolbar Events "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the fields before closing, so the status change handler runs once more on the way
    ''' out.
    ''' </summary>
    Private Sub wp_Close()
        Try
            wp_Clear()
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Saves only when wf_IsValid passes. Focus is moved onto the payment remarks box before the
    ''' values are read.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_IsValid() = True Then
                txtPaymentRemarks.Focus()
                Me.wp_UpdateEnquiryStatus()
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The renderers are set after InitializeComponent, because the tool strip and the context menu
    ''' exist only from that point.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New SalesTracker.ClsToolbarRenderer
        cmsProductDeatils.Renderer = New SalesTracker.ClsToolbarRenderer
    End Sub

    Private Sub btnmnuProDeatils_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnmnuProDeatils.Click
        Me.cmsProductDeatils.Show(btnmnuProDeatils, 10, 15)
    End Sub

    ''' <summary>
    ''' Same flow as btnAdd_Click but through the order product dialog held in
    ''' ObjectForm.go_frmOrderProductDetails. The shared reference is set to Nothing in Finally so
    ''' each use starts a fresh dialog. It also clears the grid's error icon and refreshes the
    ''' edition 5 count.
    ''' </summary>
    Private Sub tsmproAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmproAdd.Click
        ObjectForm.go_frmOrderProductDetails = New frmOrderProductDetails
        Dim Dr As DataRow
        Dim ldb_totalAmount As Double = 0
        Try
            ObjectForm.go_frmOrderProductDetails.StaticID = 0
            ObjectForm.go_frmOrderProductDetails.pOrderProductDetail = dt_EnqProdDetail
            ObjectForm.go_frmOrderProductDetails.ShowDialog()
            For Each dr In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            Me.ErrEnquiryStatus.SetError(Me.grdProductDetails, "")
            If ObjectForm.go_frmOrderProductDetails.wb_Flag = True Then
                Me.Close()
            End If
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldb_totalAmount = Nothing
            dr = Nothing
            ObjectForm.go_frmOrderProductDetails = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Opens the order product dialog on the current line. An empty grid sets an error icon on the
    ''' grid as well as showing a message, and later calls clear that icon.
    ''' </summary>
    Private Sub tsmproEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmproEdit.Click
        ObjectForm.go_frmOrderProductDetails = New frmOrderProductDetails
        Dim Dr As DataRow
        Dim ldb_totalAmount As Double = 0
        Try
            If Me.grdProductDetails.RowCount = 0 Then
                MsgBox("Please Select Product details to Edit", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrEnquiryStatus.SetError(Me.grdProductDetails, "Please Select Product details to Edit")
                Exit Sub
            Else
                ErrEnquiryStatus.SetError(Me.grdProductDetails, "")
            End If
            ObjectForm.go_frmOrderProductDetails.StaticID = Me.grdProductDetails.CurrentRow.Cells("opStaticID").Value
            ObjectForm.go_frmOrderProductDetails.pOrderProductDetail = dt_EnqProdDetail
            ObjectForm.go_frmOrderProductDetails.ShowDialog()
            For Each dr In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            If ObjectForm.go_frmOrderProductDetails.wb_Flag = True Then
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldb_totalAmount = Nothing
            dr = Nothing
            ObjectForm.go_frmOrderProductDetails = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Soft-deletes the current line like btnDelete_Click, with the same total recalculation and
    ''' edition 5 count refresh, plus an error icon when the grid is empty.
    ''' </summary>
    Private Sub tsmproDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmproDelete.Click
        Dim Dr As DataRow
        Dim ldb_totalAmount As Double = 0
        Dim ll_EnqProdStaticID As Long
        Try
            If Me.grdProductDetails.RowCount = 0 Then
                MsgBox("Please Select Product details to Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrEnquiryStatus.SetError(Me.grdProductDetails, "Please Select Product details to Delete.")
                Exit Sub
            End If
            ll_EnqProdStaticID = (CType((grdProductDetails.CurrentRow.Cells("opStaticID").Value), Long))
            Me.dt_EnqProdDetail.Rows.Find(ll_EnqProdStaticID).Item("IsDeleted") = True
            For Each dr In dt_EnqProdDetail.Rows
                If dr("IsDeleted") = "FALSE" Then
                    ldb_totalAmount = dr("amount") + ldb_totalAmount
                End If
            Next
            txtTotalAmt.Text = Math.Round((ldb_totalAmount), 2)
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the product context menu at the cursor on a right-click, except for editions 1 and 2,
    ''' whose layout hides product editing.
    ''' </summary>
    Private Sub grdProductDetails_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles grdProductDetails.MouseDown
        Dim pointerLocation As Point
        pointerLocation = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition <> 1 And lg_Edition <> 2 Then
                If e.Button = Windows.Forms.MouseButtons.Right Then

                    pointerLocation.X = e.X
                    pointerLocation.Y = e.Y
                    Me.cmsProductDeatils.Show(grdProductDetails, pointerLocation)

                    pointerLocation = New Point
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keeps the used/maximum counter current while typing. For example, 12 characters against a
    ''' 250 cap shows 12/250.
    ''' </summary>
    Private Sub txtStatusRemarks_TextChanged(sender As Object, e As EventArgs) Handles txtStatusRemarks.TextChanged
        Try
            lblNotesCountLead.Text = CStr(txtStatusRemarks.Text.Length) & "/" & CStr(txtStatusRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same counter for the payment remarks, whose cap wp_SetRemarkLength sets to match the status
    ''' remarks.
    ''' </summary>
    Private Sub txtPaymentRemarks_TextChanged(sender As Object, e As EventArgs) Handles txtPaymentRemarks.TextChanged
        Try
            lblNoteCountPayment.Text = CStr(txtPaymentRemarks.Text.Length) & "/" & CStr(txtPaymentRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
