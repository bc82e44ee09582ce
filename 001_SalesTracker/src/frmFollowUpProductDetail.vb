Imports System.Globalization

''' <summary>
''' Edits one product line of an enquiry in a dialog and writes it straight to the database. Before
''' the form loads, the caller sets the enquiry ID, the shared product-detail DataTable, the running
''' enquiry total and SetEditMode. For an edit, the caller also sets the line's key (SetEpID) and
''' its old amount. Load fills the product, brand and product-type lists, copies the row into the
''' controls when editing, and adapts the layout to lg_Edition. Save validates, then wp_Add or
''' wp_Edit changes EnquiryProduct and Enquiry.enqAmount in one transaction; only after commit does
''' it touch the DataTable and the stored total and close the form. A draggable filter panel can
''' narrow the product list by name and type.
''' </summary>
Public Class frmFollowUpProductDetail : Implements ITransaction
#Region "Variables"
    ''' <summary>
    ''' Key of the EnquiryProduct row being edited; wp_Edit and wp_Retrieve look it up with
    ''' Rows.Find, and FormClosing resets it to 0.
    ''' </summary>
    Private wl_epID As Long
    Private wl_enqID As Long
    ''' <summary>
    ''' The caller's table of product lines; it is the same object that was passed in, so rows added
    ''' or edited here appear in the caller's table.
    ''' </summary>
    Private wodt_ProductDetail As DataTable
    ''' <summary>
    ''' Set when wp_SetCboProduct had to append a product that was not in the active list, so
    ''' wp_Clear knows to reload the list.
    ''' </summary>
    Private wb_Reload_product As Boolean = False
    ''' <summary>
    ''' Point inside ultraFilter where the left button was pressed; MouseMove uses it to move the
    ''' panel by the drag distance.
    ''' </summary>
    Private ll_mloc As New Point
    Private wb_EditMode As Boolean
    ''' <summary>
    ''' Enquiry total before this save; wp_Add and wp_Edit write the new total to Enquiry.enqAmount
    ''' and then store it here.
    ''' </summary>
    Private ld_TotalAmount As Double
    ''' <summary>
    ''' Amount of the line before editing; wp_Edit subtracts it from the total so the old amount is
    ''' not counted twice.
    ''' </summary>
    Private ld_CurrentAmount As Double
#End Region
    ''' <summary>
    ''' The toolbar renderer is assigned after InitializeComponent because TlStrip exists only once
    ''' the designer code has run.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer()

    End Sub
#Region "Property"

    ''' <summary>
    ''' Running enquiry total; it is read before a save and updated after a successful commit, so
    ''' after closing it holds the total written to the database.
    ''' </summary>
    Public Property pTotalAmount() As Double
        Get
            Return ld_TotalAmount
        End Get
        Set(ByVal Value As Double)
            ld_TotalAmount = Value
        End Set
    End Property
    ''' <summary>
    ''' Amount of the edited line as it was before the edit; only wp_Edit reads it.
    ''' </summary>
    Public Property pCurrentAmount() As Double
        Get
            Return ld_CurrentAmount
        End Get
        Set(ByVal Value As Double)
            ld_CurrentAmount = Value
        End Set
    End Property
    ''' <summary>
    ''' Key of the line to load and update in edit mode; wp_Retrieve runs on load only when this is
    ''' greater than 0.
    ''' </summary>
    Public Property SetEpID() As Long
        Get
            Return wl_epID
        End Get
        Set(ByVal value As Long)
            wl_epID = value
        End Set
    End Property

    ''' <summary>
    ''' Enquiry the line belongs to; it goes into the row's enqID and into both SQL statements.
    ''' </summary>
    Public Property pEnquiryID() As Long
        Get
            Return wl_enqID
        End Get
        Set(ByVal value As Long)
            wl_enqID = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before Load in edit mode, and before any save, because wp_Retrieve, wp_Add and
    ''' wp_Edit all dereference it; Rows.Find also needs the table to have a primary key.
    ''' </summary>
    Public Property pEnquiryProdDetail() As DataTable
        Get
            Return wodt_ProductDetail
        End Get
        Set(ByVal value As DataTable)
            wodt_ProductDetail = value
        End Set
    End Property

    ''' <summary>
    ''' Chooses between wp_Add and wp_Edit in wp_Save, and enables loading an existing row on Load.
    ''' </summary>
    Public Property SetEditMode() As Boolean

        Get
            Return wb_EditMode
        End Get
        Set(ByVal value As Boolean)
            wb_EditMode = value
        End Set
    End Property
