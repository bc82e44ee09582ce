''' <summary>
''' Hosts a dialog that adds or edits one product line inside a DataTable owned by the caller, which
''' passes the table in through pOrderProductDetail and the row key through StaticID before showing
''' the form. On load it binds the product, brand and product-type combos from the database, copies
''' the keyed row into the controls when StaticID is above 0, and then adjusts layout and remark
''' length from the global lg_Edition value. Save or Ctrl+O runs wf_Isvalid and then wp_Add when
''' StaticID is 0 or wp_Edit otherwise; both write straight into the shared table and close the
''' form, so the caller sees the change through its own reference. Quantity and rate edits recompute
''' the amount box, and picking a product loads its price and description. Closing resets StaticID
''' to 0, so a reused instance opens in add mode unless the caller sets the key again.
''' </summary>
Public Class frmOrderProductDetails
    Implements ITransaction
    ''' <summary>
    ''' Key of the row being edited; 0 means a new row is to be added. wp_OK, wp_Retrieve and
    ''' wp_Edit all read it, and FormClosing sets it back to 0.
    ''' </summary>
    Private wl_OPStaticID As Long
    ''' <summary>
    ''' Holds the caller's table by reference. Rows are added or changed in place, so nothing has to
    ''' be handed back when the form closes.
    ''' </summary>
    Private wodt_ProductDetail As DataTable
    ''' <summary>
    ''' Must be set before the form loads: frmOrderProductDetails_Load calls wp_Retrieve only when
    ''' it is above 0, and wp_OK uses it to choose between wp_Add and wp_Edit.
    ''' </summary>
    Public Property StaticID() As Long
        Get
            Return wl_OPStaticID
        End Get
        Set(ByVal value As Long)
            wl_OPStaticID = value
        End Set
    End Property
    ''' <summary>
    ''' Must be set before saving. The table needs the columns ProdID, ProdName, bndID, bndName,
    ''' opModel, Qty, Rate, Amount and opDescription, and it needs a primary key, because edit mode
    ''' looks rows up with Rows.Find.
    ''' </summary>
    Public Property pOrderProductDetail() As DataTable
        Set(ByVal val As DataTable)
            wodt_ProductDetail = val
        End Set
        Get
            Return wodt_ProductDetail
        End Get
    End Property
    ''' <summary>
    ''' Set to True only by btnAddProduct_Click and btnAddBrand_Click, just before they open the
    ''' product or brand form.
    ''' </summary>
    Public wb_Flag As Boolean = False
    ''' <summary>
    ''' Checks product, rate, quantity and amount in that order and stops at the first failure,
    ''' which gets an error icon and the focus. Controls that passed before it have their icons
    ''' cleared. If an exception is caught, the function falls through to its end and returns the
    ''' Boolean default, False, so the save does not go ahead.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim ls_SQL As String = ""
        Try
            ' SelectedValue is Nothing while no item is chosen, which is the state the combo fill
            ' routines leave the list in.
            If IsNothing(cboProduct.SelectedValue) Then
                errProvider.SetError(cboProduct, "Please Select a Product Name")
                cboProduct.Focus()
                Return False
            Else
                errProvider.SetError(cboProduct, "")
            End If
            ' IsNumeric rejects an empty string, so a blank rate fails here as well as text such
            ' as "abc".
            If IsNumeric(txtRate.Text) = True Then
                errProvider.SetError(txtRate, "")
            Else
                errProvider.SetError(txtRate, "Please Enter Numeric Value In Rate.")
                txtRate.Focus()
                Return False
            End If
            ' A blank and a non-numeric quantity take separate branches but show the same message
            ' and focus the same box.
            If Not txtQty.Text = "" Then
                If IsNumeric(txtQty.Text) = True Then
                    errProvider.SetError(txtQty, "")
                Else
                    errProvider.SetError(txtQty, "Please Enter Numeric Value In Qty.")
                    txtQty.Focus()
                    Return False
                End If
            ElseIf txtQty.Text = "" Then
                errProvider.SetError(txtQty, "Please Enter Numeric Value In Qty.")
                txtQty.Focus()
                Return False
            End If
            ' The amount box is only required to look numeric. wp_Add works out the stored amount
            ' itself, while wp_Edit stores this text.
            If IsNumeric(txtAmount.Text) = True Then
                errProvider.SetError(txtAmount, "")
            Else
                errProvider.SetError(txtAmount, "Please Enter Numeric Value In Amount.")
                txtAmount.Focus()
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = vbNullString
        End Try
    End Function
    Public Sub wp_Add() Implements ITransaction.wp_Add
        '---------------------------------------------------------------------------------
        ' Procedure		: 	wp_Add
        ' Description	:  	This procedure adds selected product details to DataTable
        ' Arg			: 	NIL
        ' Return		:   NIL 
        '----------------------------------------------------------------------------------
        Dim lr_NewRow As DataRow = wodt_ProductDetail.NewRow
        ' Stays 0 when the quantity box is blank, so the amount also becomes 0. wf_Isvalid rejects
        ' a blank quantity before this point in the save path.
        Dim ldb_Qty As Double
        Try
            lr_NewRow.Item("ProdID") = cboProduct.SelectedValue
            lr_NewRow.Item("ProdName") = cboProduct.Text
            ' With no brand chosen, bndID is stored as 0 and bndName keeps the column default. The
            ' combo text is also cleared.
            If IsNothing(cboBrand.SelectedValue) Then
                lr_NewRow.Item("bndID") = 0
                cboBrand.Text = ""
            Else
                lr_NewRow.Item("bndID") = cboBrand.SelectedValue
                lr_NewRow.Item("bndName") = cboBrand.Text
            End If
            If txtModel.Text = "" Then
                lr_NewRow.Item("opModel") = ""
            Else
                lr_NewRow.Item("opModel") = Trim(txtModel.Text)
            End If
            If txtQty.Text = "" Then
                lr_NewRow.Item("Qty") = 0
            Else
                ' Val reads the number at the start of the text, and the result is rounded to 4
                ' places; "2.123456" becomes 2.1235. The rounded value is kept so the amount below
                ' uses it.
                ldb_Qty = Math.Round(Val(txtQty.Text), 4)
                lr_NewRow.Item("Qty") = ldb_Qty
            End If
            If txtRate.Text = "" Then
                lr_NewRow.Item("Rate") = 0
            Else
                lr_NewRow.Item("Rate") = Math.Round(Val(txtRate.Text), 2)
            End If
            If txtAmount.Text = "" Then
                lr_NewRow.Item("Amount") = 0
            Else
                ' The amount is rate text times the rounded quantity, not the amount box. For
                ' example, rate "12.5" and quantity 2.1235 give 26.54375, stored as 26.54.
                lr_NewRow.Item("Amount") = Math.Round(CDbl(txtRate.Text) * ldb_Qty, 2)
            End If
            If txtDescription.Text = "" Then
                lr_NewRow.Item("opDescription") = ""
            Else
                lr_NewRow.Item("opDescription") = Trim(txtDescription.Text)
            End If
            ' Rows.Add raises ConstraintException on a duplicate primary key. The Catch then shows
            ' the message and the form stays open because Me.Close is skipped.
            wodt_ProductDetail.Rows.Add(lr_NewRow)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lr_NewRow = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Set by wp_SetCboProduct when it appends an inactive product to the combo's bound table.
    ''' wp_Clear checks it and rebuilds the list.
    ''' </summary>
    Dim wb_Reload_product As Boolean = False
    ''' <summary>
    ''' Brand counterpart of wb_Reload_product, checked by wp_Clear.
    ''' </summary>
    Dim wb_Reload_brand As Boolean = False

    ''' <summary>
    ''' Rebuilds the product and brand lists only when they carry extra rows appended for inactive
    ''' items. The flags are reset afterwards so a second call does not query again.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Me.Cursor = Cursors.WaitCursor
        Try
            If wb_Reload_product = True Then
                wp_Fill_combo_product()
                wb_Reload_product = False
            End If
            If wb_Reload_brand = True Then
                wp_Fill_Combo_Brand()
                wb_Reload_brand = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Finds the row keyed by wl_OPStaticID and overwrites it from the controls. Unlike wp_Add, the
    ''' amount comes from the amount box, and bndName is cleared when no brand is chosen.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        '--------------------------------------------------------------------------
        ' Procedure		:       wp_Edit
        ' Description  	:       This procedure updates the selected record of the form
        ' Argument	   	:       NIL
        ' Return	   	:       NIL
        '--------------------------------------------------------------------------
        Dim lr_FoundRow As DataRow
        Dim ll_RowIndex As Long = 0
        Try
            ' Rows.Find throws if the table has no primary key. If the key is absent, the found
            ' row is Nothing, IndexOf returns -1, and Rows(-1) throws; the Catch then shows a
            ' message and the form stays open.
            lr_FoundRow = wodt_ProductDetail.Rows.Find(wl_OPStaticID)
            ll_RowIndex = wodt_ProductDetail.Rows.IndexOf(lr_FoundRow)
            ' The indexed row and lr_FoundRow are the same DataRow, so writes through either one
            ' land in the same record.
            With wodt_ProductDetail
                .Rows(ll_RowIndex).Item("ProdID") = cboProduct.SelectedValue
                .Rows(ll_RowIndex).Item("ProdName") = cboProduct.Text
                If IsNothing(cboBrand.SelectedValue) Then
                    .Rows(ll_RowIndex).Item("bndID") = 0
                    .Rows(ll_RowIndex).Item("bndName") = ""
                Else
                    .Rows(ll_RowIndex).Item("bndID") = cboBrand.SelectedValue
                    .Rows(ll_RowIndex).Item("bndName") = cboBrand.Text
                End If
                If txtModel.Text = "" Then
                    lr_FoundRow.Item("opModel") = ""
                Else
                    lr_FoundRow.Item("opModel") = Trim(txtModel.Text)
                End If
                ' A blank box becomes 0. Quantity is rounded to 4 places and amount to 2, so
                ' quantity "3" and amount "13.505" store 3 and 13.5 (banker's rounding).
                .Rows(ll_RowIndex).Item("Qty") = Math.Round(IIf(txtQty.Text = "", 0, Val(txtQty.Text)), 4)
                .Rows(ll_RowIndex).Item("Amount") = Math.Round(IIf(txtAmount.Text = "", 0, Val(txtAmount.Text)), 2)
                ' Rate is rounded to 2 places only when text is present; a blank box stores 0.
                .Rows(ll_RowIndex).Item("Rate") = IIf(txtRate.Text = "", 0, Math.Round(Val(txtRate.Text), 2))
                If txtDescription.Text = "" Then
                    lr_FoundRow.Item("opDescription") = ""
                Else
                    lr_FoundRow.Item("opDescription") = Trim(txtDescription.Text)
                End If
            End With
            lr_FoundRow = Nothing
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ll_RowIndex = 0
        End Try
    End Sub
    ''' <summary>
    ''' The order matters only for readiness: product and brand lists must be bound before
    ''' wp_Retrieve selects values in them.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        '-----------------------------------------------------------------------------------------
        ' Procedure	    : 	wp_Fill
        ' Description	: 	Filling Data into the Combos
        ' Arg			: 	NIL
        ' Return		: 	NIL
        '------------------------------------------------------------------------------------------
        Try
            wp_Fill_combo_product()
            wp_Fill_Combo_Brand()
            wp_FillCombo_Search_ProductType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the combo to active products sorted by name, with the product ID as the value and the
    ''' name as the display text.
    ''' </summary>
    Private Sub wp_Fill_combo_product()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT ProdID, ProdName FROM Product " & _
                    " WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY ProdName"
            ' The data source returned here is treated as a DataTable by wp_SetCboProduct, which
            ' appends rows to it directly.
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProduct.DisplayMember = "ProdName"
            cboProduct.ValueMember = "ProdID"
            ' Selecting index 0 and then -1 leaves a bound list with no product chosen, so
            ' wf_Isvalid demands a pick. The check skips this for an empty list, where index 0
            ' would throw.
            If cboProduct.Items.Count > 0 Then
                cboProduct.SelectedIndex = 0
                cboProduct.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = vbNullString
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the product fill, for active brands. Public, so other code can refresh the
    ''' list.
    ''' </summary>
    Public Sub wp_Fill_Combo_Brand()
        '---------------------------------------------------------------------------------------
        ' Procedure		: 	wp_Fill_Combo_Brand
        ' Description	:   Filling The Combo With Brand Name
        ' Arg			: 	NIL
        ' Return		:  	NIL
        '---------------------------------------------------------------------------------------
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT bndID, bndName FROM Brand " & _
                    " WHERE bndIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY bndName"
            cboBrand.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboBrand.DisplayMember = "bndName"
            cboBrand.ValueMember = "bndID"
            ' Leaves no brand selected, which wp_Add and wp_Edit read as brand ID 0.
            If cboBrand.Items.Count > 0 Then
                cboBrand.SelectedIndex = 0
                cboBrand.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = vbNullString
        End Try
    End Sub
    ''' <summary>
    ''' Copies the keyed row into the controls. It is called from Load only after wp_Fill, because
    ''' the combo selections need bound lists.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        '-------------------------------------------------------------------------
        ' Procedure	:	wp_Retrieve
        ' Description:	Retrieving data from particular rowID to form.
        ' Argument	:	NIL
        ' Return	:   NIL	
        '-------------------------------------------------------------------------
        Dim lr_Row As DataRow
        Try
            lr_Row = wodt_ProductDetail.Rows.Find(wl_OPStaticID)
            ' Done through wp_SetCboProduct so that a product no longer active still shows instead
            ' of leaving the combo empty.
            Call wp_SetCboProduct(lr_Row("ProdID"))
            ' A null brand is shown by selecting value -1, which matches no item and leaves the
            ' brand combo blank.
            If lr_Row.IsNull("bndID") = True Then
                cboBrand.SelectedValue = -1
            Else
                Call wp_SetCboBrand(lr_Row("bndID"))
            End If
            txtModel.Text = lr_Row.Item("opModel")
            ' The text-changed handlers run as quantity and then rate are assigned. The amount box
            ' therefore ends up as quantity × rate, not the stored Amount: stored Qty 2 and Rate 5
            ' show 10.
            txtAmount.Text = lr_Row.Item("Amount")
            txtQty.Text = lr_Row.Item("Qty")
            txtRate.Text = lr_Row.Item("Rate")
            ' Description may be null in the table, so it is checked before the assignment to
            ' avoid converting DBNull to text.
            If lr_Row.IsNull("opDescription") = True Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = lr_Row.Item("opDescription")
            End If
            lr_Row = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Selects ProductID in the product combo. An ID of 0 selects -1 and leaves the combo blank. If
    ''' the ID is not in the active-only list, for example product 42 made inactive after the order
    ''' was taken, the product name is fetched, a row is appended to the bound table and selected,
    ''' and wb_Reload_product is set so wp_Clear can restore the active list later.
    ''' </summary>
    Private Sub wp_SetCboProduct(ByVal ProductID As Integer)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lr_Row As DataRow
            Dim lo_Table As DataTable
            Dim ls_Result As String
            Dim ls_SQL As String
            If ProductID = 0 Then
                cboProduct.SelectedValue = -1
            Else
                cboProduct.SelectedValue = ProductID
                If cboProduct.SelectedIndex = -1 Then ' Product has become inactive 
                    'Get the Product information
                    lo_Table = cboProduct.DataSource
                    ' NewRow on the bound table gives a row with the same schema the combo's
                    ' display and value members expect.
                    lr_Row = lo_Table.NewRow
                    ls_SQL = "SELECT prodName FROM Product WHERE prodID=" & ProductID
                    ls_Result = clsDataStore.Access.GetSingleValue(ls_SQL)
                    lr_Row.Item("prodID") = ProductID
                    lr_Row.Item("prodName") = ls_Result
                    lo_Table.Rows.Add(lr_Row)
                    cboProduct.SelectedValue = ProductID
                    wb_Reload_product = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Brand version of wp_SetCboProduct: it appends an inactive brand to the bound list so the
    ''' saved brand still shows. It does not set wb_Reload_brand.
    ''' </summary>
    Private Sub wp_SetCboBrand(ByVal BrandID As Integer)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lr_Row As DataRow
            Dim lo_Table As DataTable
            Dim ls_Result As String
            Dim ls_SQL As String
            If BrandID = 0 Then
                cboBrand.SelectedValue = -1
            Else
                cboBrand.SelectedValue = BrandID
                If cboBrand.SelectedIndex = -1 Then ' Brand has become inactive 
                    'Get the Brand information
                    lo_Table = cboBrand.DataSource
                    lr_Row = lo_Table.NewRow
                    ls_SQL = "SELECT bndName FROM Brand WHERE bndID=" & BrandID
                    ls_Result = clsDataStore.Access.GetSingleValue(ls_SQL)
                    lr_Row.Item("bndID") = BrandID
                    lr_Row.Item("bndName") = ls_Result
                    lo_Table.Rows.Add(lr_Row)
                    cboBrand.SelectedValue = BrandID
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Backing field for CallingMenu.
    ''' </summary>
    Dim ll_CalledMenu As Long
    ''' <summary>
    ''' Reads the global lg_Edition and reshapes the form. Value 1 hides product search and widens
    ''' the product combo. Value 3 removes the brand row, moves model through description up in
    ''' 32-pixel steps and shortens the form to 420. Values 4 and 7 hide the filter button. Any
    ''' other value leaves the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        'Called when the window is first loaded.
        'Can be used to dynamically change the size of the form
        Dim lx_Exception As Exception
        Dim empId As Long
        Me.Cursor = Cursors.WaitCursor
        Try
            empId = lg_Edition
            Select Case empId
                Case 1
                    btnSearchProduct.Visible = False
                    cboProduct.Size = New Size(235, 24)
                Case 3
                    btnSearchProduct.Visible = False
                    lblBrand.Visible = False
                    cboBrand.Visible = False
                    btnAddBrand.Visible = False
                    btnRefreshBrand.Visible = False
                    ' Each label and text box pair sits 32 pixels below the previous one, with the
                    ' box 3 or 4 pixels above its label to line up baselines.
                    lblModel.Location = New Point(24, 129)
                    txtModel.Location = New Point(105, 125)
                    lblQty.Location = New Point(24, 161)
                    txtQty.Location = New Point(105, 158)
                    lblRate.Location = New Point(24, 193)
                    txtRate.Location = New Point(105, 190)
                    lblAmount.Location = New Point(24, 225)
                    txtAmount.Location = New Point(105, 222)
                    lblDescription.Location = New Point(24, 257)
                    txtDescription.Location = New Point(105, 254)
                    Me.Height = 420
                    ' Hiding the filter button also disables Ctrl+F, because the KeyDown handler
                    ' checks tsbFilter.Visible.
                    tsbFilter.Visible = False
                Case 4
                    tsbFilter.Visible = False
                Case 7
                    tsbFilter.Visible = False
            End Select
        Catch lx_Exception
            MsgBox(lx_Exception.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Close raises FormClosing, which resets the row key before the form goes away.
    ''' </summary>
    Private Sub wp_Close()
        '-----------------------------------------------------------------------------
        ' PROCEDURE		:	wp_Close
        ' DESCRIPTION	:	This procedure calls the form close
        ' PARAMETERS	:	NIL
        ' RETURNS		:	NIL
        '------------------------------------------------------------------------------
        Try
            Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shared save path for the Save button and Ctrl+O. Nothing is written unless validation
    ''' passes, and both wp_Add and wp_Edit close the form on success.
    ''' </summary>
    Private Sub wp_OK()
        '-----------------------------------------------------------------------------
        ' PROCEDURE		:	wp_OK
        ' DESCRIPTION	:	This procedure checks the form validity add or edits
        '                   records of the form
        ' PARAMETERS	:	NIL
        ' RETURNS		:	NIL
        '------------------------------------------------------------------------------
        Try
            If wf_Isvalid() = False Then
                Exit Sub
            End If
            ' A key of 0 means the form was opened for a new line; any other value is an existing
            ' row in the table.
            If wl_OPStaticID = 0 Then
                Call wp_Add()
            Else
                Call wp_Edit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the key means a reopened instance starts in add mode unless the caller sets
    ''' StaticID again.
    ''' </summary>
    Private Sub frmOrderProductDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        '-----------------------------------------------------------------------------
        ' PROCEDURE		:	frmOrderProductDetails_FormClosing
        ' DESCRIPTION	:	This procedure releases the form variables when form is closed
        ' PARAMETERS	:	sender As Object, e As System.Windows.Forms.FormClosingEventArgs
        ' RETURNS		:	NIL
        '------------------------------------------------------------------------------
        Try
            wl_OPStaticID = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Esc asks for confirmation before closing, Ctrl+O saves, and Ctrl+F toggles the filter panel.
    ''' These keys reach the form while a child control has focus only when the form's KeyPreview is
    ''' on.
    ''' </summary>
    Private Sub frmOrderProductDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Ans As Long
        Try
            If e.KeyValue = Keys.Escape Then
                ' MsgBox returns a MsgBoxResult, which is compared with vbYes. Any other answer
                ' leaves the form open.
                ll_Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Ans = vbYes Then
                    Call wp_Close()
                End If
            End If
            'Control key
            If e.Control = True Then
                ' KeyData holds the key plus its modifiers, so comparing with Control Or O matches
                ' exactly Ctrl+O and not Ctrl+Shift+O.
                Dim lk_KeyData As Keys = e.KeyData
                If lk_KeyData = (Keys.Control Or Keys.O) Then
                    'Save record
                    If btnSave.Enabled = True And btnSave.Visible = True Then
                        Call wp_OK()
                    End If
                ElseIf lk_KeyData = (Keys.F Or Keys.Control) Then
                    If tsbFilter.Enabled = True And tsbFilter.Visible = True Then
                        Call wp_ShowFilter()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order of steps: defaults, rights, combo fills, retrieval of the existing row, then edition
    ''' layout and remark length. Retrieval must follow the fills, and in edit mode the defaults are
    ''' overwritten by wp_Retrieve.
    ''' </summary>
    Private Sub frmOrderProductDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '---------------------------------------------------------------------------------------------
        ' Procedure		:	frmOrderProductDetails_Load
        ' Description	:	Executes the Form Load  Event
        ' Arguments	    :	sender As System.Object, e As System.EventArgs
        ' Return		:	NIL
        '----------------------------------------------------------------------------------------------
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Numbers assigned to Text are converted to strings. Each assignment raises
            ' TextChanged, so the amount box ends at 1 × 0 = 0 before any retrieval.
            txtQty.Text = 1
            txtAmount.Text = 0
            txtRate.Text = 0
            ' Decides whether the add-product and add-brand buttons are enabled before the user
            ' can reach them.
            Call wp_CheckRightsOnLoad()
            Call wp_Fill()
            If wl_OPStaticID > 0 Then
                Call wp_Retrieve()
            End If
            Call wp_SetControlEdition()
            Call wp_SetRemarkLength()
            Me.WindowState = FormWindowState.Normal
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Caps the description box at 100 characters for edition value 1 and at 250 for values 2, 3,
    ''' 4, 5 and 7. Value 6 and values outside 1 to 7 keep the designer limit.
    ''' </summary>
    Private Sub wp_SetRemarkLength()
        Dim empId As Long
        Try
            empId = lg_Edition
            Select Case empId
                Case 1 To 7
                    Select Case empId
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
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the amount whenever both quantity and rate are numeric; quantity 3 and rate 2.5
    ''' give 7.5. Otherwise the amount box is left as it was.
    ''' </summary>
    Private Sub txtQty_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQty.TextChanged
        Try
            If txtRate.Text = "" Or IsNumeric(txtRate.Text) = False Then
                Exit Sub
            End If
            ' The rate check comes first, so a blank rate stops the update even when the quantity
            ' is valid.
            If txtQty.Text = "" Or IsNumeric(txtQty.Text) = False Then
                Exit Sub
            End If
            If Not txtQty.Text = "" Then
                ' The Double product is turned into text using the current culture and is not
                ' rounded here. Rounding happens only when the row is saved.
                txtAmount.Text = CDbl(txtQty.Text) * CDbl(txtRate.Text)
                errProvider.SetError(txtQty, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same recomputation as txtQty_TextChanged, triggered by rate edits. It does not touch the
    ''' quantity error icon.
    ''' </summary>
    Private Sub txtRate_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRate.TextChanged
        Try
            If txtRate.Text = "" Or IsNumeric(txtRate.Text) = False Then
                Exit Sub
            End If
            If txtQty.Text = "" Or IsNumeric(txtQty.Text) = False Then
                Exit Sub
            End If
            txtAmount.Text = CDbl(txtQty.Text) * CDbl(txtRate.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fires only on a user choice, not when code sets SelectedValue, so wp_Retrieve does not
    ''' overwrite saved rate or description. It loads the product's price into the rate box, which
    ''' in turn updates the amount, and replaces the description.
    ''' </summary>
    Private Sub cboProduct_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.SelectionChangeCommitted
        '------------------------------------------------------------------------------------------------------
        ' Procedure     :   cboProduct_SelectionChangeCommitted
        ' Description   :   Raised on selection of Product
        ' Parameters    :   sender As Object, e As System.EventArgs)
        ' Return value  :   None
        '------------------------------------------------------------------------------------------------------
        Dim ln_ID As Long
        Dim ld_Result As New DataTable
        Dim ls_SQL As String
        Try
            ' A zero ID means nothing useful was picked, so no query is made.
            ln_ID = cboProduct.SelectedValue
            If ln_ID = 0 Then
                Exit Sub
            End If
            ls_SQL = "SELECT prodPrice, prodDescription FROM Product WHERE ProdID =" & ln_ID
            ld_Result = clsDataStore.Access.FillStatement(ls_SQL)
            ' A missing price shows 0. If the query returns no rows, Rows(0) throws and the Catch
            ' reports it.
            If ld_Result.Rows(0).IsNull("prodPrice") Then
                txtRate.Text = 0
            Else
                txtRate.Text = ld_Result.Rows(0).Item("prodPrice")
            End If
            If ld_Result.Rows(0).IsNull("prodDescription") Then
                txtDescription.Text = ""
            Else
                txtDescription.Text = ld_Result.Rows(0).Item("prodDescription")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation the dialog closes first and unsaved entries are lost. The handler then
    ''' shows the shared product form as an MDI child of ow_Main, or focuses it if it is already
    ''' open.
    ''' </summary>
    Private Sub btnAddProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProduct.Click
        '------------------------------------------------------------------------------------------------------
        ' Procedure     :   btnAddProduct_Click
        ' Description   :   Shows the Product Form
        ' Parameters    :   sender As System.Object, e As System.EventArgs
        ' Return value  :   None
        '------------------------------------------------------------------------------------------------------
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmProduct) Then
                    ObjFrmProduct = New frmProduct()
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
    ''' Reloads the full active product list, which removes any search filter and clears the
    ''' selection.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        '---------------------------------------------------------------------------------------------------------------
        ' Procedure 	:    btnRefresh_Click
        ' Description   :    Raised on clcik of Refresh button
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    None
        '---------------------------------------------------------------------------------------------------------------
        Try
            wp_Fill_combo_product()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnClose_Click
        ' Description   :    Raised on click of Close
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    none
        '-----------------------------------------------------------------------------------------------------------------
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnSave_Click
        ' Description   :    Raised on click of save
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    none
        '-----------------------------------------------------------------------------------------------------------------
        Try
            Call wp_OK()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Prompts for text and narrows the product list; see wp_FillProduct_Search.
    ''' </summary>
    Private Sub btnSearchProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchProduct.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnSearchProduct_Click
        ' Description   :    Showing The Search Box
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    none
        '-----------------------------------------------------------------------------------------------------------------
        Try
            Call wp_FillProduct_Search()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Asks for search text and rebinds the product combo to active products whose name contains
    ''' it. A blank answer, which is also what InputBox returns on Cancel, refills every combo
    ''' through wp_Fill. The selection is not cleared afterwards, and rate and description load only
    ''' when the user commits a choice.
    ''' </summary>
    Public Sub wp_FillProduct_Search()
        '------------------------------------------------------------------------------------------
        ' PROCEDURE 	: 	wp_FillProduct_Search
        ' Description	: 	Filling the Combo Based On The Search Value
        ' Arguments 	: 	NIL
        ' Return     	: 	NIL
        '------------------------------------------------------------------------------------------
        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim ls_Search As String
        Dim ls_SQL As String
        Try
            ls_Search = InputBox("Search Product", "")
            If ls_Search = "" Then      ' If No Search String Then Call Fill Function To Refill The Complete Elements In The Combos
                Call wp_Fill()
                Return
            End If
            ls_SQL = "SELECT ProdId,ProdName From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " "
            lo_ConditionBuilder.BaseQuery = ls_SQL
            ' Text with special characters is refused before it reaches the condition builder.
            If HasSpecialChr(ls_Search) Then
                MsgBox("Please enter Character and try again", MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            End If
            ' Adds a Contains condition on ProdName to the base query, which already filters to
            ' active products.
            lo_ConditionBuilder.Add("ProdName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, ls_Search, Nothing, True)
            ls_SQL = lo_ConditionBuilder.GetQuery()
            ls_SQL = ls_SQL & "  ORDER BY ProdName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProduct.DisplayMember = "ProdName"
            cboProduct.ValueMember = "ProdID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Enables the add-product and add-brand buttons from the profile's view right on the PRODUCT
    ''' and BRAND modules for gl_ProfileID. Any exception is swallowed without a message, leaving
    ''' the buttons as the designer set them.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Dim ls_SQL As String
        Dim lb_CanView As Boolean
        Try
            ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PRODUCT & " AND profID = " & gl_ProfileID
            lb_CanView = clsDataStore.Access.GetSingleValue(ls_SQL)
            If lb_CanView Then
                Me.btnAddProduct.Enabled = True
            Else
                Me.btnAddProduct.Enabled = False
            End If
            ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.BRAND & " AND profID = " & gl_ProfileID
            lb_CanView = clsDataStore.Access.GetSingleValue(ls_SQL)
            If lb_CanView Then
                Me.btnAddBrand.Enabled = True
            Else
                Me.btnAddBrand.Enabled = False
            End If
        Catch ex As Exception
        End Try
    End Sub


    ''' <summary>
    ''' Values for the CallingMenu property.
    ''' </summary>
    Public Enum eCallingMenuList
        My = 1
        Organization = 2
    End Enum
    ''' <summary>
    ''' Stored in ll_CalledMenu, a Long, with an implicit conversion in each direction.
    ''' </summary>
    Public Property CallingMenu() As eCallingMenuList
        Get
            Return ll_CalledMenu
        End Get
        Set(ByVal value As eCallingMenuList)
            ll_CalledMenu = value
        End Set
    End Property
    ''' <summary>
    ''' The toolbar renderer is assigned after InitializeComponent, because that call creates
    ''' TlStrip.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        'Set the toolstrip renderer
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub


    ''' <summary>
    ''' Reloads the active brand list and clears the brand selection.
    ''' </summary>
    Private Sub btnRefreshBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshBrand.Click
        '---------------------------------------------------------------------------------------------------------------
        ' Procedure 	:    btnRefreshBrand_Click
        ' Description   :    Raised on clcik of Refresh button
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    None
        '---------------------------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Combo_Brand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as btnAddProduct_Click, for the shared brand form held in go_objfrmBrand.
    ''' </summary>
    Private Sub btnAddBrand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBrand.Click
        '------------------------------------------------------------------------------------------------------
        ' Procedure     :   btnAddBrand_Click
        ' Description   :   Shows the Brand Form
        ' Parameters    :   sender As System.Object, e As System.EventArgs
        ' Return value  :   None
        '------------------------------------------------------------------------------------------------------
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(go_objfrmBrand) Then
                    go_objfrmBrand = New frmBrand()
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
    ''' Applies the filter panel's name and type values to the product list, clears the selection so
    ''' the user must choose, and hides the panel.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnFilter_Click
        ' Description   :    Showing The Filter Box
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    NIL
        '-----------------------------------------------------------------------------------------------------------------
        Try
            Call wp_FillComboProduct_Search()
            cboProduct.Text = ""
            cboProduct.Focus()
            cboProduct.SelectedIndex = -1
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Drops any filter by reloading all active products, then hides the panel.
    ''' </summary>
    Private Sub btnAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAll.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnAll_Click
        ' Description   :    Clicked On The All Button
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    NIL
        '-----------------------------------------------------------------------------------------------------------------
        Try
            Call wp_Fill_combo_product()
            cboProduct.Focus()
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toolbar route to the same toggle that Ctrl+F uses.
    ''' </summary>
    Private Sub tsbFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFilter.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    tsbFilter_Click
        ' Description   :    Calling The Function For Showing The Search Box
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    NIL
        '-----------------------------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Shows or hides the filter panel. When shown, the panel sits 350 pixels left of the toolbar's
    ''' right edge and 10 pixels below its top; a toolbar ending at x 600 places it at x 250.
    ''' </summary>
    Private Sub wp_ShowFilter()
        '------------------------------------------------------------------------------------------
        ' PROCEDURE 	: 	wp_ShowFilter
        ' Description	: 	Showing The Filter Box Based On A Condition
        ' Arguments 	: 	NIL
        ' Return     	: 	NIL
        '------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            If ultraFilter.Visible = False Then
                ultraFilter.Visible = True
                ultraFilter.Expanded = True
                ultraFilter.Location = New Point(TlStrip.Right - 350, TlStrip.Top + 10)
                ultraFilter.Focus()
            Else
                ' Focus moves to the product filter box before the panel is hidden.
                txtSProduct.Focus()
                ultraFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Point inside the filter panel where the left button went down. Dragging keeps this offset
    ''' under the cursor.
    ''' </summary>
    Dim ll_mloc As Point
    ''' <summary>
    ''' Records the grab point for ultraFilter_MouseMove. Other buttons leave the previous point in
    ''' place.
    ''' </summary>
    Private Sub ultraFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseDown
        '------------------------------------------------------------------------------------------
        ' PROCEDURE 	: 	ultraFilter_MouseDown
        ' Description	: 	Holding The Left Mouse Button Over The Filter Box
        ' Arguments 	: 	NIL
        ' Return     	: 	NIL
        '------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location 'mousedown location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub ultraFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraFilter.MouseMove
        '------------------------------------------------------------------------------------------
        ' PROCEDURE 	: 	ultraFilter_MouseMove
        ' Description	: 	Holding The Left Mouse Button Over The Filter Box And Drags It To A Free Space
        ' Arguments 	: 	NIL
        ' Return     	: 	NIL
        '------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Moves the panel by how far the cursor has drifted from the grab point. Grabbing
                ' at (20, 5) and moving to (30, 8) shifts it by (10, 3), which puts the grab point
                ' back under the cursor.
                ultraFilter.Location += CType(e.Location - CType(ll_mloc, Size), Size)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rebinds the product combo to active products whose name contains the filter text. A type
    ''' condition is added only when the type combo's value is above 0. Public, so other code can
    ''' apply the current filter.
    ''' </summary>
    Public Sub wp_FillComboProduct_Search()
        '------------------------------------------------------------------------------------------
        ' PROCEDURE 	: 	wp_FillComboProduct_Search
        ' Description	: 	Filling The Combo Based On The Filter Values
        ' Arguments 	: 	NIL
        ' Return     	: 	NIL
        '------------------------------------------------------------------------------------------
        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Dim lstr_ProdName As String
        Dim ls_SQL As String
        Try
            lstr_ProdName = txtSProduct.Text
            ls_SQL = "SELECT prodID,prodName,prodType_usrcID " & _
                     "From Product WHERE ProdIsActive = " & ClsValueParser.BooleanValue(True) & " "
            lo_ConditionBuilder.BaseQuery = ls_SQL
            lo_ConditionBuilder.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, lstr_ProdName, Nothing, True)
            If cboType.SelectedValue > 0 Then
                lo_ConditionBuilder.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If
            ls_SQL = lo_ConditionBuilder.GetQuery()
            ls_SQL = ls_SQL & "  ORDER BY prodName "
            cboProduct.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboProduct.DisplayMember = "prodName"
            cboProduct.ValueMember = "prodID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Fills the type filter with active child entries under eUsrParent.ProductType, sorted by
    ''' name. No entry is selected afterwards, so the type condition is off until the user picks
    ''' one.
    ''' </summary>
    Private Sub wp_FillCombo_Search_ProductType()
        '-----------------------------------------------------------------------------------
        ' Procedure	    : 	wp_FillCombo_Search_ProductType
        ' Description	: 	Filling The Combo With Filter Values Of The Product - Type
        ' Arg			: 	NIL
        ' Return		:   NIL 
        '------------------------------------------------------------------------------------
        Dim ls_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.ProductType & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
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
    ''' Hides the filter panel without applying it, so the product list stays as it was.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        '-----------------------------------------------------------------------------------------------------------------
        ' Procedure     :    btnSearchClose_Click
        ' Description   :    Calling The Function to Close The Search Box
        ' Parameters    :    sender As System.Object, e As System.EventArgs
        ' Return value  :    NIL
        '-----------------------------------------------------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Try
            ultraFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
