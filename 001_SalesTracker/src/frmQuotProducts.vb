' Edits one product line of a quotation inside a DataTable that the caller hands in through
' PISproducts, with StaticID naming the row to edit (0 for a new line). On load the form fills the
' product, brand and product-type lookups, and for a positive StaticID it finds that row by
' primary key and copies its values into the controls. The quantity, rate and discount boxes keep
' each other current through TextChanged handlers: discount amount = percent × qty × rate / 100,
' and amount = qty × rate − discount amount. OK validates, then adds or updates the row in place,
' flags it IsDirty, sets ChangeFlag and closes the form. Closing resets StaticID to 0.
Imports System.ComponentModel

Public Class frmQuotProducts
    Implements ITransaction
    ''' <summary>
    ''' The caller's quote-line table. Lines are added and updated on this same object, so the
    ''' caller sees them through the reference it passed in. Rows.Find on it needs a primary key to
    ''' be set.
    ''' </summary>
    Private wodt_qproducts As DataTable
    ''' <summary>
    ''' Primary key of the line being edited. Load retrieves the line only when this is above 0,
    ''' while wp_Ok treats any nonzero value as an edit.
    ''' </summary>
    Private wl_qpStaticID As Int64
    ''' <summary>
    ''' Set to True by wp_Ok after validation passes, so the owner can tell that the quote lines
    ''' changed.
    ''' </summary>
    Private wb_ChangeFlag As Boolean
    Public wb_Flag As Boolean = False
    ''' <summary>
    ''' Point inside the filter panel where the left mouse button went down. Dragging uses it as the
    ''' anchor.
    ''' </summary>
    Private ll_mloc As New Point

    Public Property StaticID() As Int64
        Get
            Return wl_qpStaticID
        End Get
        Set(ByVal Value As Int64)
            wl_qpStaticID = Value
        End Set
    End Property

    Public Property PISproducts() As DataTable
        Get
            Return wodt_qproducts
        End Get
        Set(ByVal Value As DataTable)
            wodt_qproducts = Value
        End Set
    End Property

    ''' <summary>
    ''' Typed Object but backed by a Boolean, so a value that is set goes through VB's runtime
    ''' conversion to Boolean.
    ''' </summary>
    Public Property ChangeFlag() As Object
        Get
            Return wb_ChangeFlag
        End Get
        Set(ByVal Value As Object)
            wb_ChangeFlag = Value
        End Set
    End Property

    ''' <summary>
    ''' Checks each field in turn and sets or clears its ErrorProvider text. Each failure moves
    ''' focus, so focus ends on the last failing control checked. A non-numeric quantity and either
    ''' over-limit amount return at once, and the fields after them keep their earlier error text. A
    ''' blank quantity is accepted. A blank rate or amount fails, because IsNumeric("") is False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim ls_ProcName As String = ""
        Try
            ' Default to True, and change to False if any issues
            wf_Isvalid = True

            ' Checking Product
            If IsNothing(cboProduct.SelectedValue) Then
                wf_Isvalid = False
                errProvider.SetError(cboProduct, "Please Select a Product Name")
                cboProduct.Focus()
            Else
                errProvider.SetError(cboProduct, "")
            End If

            If IsNumeric(txtRate.Text) = True Then
                errProvider.SetError(txtRate, "")
            Else
                wf_Isvalid = False
                errProvider.SetError(txtRate, "Please Enter Numeric Value In Rate.")
                txtRate.Focus()
            End If

            ' Quantity is optional. It is only checked when something was typed.
            If txtQty.Text <> "" Then
                If IsNumeric(txtQty.Text) = True Then
                    errProvider.SetError(txtQty, "")
                Else
                    wf_Isvalid = False
                    errProvider.SetError(txtQty, "Please Enter Numeric Value In Quantity.")
                    txtQty.Focus()
                    Exit Function
                End If
            End If

            If IsNumeric(txtAmount.Text) = True Then
                errProvider.SetError(txtAmount, "")
            Else
                wf_Isvalid = False
                errProvider.SetError(txtAmount, "Please Enter Numeric Value In Amount.")
                txtAmount.Focus()
            End If

            If Trim(txtDiscountPercent.Text) <> "" Then
                If IsNumeric(txtDiscountPercent.Text) = False Then
                    wf_Isvalid = False
                    errProvider.SetError(txtDiscountPercent, "Please Enter Numeric Value In Discount Percentage.")
                    txtDiscountPercent.Focus()
                Else
                    errProvider.SetError(txtDiscountPercent, "")
                End If
            Else
                errProvider.SetError(txtDiscountPercent, "")
            End If
            If Trim(txtDiscountAmt.Text) <> "" Then
                If IsNumeric(txtDiscountAmt.Text) = False Then
                    wf_Isvalid = False
                    errProvider.SetError(txtDiscountAmt, "Please Enter Numeric Value In Discount Amount.")
                    txtDiscountAmt.Focus()
                Else
                    errProvider.SetError(txtDiscountAmt, "")
                End If
            Else
                errProvider.SetError(txtDiscountAmt, "")
            End If
            ' Val of blank text is 0, so an empty discount passes this check. The ceiling is 14
            ' nines: a discount of "1e15" passes IsNumeric but fails here.
            If Math.Round(Val(txtDiscountAmt.Text), 2) > 99999999999999.0R Then
                errProvider.SetError(txtDiscountAmt, "Discount amount exceeded the maximum limit. Review product values and try again.")
                txtDiscountAmt.Focus()
                wf_Isvalid = False
                Exit Function
            Else
                errProvider.SetError(txtDiscountAmt, "")
            End If

            If Math.Round(Val(txtAmount.Text), 2) > 99999999999999.0R Then
                errProvider.SetError(txtAmount, "Amount exceeded the maximum limit. Review product values and try again.")
                txtAmount.Focus()
                wf_Isvalid = False
                Exit Function
            Else
                errProvider.SetError(txtAmount, "")
            End If

            ' If there were Error's then exit returning False
            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If
            ' All checks have been passed so return true
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' variable/object cleanup
            ls_ProcName = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a new line from the controls. A blank numeric box is stored as 0, and any other value
    ''' is parsed with Val and rounded to 2 places, so "12.3456" becomes 12.35. With no brand
    ''' picked, bndID is 0 and bndName is not written. On success the form closes; on an exception
    ''' the message is shown and the form stays open.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim ldr_row As DataRow

        ldr_row = wodt_qproducts.NewRow
        Try
            ldr_row("prodID") = cboProduct.SelectedValue
            ldr_row("prodName") = cboProduct.Text
            If IsNothing(cboBrand.SelectedValue) Then
                ldr_row("bndID") = 0
                ' Drops any brand text typed that matched no list item, since only the 0 id is
                ' stored.
                cboBrand.Text = ""
            Else
                ldr_row("bndID") = cboBrand.SelectedValue
                ldr_row("bndName") = cboBrand.Text
            End If
            If txtModel.Text = "" Then
                ldr_row("qdModel") = ""
            Else
                ldr_row("qdModel") = Trim(txtModel.Text)
            End If
            If txtQty.Text = "" Then
                ldr_row("qdQty") = 0
            Else
                ldr_row("qdQty") = Math.Round(Val(txtQty.Text), 2)
            End If
            If txtRate.Text = "" Then
                ldr_row("qdRate") = 0
            Else
                ldr_row("qdRate") = Math.Round(Val(txtRate.Text), 2)
            End If
            If txtAmount.Text = "" Then
                ldr_row("qdAmount") = 0
            Else
                ldr_row("qdAmount") = Math.Round(Val(txtAmount.Text), 2)
            End If
            If txtDiscountPercent.Text = "" Then
                ldr_row("qdDiscountPercentage") = 0
            Else
                ldr_row("qdDiscountPercentage") = Math.Round(Val(txtDiscountPercent.Text), 2)
            End If
            If txtDiscountAmt.Text = "" Then
                ldr_row("qdDiscountAmount") = 0
            Else
                ldr_row("qdDiscountAmount") = Math.Round(Val(txtDiscountAmt.Text), 2)
            End If
            If txtDescription.Text = "" Then
                ldr_row("qdDescription") = ""
            Else
                ldr_row("qdDescription") = Trim(txtDescription.Text)
            End If
            If txtUnit.Text = "" Then
                ldr_row("qdUnit") = ""
            Else
                ldr_row("qdUnit") = txtUnit.Text
            End If
            ' IsDirty lets the owner pick out lines changed in this dialog.
            ldr_row("IsDirty") = True
            wodt_qproducts.Rows.Add(ldr_row)
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldr_row = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Me.Cursor = Cursors.WaitCursor
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete
    End Sub

    ''' <summary>
    ''' Locates the line by primary key and overwrites every column from the controls. If no row has
    ''' that key, Find returns Nothing, IndexOf gives -1 and Rows(-1) throws. The exception is
    ''' caught, shown, and the form stays open. Unlike wp_Add, a missing brand also clears bndName
    ''' to "".
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ll_row As Int64
        Dim ldr_row As DataRow

        Try
            ldr_row = wodt_qproducts.Rows.Find(wl_qpStaticID)
            ll_row = wodt_qproducts.Rows.IndexOf(ldr_row)

            With wodt_qproducts
                .Rows(ll_row).Item("prodID") = cboProduct.SelectedValue
                .Rows(ll_row).Item("prodName") = cboProduct.Text
                If IsNothing(cboBrand.SelectedValue) Then
                    .Rows(ll_row).Item("bndID") = 0
                    .Rows(ll_row).Item("bndName") = ""
                Else
                    .Rows(ll_row).Item("bndID") = cboBrand.SelectedValue
                    .Rows(ll_row).Item("bndName") = cboBrand.Text
                End If
                .Rows(ll_row).Item("qdModel") = Trim(txtModel.Text)
                ' IIf evaluates both branches, but Val("") is 0, so a blank box still yields 0
                ' without error.
                .Rows(ll_row).Item("qdQty") = IIf(txtQty.Text = "", 0, Math.Round(Val(txtQty.Text), 2))
                .Rows(ll_row).Item("qdAmount") = IIf(txtAmount.Text = "", 0, Math.Round(Val(txtAmount.Text), 2))
                .Rows(ll_row).Item("qdRate") = IIf(txtRate.Text = "", 0, Math.Round(Val(txtRate.Text), 2))
                .Rows(ll_row).Item("qdDiscountPercentage") = IIf(txtDiscountPercent.Text = "", 0, Math.Round(Val(txtDiscountPercent.Text), 2))
                .Rows(ll_row).Item("qdDiscountAmount") = IIf(txtDiscountAmt.Text = "", 0, Math.Round(Val(txtDiscountAmt.Text), 2))
                .Rows(ll_row).Item("qdDescription") = Trim(txtDescription.Text)
                .Rows(ll_row).Item("qdUnit") = Trim(txtUnit.Text)
                .Rows(ll_row).Item("IsDirty") = True
            End With
            ldr_row = Nothing
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ll_row = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads brands, then products, then product types. Each loader catches and reports its own
    ''' errors, so one failed lookup does not stop the others.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' Populate the combo boxes from the lookup tables
            wp_FillCboBrand()
            wp_FillCboProduct()
            wp_FillCombo_Search_ProductType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads only active products, sorted by name. Reloading replaces the list, so a product added
    ''' earlier by wp_SetCboProduct is dropped and the selection is cleared.
    ''' </summary>
    Private Sub wp_FillCboProduct()
        Dim ls_sql As String

        Me.Cursor = Cursors.WaitCursor
        ' Populate the Product Combo box
        Try
            ls_sql = "Select prodID,prodName From Product  WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY ProdName"
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
            ' Selecting index 0 and then -1 leaves the bound combo with nothing chosen, so the
            ' user has to pick a product.
            If cboProduct.Items.Count > 0 Then
                cboProduct.SelectedIndex = 0
                cboProduct.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern as the product loader, for active brands sorted by name, ending with no brand
    ''' selected.
    ''' </summary>
    Private Sub wp_FillCboBrand()
        Dim ls_sql As String

        Me.Cursor = Cursors.WaitCursor
        ' Populate the Brand Combo box
        Try
            ls_sql = "SELECT bndID,bndName From Brand WHERE bndIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY bndName"
            cboBrand.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboBrand.DisplayMember = "bndName"
            cboBrand.ValueMember = "bndID"
            If cboBrand.Items.Count > 0 Then
                cboBrand.SelectedIndex = 0
                cboBrand.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Copies the stored line into the controls, so the combos must already be filled. Null columns
    ''' become blank text. Product and brand ids go through the helpers, which can append a product
    ''' or brand no longer in the active list.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ldr_row As DataRow
        Try
            ldr_row = wodt_qproducts.Rows.Find(wl_qpStaticID)
            If ldr_row.IsNull("prodID") Then
                cboProduct.SelectedValue = -1
            Else
                wp_SetCboProduct(ldr_row("prodID"))
            End If
            If ldr_row.IsNull("bndID") Then
                cboBrand.SelectedValue = -1
            Else
                wp_SetCboBrand(ldr_row("bndID"))
            End If
            If ldr_row.IsNull("qdModel") Then
                txtModel.Text = ""
            Else
                txtModel.Text = ldr_row("qdModel")
            End If
            ' Setting quantity and rate fires their TextChanged handlers, which recompute the
            ' discount amount and amount from the fields loaded so far. Amount is written after
            ' them so the stored value wins, though the discount fields set below can recompute it
            ' again through their own handlers.
            If ldr_row.IsNull("qdQty") Then
                txtQty.Text = ""
            Else
                txtQty.Text = ldr_row("qdQty")
            End If
            If ldr_row.IsNull("qdRate") Then
                txtRate.Text = ""
            Else
                txtRate.Text = ldr_row("qdRate")
            End If
            If ldr_row.IsNull("qdAmount") Then
                txtAmount.Text = ""
            Else
                txtAmount.Text = ldr_row("qdAmount")
            End If
            If ldr_row.IsNull("qdDiscountPercentage") OrElse ldr_row("qdDiscountPercentage") = 0 Then
                txtDiscountPercent.Text = ""
            Else
                txtDiscountPercent.Text = ldr_row("qdDiscountPercentage")
            End If
            If ldr_row.IsNull("qdDiscountAmount") Then
                txtDiscountAmt.Text = ""
            Else
                txtDiscountAmt.Text = ldr_row("qdDiscountAmount")
            End If
            If ldr_row.IsNull("qdDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = ldr_row("qdDescription")
            End If
            ' A stored zero amount comes back as the text "0". Blanking it lets the next check treat
            ' a line with no discount as unchecked. A zero percentage is read as blank above, as
            ' blanking it after the amount is set would fire its handler and clear that amount.
            If txtDiscountAmt.Text = "0" Then
                txtDiscountAmt.Text = ""
            End If
            ' A non-blank discount checks the box, which unlocks both discount fields. When both
            ' are blank it is unchecked, and the CheckedChanged handler runs only if the state
            ' actually changes.
            If txtDiscountAmt.Text = "" And txtDiscountPercent.Text = "" Then
                chkDiscount.CheckState = CheckState.Unchecked
            Else
                chkDiscount.CheckState = CheckState.Checked
            End If
            If ldr_row.IsNull("qdUnit") Then
                txtUnit.Text = ""
            Else
                txtUnit.Text = ldr_row("qdUnit")
            End If
            ldr_row = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Escape asks before closing. Ctrl+O and Ctrl+F act only when their button or toolbar item is
    ''' both enabled (or visible) and visible, so editions that hide the filter also disable Ctrl+F.
    ''' </summary>
    Private Sub frmQuotProducts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Msg As Int64
        Dim ke_Key As Keys

        Try
            If e.KeyValue = Keys.Escape Then
                ll_Msg = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_Msg = vbYes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                ke_Key = e.KeyData
                ' Ctrl +O
                Select Case ke_Key
                    ' KeyData must equal exactly Ctrl plus the letter, so Ctrl+Shift+O matches
                    ' neither case.
                    Case Keys.O Or Keys.Control
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                            wp_Ok()
                        End If
                    Case Keys.F Or Keys.Control
                        If tsbFilter.Enabled = True And tsbFilter.Visible = True Then
                            wp_ShowFilter()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters. Rights come first. The lookups are filled before wp_Retrieve, because
    ''' selecting a stored product or brand searches the bound lists. The edition layout is applied
    ''' last, over both the designer layout and the loaded values.
    ''' </summary>
    Private Sub frmPISProducts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_CheckRightsOnLoad()
            wp_Fill()
            If wl_qpStaticID > 0 Then
                wp_Retrieve()
            End If
            wp_SetControlEdition()
            wp_SetRemarkLength()
        Catch ex As Exception
            MsgBox(ex.Message + "SalesTracker", MsgBoxStyle.OkOnly)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Description length depends on the edition: 100 characters for edition 1 and 250 for the
    ''' others listed. Any other edition keeps the designer's MaxLength. MaxLength only limits
    ''' typing, so a longer stored description still loads in full.
    ''' </summary>
    Private Sub wp_SetRemarkLength()

        Try


            Select Case lg_Edition

                Case 1
                    txtDescription.MaxLength = 100
                Case 2
                    txtDescription.MaxLength = 250
                Case 3
                    txtDescription.MaxLength = 250
                Case 4
                    txtDescription.MaxLength = 250
                Case 5
                    txtDescription.MaxLength = 250
                Case 7
                    txtDescription.MaxLength = 250
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' wp_Add and wp_Edit both call Close, so this reset also happens after every successful save.
    ''' </summary>
    Private Sub frmPISProducts_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Reset the StaticID before leaving, so that the next time
            ' this form opens the StaticID will be zero.
            wl_qpStaticID = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes on every keystroke. Val reads only the leading number, so a partial entry like
    ''' "1." counts as 1.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        Try
            wp_CalculateAmount()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtRate_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.TextChanged
        Try
            wp_CalculateAmount()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Close()
        Try
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the product combo using the filter panel's name and type criteria.
    ''' </summary>
    Private Sub btnSearchProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            wp_FillComboProduct_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes this dialog without saving the line being entered, then opens the shared product form
    ''' as an MDI child of ow_Main. If that form is already open, it is focused instead.
    ''' </summary>
    Private Sub btnAddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProduct.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", _
           MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Close()
                If IsNothing(ObjFrmProduct) = True Then
                    ObjFrmProduct = New frmProduct
                    ObjFrmProduct.MdiParent = ow_Main

                    ' Show the Screen.
                    ObjFrmProduct.Show()
                Else
                    ObjFrmProduct.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Selects a product by id. CInt narrows the Int64, so an id beyond Int32 range throws and is
    ''' reported. If the id is not in the active list (for example, the product was later
    ''' deactivated), its name is read from Product and a row is appended to the combo's table.
    ''' Example: a line stores product 42, which is inactive. SelectedIndex stays -1, so 42 and its
    ''' name are added and then selected.
    ''' </summary>
    Private Sub wp_SetCboProduct(ByVal ProductID As Int64)
        Dim ldr_Row As DataRow
        Dim ldt_dbData As DataTable
        Dim ls_Sql, ls_cboProduct As String

        Me.Cursor = Cursors.WaitCursor
        Try
            ' An id of 0 means no product. Setting a SelectedValue that is not in the list leaves
            ' the combo with no selection.
            If ProductID = 0 Then
                cboProduct.SelectedValue = -1
            Else
                cboProduct.SelectedValue = CInt(ProductID)
                If cboProduct.SelectedIndex = -1 Then
                    ' Assumes the bound source is the DataTable set by the loaders, so a row can
                    ' be added straight to it.
                    ldt_dbData = cboProduct.DataSource
                    ldr_Row = ldt_dbData.NewRow
                    ls_Sql = "SELECT prodName FROM Product WHERE prodID=" & ProductID
                    ls_cboProduct = clsDataStore.Access.GetSingleValue(ls_Sql)
                    ldr_Row("prodID") = ProductID
                    ldr_Row("prodName") = ls_cboProduct
                    ldt_dbData.Rows.Add(ldr_Row)
                    cboProduct.SelectedValue = CInt(ProductID)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.WaitCursor
    End Sub
    ''' <summary>
    ''' Brand counterpart of wp_SetCboProduct. A brand missing from the active list is looked up by
    ''' id and appended so the stored brand still shows.
    ''' </summary>
    Private Sub wp_SetCboBrand(ByVal BrandID As Int64)
        Dim ldr_Row As DataRow
        Dim ldt_dbData As DataTable
        Dim ls_Sql, ls_cboBrand As String

        Me.Cursor = Cursors.WaitCursor
        Try
            If BrandID = 0 Then
                cboBrand.SelectedValue = -1
            Else
                cboBrand.SelectedValue = CInt(BrandID)
                If cboBrand.SelectedIndex = -1 Then
                    ldt_dbData = cboBrand.DataSource
                    ldr_Row = ldt_dbData.NewRow
                    ls_Sql = "SELECT bndName FROM Brand WHERE bndID=" & BrandID
                    ls_cboBrand = clsDataStore.Access.GetSingleValue(ls_Sql)
                    ldr_Row("bndID") = BrandID
                    ldr_Row("bndName") = ls_cboBrand
                    ldt_dbData.Rows.Add(ldr_Row)
                    cboBrand.SelectedValue = CInt(BrandID)
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Adjusts the layout per edition. Edition 3 hides discount, brand, unit and the filter, moves
    ''' the model-to-description rows up into the freed space, and shrinks the form to 370 high.
    ''' Editions 4 and 7 hide the filter and unit, and widen quantity and narrow the product combo.
    ''' Other editions keep the designer layout. Hidden controls still hold any values retrieved
    ''' into them.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 3
                    tsbFilter.Visible = False
                    chkDiscount.Visible = False
                    txtDiscountPercent.Visible = False
                    lblDiscountPercent.Visible = False
                    txtDiscountAmt.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnAddBrand.Visible = False
                    btnRefreshBrand.Visible = False
                    lblUnit.Visible = False
                    txtUnit.Visible = False
                    txtQty.Width = 301
                    Me.Height = 370
                    lblModel.Location = New System.Drawing.Point(26, 97)
                    txtModel.Location = New System.Drawing.Point(156, 93)
                    lblQty.Location = New System.Drawing.Point(26, 125)
                    txtQty.Location = New System.Drawing.Point(156, 121)
                    lblRate.Location = New System.Drawing.Point(26, 152)
                    txtRate.Location = New System.Drawing.Point(156, 149)
                    lblAmount.Location = New System.Drawing.Point(26, 181)
                    txtAmount.Location = New System.Drawing.Point(156, 178)
                    lblDescription.Location = New System.Drawing.Point(26, 211)
                    txtDescription.Location = New System.Drawing.Point(156, 209)
                Case 4
                    tsbFilter.Visible = False
                    lblUnit.Visible = False
                    txtUnit.Visible = False
                    txtQty.Width = 301
                    cboProduct.Width = 246
                Case 7
                    tsbFilter.Visible = False
                    cboProduct.Width = 246
                    lblUnit.Visible = False
                    txtUnit.Visible = False
                    txtQty.Width = 301
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Applies the shared gc_BackColor to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the product list from the filter panel. The name must contain the search text, and
    ''' the type must match when a type is picked. An unselected type is Nothing, which compares as
    ''' not above 0, so no type condition is added. The selection is not cleared here; btnFilter
    ''' does that.
    ''' </summary>
    Public Sub wp_FillComboProduct_Search()
        Dim ClsConditionBuilder1 As New ClsConditionBuilder 'Create an instance of the ClsConditionBuilder Class

        Dim ls_Search_prodName As String
        Dim ls_sql As String

        Try
            ls_Search_prodName = txtSProduct.Text

            ls_sql = "SELECT prodID,prodName,prodType_usrcID From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " " 'Base Query

            ClsConditionBuilder1.BaseQuery = ls_sql 'Set Base Query of the Condition Builder Object

            ClsConditionBuilder1.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ls_Search_prodName, Nothing, True)
            If cboType.SelectedValue > 0 Then
                ClsConditionBuilder1.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If



            ls_sql = ClsConditionBuilder1.GetQuery

            ls_sql += "  ORDER BY prodName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the active product-type entries, the usrChild rows under the ProductType parent,
    ''' sorted by name, and leaves none selected.
    ''' </summary>
    Private Sub wp_FillCombo_Search_ProductType()
        Dim ls_sql As String

        Me.Cursor = Cursors.WaitCursor
        Try

            ls_sql = "SELECT usrcID,usrcName FROM usrChild" & " WHERE usrpID= " & eUsrParent.ProductType & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboType.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboType.ValueMember = "usrcID"
            cboType.DisplayMember = "usrcName"
            cboType.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            ' The add buttons follow the enabled state of the matching main-menu tools. If the
            ' lookup throws, they are switched off.
            btnAddProduct.Enabled = ow_Main.utmMenu.Tools("mnuProduct").SharedProps.Enabled
            btnAddBrand.Enabled = ow_Main.utmMenu.Tools("mnuBrand").SharedProps.Enabled
        Catch ex As Exception
            btnAddProduct.Enabled = False
            btnAddBrand.Enabled = False
        End Try
    End Sub
    ''' <summary>
    ''' The renderer can only be set after InitializeComponent has created TlStrip.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the OK button and Ctrl+O. Nothing is written unless validation passes. StaticID 0
    ''' adds a new line; any other value edits the existing one.
    ''' </summary>
    Private Sub wp_Ok()
        Try

            If wf_Isvalid() = True Then
                ' Insert New Record, or Update Existing Record
                If wl_qpStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' Set the dirty flag for the parent form
                wb_ChangeFlag = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads active products and clears the rate and description left from the previous product.
    ''' Clearing the rate fires its handler, so the amount drops to 0 while the unit keeps its old
    ''' text.
    ''' </summary>
    Private Sub btnRefreshProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshProduct.Click
        Try
            wp_FillCboProduct()
            txtRate.Text = ""
            txtDescription.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads active brands, which also clears the brand selection.
    ''' </summary>
    Private Sub btnRefreshBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshBrand.Click
        Try
            wp_FillCboBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Like the add-product button: the unsaved line is discarded before the brand form opens.
    ''' </summary>
    Private Sub btnAddBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBrand.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", _
           MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Close()
                ' Open the target form if it is not open yet,
                ' else give it focus.
                If IsNothing(go_objfrmBrand) = True Then
                    go_objfrmBrand = New frmBrand
                    ' The MDI main form becomes the parent
                    ' of the form you are about to open.
                    go_objfrmBrand.MdiParent = ow_Main

                    ' Show the Screen.
                    go_objfrmBrand.Show()
                Else
                    go_objfrmBrand.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Checked unlocks both discount fields. Unchecked blanks them, recomputes so that amount = qty
    ''' × rate, and locks them grey. The locking comes after the clearing, because blanking the
    ''' percentage fires its handler, which unlocks the amount field.
    ''' </summary>
    Private Sub chkDiscount_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDiscount.CheckedChanged
        Try
            If chkDiscount.Checked = True Then
                txtDiscountPercent.ReadOnly = False
                txtDiscountPercent.BackColor = Color.White
                txtDiscountAmt.ReadOnly = False
                txtDiscountAmt.BackColor = Color.White
            Else
                txtDiscountPercent.Text = ""
                txtDiscountAmt.Text = ""
                wp_CalculateAmount()
                txtDiscountPercent.ReadOnly = True
                txtDiscountPercent.BackColor = Color.Gainsboro
                txtDiscountAmt.ReadOnly = True
                txtDiscountAmt.BackColor = Color.Gainsboro
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Amount is qty × rate less the discount, rounded to 2 places. Example: qty 3, rate 20.5,
    ''' discount 1.5 gives 61.5 − 1.5 = 60. This also runs whenever wp_CalculateAmount or the
    ''' percent handler writes the discount.
    ''' </summary>
    Private Sub txtDiscountAmt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscountAmt.TextChanged
        Try
            txtAmount.Text = Math.Round(Val(txtQty.Text) * Val(txtRate.Text) - Val(txtDiscountAmt.Text), 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Derives the discount from the percentage, then the amount. Example: 10% of 3 × 20.5 = 61.5
    ''' gives 6.15, so the amount is 55.35. A zero result blanks the discount field, so with no
    ''' percentage a change to qty or rate also wipes any discount amount typed by hand.
    ''' </summary>
    Private Sub wp_CalculateAmount()
        Dim ld_DiscountAmmount As Double
        Try
            ld_DiscountAmmount = Math.Round(Val(txtDiscountPercent.Text) * Val(txtQty.Text) * Val(txtRate.Text) / 100, 2)
            If ld_DiscountAmmount = 0 Then
                txtDiscountAmt.Text = ""
            Else
                txtDiscountAmt.Text = ld_DiscountAmmount
            End If
            txtAmount.Text = Math.Round(Val(txtQty.Text) * Val(txtRate.Text) - Val(txtDiscountAmt.Text), 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtDiscountPercent_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscountPercent.TabIndexChanged

    End Sub

    ''' <summary>
    ''' A blank percentage unlocks the discount amount for manual entry and clears it. Any other
    ''' value locks it and fills it with the derived discount. Example: 5% of 4 × 25 = 100 gives a
    ''' discount of 5 and an amount of 95.
    ''' </summary>
    Private Sub txtDiscountPercent_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDiscountPercent.TextChanged
        Try
            If txtDiscountPercent.Text = "" Then
                txtDiscountAmt.ReadOnly = False
                txtDiscountAmt.Text = ""
            Else
                txtDiscountAmt.ReadOnly = True
                txtDiscountAmt.Text = Math.Round(Val(txtDiscountPercent.Text) * Val(txtQty.Text) * Val(txtRate.Text) / 100, 2)
                txtAmount.Text = Math.Round(Val(txtQty.Text) * Val(txtRate.Text) - Val(txtDiscountAmt.Text), 2)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the filter, leaves no product chosen so the user picks from the narrowed list, and
    ''' hides the panel.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        Try

            wp_FillComboProduct_Search()
            cboProduct.Text = ""
            cboProduct.Focus()
            cboProduct.SelectedIndex = -1

            ultraFilter.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Restores the full active product list, with no selection, and hides the panel.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Try
            wp_FillCboProduct()
            cboProduct.Focus()
            ultraFilter.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsbFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Toggles the filter panel. When shown, it is expanded and placed 350 pixels left of the
    ''' toolbar's right edge and 10 below its top.
    ''' </summary>
    Private Sub wp_ShowFilter()
        Me.Cursor = Cursors.WaitCursor

        Try
            If ultraFilter.Visible = False Then
                ultraFilter.Visible = True
                ultraFilter.Expanded = True
                ultraFilter.Location = New System.Drawing.Point(TlStrip.Right - 350, TlStrip.Top + 10)
                ultraFilter.Focus()
            Else
                txtSProduct.Focus()
                ultraFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Records where the left button pressed on the panel, as the drag anchor.
    ''' </summary>
    Private Sub ultraFilter_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try

            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Moves the panel by how far the pointer has moved from the anchor. Example: a press at (20,5)
    ''' and a move to (30,8) shift the panel by (10,3). Mouse locations are relative to the panel,
    ''' so the grab point stays under the pointer.
    ''' </summary>
    Private Sub ultraFilter_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ultraFilter.Location += (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills rate, description and unit from the chosen product's catalog row, with a null price
    ''' becoming rate 0. Writing the rate fires its handler, so the amount follows the new price
    ''' times the current quantity. If the query returns no row, Rows(0) throws and the message is
    ''' shown.
    ''' </summary>
    Private Sub wp_Retrieve_Product()
        Dim ll_Product As Int64
        Dim ldt_Search_Product As DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor

        Try

            ldt_Search_Product = New DataTable
            If cboProduct.SelectedValue = 0 Then
                Exit Try
            Else
                ll_Product = cboProduct.SelectedValue
                ls_SQL = "SELECT prodPrice, prodDescription, prodUnit FROM Product WHERE prodID= " & ll_Product
                ldt_Search_Product = clsDataStore.Access.FillStatement(ls_SQL)

                If ldt_Search_Product.Rows(0).IsNull("prodPrice") = True Then
                    txtRate.Text = 0
                Else
                    txtRate.Text = ldt_Search_Product.Rows(0)("prodPrice")
                End If
                If ldt_Search_Product.Rows(0).IsNull("prodDescription") = True Then
                    txtDescription.Text = ""
                Else
                    txtDescription.Text = ldt_Search_Product.Rows(0)("prodDescription")
                End If
                If ldt_Search_Product.Rows(0).IsNull("prodUnit") = True Then
                    txtUnit.Text = ""
                Else
                    txtUnit.Text = ldt_Search_Product.Rows(0)("prodUnit")
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' This event is raised only for a user's pick, not when code sets SelectedValue. Loading a
    ''' stored line therefore keeps its saved rate instead of taking the catalog price.
    ''' </summary>
    Private Sub cboProduct_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Retrieve_Product()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Highlights the panel's close button while the pointer is over it. MouseLeave restores black.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
