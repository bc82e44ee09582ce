''' <summary>
''' Dialog form that adds one product line to, or edits one product line in, an enquiry's
''' product-detail DataTable that the caller supplies through EnquiryProdDetail. On load it fills
''' the product, brand and product-type combos from the database. When StaticID is above zero it
''' finds that row by primary key and copies it into the controls. Changing quantity or rate
''' recalculates the amount, and picking a product fills rate and description from the Product
''' table. Saving (button or Ctrl+O) runs wf_Isvalid, then wp_Add when StaticID is 0 or wp_Edit
''' otherwise; both write straight into the shared table and close the form. The global lg_Edition
''' hides or moves controls and sets the description length.
''' </summary>
Public Class frmEnquiryProductDetail
    Implements ITransaction

#Region "Variables"
    ''' <summary>
    ''' Primary-key value of the row being edited; 0 means a new row is being added. Closing resets
    ''' it to 0.
    ''' </summary>
    Dim wl_EPStaticID As Long
    ''' <summary>
    ''' Caller-owned table that this form appends to or updates in place. It must have a primary key
    ''' for Rows.Find and the columns ProdID, ProdName, bndID, bndName, epModel, Qty, Rate, Amount
    ''' and epDescription.
    ''' </summary>
    Dim dt_ProductDetail As DataTable
    ''' <summary>
    ''' Set to True only when this form closes itself to open a new product or brand form; it is
    ''' public so other code can read it.
    ''' </summary>
    Public wb_Flag As Boolean = False
    ''' <summary>
    ''' Set by wp_SetCboProduct when it has to append a product that the active-product list did not
    ''' contain; wp_Clear reloads the list and clears it.
    ''' </summary>
    Dim wb_Reload_product As Boolean = False
#End Region

#Region "Properties"

    ''' <summary>
    ''' Must be set before the form loads, because Load calls wp_Retrieve only when this value is
    ''' above zero.
    ''' </summary>
    Public Property StaticID() As Long
        Get
            Return wl_EPStaticID
        End Get
        Set(ByVal value As Long)
            wl_EPStaticID = value
        End Set
    End Property

    ''' <summary>
    ''' Must be assigned before saving, because wp_Add and wp_Edit work directly on this table and
    ''' never copy it.
    ''' </summary>
    Public Property EnquiryProdDetail() As DataTable
        Get
            Return dt_ProductDetail
        End Get
        Set(ByVal Value As DataTable)
            dt_ProductDetail = Value
        End Set
    End Property

#End Region

#Region "Methods"

    ''' <summary>
    ''' Checks each input and sets or clears its error-provider message, so every failing field is
    ''' marked at once. The exceptions are the quantity checks and the amount limit, which return at
    ''' once and skip the checks after them. Focus ends on the last failing control that was
    ''' checked.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

        Dim ls_Message As String = ""
        Try
            wf_Isvalid = True

            ' SelectedValue is Nothing when no product is selected, for example after the list has
            ' been reset to index -1.
            If IsNothing(cboProduct.SelectedValue) Then
                wf_Isvalid = False
                errProvider.SetError(cboProduct, "Please Select a Product Name")
                cboProduct.Focus()
            Else
                errProvider.SetError(cboProduct, "")
            End If

            ' An empty rate fails IsNumeric, so the rate is mandatory even though wp_Add also
            ' handles an empty rate.
            If IsNumeric(txtRate.Text) Then
                errProvider.SetError(txtRate, "")
            Else
                wf_Isvalid = False
                errProvider.SetError(txtRate, "Please Enter Numeric Value In Rate.")
                txtRate.Focus()
            End If

            ' A quantity that is empty or not numeric stops validation here, so the amount checks
            ' below do not run in that case.
            If txtQty.Text <> "" Then
                If IsNumeric(txtQty.Text) Then
                    errProvider.SetError(txtQty, "")
                Else
                    wf_Isvalid = False
                    errProvider.SetError(txtQty, "Please Enter Numeric Value In Qty.")
                    txtQty.Focus()
                    Exit Function
                End If
            ElseIf txtQty.Text = "" Then

                wf_Isvalid = False
                errProvider.SetError(txtQty, "Please Enter Numeric Value In Qty.")
                txtQty.Focus()
                Exit Function
            End If

            If IsNumeric(txtAmount.Text) Then
                errProvider.SetError(txtAmount, "")
            Else
                wf_Isvalid = False
                errProvider.SetError(txtAmount, "Please Enter Numeric Value In Amount.")
                txtAmount.Focus()
            End If

            ' Val gives 0 for text that is not numeric, so this limit only rejects real large
            ' totals. For example, 100000000000000 is over the limit and is rejected, while
            ' 99999999999999 passes.
            If Math.Round(Val(txtAmount.Text), 2) > 99999999999999.0 Then
                errProvider.SetError(txtAmount, "Total amount exceeded the maximum limit. Review product values and try again.")
                txtAmount.Focus()
                wf_Isvalid = False
                Exit Function
            Else
                errProvider.SetError(txtAmount, "")

            End If

            If wf_Isvalid = False Then
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_Message = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Builds a new row from the controls, appends it to the shared table and closes the form.
    ''' Amount is recalculated from the rate text times the rounded quantity instead of being read
    ''' from txtAmount.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

        ' NewRow is created before the Try, so a missing table fails outside the handler below.
        Dim ldr_Row As DataRow = dt_ProductDetail.NewRow
        Dim ld_Qty As Double
        Try

            ldr_Row("ProdID") = cboProduct.SelectedValue
            ldr_Row("ProdName") = cboProduct.Text
            ' With no brand, bndID is 0 and bndName is not set. The combo text is also cleared so
            ' that leftover typed text is not taken as a brand.
            If IsNothing(cboBrand.SelectedValue) Then
                ldr_Row("bndID") = 0
                cboBrand.Text = ""
            Else
                ldr_Row("bndID") = cboBrand.SelectedValue
                ldr_Row("bndName") = cboBrand.Text
            End If

            If txtModel.Text = "" Then
                ldr_Row("epModel") = ""
            Else
                ldr_Row("epModel") = Trim(txtModel.Text)
            End If
            If txtQty.Text = "" Then
                ldr_Row("Qty") = 0
            Else
                ' Quantity keeps four decimals, for example 2.34567 is stored as 2.3457; ld_Qty
                ' stays 0 when the box is empty.
                ld_Qty = Math.Round(Val(txtQty.Text), 4)
                ldr_Row("Qty") = ld_Qty
            End If

            If txtRate.Text = "" Then
                ldr_Row("Rate") = 0
            Else
                ldr_Row("Rate") = Math.Round(Val(txtRate.Text), 2)
            End If

            If txtAmount.Text = "" Then
                ldr_Row("Amount") = 0
            Else
                ' Uses the unrounded rate text, while the Rate column holds the rate rounded to 2
                ' places. Math.Round rounds a midpoint to even: rate 10.5 × qty 2.25 = 23.625
                ' gives 23.62.
                ldr_Row("Amount") = Math.Round(CDbl(txtRate.Text) * ld_Qty, 2)
            End If

            If txtDescription.Text = "" Then
                ldr_Row("epDescription") = ""
            Else
                ldr_Row("epDescription") = Trim(txtDescription.Text)
            End If
            ' The row is added before Close, so the caller sees it as soon as the dialog is gone.
            dt_ProductDetail.Rows.Add(ldr_Row)
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldr_Row = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the product list only when wp_SetCboProduct added an extra entry, which drops that
    ''' entry again.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Me.Cursor = Cursors.WaitCursor
        Try
            If wb_Reload_product = True Then
                wp_Fill_CboProduct()
                wb_Reload_product = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Overwrites the row whose key is wl_EPStaticID with the control values, then closes the form.
    ''' Unlike wp_Add, Amount comes from txtAmount, and bndName is set to an empty string when no
    ''' brand is chosen.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

        Dim ldr_ProductDetail As DataRow
        Dim ll_Row As Long

        Try
            ' Find returns Nothing when the key is absent; IndexOf then gives -1, and the indexed
            ' access below throws into the Catch, so no row is changed.
            ldr_ProductDetail = dt_ProductDetail.Rows.Find(wl_EPStaticID)
            ll_Row = dt_ProductDetail.Rows.IndexOf(ldr_ProductDetail)
            ' .Rows(ll_Row) and ldr_ProductDetail refer to the same row, so both ways of writing
            ' update it.
            With dt_ProductDetail
                .Rows(ll_Row).Item("ProdID") = cboProduct.SelectedValue
                .Rows(ll_Row).Item("ProdName") = cboProduct.Text
                If IsNothing(cboBrand.SelectedValue) Then
                    .Rows(ll_Row).Item("bndID") = 0
                    .Rows(ll_Row).Item("bndName") = ""
                Else
                    .Rows(ll_Row).Item("bndID") = cboBrand.SelectedValue
                    .Rows(ll_Row).Item("bndName") = cboBrand.Text
                End If
                If txtModel.Text = "" Then
                    ldr_ProductDetail("epModel") = ""
                Else
                    ldr_ProductDetail("epModel") = Trim(txtModel.Text)
                End If
                ' Val("") is 0, so the IIf guards only make the empty-box case explicit; the
                ' quantity is rounded to 4 places and the amount to 2.
                .Rows(ll_Row).Item("Qty") = Math.Round(IIf(txtQty.Text = "", 0, Val(txtQty.Text)), 4)
                .Rows(ll_Row).Item("Amount") = Math.Round(IIf(txtAmount.Text = "", 0, Val(txtAmount.Text)), 2)
                .Rows(ll_Row).Item("Rate") = IIf(txtRate.Text = "", 0, Math.Round(Val(txtRate.Text), 2))
                If txtDescription.Text = "" Then
                    ldr_ProductDetail("epDescription") = ""
                Else
                    ldr_ProductDetail("epDescription") = Trim(txtDescription.Text)
                End If
            End With

            ldr_ProductDetail = Nothing
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ll_Row = 0
        End Try

    End Sub

    ''' <summary>
    ''' Loads all three combos; it is called at load time and when the product search prompt is left
    ''' empty.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Try
            wp_Fill_CboProduct()
            wp_Fill_ComboBrand()
            wp_FillCombo_Search_ProductType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try

    End Sub

    ''' <summary>
    ''' Binds only active products, ordered by name, with the ID as the value and the name shown.
    ''' </summary>
    Private Sub wp_Fill_CboProduct()
        Dim ls_SQL As String

        Try
            ls_SQL = "SELECT ProdID, ProdName FROM Product " & _
                    " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY ProdName"

            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

            cboProduct.DisplayMember = "ProdName"
            cboProduct.ValueMember = "ProdID"

            ' Setting index 0 and then -1 leaves no product selected after binding, so wf_Isvalid
            ' makes the user choose one.
            If cboProduct.Items.Count > 0 Then
                cboProduct.SelectedIndex = 0
                cboProduct.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Brand counterpart of wp_Fill_CboProduct: active brands by name, left with no selection.
    ''' </summary>
    Sub wp_Fill_ComboBrand()

        Dim ls_sql As String

        Try
            ls_sql = "SELECT bndID, bndName FROM Brand " & _
                    " WHERE bndIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY bndName"

            cboBrand.DataSource = clsDataStore.Access.FillStatement(ls_sql)

            cboBrand.DisplayMember = "bndName"
            cboBrand.ValueMember = "bndID"

            If cboBrand.Items.Count > 0 Then
                cboBrand.SelectedIndex = 0
                cboBrand.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_sql = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Selects a product by ID. If the active-only list lacks it (the stored product may no longer
    ''' be active), it reads the name from Product, appends a row to the bound table and selects
    ''' that row. ID 0 leaves nothing selected.
    ''' </summary>
    Private Sub wp_SetCboProduct(ByVal ProductID As Integer)

        Dim ldt_Product As DataTable
        Dim ldr_Row As DataRow
        Dim ls_Sql As String
        Dim ls_ProductName As String

        Me.Cursor = Cursors.WaitCursor
        Try

            If ProductID = 0 Then
                cboProduct.SelectedValue = -1

            Else
                cboProduct.SelectedValue = ProductID

                ' SelectedIndex stays -1 when no item has the requested value.
                If cboProduct.SelectedIndex = -1 Then
                    ldt_Product = cboProduct.DataSource
                    ldr_Row = ldt_Product.NewRow
                    ls_Sql = "SELECT prodName FROM Product WHERE prodID=" & ProductID
                    ls_ProductName = clsDataStore.Access.GetSingleValue(ls_Sql)
                    ldr_Row("prodID") = ProductID
                    ldr_Row("prodName") = ls_ProductName
                    ldt_Product.Rows.Add(ldr_Row)
                    cboProduct.SelectedValue = ProductID
                    ' Marks the appended entry so that wp_Clear can rebuild the list without it.
                    wb_Reload_product = True
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Brand counterpart of wp_SetCboProduct; it appends a missing brand but does not set a reload
    ''' flag, so the extra entry stays until the brand list is refilled.
    ''' </summary>
    Private Sub wp_SetCboBrand(ByVal BrandID As Integer)

        Dim ldt_Brand As DataTable
        Dim ldr_Row As DataRow
        Dim ls_Sql As String
        Dim ls_BrandName As String

        Me.Cursor = Cursors.WaitCursor
        Try

            If BrandID = 0 Then
                cboBrand.SelectedValue = -1

            Else
                cboBrand.SelectedValue = BrandID

                If cboBrand.SelectedIndex = -1 Then
                    ldt_Brand = cboBrand.DataSource
                    ldr_Row = ldt_Brand.NewRow
                    ls_Sql = "SELECT bndName FROM Brand WHERE bndID=" & BrandID
                    ls_BrandName = clsDataStore.Access.GetSingleValue(ls_Sql)
                    ldr_Row("bndID") = BrandID
                    ldr_Row("bndName") = ls_BrandName
                    ldt_Brand.Rows.Add(ldr_Row)
                    cboBrand.SelectedValue = BrandID
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Adjusts the layout for the global lg_Edition. Editions 1 and 2 hide search, filter, brand
    ''' and model controls, move the later fields up and shrink the form to 380 high. Edition 3
    ''' hides the brand controls but keeps the model, moving it into the brand slot. Editions 4 and
    ''' 7 only hide the filter button; any other value keeps the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor

        Try
            Select Case lg_Edition

                Case 1
                    btnSearchProduct.Visible = False
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnAddBrand.Visible = False
                    btnRefreshBrand.Visible = False
                    lblModel.Visible = False
                    txtModel.Visible = False
                    lblQty.Location = New Point(21, 137)
                    txtQty.Location = New Point(101, 133)
                    lblRate.Location = New Point(21, 169)
                    txtRate.Location = New Point(101, 166)
                    lblAmount.Location = New Point(21, 200)
                    txtAmount.Location = New Point(101, 197)
                    lblDescription.Location = New Point(21, 231)
                    txtDescription.Location = New Point(101, 228)
                    Me.Height = 380

                Case 2
                    btnSearchProduct.Visible = False
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnAddBrand.Visible = False
                    btnRefreshBrand.Visible = False
                    lblModel.Visible = False
                    txtModel.Visible = False

                    lblQty.Location = New Point(21, 137)
                    txtQty.Location = New Point(101, 133)
                    lblRate.Location = New Point(21, 169)
                    txtRate.Location = New Point(101, 166)
                    lblAmount.Location = New Point(21, 200)
                    txtAmount.Location = New Point(101, 197)
                    lblDescription.Location = New Point(21, 231)
                    txtDescription.Location = New Point(101, 228)
                    Me.Height = 380
                Case 3
                    btnSearchProduct.Visible = False
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnAddBrand.Visible = False
                    btnRefreshBrand.Visible = False


                    lblModel.Location = New Point(21, 137)
                    txtModel.Location = New Point(101, 133)
                    lblQty.Location = New Point(21, 169)
                    txtQty.Location = New Point(101, 166)
                    lblRate.Location = New Point(21, 200)
                    txtRate.Location = New Point(101, 197)
                    lblAmount.Location = New Point(21, 231)
                    txtAmount.Location = New Point(101, 228)
                    lblDescription.Location = New Point(21, 263)
                    txtDescription.Location = New Point(101, 260)
                Case 4
                    tsbFilter.Visible = False

                Case 7
                    tsbFilter.Visible = False

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Copies the stored row into the controls. Because of the TextChanged handlers, txtAmount ends
    ''' as quantity × rate rather than the stored Amount. For example, Qty 3 makes the amount 3 × 0
    ''' = 0 (the rate is still 0 from Load), then Rate 2.5 makes it 7.5.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

        Dim ldr_ProductDetail As DataRow

        Try
            ldr_ProductDetail = dt_ProductDetail.Rows.Find(wl_EPStaticID)

            wp_SetCboProduct(ldr_ProductDetail("ProdID"))

            ' A null brand clears the selection; a stored bndID of 0 goes to wp_SetCboBrand, which
            ' also clears it.
            If ldr_ProductDetail.IsNull("bndID") Then
                cboBrand.SelectedValue = -1
            Else
                wp_SetCboBrand(ldr_ProductDetail("bndID"))
            End If

            If ldr_ProductDetail.IsNull("epModel") Then
                txtModel.Text = ""
            Else
                txtModel.Text = ldr_ProductDetail("epModel")
            End If

            txtAmount.Text = ldr_ProductDetail("Amount")
            txtQty.Text = ldr_ProductDetail("Qty")
            txtRate.Text = ldr_ProductDetail("Rate")
            If ldr_ProductDetail.IsNull("epDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = ldr_ProductDetail("epDescription")
            End If
            ldr_ProductDetail = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Escape asks before closing. Ctrl+O saves only when the save button is enabled and visible,
    ''' and Ctrl+F toggles the filter panel only when its toolbar button is usable, so edition
    ''' settings also switch off the shortcuts.
    ''' </summary>
    Private Sub frmEnquiryProductDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim ll_Response As Long
        Try

            If e.KeyValue = Keys.Escape Then
                ll_Response = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Response = vbYes Then
                    wp_Close()
                End If

            End If

            If e.Control Then
                Select Case e.KeyData
                    ' KeyData must equal exactly Ctrl plus the letter, so combinations such as
                    ' Ctrl+Shift+O do not match.
                    Case Keys.O Or Keys.Control
                        If btnSave.Enabled And btnSave.Visible Then
                            wp_OK()
                        End If
                    Case Keys.F Or Keys.Control
                        If tsbFilter.Enabled And tsbFilter.Visible Then
                            wp_ShowFilter()
                        End If
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Edition 1 limits the description to 100 characters; editions 2, 3, 4, 5 and 7 allow 250; any
    ''' other edition keeps the designer limit.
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
                Case 7
                    txtDescription.MaxLength = 250

                Case 5
                    txtDescription.MaxLength = 250
            End Select

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Form Event"

    ''' <summary>
    ''' The defaults are set first so that wp_Retrieve can overwrite them when editing. Rights are
    ''' checked before the combos are filled, and the edition layout is applied last, after any
    ''' retrieved values are in place.
    ''' </summary>
    Private Sub frmEnquiryProductDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try

            Me.Cursor = Cursors.WaitCursor
            ' Quantity 1 with rate 0 makes the TextChanged handlers produce an amount of 0 for a
            ' new line.
            txtQty.Text = 1
            txtAmount.Text = 0
            txtRate.Text = 0
            txtDescription.Text = ""
            wp_CheckRightsOnLoad()

            wp_Fill()
            If wl_EPStaticID > 0 Then
                wp_Retrieve()
            End If

            wp_SetControlEdition()
            wp_SetRemarkLength()
            Me.WindowState = FormWindowState.Normal

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try


    End Sub

    ''' <summary>
    ''' Clears the key and the global reference to this form, so that the next use starts from a
    ''' fresh instance.
    ''' </summary>
    Private Sub frmEnquiryProductDetail_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            wl_EPStaticID = 0
            ObjFrmEnquiryProductDetail = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Control Event"

    ''' <summary>
    ''' Recalculates the amount whenever both quantity and rate are numeric, for example qty 2 ×
    ''' rate 12.5 shows 25. The amount is not rounded here; rounding happens when the row is saved.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged

        Try
            If txtRate.Text = "" Or Not (IsNumeric(txtRate.Text)) Then
                Exit Sub
            End If
            If txtQty.Text = "" Or Not (IsNumeric(txtQty.Text)) Then
                Exit Sub
            End If

            If txtQty.Text <> "" Then
                txtAmount.Text = CDbl(txtQty.Text) * (CDbl(txtRate.Text))
                errProvider.SetError(txtQty, "")
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try



    End Sub

    ''' <summary>
    ''' Same recalculation as for quantity, so a change to either box updates the amount.
    ''' </summary>
    Private Sub txtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRate.TextChanged

        Try
            If txtRate.Text = "" Or Not (IsNumeric(txtRate.Text)) Then
                Exit Sub
            End If
            If txtQty.Text = "" Or Not (IsNumeric(txtQty.Text)) Then
                Exit Sub
            End If

            txtAmount.Text = CDbl(txtQty.Text) * (CDbl(txtRate.Text))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Runs only for a selection the user makes, not for one made in code, so retrieving a row
    ''' keeps its saved rate and description. Setting txtRate here also recalculates the amount
    ''' through txtRate_TextChanged.
    ''' </summary>
    Private Sub cboProduct_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProduct.SelectionChangeCommitted
        Dim ldt_Product As New DataTable
        Dim ls_Sql As String
        Dim ll_ProductID As Long

        Try

            ll_ProductID = cboProduct.SelectedValue

            ' A product ID of 0 would match no product, so no lookup is made.
            If ll_ProductID = 0 Then
                Exit Sub

            End If

            ls_Sql = "SELECT prodPrice, prodDescription FROM Product " & _
                 "WHERE ProdID =" & ll_ProductID
            ldt_Product = clsDataStore.Access.FillStatement(ls_Sql)

            ' Rows(0) assumes the product still exists; an empty result ends in the Catch with the
            ' rate and description unchanged.
            If ldt_Product.Rows(0).IsNull("prodPrice") Then
                txtRate.Text = 0
            Else
                txtRate.Text = ldt_Product.Rows(0).Item("prodPrice")
            End If

            If ldt_Product.Rows(0).IsNull("prodDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = ldt_Product.Rows(0).Item("prodDescription")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Closes this dialog, with any unsaved input, before opening or focusing the global product
    ''' form. wb_Flag is set only when a new product form is created.
    ''' </summary>
    Private Sub btnAddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProduct.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then

                Me.Close()

                If IsNothing(ObjFrmProduct) Then
                    ObjFrmProduct = New frmProduct
                    ObjFrmProduct.MdiParent = ow_Main
                    wb_Flag = True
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
    ''' Reloads the active product list, which also clears the current selection.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try

            wp_Fill_CboProduct()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single save path shared by the save button and Ctrl+O; the key chooses add or edit.
    ''' </summary>
    Private Sub wp_OK()

        Try
            If wf_Isvalid() Then
                If wl_EPStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_OK()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSearchProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchProduct.Click
        Try
            wp_FillProduct_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Prompts for text and narrows the product combo to active products whose name contains it. An
    ''' empty answer, which a cancelled InputBox also gives, reloads all three combos instead.
    ''' Unlike wp_Fill_CboProduct, this does not reset the selection after binding.
    ''' </summary>
    Public Sub wp_FillProduct_Search()

        Dim lo_SQL As New ClsConditionBuilder
        Dim ls_value As String
        Dim ls_Query As String

        Try
            ls_value = InputBox("Search Product")

            If ls_value = "" Then
                wp_Fill()
                Exit Sub
            End If

            ls_Query = "SELECT ProdId,ProdName From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " "
            lo_SQL.BaseQuery = ls_Query


            ' The special-character check comes after the base query is set but before the
            ' condition is added, so rejected input leaves the current list unchanged.
            If HasSpecialChr(ls_value) Then
                MsgBox("Please enter Character and try again", MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            End If

            lo_SQL.Add("ProdName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ls_value, Nothing, True)

            ls_Query = lo_SQL.GetQuery()
            ls_Query = ls_Query & "  ORDER BY ProdName "

            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_Query)

            cboProduct.DisplayMember = "ProdName"
            cboProduct.ValueMember = "ProdID"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Enables the add-product and add-brand buttons from the current profile's prCanView rights
    ''' for those modules. Exceptions are swallowed without a message, so on failure the buttons
    ''' keep their designer state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Dim lb_ChkRights As Boolean
        Dim ls_Sql As String

        Try

            ls_Sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PRODUCT & _
            " AND profID = " & gl_ProfileID

            lb_ChkRights = clsDataStore.Access.GetSingleValue(ls_Sql)

            If lb_ChkRights = True Then
                Me.btnAddProduct.Enabled = True
            Else
                Me.btnAddProduct.Enabled = False
            End If

            ls_Sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.BRAND & _
            " AND profID = " & gl_ProfileID

            lb_ChkRights = clsDataStore.Access.GetSingleValue(ls_Sql)

            If lb_ChkRights = True Then
                Me.btnAddBrand.Enabled = True
            Else
                Me.btnAddBrand.Enabled = False
            End If

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Applies the global background colour to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' The custom renderer is attached after InitializeComponent, because the toolbar does not
    ''' exist before that call.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer

    End Sub


    ''' <summary>
    ''' Reloads active brands, which clears the brand selection.
    ''' </summary>
    Private Sub btnRefreshBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshBrand.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_ComboBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Brand counterpart of btnAddProduct_Click: closes this dialog, then opens or focuses the
    ''' global brand form.
    ''' </summary>
    Private Sub btnAddBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBrand.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then


                Me.Close()

                If IsNothing(go_objfrmBrand) Then
                    go_objfrmBrand = New frmBrand
                    go_objfrmBrand.MdiParent = ow_Main
                    wb_Flag = True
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
    ''' Applies the filter panel's name and type criteria, leaves no product selected so the user
    ''' must pick a match, and hides the panel.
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
    ''' Restores the full active product list and hides the filter panel.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Try
            wp_Fill_CboProduct()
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
    ''' Toggles the filter panel. On showing, it is placed 350 pixels left of the toolbar's right
    ''' edge and 10 below its top; for example, with Right 800 and Top 0 it goes to (450, 10).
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
    ''' Point inside the filter panel where the left button was pressed; it is used to drag the
    ''' panel.
    ''' </summary>
    Dim ll_mloc As New Point

    Private Sub ultraFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseDown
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
    ''' Moves the panel by how far the pointer has moved from the press point. Pressed at (20, 5)
    ''' and now at (35, 9), the panel shifts by (15, 4).
    ''' </summary>
    Private Sub ultraFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then

                ultraFilter.Location += e.Location - ll_mloc

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the filtered product query from the panel: the name contains txtSProduct's text, and
    ''' a product-type match is added only when cboType has a positive value selected.
    ''' </summary>
    Public Sub wp_FillComboProduct_Search()
        Dim lo_SQL As New ClsConditionBuilder
        Dim ls_Name As String
        Dim ls_Query As String

        Try

            ls_Name = txtSProduct.Text

            ls_Query = "SELECT prodID,prodName,prodType_usrcID From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " "
            lo_SQL.BaseQuery = ls_Query

            lo_SQL.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ls_Name, Nothing, True)

            If cboType.SelectedValue > 0 Then
                lo_SQL.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If

            ls_Query = lo_SQL.GetQuery()
            ls_Query = ls_Query & "  ORDER BY prodName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_Query)

            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the type filter with active child entries of the product-type parent, ordered by name,
    ''' and leaves none selected so the type is not filtered by default.
    ''' </summary>
    Private Sub wp_FillCombo_Search_ProductType()
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor

        Try

            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType & _
                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                    "  ORDER BY usrcName"


            cboType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboType.ValueMember = "usrcID"
            cboType.DisplayMember = "usrcName"
            cboType.SelectedIndex = -1


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only hides the filter panel; the product list keeps whatever filter was last applied.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ultraFilter.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