#End Region
#Region "Control Level Events"

    ''' <summary>
    ''' Clears the line key so a reused instance does not keep pointing at the previous row.
    ''' </summary>
    Private Sub frmFollowUpProductDetail_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            wl_epID = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmFollowUpProductDetail_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim ll_Response As Long
            ' Escape closes only after the user confirms with Yes.
            If e.KeyValue = Keys.Escape Then
                ll_Response = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Response = MsgBoxResult.Yes Then
                    Call wp_Close()
                End If
            End If
            ' The shortcuts follow the buttons: Ctrl+S saves only while btnSave is enabled and
            ' visible. Ctrl+F toggles the filter panel only while tsbFilter is, and several
            ' editions hide tsbFilter.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled And btnSave.Visible Then
                            wp_Save()
                        End If
                    Case Keys.Control Or Keys.F
                        If tsbFilter.Enabled And tsbFilter.Visible Then
                            wp_ShowFilter()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmFollowUpProductDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Setting these texts fires the TextChanged handlers; once quantity is 1 and rate is
            ' 0, the handlers recompute the amount as 1 × 0 = 0.
            txtQty.Text = 1
            txtAmount.Text = 0
            txtRate.Text = 0
            wp_CheckRightsOnLoad()
            ' The lists must be filled before wp_Retrieve, because retrieval selects the product
            ' and brand by value in these lists.
            Call wp_Fill()
            If wb_EditMode Then
                If wl_epID > 0 Then
                    Call wp_Retrieve()
                End If
            End If
            ' Layout and description length are applied last, so they hold regardless of what
            ' retrieval put in the controls.
            wp_SetControlEdition()
            wp_SetRemarkLength()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub wp_SetRemarkLength()
        Try
            ' Edition 1 limits the description to 100 characters; editions 2, 3, 4, 5 and 7 allow
            ' 250; any other value keeps the designer's MaxLength.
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
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Checks the fields in on-screen order and stops at the first failure, showing the error icon
    ''' beside that control and focusing it; each check that passes clears its own error.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            ' With no list item chosen, SelectedValue is Nothing, so a product must be picked from
            ' the list rather than only typed.
            If IsNothing(cboProduct.SelectedValue) Then
                Me.errProvider.SetError(Me.cboProduct, "Please Select a Product Name")
                Me.cboProduct.Focus()
                Return False
            Else
                Me.errProvider.SetError(Me.cboProduct, "")
            End If
            If IsNumeric(txtRate.Text) Then
                Me.errProvider.SetError(Me.txtRate, "")
            Else
                Me.errProvider.SetError(Me.txtRate, "Please Enter Numeric Value In Rate.")
                Me.txtRate.Focus()
                Return False
            End If
            ' An empty quantity gets its own branch because IsNumeric is false for empty text;
            ' both cases show the same message.
            If txtQty.Text <> "" Then
                If IsNumeric(txtQty.Text) Then
                    Me.errProvider.SetError(Me.txtQty, "")
                Else
                    Me.errProvider.SetError(Me.txtQty, "Please Enter Numeric Value In Qty.")
                    Me.txtQty.Focus()
                    Return False
                End If
            ElseIf txtQty.Text = "" Then
                Me.errProvider.SetError(Me.txtQty, "Please Enter Numeric Value In Qty.")
                Me.txtQty.Focus()
                Return False
            End If
            If IsNumeric(txtAmount.Text) Then
                Me.errProvider.SetError(Me.txtAmount, "")
            Else
                Me.errProvider.SetError(Me.txtAmount, "Please Enter Numeric Value In Amount.")
                Me.txtAmount.Focus()
                Return False
            End If

            ' The amount is rounded to two decimals before the upper limit is checked, so
            ' 99999999999999.004 passes and 99999999999999.006 (rounding to ...9.01) fails.
            If Math.Round(Val(txtAmount.Text), 2) > 99999999999999.0 Then
                Me.errProvider.SetError(Me.txtAmount, "Amount exceeded the maximum limit. Review product values and try again.")
                txtAmount.Focus()
                Return False
            Else
                Me.errProvider.SetError(Me.txtAmount, "")
            End If
            Return True
        Catch ex As Exception
            ' After an exception the function ends without a Return, so it yields Boolean's
            ' default False and the save does not proceed.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
