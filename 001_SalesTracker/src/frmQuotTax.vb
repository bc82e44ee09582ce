' Lets the user add, change or delete the taxes on a quotation. The tax DataTable, the product
' lines, the total and the key of the row to edit are given through properties that Load reads, so
' they must be set before the form loads. On load, the tax combo is filled from the active Tax
' rows and the grid is bound to the tax table. If staticid holds a key, that row's values go into
' the editors; otherwise the form starts with tax on all items. Ticking products changes the
' taxable amount and the comma list of item positions, and the percentage turns the taxable amount
' into a tax amount. OK validates, then either appends a new dirty row or rewrites the found row,
' recomputes the summed tax and closes; wb_AutoCalculate mutes the change handlers while values
' are written by code.
Imports System.ComponentModel

Public Class frmQuotTax
    Implements ITransaction

    ''' <summary>
    ''' Key of the tax row being edited, looked up with Rows.Find, so the tax table needs a primary
    ''' key. Zero means a new tax, and wp_Ok uses it to choose between add and edit. A grid click
    ''' sets it from qtStaticID; wp_Clear and the Closing handler reset it to zero.
    ''' </summary>
    Private wl_TstaticID As Long
    ''' <summary>
    ''' The caller's tax table, edited in place and bound to the grid; deletions only flag rows with
    ''' IsDeleted and IsDirty, and no row is removed here.
    ''' </summary>
    Private wodt_TaxDetail As DataTable
    ''' <summary>
    ''' Product lines of the quotation; each row's qdAmount and prodName feed the product checklist,
    ''' and the row order fixes the item numbers.
    ''' </summary>
    Private wodt_PISproducts As DataTable
    ''' <summary>
    ''' Full taxable amount; wp_Clear, Load and choosing All Items write it into txtTDTaxAmount.
    ''' </summary>
    Private wd_TotalAmt As Double
    ''' <summary>
    ''' Only read and written through SetBilledAmt in this class.
    ''' </summary>
    Private wd_BillAmt As Double
    ''' <summary>
    ''' Set by wp_Add from the tax combo, with 0 when no tax is selected.
    ''' </summary>
    Private wl_TaxID As Long
    ''' <summary>
    ''' Holds an eCallingMenuList value as a Long; pCallingMenu converts in both directions.
    ''' </summary>
    Private ll_CalledMenu As Long
    ''' <summary>
    ''' When False, every change handler that tests it exits at once. wp_Retrieve clears it while it
    ''' writes loaded values, so the handlers don't recompute amounts from half-loaded fields, and
    ''' it sets the flag back in both the normal path and the Catch.
    ''' </summary>
    Private wb_AutoCalculate As Boolean = True
    ''' <summary>
    ''' wp_Edit sets this True first and False only after every step succeeds. An exception caught
    ''' inside wp_Edit therefore leaves it True, and wp_Ok keeps the form open.
    ''' </summary>
    Private wb_EditFailed As Boolean

    ''' <summary>
    ''' Chooses which open quotation form's txtGrossTotal the ItemCheck handler compares with the
    ''' taxable amount.
    ''' </summary>
    Public Enum eCallingMenuList
        My = 1
        Organization = 2
        Coordinator = 3
        Team = 4
    End Enum

    ''' <summary>
    ''' Total taxable amount when tax applies to all items.
    ''' </summary>
    Public Property SetTotalAmt() As Double
        Get
            Return wd_TotalAmt
        End Get
        Set(ByVal Value As Double)
            wd_TotalAmt = Value
        End Set
    End Property

    Public Property SetBilledAmt() As Double
        Get
            Return wd_BillAmt
        End Get
        Set(ByVal Value As Double)
            wd_BillAmt = Value
        End Set
    End Property

    ''' <summary>
    ''' Must have qdAmount and prodName columns; wp_FillChkLstProduct reads it during Load, so it
    ''' must be set first.
    ''' </summary>
    Public Property dtProdDetail() As DataTable
        Get
            Return wodt_PISproducts
        End Get
        Set(ByVal Value As DataTable)
            wodt_PISproducts = Value
        End Set
    End Property

    ''' <summary>
    ''' Columns read or written here include TaxID, taxName, qtaxTaxableItem, qtaxTaxableAmount,
    ''' qtaxPercentage, qtaxAmount, IsDirty, IsDeleted and qtStaticID. wp_AddTableStyles also
    ''' reaches columns by index 0 to 10, so the column order matters as well.
    ''' </summary>
    Public Property dtTax() As DataTable
        Get
            Return wodt_TaxDetail
        End Get
        Set(ByVal Value As DataTable)
            wodt_TaxDetail = Value
        End Set
    End Property

    ''' <summary>
    ''' A nonzero key before load opens that tax row for editing; zero opens the form for a new tax.
    ''' </summary>
    Public Property staticid() As Long
        Get
            Return wl_TstaticID
        End Get
        Set(ByVal Value As Long)
            wl_TstaticID = Value
        End Set
    End Property

    ''' <summary>
    ''' Must be set before the user ticks products, because ItemCheck picks the calling form's gross
    ''' total by this value.
    ''' </summary>
    Public Property pCallingMenu() As frmQuotTax.eCallingMenuList
        Get
            Return ll_CalledMenu
        End Get
        Set(ByVal pValue As frmQuotTax.eCallingMenuList)
            ll_CalledMenu = pValue
        End Set
    End Property

    ''' <summary>
    ''' Escape asks before closing. Ctrl+N and Ctrl+O run New and OK only when the matching button
    ''' is both enabled and visible, so the shortcuts follow the same availability as the buttons.
    ''' </summary>
    Private Sub frmQuotTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim ll_Ans As Long

            If e.KeyValue = Keys.Escape Then
                ll_Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_Ans = MsgBoxResult.Yes Then wp_Close()
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then wp_New()
                    Case Keys.Control + Keys.O
                        If btnOk.Enabled = True And btnOk.Visible = True Then wp_Ok()
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only editions 3, 4, 5 and 7 change anything, and 6 falls in the outer range but matches no
    ''' inner case. Edition 3 hides the product list and item field, forces tax on all items and
    ''' shrinks the layout; 4, 5 and 7 only set the height. Load calls this after the product list
    ''' is filled and before wp_Retrieve.
    ''' </summary>
    Private Sub wp_SetEdition()
        Try
            Select Case modLogin.lg_Edition
                Case 3 To 7
                    Select Case modLogin.lg_Edition
                        Case 3
                            Me.lblProducts.Visible = False
                            Me.chklstboxProduct.Visible = False
                            Me.lblTDItems.Visible = False
                            Me.txtTDItems.Visible = False
                            Me.cboTaxOn.SelectedValue = eTaxOn.AllItems
                            ' Disabling the combo keeps edition 3 on all items, since the product
                            ' controls it would need are hidden.
                            Me.cboTaxOn.Enabled = False
                            Me.lblTaxableAmount.Location = New Point(44, 131)
                            Me.txtTDTaxAmount.Location = New Point(158, 128)
                            Me.txtTDTaxAmount.Width = 148
                            Me.Size = New Size(360, 260)

                        Case 4
                            Me.Height = 335

                        Case 7
                            Me.Height = 335

                        Case 5
                            Me.Height = 335

                    End Select
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters. The grid is bound before wp_AddTableStyles, which indexes its columns. The
    ''' product list is filled before wp_Retrieve, whose wp_SelectItems ticks items by position.
    ''' wp_SetEdition runs before the new-or-edit branch, so a loaded row can still set the tax
    ''' scope.
    ''' </summary>
    Private Sub frmPISTax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Call wp_CheckRightsOnLoad()
            Call wp_Fill()
            Me.grdtax.DataSource = wodt_TaxDetail
            Call wp_AddTableStyles()
            ' These writes run the TextChanged handlers, because wb_AutoCalculate is still True
            ' here.
            Me.txtTDTaxAmount.Text = wd_TotalAmt
            Me.txtTDPercentage.Text = 0
            Me.txtTDAmount.Text = 0

            Call wp_FillChkLstProduct()

            Call wp_SetEdition()

            ' Setting SelectedIndex raises cboTaxOn_SelectedIndexChanged, which acts on the
            ' combo's displayed text.
            If wl_TstaticID = 0 Then
                Me.cboTaxOn.SelectedIndex = eTaxOn.AllItems
                Me.lblProducts.Enabled = False
                Me.chklstboxProduct.Enabled = False
            Else
                Call wp_Retrieve()
            End If
            Me.cboTax.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Zeroing the key makes a reused instance load as a new tax unless staticid is set again.
    ''' </summary>
    Private Sub frmPISTax_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_TstaticID = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Item positions follow the row order of dtProdDetail, and the stored item list ("1,3")
    ''' depends on that order. Each item is a row of dtProdDetail, whose qdAmount is the line amount
    ''' that ItemCheck adds or subtracts.
    ''' </summary>
    Private Sub wp_FillChkLstProduct()
        Dim ldr_PIS As DataRow
        Dim ls_ListItem As Short = 1

        ' The DataSource must be cleared before Items.Clear, since a bound list's Items cannot be
        ' changed.
        Me.chklstboxProduct.DataSource = Nothing
        Me.chklstboxProduct.Items.Clear()

        For Each ldr_PIS In dtProdDetail.Rows
            Me.chklstboxProduct.Items.Add(ls_ListItem & " - " & ldr_PIS.Item("qdAmount") & " - " & ldr_PIS.Item("prodName"))
            ls_ListItem = ls_ListItem + 1
        Next

        ' Once bound, each item is a DataRowView, which ItemCheck casts to read qdAmount and which
        ' KeyPress and SelectedIndexChanged locate with Items.IndexOf.
        Me.chklstboxProduct.DataSource = dtProdDetail
        Me.chklstboxProduct.DisplayMember = "prodName"
        Me.chklstboxProduct.ValueMember = "qdAmount"
    End Sub

    ''' <summary>
    ''' Fills the tax combo with active taxes, showing taxname and holding taxid as the value.
    ''' </summary>
    Private Sub wp_FillTax()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT taxid,taxname,taxPercentage FROM Tax WHERE TaxIsActive = " & ClsValueParser.BooleanValue(True)
            Me.cboTax.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            Me.cboTax.DisplayMember = "taxname"
            Me.cboTax.ValueMember = "taxid"

            ' Selecting index 0 and then -1 leaves the bound combo with nothing chosen.
            ' SelectedValue stays Nothing until the user picks, and wf_Isvalid checks for that.
            If Me.cboTax.Items.Count > 0 Then
                Me.cboTax.SelectedIndex = 0
                Me.cboTax.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' All four checks run every time and each sets or clears its own error marker, so every
    ''' problem shows at once, and focus ends on the last failing field. The result is True only
    ''' when all pass; if an exception is raised, the message is shown and the function returns its
    ''' default False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim lb_IsValid As Boolean
        Try
            lb_IsValid = True

            ' Or evaluates both sides, so for non-numeric text CDbl raises an exception, which the
            ' Catch reports.
            If Not IsNumeric(Trim(Me.txtTDTaxAmount.Text)) Or CDbl(Trim(Me.txtTDTaxAmount.Text)) = 0 Then
                lb_IsValid = False
                Me.errProvider.SetError(txtTDTaxAmount, "Please select Items to impose Tax.")
                Me.txtTDTaxAmount.Focus()
            Else
                Me.errProvider.SetError(txtTDTaxAmount, "")
            End If

            If IsNothing(Me.cboTax.SelectedValue) Then
                lb_IsValid = False
                Me.errProvider.SetError(cboTax, "Please select a Tax.")
                Me.cboTax.Focus()
            Else
                Me.errProvider.SetError(cboTax, "")
            End If

            If Not IsNumeric(Trim(Me.txtTDAmount.Text)) Or CDbl(Trim(Me.txtTDAmount.Text)) = 0 Then
                lb_IsValid = False
                Me.errProvider.SetError(Me.txtTDAmount, "Please enter the Amount in Numeric.")
                Me.txtTDAmount.Focus()
            Else
                Me.errProvider.SetError(txtTDAmount, "")
            End If

            ' The limit is on the length of the comma list. Ticking items 1 to 38 gives 9
            ' one-digit and 29 two-digit numbers, which is 67 digits, plus 37 commas, for 104
            ' characters, so it fails.
            If CDbl(Trim(Me.txtTDItems.Text.Length)) > 100 Then
                lb_IsValid = False
                Me.errProvider.SetError(txtTDItems, "Items has reached the maximum limit of 100 Characters " & vbCrLf & "Please unselect the item and try again!")
                Me.chklstboxProduct.Focus()
            Else
                Me.errProvider.SetError(txtTDItems, "")
            End If

            If lb_IsValid = False Then
                wf_Isvalid = False
                Exit Function
            End If

            wf_Isvalid = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' The row is taken from NewRow before the Try, so it has the tax table's schema; only Rows.Add
    ''' makes it part of the table. If an exception comes before that, nothing is added, and the
    ''' catch only shows the message.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim dr_Data As DataRow

        dr_Data = wodt_TaxDetail.NewRow
        Try
            Dim ls_TaxItems As String
            Dim lb_Plus As Boolean
            Dim li_index As Integer

            If Me.txtTDItems.Text = "" Then
                ls_TaxItems = ""
            Else
                ls_TaxItems = Trim(Me.txtTDItems.Text)
            End If

            If Me.lblSign.Text = "+" Then
                lb_Plus = True
            ElseIf Me.lblSign.Text = "-" Then
                lb_Plus = False
            End If

            If IsNothing(Me.cboTax.SelectedValue) Then
                wl_TaxID = 0
            Else
                wl_TaxID = CLng(Me.cboTax.SelectedValue)
            End If

            dr_Data("TaxID") = wl_TaxID
            dr_Data("taxName") = Me.cboTax.Text
            dr_Data("qtaxTaxableItem") = ls_TaxItems
            ' Taxable and tax amounts are rounded to 2 places. The percentage goes through Val, so
            ' an empty percentage is stored as 0.
            dr_Data("qtaxTaxableAmount") = Math.Round(CDbl(Me.txtTDTaxAmount.Text), 2)
            dr_Data("qtaxPercentage") = CDbl(Val(Me.txtTDPercentage.Text))
            dr_Data("qtaxAmount") = Math.Round(CDbl(Me.txtTDAmount.Text), 2)
            dr_Data("IsDirty") = True

            wodt_TaxDetail.Rows.Add(dr_Data)

            ' The summed tax is recomputed after the row is in the table, so the new amount is
            ' included.
            Call wp_CalculateTaxDifference()

            ' Unticking an item that was ticked runs ItemCheck, which subtracts its qdAmount from
            ' txtTDTaxAmount.
            For li_index = 0 To Me.chklstboxProduct.Items.Count - 1
                Me.chklstboxProduct.SetItemCheckState(li_index, CheckState.Unchecked)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            dr_Data = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Returns the editors to a new-tax state and zeroes the key, so the next OK adds a row.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Dim li_index As Short

        Me.txtTDPercentage.Text = 0
        Me.txtTDAmount.Text = 0
        Me.txtTDTaxAmount.Text = 0
        Me.txtTDItems.Text = ""
        Me.lblSign.Text = "+"
        If Me.cboTax.Items.Count > 0 Then
            Me.cboTax.SelectedIndex = 0
            Me.cboTax.SelectedIndex = -1
        End If
        wl_TstaticID = 0

        For li_index = 0 To Me.chklstboxProduct.Items.Count - 1
            Me.chklstboxProduct.SetItemCheckState(li_index, CheckState.Unchecked)
        Next

        ' Written after the unticking loop, whose ItemCheck calls change the taxable box, so the
        ' full total wins.
        Me.txtTDTaxAmount.Text = wd_TotalAmt

        Me.errProvider.SetError(txtTDTaxAmount, "")
        Me.errProvider.SetError(cboTax, "")
        Me.errProvider.SetError(txtTDAmount, "")
        Me.errProvider.SetError(txtTDPercentage, "")
        Me.errProvider.SetError(txtTDItems, "")
        Me.cboTax.Focus()
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Finds the row by wl_TstaticID and writes the editors' texts into it; the DataTable converts
    ''' each text to its column type. It marks the row dirty and recomputes the summed tax. If no
    ''' row matches, or a text can't be converted, the exception is shown and wb_EditFailed stays
    ''' True.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lb_Plus As Boolean
        Dim ll_Row As Long
        Dim ls_TaxItems As String
        Dim ldr_TempTax As DataRow

        Try
            wb_EditFailed = True
            If Me.txtTDItems.Text = "" Then
                ls_TaxItems = ""
            Else
                ls_TaxItems = Trim(Me.txtTDItems.Text)
            End If

            If Me.lblSign.Text = "+" Then
                lb_Plus = True
            ElseIf Me.lblSign.Text = "-" Then
                lb_Plus = False
            End If

            ldr_TempTax = wodt_TaxDetail.Rows.Find(wl_TstaticID)
            ll_Row = wodt_TaxDetail.Rows.IndexOf(ldr_TempTax)

            wodt_TaxDetail.Rows(ll_Row).Item("taxID") = Me.cboTax.SelectedValue
            wodt_TaxDetail.Rows(ll_Row).Item("taxName") = Me.cboTax.Text
            ' Both branches store the item list text as it is, with an empty list meaning all
            ' items.
            wodt_TaxDetail.Rows(ll_Row).Item("qtaxTaxableItem") = IIf(Me.txtTDItems.Text = "", "", Me.txtTDItems.Text)
            wodt_TaxDetail.Rows(ll_Row).Item("qtaxTaxableAmount") = Me.txtTDTaxAmount.Text

            ' An empty percentage is stored as 0, which marks a fixed-amount tax for wp_Retrieve.
            If Me.txtTDPercentage.Text = "" Then
                wodt_TaxDetail.Rows(ll_Row).Item("qtaxPercentage") = 0
            Else
                wodt_TaxDetail.Rows(ll_Row).Item("qtaxPercentage") = Me.txtTDPercentage.Text
            End If

            wodt_TaxDetail.Rows(ll_Row).Item("qtaxAmount") = Me.txtTDAmount.Text
            wodt_TaxDetail.Rows(ll_Row).Item("IsDirty") = True

            Call wp_CalculateTaxDifference()
            wb_EditFailed = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only the tax combo is filled here; the product list is filled separately in Load.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Call wp_FillTax()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for wl_TstaticID into the editors with the handlers muted, so the stored
    ''' taxable and tax amounts are kept rather than recomputed. An empty item list means all items;
    ''' otherwise the scope is switched to selected items and the listed positions are ticked. A
    ''' zero or empty percentage marks a fixed-amount tax, whose amount box is opened for typing.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ldr_TempTax As DataRow
        Dim ls_TaxItems As String

        Try
            ldr_TempTax = wodt_TaxDetail.Rows.Find(wl_TstaticID)

            wb_AutoCalculate = False

            Me.txtTDPercentage.Text = ldr_TempTax.Item("qtaxPercentage")
            Me.txtTDTaxAmount.Text = ldr_TempTax.Item("qtaxTaxableAmount")
            Me.txtTDAmount.Text = ldr_TempTax.Item("qtaxAmount")
            If ldr_TempTax.IsNull("TaxID") Then
                Me.cboTax.SelectedValue = -1
            Else
                ' wp_SetCboTax also copes with a tax that is no longer active and so is not in the
                ' combo.
                Call wp_SetCboTax(ldr_TempTax.Item("TaxID"))
            End If
            Me.txtTDItems.Text = ldr_TempTax.Item("qtaxTaxableItem")

            If Me.txtTDItems.Text = "" Then
                Me.cboTaxOn.SelectedIndex = eTaxOn.AllItems
                Me.lblProducts.Enabled = False
                Me.chklstboxProduct.Enabled = False
            Else
                Me.cboTaxOn.SelectedIndex = eTaxOn.SelectedItems
                Me.lblProducts.Enabled = True
                Me.chklstboxProduct.Enabled = True
            End If

            ' Ticking here runs ItemCheck, but that exits while wb_AutoCalculate is False, so the
            ' loaded taxable amount stays as stored.
            If Me.cboTaxOn.Text = "Selected Items" Then
                Call wp_SelectItems()
            End If

            If Me.cboTax.Text <> "" Then

                If Me.txtTDPercentage.Text = "" Or Me.txtTDPercentage.Text = "0" Then

                    Me.txtTDAmount.ReadOnly = False

                    Me.txtTDAmount.BackColor = Color.White
                End If
            End If

            wb_AutoCalculate = True

        Catch ex As Exception
            wb_AutoCalculate = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Selects the tax by id. If the combo doesn't hold it (the combo lists only active taxes), it
    ''' reads that tax's name and appends a row to the combo's own table, so a stored tax still
    ''' shows by name. A TaxID of 0 selects nothing.
    ''' </summary>
    Private Sub wp_SetCboTax(ByVal TaxID As Long)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ldr_NewRow As DataRow
            Dim StrSQL As String
            Dim StrTax As String
            Dim dt_table As DataTable

            If TaxID = 0 Then
                Me.cboTax.SelectedValue = -1
            Else
                Me.cboTax.SelectedValue = CInt(TaxID)

                ' SelectedIndex stays -1 after the assignment when no combo row has this value.
                If Me.cboTax.SelectedIndex = -1 Then
                    dt_table = Me.cboTax.DataSource

                    ldr_NewRow = dt_table.NewRow

                    StrSQL = "SELECT taxName FROM Tax WHERE taxID=" & TaxID
                    StrTax = clsDataStore.Access.GetSingleValue(StrSQL)

                    ldr_NewRow("taxID") = TaxID
                    ldr_NewRow("taxName") = StrTax

                    dt_table.Rows.Add(ldr_NewRow)

                    Me.cboTax.SelectedValue = CInt(TaxID)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Columns are reached by index. Only 4 (Tax Name), 7 (%), 8 (Amount) and 10 (IsDirty) are
    ''' shown, and the rest are hidden. The grid must already be bound to a table with at least 11
    ''' columns.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            Me.grdtax.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdtax
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).HeaderText = "Tax Name"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
                .Columns(6).Visible = False
                .Columns(7).HeaderText = "%"
                .Columns(7).Width = 60
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).HeaderText = "Amount"
                .Columns(8).Width = 90
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).Visible = False
                .Columns(10).Visible = True
                .Columns(10).HeaderText = "IsDirty"
                .Columns(10).Width = 90
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).ReadOnly = True
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Raised only for the user's own pick, not for SelectedValue set by code. Reads the tax's
    ''' percentage and fixed amount. A null or 0 percentage empties txtTDPercentage and puts the
    ''' fixed amount into txtTDAmount. Otherwise the percentage text is set, and its TextChanged
    ''' handler computes the amount; for example, 12.5 on a taxable 1000 gives 125.
    ''' </summary>
    Private Sub cboTax_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTax.SelectionChangeCommitted
        Try
            If wb_AutoCalculate = False Then Exit Sub

            ' A SelectedValue of Nothing converts to 0 and so exits here.
            Dim ll_TaxID As Long = Me.cboTax.SelectedValue
            If ll_TaxID = 0 Then Exit Sub

            Dim StrSQL As String
            Dim dt_taxPercentage As DataTable
            Dim lp_TaxPercent As Double
            Dim lp_TaxAmount As Double

            StrSQL = "SELECT taxPercentage,taxAmount FROM Tax WHERE TaxID=" & ll_TaxID
            dt_taxPercentage = clsDataStore.Access.FillStatement(StrSQL)

            If dt_taxPercentage.Rows.Count > 0 Then
                If IsDBNull(dt_taxPercentage.Rows(0).Item("taxPercentage")) Then
                    lp_TaxPercent = 0
                Else
                    lp_TaxPercent = dt_taxPercentage.Rows(0).Item("taxPercentage")
                End If

                If dt_taxPercentage.Rows(0).IsNull("TaxAmount") Then
                    lp_TaxAmount = 0
                Else
                    lp_TaxAmount = dt_taxPercentage.Rows(0).Item("TaxAmount")
                End If

                If lp_TaxPercent = 0 Then
                    Me.txtTDPercentage.Text = ""
                Else
                    Me.txtTDPercentage.Text = lp_TaxPercent.ToString
                End If
            End If

            ' When the query returns no rows, lp_TaxAmount keeps 0, so an empty percentage then
            ' writes 0 as the amount.
            If Trim(Me.txtTDPercentage.Text) = "" Then
                Me.txtTDAmount.Text = lp_TaxAmount
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' e.CurrentValue is the state before the change, so ticking adds the item's qdAmount and
    ''' unticking subtracts it. First, if the taxable amount still equals the calling form's gross
    ''' total and no items are listed, it is reset to 0, so the sum starts from the first tick. With
    ''' a gross of 800 and items of 500 and 300: tick 1 gives 500, tick 2 gives 800, and unticking 1
    ''' gives 300. txtTDItems still holds the previous list during this event.
    ''' </summary>
    Private Sub chklstboxProduct_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles chklstboxProduct.ItemCheck

        Try
            If wb_AutoCalculate = False Then Exit Sub

            Select Case pCallingMenu
                Case eCallingMenuList.My
                    If CDbl(Val(Me.txtTDTaxAmount.Text)) = CDbl(Val(ObjectForm.ObjfrmMy_Quotation.txtGrossTotal.Text)) And Me.txtTDItems.Text = "" Then
                        Me.txtTDTaxAmount.Text = 0
                    End If

                Case eCallingMenuList.Coordinator
                    If CDbl(Val(Me.txtTDTaxAmount.Text)) = CDbl(Val(ObjectForm.go_FrmQuotation_Coordinator.txtGrossTotal.Text)) And Me.txtTDItems.Text = "" Then
                        Me.txtTDTaxAmount.Text = 0
                    End If

                Case eCallingMenuList.Team
                    If CDbl(Val(Me.txtTDTaxAmount.Text)) = CDbl(Val(ObjectForm.go_FrmQuotation_Team.txtGrossTotal.Text)) And Me.txtTDItems.Text = "" Then
                        Me.txtTDTaxAmount.Text = 0
                    End If

                Case eCallingMenuList.Organization
                    If CDbl(Val(Me.txtTDTaxAmount.Text)) = CDbl(Val(ObjectForm.ObjfrmOrg_Quotation.txtGrossTotal.Text)) And Me.txtTDItems.Text = "" Then
                        Me.txtTDTaxAmount.Text = 0
                    End If
            End Select

            If e.CurrentValue = CheckState.Checked Then
                ' Unticking when the taxable amount is already 0 leaves it at 0.
                If CDbl(Me.txtTDTaxAmount.Text) = 0 Then
                    Exit Sub
                End If
                ' Math.Round rounds to 2 places. For example, 1250.40 -
                ' 300.25 = 950.15 stays 950.15.
                Me.txtTDTaxAmount.Text = Math.Round(CDbl(Me.txtTDTaxAmount.Text) - CDbl(CType(Me.chklstboxProduct.Items(e.Index), DataRowView).Item("qdAmount")), 2)

            ElseIf e.CurrentValue = CheckState.Unchecked Then
                ' This write raises txtTaxableAmount_TextChanged, which recomputes the tax amount
                ' from the percentage.
                Me.txtTDTaxAmount.Text = CDbl(Me.txtTDTaxAmount.Text) + CDbl(CType(Me.chklstboxProduct.Items(e.Index), DataRowView).Item("qdAmount"))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds txtTDItems as the 1-based positions of the ticked items in list order; for example,
    ''' ticks on the first and third items give "1,3". Because + binds tighter than &amp;, each
    ''' position is computed before it is joined.
    ''' </summary>
    Private Sub chklstboxProduct_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles chklstboxProduct.KeyPress
        Dim ls_Items As String = ""
        Dim li_checked As Object
        Try
            If wb_AutoCalculate = False Then Exit Sub

            Me.txtTDItems.Text = ""

            For Each li_checked In Me.chklstboxProduct.CheckedItems
                If ls_Items = "" Then
                    ls_Items = Me.chklstboxProduct.Items.IndexOf(li_checked) + 1
                ElseIf ls_Items <> "" Then
                    ls_Items = ls_Items & "," & Me.chklstboxProduct.Items.IndexOf(li_checked) + 1
                End If
            Next

            Me.txtTDItems.Text = ls_Items

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            li_checked = Nothing
            ls_Items = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same rebuild as the KeyPress handler, run when the highlighted item changes, as a mouse
    ''' click does.
    ''' </summary>
    Private Sub chklstboxProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chklstboxProduct.SelectedIndexChanged
        Dim ls_Items As String = ""
        Dim li_checked As Object
        Try
            If wb_AutoCalculate = False Then Exit Sub

            Me.txtTDItems.Text = ""

            For Each li_checked In Me.chklstboxProduct.CheckedItems
                If ls_Items = "" Then
                    ls_Items = Me.chklstboxProduct.Items.IndexOf(li_checked) + 1
                ElseIf ls_Items <> "" Then
                    ls_Items = ls_Items & "," & Me.chklstboxProduct.Items.IndexOf(li_checked) + 1
                End If
            Next

            Me.txtTDItems.Text = ls_Items

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            li_checked = Nothing
            ls_Items = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Copies the clicked grid row into the editors and sets wl_TstaticID, so OK edits that row and
    ''' Delete targets it. The percentage is written first and the stored amount last, so the stored
    ''' amount overwrites whatever the percentage and taxable handlers recompute in between.
    ''' </summary>
    Private Sub grdtax_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdtax.CellClick
        Try
            If Me.grdtax.RowCount = 0 Then Exit Sub

            wl_TstaticID = CLng(Me.grdtax.CurrentRow.Cells("qtStaticID").Value)

            Me.txtTDPercentage.Text = Me.grdtax.CurrentRow.Cells("qtaxPercentage").Value
            Me.txtTDTaxAmount.Text = Me.grdtax.CurrentRow.Cells("qtaxTaxableAmount").Value
            Me.txtTDAmount.Text = Me.grdtax.CurrentRow.Cells("qtaxAmount").Value
            Me.cboTax.SelectedValue = CInt(Me.grdtax.CurrentRow.Cells("TaxID").Value)
            Me.txtTDItems.Text = Me.grdtax.CurrentRow.Cells("qtaxTaxableItem").Value

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes the tax amount as taxable times percentage over 100; for example, 2000 at 18
    ''' gives 360. An empty or zero percentage means a fixed-amount tax and is left alone. If any of
    ''' the three values is not numeric, the taxable box is set to 0, which runs this handler again
    ''' with numeric text.
    ''' </summary>
    Private Sub txtTaxableAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTDTaxAmount.TextChanged
        Try
            If wb_AutoCalculate = False Then Exit Sub
            If Me.txtTDPercentage.Text = "" Then Exit Sub

            If Me.txtTDTaxAmount.Text = "" Or Me.txtTDPercentage.Text = "" Or Me.txtTDTaxAmount.Text = "" Or _
                                             Not IsNumeric(Me.txtTDAmount.Text) Or Not IsNumeric(Me.txtTDPercentage.Text) Or Not IsNumeric(Me.txtTDTaxAmount.Text) Then
                Me.txtTDTaxAmount.Text = 0
            Else
                If Me.txtTDPercentage.Text = "" Or Me.txtTDPercentage.Text = "0" Then Exit Sub
                Me.txtTDAmount.Text = Val(Me.txtTDTaxAmount.Text) * Val(Me.txtTDPercentage.Text) / 100
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With a numeric, nonzero percentage, the amount becomes the rounded percentage share of the
    ''' taxable amount; for example, 7.5 on 1234.56 gives 92.592, shown as 92.59. Then an empty
    ''' percentage unlocks the amount box for a fixed amount and zeroes it, and any other text locks
    ''' it and grays it.
    ''' </summary>
    Private Sub txtPercentage_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTDPercentage.TextChanged
        Try
            If wb_AutoCalculate = False Then Exit Sub

            If IsNumeric(Me.txtTDPercentage.Text) Then
                If Me.txtTDPercentage.Text = "" Then
                    Me.txtTDPercentage.Text = 0
                End If

                If Trim(Me.txtTDAmount.Text) = "" Then
                    Me.txtTDAmount.Text = 0
                End If

                ' The string is compared with a number, so VB converts it to Double, and "0.0"
                ' counts as zero too.
                If Trim(Me.txtTDPercentage.Text) <> 0 Then
                    If Me.txtTDAmount.Text = "" Or Me.txtTDPercentage.Text = "" Or Me.txtTDAmount.Text = "" Or _
                                             Not IsNumeric(Me.txtTDAmount.Text) Or Not IsNumeric(Me.txtTDPercentage.Text) Or Not IsNumeric(Me.txtTDTaxAmount.Text) Then
                        Exit Sub
                    End If
                    Me.txtTDAmount.Text = Math.Round((CDbl(Me.txtTDPercentage.Text) / 100) * CDbl(Me.txtTDTaxAmount.Text), 2)
                End If
            End If

            If Me.txtTDPercentage.Text = "" Then
                Me.txtTDAmount.ReadOnly = False
                Me.txtTDAmount.BackColor = Color.White
                Me.txtTDAmount.Text = 0
            Else
                Me.txtTDAmount.ReadOnly = True
                Me.txtTDAmount.BackColor = Color.Gainsboro
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A new tax only needs the editors reset, which wp_Clear does, including zeroing the key.
    ''' </summary>
    Private Sub wp_New()
        Try
            Call wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Call wp_DeleteTax()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current grid row as deleted and dirty instead of removing it, and only when a row
    ''' was picked, so wl_TstaticID is above 0. The row comes from the grid's current row, which
    ''' matches wl_TstaticID after a CellClick. It takes the editor's tax amount off the gross, then
    ''' sets tax as gross minus total; for example, gross 1180, amount 180 and total 1000 give 1000
    ''' and 0. wp_Clear runs last, because it zeroes txtTDAmount.
    ''' </summary>
    Private Sub wp_DeleteTax()
        Dim ll_Row As Long
        Try
            If grdtax.RowCount = 0 Then
                MsgBox(" Please Select A Quotation Tax to Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If wl_TstaticID > 0 Then
                ll_Row = CLng(Me.grdtax.CurrentRow.Cells("qtStaticID").Value)
                wodt_TaxDetail.Rows.Find(ll_Row).Item("IsDeleted") = True
                wodt_TaxDetail.Rows.Find(ll_Row).Item("IsDirty") = True
                Me.txtTaxDGrossAmount.Text = Math.Round(CDbl(Me.txtTaxDGrossAmount.Text) - CDbl(Me.txtTDAmount.Text), 2)
                Me.txtTaxAmount.Text = Math.Round(CDbl(Me.txtTaxDGrossAmount.Text) - CDbl(Me.txtTaxDTotalAmount.Text), 2)
                Call wp_Clear()
            Else
                MsgBox("Please select a Quotation Tax to delete", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closing runs the Closing handler, which zeroes wl_TstaticID.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' After the user confirms, this form closes and the shared tax master form opens as an MDI
    ''' child of ow_Main, or gets focus if it already exists. The button is enabled only when
    ''' wp_CheckRightsOnLoad finds the view right.
    ''' </summary>
    Private Sub btnAddTax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddTax.Click
        Try
            If MessageBox.Show("This will close the current form!", _
                "About to close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmTax) Then
                    ObjFrmTax = New frmTax
                    ObjFrmTax.MdiParent = ow_Main
                    ObjFrmTax.Show()
                Else
                    ObjFrmTax.Focus()
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the tax combo with wp_FillCombo, which drops any rows wp_SetCboTax had appended and
    ''' leaves nothing selected.
    ''' </summary>
    Private Sub btnRefresh_Tax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh_Tax.Click
        Try
            wp_FillCombo()
            Me.cboTax.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike wp_FillTax, this lists only taxID and taxName, ordered by name.
    ''' cboTax_SelectionChangeCommitted reads the percentage with its own query, so it works with
    ''' either list.
    ''' </summary>
    Private Sub wp_FillCombo()
        Dim ls_sql As String
        Try
            ls_sql = "SELECT taxID, taxName from Tax WHERE TaxIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY TaxName"
            Me.cboTax.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboTax.DisplayMember = "taxName"
            Me.cboTax.ValueMember = "taxID"
            If Me.cboTax.Items.Count > 0 Then Me.cboTax.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Sums qtaxAmount over the rows not flagged IsDeleted, rounding the running total at each
    ''' step, and shows it in txtTaxAmount. For example, 100.00, a deleted 18.50 and 7.25 give
    ''' 107.25. wp_Add and wp_Edit call this after changing the table.
    ''' </summary>
    Private Sub wp_CalculateTaxDifference()
        Dim ldec_Amount As Double = 0
        Dim drResultdtEnum As DataRow

        Try
            For Each drResultdtEnum In dtTax.Rows
                If drResultdtEnum("IsDeleted") = False Then
                    ldec_Amount = Math.Round(ldec_Amount + drResultdtEnum.Item("qtaxAmount"), 2)
                End If
            Next

            Me.txtTaxAmount.Text = ldec_Amount

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldec_Amount = Nothing
            drResultdtEnum = Nothing
        End Try
    End Sub

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the view right of the current profile for the tax module; the single value is
    ''' converted to Boolean and enables or disables Add Tax.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            Dim lb_CanView As Boolean
            Dim ls_SQL As String

            ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.TAX & " AND profID = " & gl_ProfileID
            lb_CanView = clsDataStore.Access.GetSingleValue(ls_SQL)

            If lb_CanView Then
                Me.btnAddTax.Enabled = True
            Else
                Me.btnAddTax.Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Any non-numeric text, empty included, is replaced by 0, which raises this handler once more
    ''' with numeric text.
    ''' </summary>
    Private Sub txtTDAmount_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTDAmount.TextChanged
        Try
            If wb_AutoCalculate = False Then Exit Sub

            If Not IsNumeric(Me.txtTDAmount.Text) Then Me.txtTDAmount.Text = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' InitializeComponent must run first, because TlStrip exists only after it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Call wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes only after a valid add, or an edit that didn't fail; a failed edit leaves the form
    ''' open with the editors as they were.
    ''' </summary>
    Private Sub wp_Ok()
        Try
            If wf_Isvalid() Then
                If wl_TstaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                    If wb_EditFailed Then Exit Sub
                End If

                Me.Close()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Acts on the displayed text. For Selected Items, it enables the list; a fixed-amount tax gets
    ''' a zero taxable amount, and a percentage tax with no items gets zero for both amounts. For
    ''' All Items, it empties the item list and unticks every item, which subtracts amounts through
    ''' ItemCheck, then writes the full total so the total wins.
    ''' </summary>
    Private Sub cboTaxOn_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTaxOn.SelectedIndexChanged

        Try
            If wb_AutoCalculate = False Then Exit Sub

            If Me.cboTaxOn.Text = "Selected Items" Then
                Me.lblProducts.Enabled = True
                Me.chklstboxProduct.Enabled = True
                If Me.txtTDPercentage.Text = "" Or Me.txtTDPercentage.Text = "0" Then
                    Me.txtTDTaxAmount.Text = 0
                ElseIf Me.txtTDItems.Text = "" Then
                    Me.txtTDTaxAmount.Text = 0
                    Me.txtTDAmount.Text = 0
                End If

            ElseIf Me.cboTaxOn.Text = "All Items" Then
                Me.txtTDItems.Text = ""
                Call wp_unSelectItems()
                Me.txtTDTaxAmount.Text = wd_TotalAmt
                Me.lblProducts.Enabled = False
                Me.chklstboxProduct.Enabled = False
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Raised only for the user's pick. It compares the index with eTaxOn.AllItems, restoring the
    ''' full total and locking the list for all items, and otherwise enabling the list.
    ''' </summary>
    Private Sub cboTaxOn_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTaxOn.SelectionChangeCommitted
        Try
            If wb_AutoCalculate = False Then Exit Sub

            If Me.cboTaxOn.SelectedIndex = eTaxOn.AllItems Then
                Me.txtTDTaxAmount.Text = wd_TotalAmt
                Me.lblProducts.Enabled = False
                Me.chklstboxProduct.Enabled = False
            Else
                Me.lblProducts.Enabled = True
                Me.chklstboxProduct.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Splits the stored list on commas and ticks each position, 1-based; for example, "1,3" ticks
    ''' indexes 0 and 2. Positions above the item count are skipped. A non-numeric part makes CInt
    ''' raise, and the catch then stops the loop for the remaining parts.
    ''' </summary>
    Private Sub wp_SelectItems()
        Try
            Dim index As String = Me.txtTDItems.Text
            Dim Item() As String = index.Split(",")
            Dim lb_TryParse As Integer
            Dim li_SelItem As Integer = 0

            For Each S As String In Item
                li_SelItem = CInt(S)
                If Integer.TryParse(CStr(li_SelItem), lb_TryParse) Then
                    If lb_TryParse >= 0 AndAlso lb_TryParse <= Me.chklstboxProduct.Items.Count = True Then
                        Me.chklstboxProduct.SetItemChecked(lb_TryParse - 1, True)
                    End If
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Unticks every item, but only while the scope combo shows All Items. Each change runs
    ''' ItemCheck, which subtracts that item's amount.
    ''' </summary>
    Private Sub wp_unSelectItems()
        Dim li_CtrlIndex, li_Count As Integer

        Try
            li_Count = Me.chklstboxProduct.Items.Count - 1
            If Me.cboTaxOn.Text = "All Items" Then
                For li_CtrlIndex = 0 To li_Count
                    Me.chklstboxProduct.SetItemChecked(li_CtrlIndex, False)
                Next
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