#End Region

#Region "Interface"
    ''' <summary>
    ''' Builds a new row from the controls, inserts it into EnquiryProduct, and raises
    ''' Enquiry.enqAmount by the line amount, all in one transaction. The row is added to the shared
    ''' table and the form closes only after a successful commit.
    ''' </summary>
    Sub wp_Add() Implements ITransaction.wp_Add
        Dim lo_Row As DataRow
        Dim ld_Qty As Double
        Dim ll_prdtID As Long
        Dim lo_Trans As New clsDataStore.Access.Transaction
        lo_Row = wodt_ProductDetail.NewRow()
        Try
            lo_Row("ProdID") = cboProduct.SelectedValue
            lo_Row("Product Name") = cboProduct.Text
            ' With no brand chosen, bndID is stored as 0, the Brand column is left unassigned, and
            ' stray typed text is cleared from the combo.
            If IsNothing(cboBrand.SelectedValue) Then
                lo_Row("bndID") = 0
                cboBrand.Text = ""
            Else
                lo_Row("bndID") = cboBrand.SelectedValue
                lo_Row("Brand") = cboBrand.Text
            End If
            If txtModel.Text = "" Then
                lo_Row("Model") = ""
            Else
                lo_Row("Model") = Trim(txtModel.Text)
            End If

            If txtQty.Text = "" Then
                lo_Row("Quantity") = 0
            Else
                ' Quantity keeps four decimals; ld_Qty stays 0 when the field is empty, which also
                ' makes the amount 0.
                ld_Qty = Math.Round(Val(txtQty.Text), 4)
                lo_Row("Quantity") = ld_Qty
            End If
            If txtRate.Text = "" Then
                lo_Row("Rate") = 0
            Else
                lo_Row("Rate") = Math.Round(Val(txtRate.Text), 2)
            End If
            If txtAmount.Text = "" Then
                lo_Row("Amount") = 0
            Else
                ' The amount is recomputed from the rate text and the rounded quantity, not taken
                ' from txtAmount. For example, rate 12.5 with quantity 3.00004 gives a quantity of
                ' 3.0000 and an amount of 37.5. An empty txtAmount still forces 0.
                lo_Row("Amount") = Math.Round(txtRate.Text * ld_Qty, 2)
            End If

            If txtDescription.Text = "" Then
                lo_Row("epDescription") = ""
            Else
                lo_Row("epDescription") = Trim(txtDescription.Text)
            End If
            lo_Row("enqID") = wl_enqID
            lo_Trans.BeginTransaction()
            ' Text values have single quotes doubled for the SQL literal. Numbers are formatted
            ' with the invariant culture, so 12.5 is written with a dot even under a locale that
            ' uses a decimal comma.
            Dim ls_sql As String = "INSERT INTO EnquiryProduct(enqID, prodID, bndID, epModel, epRate, epQuantity, epAmount,epDescription" & ") " & _
                                   "VALUES (" & wl_enqID & "," & lo_Row("prodID") & "," & lo_Row("bndID") & ",'" & lo_Row("Model").ToString().Replace("'", "''") & "', " & "" & Convert.ToString(lo_Row("Rate"), CultureInfo.InvariantCulture) & "," & Convert.ToString(lo_Row("Quantity"), CultureInfo.InvariantCulture) & "," & Convert.ToString(lo_Row("Amount"), CultureInfo.InvariantCulture) & ",'" & lo_Row("epDescription").ToString().Replace("'", "''") & "' )"

            ' The value returned by the insert becomes the row's epID, so later edits of this row
            ' can find it by key.
            ll_prdtID = lo_Trans.InsertStatement(ls_sql)
            lo_Row("epID") = ll_prdtID
            ' The new enquiry total is the stored total plus this line. For example, 100 + 37.5
            ' writes enqAmount = 137.5.
            ls_sql = "UPDATE Enquiry SET enqAmount= " & Convert.ToString(ld_TotalAmount + lo_Row("Amount"), CultureInfo.InvariantCulture) & " WHERE enqID=" & wl_enqID
            lo_Trans.UpdateStatement(ls_sql)

            lo_Trans.CommitTransaction()
            ' The table and the in-memory total change only after commit, so a rollback leaves
            ' both as they were, and a retry starts from the same base.
            wodt_ProductDetail.Rows.Add(lo_Row)
            ld_TotalAmount = ld_TotalAmount + lo_Row("Amount")
            Close()
        Catch ex As Exception
            ' Any failure rolls back both statements and keeps the form open with the entered
            ' values.
            lo_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lo_Row = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the product list only when a product outside the active list was appended for
    ''' display, and then clears that flag.
    ''' </summary>
    Sub wp_Clear() Implements ITransaction.wp_Clear
        Me.Cursor = Cursors.WaitCursor
        Try
            If wb_Reload_product Then
                Call wp_Fill_CboProduct()
                wb_Reload_product = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Updates the row found by wl_epID in place and mirrors it to EnquiryProduct and
    ''' Enquiry.enqAmount in one transaction. BeginEdit/CancelEdit restore the in-memory row if the
    ''' database work fails.
    ''' </summary>
    Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ll_row As Long
        Dim lo_Trans As New clsDataStore.Access.Transaction
        Dim lo_Row As DataRow = Nothing
        Try
            lo_Row = wodt_ProductDetail.Rows.Find(wl_epID)
            ll_row = wodt_ProductDetail.Rows.IndexOf(lo_Row)
            ' Opening an edit lets the catch block undo every column change below if any later
            ' step throws.
            lo_Row.BeginEdit()
            With wodt_ProductDetail
                .Rows(ll_row)("ProdID") = cboProduct.SelectedValue
                .Rows(ll_row)("Product Name") = cboProduct.Text
                If IsNothing(cboBrand.SelectedValue) Then
                    .Rows(ll_row)("bndID") = 0
                    .Rows(ll_row)("Brand") = ""
                Else
                    .Rows(ll_row)("bndID") = cboBrand.SelectedValue
                    .Rows(ll_row)("Brand") = cboBrand.Text
                End If
                If txtModel.Text = "" Then
                    .Rows(ll_row)("Model") = ""
                Else
                    .Rows(ll_row)("Model") = Trim(txtModel.Text)
                End If
                ' Unlike wp_Add, the amount here comes from txtAmount itself, rounded to two
                ' decimals. Empty fields become 0 (Val of empty text is also 0).
                .Rows(ll_row)("Quantity") = Math.Round(IIf(txtQty.Text = "", 0, Val(txtQty.Text)), 4)
                .Rows(ll_row)("Amount") = Math.Round(IIf(txtAmount.Text = "", 0, Val(txtAmount.Text)), 2)
                .Rows(ll_row)("Rate") = IIf(txtRate.Text = "", 0, Math.Round(Val(txtRate.Text), 2))
                If txtDescription.Text = "" Then
                    .Rows(ll_row)("epDescription") = ""
                Else
                    .Rows(ll_row)("epDescription") = Trim(txtDescription.Text)
                End If

                .Rows(ll_row)("epID") = wl_epID

            End With
            lo_Trans.BeginTransaction()
            Dim ls_sql As String = "UPDATE EnquiryProduct SET " & _
            "enqID=" & wl_enqID & ", " & _
            "prodID=" & lo_Row("prodID") & ", " & _
            "bndID=" & lo_Row("bndID") & ", " & _
            "epModel='" & lo_Row("Model").ToString().Replace("'", "''") & "', " & _
            "epRate=" & Convert.ToString(lo_Row("Rate"), CultureInfo.InvariantCulture) & ", " & _
            "epQuantity=" & Convert.ToString(lo_Row("Quantity"), CultureInfo.InvariantCulture) & ", " & _
            "epAmount=" & Convert.ToString(lo_Row("Amount"), CultureInfo.InvariantCulture) & "," & _
            "epDescription='" & lo_Row("epDescription").ToString().Replace("'", "''") & "'" & _
            " WHERE epID=" & lo_Row("epID")
            lo_Trans.UpdateStatement(ls_sql)
            ' The old line amount is swapped for the new one. For example, total 137.5, old amount
            ' 37.5 and new amount 50 give enqAmount = 150.
            ls_sql = "UPDATE Enquiry SET enqAmount= " & Convert.ToString(ld_TotalAmount - ld_CurrentAmount + lo_Row("Amount"), CultureInfo.InvariantCulture) & " WHERE enqID=" & wl_enqID
            lo_Trans.UpdateStatement(ls_sql)

            lo_Trans.CommitTransaction()
            ' The row edit is ended only after the commit, so the in-memory row never shows values
            ' the database rejected.
            lo_Row.EndEdit()
            ld_TotalAmount = ld_TotalAmount - ld_CurrentAmount + lo_Row("Amount")
            Close()
        Catch ex As Exception
            lo_Trans.RollbackTransaction()
            ' The null check covers a failure before the row was found, when there is no edit to
            ' cancel.
            If lo_Row IsNot Nothing Then lo_Row.CancelEdit()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ll_row = Nothing
        End Try
    End Sub

    Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' Products, then brands, then product types for the filter panel; each list ends with
            ' nothing selected.
            Call wp_Fill_CboProduct()
            Call wp_Fill_ComboBrand()
            Call wp_FillCombo_Search_ProductType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Copies the row with key wl_epID into the controls. Quantity and rate are set after the
    ''' amount, so their TextChanged handlers recompute txtAmount as quantity × rate whenever both
    ''' are numeric.
    ''' </summary>
    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            Dim lo_Row As DataRow = wodt_ProductDetail.Rows.Find(wl_epID)
            ' wp_SetCboProduct also selects a product that is no longer active by appending it to
            ' the list.
            Call wp_SetCboProduct(lo_Row("ProdID"))
            ' A null brand clears the selection; a stored 0 is handled the same way inside
            ' wp_SetCboBrand.
            If lo_Row.IsNull("bndID") Then
                cboBrand.SelectedValue = -1
            Else
                Call wp_SetCboBrand(lo_Row("bndID"))
            End If
            txtModel.Text = lo_Row("Model")
            txtAmount.Text = lo_Row("Amount")
            txtQty.Text = lo_Row("Quantity")
            txtRate.Text = lo_Row("Rate")
            If lo_Row.IsNull("epDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = lo_Row("epDescription")
            End If
            lo_Row = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "User Defined Functions"
    Private Sub wp_Fill_CboProduct()
        Dim ls_sql As String
        Try
            ' Only products whose ProdIsActive equals the value ClsValueParser.BooleanValue(True)
            ' yields are listed, sorted by name.
            ls_sql = "SELECT ProdID, ProdName FROM Product " & _
                     " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
                     " ORDER BY ProdName"
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboProduct.DisplayMember = "ProdName"
            cboProduct.ValueMember = "ProdID"
            ' Selecting index 0 and then -1 leaves the list with nothing selected. The count check
            ' is needed because index 0 on an empty list throws.
            If cboProduct.Items.Count > 0 Then
                cboProduct.SelectedIndex = 0
                cboProduct.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub
    Public Sub wp_Fill_ComboBrand()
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
    ''' Selects a product by ID, even one missing from the active list. If assigning SelectedValue
    ''' finds no match, the selection index stays -1. The product's name is then looked up, a row is
    ''' appended to the bound DataTable, and that row is selected.
    ''' </summary>
    Private Sub wp_SetCboProduct(ByVal ProductID As Integer)
        Me.Cursor = Cursors.WaitCursor
        Dim lo_DtTb As DataTable
        Dim lo_RowVw As DataRow
        Dim ls_sql, ls_PrdName As String
        Try
            ' An ID of 0 means no product and just clears the selection.
            If ProductID = 0 Then
                cboProduct.SelectedValue = -1
            Else
                cboProduct.SelectedValue = ProductID
                If cboProduct.SelectedIndex = -1 Then
                    ' This relies on the data source being a DataTable, as the fill methods
                    ' assign.
                    lo_DtTb = cboProduct.DataSource
                    lo_RowVw = lo_DtTb.NewRow
                    ls_sql = "SELECT prodName FROM Product WHERE prodID=" & ProductID
                    ls_PrdName = clsDataStore.Access.GetSingleValue(ls_sql)
                    lo_RowVw("prodID") = ProductID
                    lo_RowVw("prodName") = ls_PrdName
                    lo_DtTb.Rows.Add(lo_RowVw)
                    cboProduct.SelectedValue = ProductID
                    ' The appended product must later be removed by reloading the list; see
                    ' wp_Clear.
                    wb_Reload_product = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same approach as wp_SetCboProduct for brands, but no reload flag is set, so an appended
    ''' brand stays listed until the brand list is refreshed.
    ''' </summary>
    Private Sub wp_SetCboBrand(ByVal BrandID As Integer)
        Me.Cursor = Cursors.WaitCursor
        Dim lo_DtTb As DataTable
        Dim lo_RowVw As DataRow
        Dim ls_sql, ls_BndName As String
        Try
            If BrandID = 0 Then
                cboBrand.SelectedValue = -1
            Else
                cboBrand.SelectedValue = BrandID
                If cboBrand.SelectedIndex = -1 Then
                    lo_DtTb = cboBrand.DataSource
                    lo_RowVw = lo_DtTb.NewRow
                    ls_sql = "SELECT bndName FROM Brand WHERE bndID=" & BrandID
                    ls_BndName = clsDataStore.Access.GetSingleValue(ls_sql)
                    lo_RowVw("bndID") = BrandID
                    lo_RowVw("bndName") = ls_BndName
                    lo_DtTb.Rows.Add(lo_RowVw)
                    cboBrand.SelectedValue = BrandID
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adapts the form to lg_Edition. Editions 1 and 2 hide brand and model and move the remaining
    ''' fields up, with different left offsets and heights. Edition 3 hides only brand. Edition 4
    ''' widens the product list. Editions 4 and 7 hide only the filter button, and any other edition
    ''' keeps the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnBrandAdd.Visible = False
                    btnBrandRefresh.Visible = False
                    lblModel.Visible = False
                    txtModel.Visible = False
                    ' Quantity, rate and amount move up into the rows freed by the hidden brand
                    ' and model fields; the form shrinks to 290 px, and the description is not
                    ' repositioned.
                    lblQty.Location = New Point(27, 133)
                    txtQty.Location = New Point(100, 129)
                    lblRate.Location = New Point(27, 165)
                    txtRate.Location = New Point(100, 162)
                    lblAmount.Location = New Point(27, 196)
                    txtAmount.Location = New Point(100, 193)
                    Me.Height = 290
                Case 2
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnBrandAdd.Visible = False
                    btnBrandRefresh.Visible = False
                    lblModel.Visible = False
                    txtModel.Visible = False
                    lblQty.Location = New Point(27, 133)
                    txtQty.Location = New Point(108, 129)
                    lblRate.Location = New Point(27, 165)
                    txtRate.Location = New Point(108, 162)
                    lblAmount.Location = New Point(27, 196)
                    txtAmount.Location = New Point(108, 193)
                    lblDescription.Location = New Point(27, 227)
                    txtDescription.Location = New Point(108, 224)
                    Me.Height = 390
                Case 3
                    tsbFilter.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnBrandAdd.Visible = False
                    btnBrandRefresh.Visible = False
                    lblProduct.Location = New Point(24, 101)
                    cboProduct.Location = New Point(105, 97)
                    lblModel.Location = New Point(24, 132)
                    txtModel.Location = New Point(105, 129)
                    lblQty.Location = New Point(24, 161)
                    txtQty.Location = New Point(105, 158)
                    lblRate.Location = New Point(24, 193)
                    txtRate.Location = New Point(105, 190)
                    lblAmount.Location = New Point(24, 225)
                    txtAmount.Location = New Point(105, 222)
                    lblDescription.Location = New Point(24, 257)
                    txtDescription.Location = New Point(105, 254)
                    Me.Height = 420
                Case 4
                    ' Edition 4 keeps every field and only widens the product list to 235 × 24.
                    cboProduct.Size = New System.Drawing.Size(235, 24)
                    tsbFilter.Visible = False
                Case 7
                    tsbFilter.Visible = False
            End Select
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
#End Region

    ''' <summary>
    ''' The amount is refreshed only when both quantity and rate are non-empty and numeric. The
    ''' texts are multiplied as numbers without rounding, so quantity 3 and rate 12.5 show 37.5.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        Try
            If txtRate.Text = "" Or IsNumeric(txtRate.Text) = False Then Exit Sub
            If txtQty.Text = "" Or IsNumeric(txtQty.Text) = False Then Exit Sub
            If txtQty.Text <> "" Then
                txtAmount.Text = txtQty.Text * txtRate.Text
                Me.errProvider.SetError(Me.txtQty, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same recalculation as for quantity, so editing either field keeps the amount equal to
    ''' quantity × rate.
    ''' </summary>
    Private Sub txtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles txtRate.TextChanged
        Try
            If txtRate.Text = "" Or IsNumeric(txtRate.Text) = False Then Exit Sub
            If txtQty.Text = "" Or IsNumeric(txtQty.Text) = False Then Exit Sub
            txtAmount.Text = txtQty.Text * txtRate.Text
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region " Product "
    ''' <summary>
    ''' This event is raised only for a selection the user makes, so the programmatic selection in
    ''' wp_Retrieve never overwrites a saved rate or description.
    ''' </summary>
    Private Sub cboProduct_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.SelectionChangeCommitted
        Dim ldt_Product As New DataTable
        Dim ll_Product As Long
        Dim ls_sql As String
        Try
            ll_Product = cboProduct.SelectedValue
            ' A value of 0 means no real product, so there is nothing to look up.
            If ll_Product = 0 Then Exit Sub
            ls_sql = "SELECT prodPrice, prodDescription FROM Product WHERE ProdID =" & ll_Product
            ldt_Product = clsDataStore.Access.FillStatement(ls_sql)
            ' This expects the product query to return a row. A null price becomes 0 and a null
            ' description becomes empty text.
            If ldt_Product.Rows(0).IsNull("prodPrice") Then
                txtRate.Text = 0
            Else
                ' Changing the rate fires txtRate_TextChanged, which refreshes the amount from the
                ' current quantity.
                txtRate.Text = ldt_Product.Rows(0)("prodPrice")
            End If
            If ldt_Product.Rows(0).IsNull("prodDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = ldt_Product.Rows(0)("prodDescription")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnProductRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductRefresh.Click
        Try
            wp_Fill_CboProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' After the user confirms, this form closes and the shared product form is either created as a
    ''' child of ow_Main or brought into focus. ObjectForm.ObjFrmProduct keeps at most one such form
    ''' open through this path.
    ''' </summary>
    Private Sub btnProductAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProductAdd.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjectForm.ObjFrmProduct) Then
                    ObjectForm.ObjFrmProduct = New frmProduct
                    ObjectForm.ObjFrmProduct.MdiParent = ow_Main
                    ObjectForm.ObjFrmProduct.Show()
                Else
                    ObjectForm.ObjFrmProduct.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Validation gates both paths. The mode decides between inserting a new line and updating the
    ''' line loaded on open.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_Isvalid() Then
                If Not wb_EditMode Then
                    wp_Add()
                ElseIf wb_EditMode Then
                    wp_Edit()
                End If
            End If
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
    ''' The product and brand add buttons take their enabled state from the matching main-menu
    ''' tools, so the user gets the same rights here as in the menu.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            btnProductAdd.Enabled = ow_Main.utmMenu.Tools("mnuProduct").SharedProps.Enabled
            btnBrandAdd.Enabled = ow_Main.utmMenu.Tools("mnuBrand").SharedProps.Enabled
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnBrandRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrandRefresh.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Call wp_Fill_ComboBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same confirm-close-then-open pattern as the product button, using the shared
    ''' ObjectForm.go_objfrmBrand instance.
    ''' </summary>
    Private Sub btnBrandAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBrandAdd.Click

        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjectForm.go_objfrmBrand) Then
                    ObjectForm.go_objfrmBrand = New frmBrand()
                    ObjectForm.go_objfrmBrand.MdiParent = ow_Main
                    ObjectForm.go_objfrmBrand.Show()
                Else
                    ObjectForm.go_objfrmBrand.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces the product list with the search results, then clears any typed text and selection
    ''' so the user chooses from the narrowed list; the panel is hidden afterwards.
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
    ''' Restores the full active product list, undoing a previous search.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        Try
            Call wp_Fill_CboProduct()
            cboProduct.Focus()
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsbFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_ShowFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Toggles the filter panel. When shown, it is placed 350 px left of the toolbar's right edge
    ''' and 10 px below its top; for example, a toolbar ending at x = 800 puts the panel at x = 450.
    ''' </summary>
    Private Sub wp_ShowFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            If ultraFilter.Visible = False Then
                ultraFilter.Visible = True
                ultraFilter.Expanded = True
                ultraFilter.Location = New Point(TlStrip.Right - 350, TlStrip.Top + 10)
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
    Private Sub ultraFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The press point is relative to the panel, so it stays valid while the panel
                ' moves under the cursor.
                ll_mloc = e.Location()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ultraFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The panel moves by the cursor's offset from the grab point. For example,
                ' grabbing at (20,10) and moving to (25,12) shifts it by (5,2), keeping the grab
                ' point under the cursor.
                ultraFilter.Location() += e.Location() - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds a search on active products through ClsConditionBuilder. There is always a name
    ''' "contains" condition on the search text, plus a type condition only when a type with a
    ''' positive ID is chosen. The ORDER BY is appended after all conditions.
    ''' </summary>
    Sub wp_FillComboProduct_Search()
        Dim lo_cb As New ClsConditionBuilder
        Dim ls_Name As String
        Dim ls_sql As String
        Try
            ls_Name = txtSProduct.Text
            ls_sql = "SELECT prodID,prodName,prodType_usrcID From Product " & _
                 "WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " "
            lo_cb.BaseQuery = ls_sql
            lo_cb.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, _
            ClsConditionBuilder.DataType.StringType, ls_Name, Nothing, True)
            ' With no type chosen, SelectedValue is not above 0, so the search covers every
            ' product type.
            If cboType.SelectedValue > 0 Then
                lo_cb.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If
            ls_sql = lo_cb.GetQuery
            ls_sql = ls_sql & "  ORDER BY prodName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Fills the type list with the active child entries of eUsrParent.ProductType, sorted by name.
    ''' It is left with no selection, so a first search is not limited by type.
    ''' </summary>
    Private Sub wp_FillCombo_Search_ProductType()
        Dim ls_sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType _
            & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
            & "  ORDER BY usrcName"

            cboType.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboType.ValueMember = "usrcID"
            cboType.DisplayMember = "usrcName"
            cboType.SelectedIndex = -1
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
End Class
