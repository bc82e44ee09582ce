' Manages the product list, quotation-number lookup, startup sequence, edition-specific layout and
' search combos of the quotation form. Adding and editing products both open frmQuotProducts with
' the products table wodt_Qproducts, while deleting flags a row in that same table. After any of
' these, totals are recomputed through wp_Calculate_GrossAmount_DeleteAllTax, and in edition 5 the
' tab captions are recounted by wp_TotalCount. Form load calls a fixed chain of setup routines,
' and lg_Edition is read throughout to decide limits, visibility and which extra steps run.
' Choosing a search field reloads cboSearchValue from a database query that matches the chosen
' field.
Imports System.Data.SqlClient
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinCombo
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports System.Drawing.Printing
Imports SalesTracker.clsControlPanel

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Others"
    ''' <summary>
    ''' Stores the left-button press point in ultraSearchBox's own coordinates in ll_mloc. MouseMove
    ''' uses it as the drag anchor, so this handler must fire before a drag begins.
    ''' </summary>
    Private Sub ultraSearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraSearchBox.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub ultraSearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraSearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to the box, so e.Location minus ll_mloc is how far the
                ' pointer moved since the press. For example, pressed at (10,10) with the pointer
                ' now at (15,12), the box shifts by (5,2). After the shift the pointer is back at
                ' (10,10) inside the box, so the box keeps following the cursor without drifting.
                ultraSearchBox.Location = ultraSearchBox.Location + (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Product"

    Private Sub btnMnuProducts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuProducts.Click
        ' Opens the product context menu 10 pixels right and 15 pixels down from the button's
        ' top-left corner, offering the same Add, Edit and Delete items as a right-click on the
        ' grid.
        cmsProducts.Show(btnMnuProducts, 10, 15)
    End Sub

    ''' <summary>
    ''' Opens the product dialog for a new line by passing StaticID 0, where edit passes the
    ''' selected row's quotProdStaticID. The dialog is modal, so everything after ShowDialog runs
    ''' only once it has closed.
    ''' </summary>
    Private Sub wp_Add_QuotProduct()
        Dim dr As DataRow
        Dim l_discount As Double
        Dim frmQuotProd As New frmQuotProducts
        Try
            frmQuotProd.StaticID = 0
            frmQuotProd.PISproducts = wodt_Qproducts
            frmQuotProd.ShowDialog()
            ' Totals are recomputed only when the dialog reports a change, so closing it without
            ' changes leaves the gross amount and tax grid untouched.
            If frmQuotProd.ChangeFlag = True Then
                wp_Calculate_GrossAmount_DeleteAllTax()
            End If
            ' Only edition 5 shows row counts in the tab captions, so only that edition needs them
            ' refreshed after a product change.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            l_discount = 0
            dr = Nothing
            frmQuotProd = Nothing
        End Try
    End Sub

    Private Sub tsmProductsAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmProductsAdd.Click
        Try
            ' The helper catches errors inside its own Try. This outer handler catches anything
            ' raised before that Try, such as while the dialog is being constructed.
            wp_Add_QuotProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmProductsEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmProductsEdit.Click
        Try
            wp_Edit_QuotProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Edit_QuotProduct()
        Dim dr As DataRow
        Dim l_discount As Double
        Dim frm As New frmQuotProducts
        Try
            ' With an empty grid there is no current row to read an ID from. The user gets a
            ' message box, and the error provider also marks the grid itself.
            If grdProducts.RowCount = 0 Then
                MsgBox("Please select a product to edit", MsgBoxStyle.Exclamation)
                errProvider.SetError(grdProducts, "Please select a product to edit")
                Exit Sub
            End If
            ' quotProdStaticID is the key of the row being edited. Delete looks up the same key
            ' with Rows.Find, so both operations address rows in wodt_Qproducts the same way.
            frm.StaticID = CType(grdProducts.CurrentRow.Cells("quotProdStaticID").Value, Long)
            frm.PISproducts = wodt_Qproducts
            frm.ShowDialog()
            If frm.ChangeFlag = True Then
                wp_Calculate_GrossAmount_DeleteAllTax()
            End If
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            l_discount = 0
            dr = Nothing
            frm = Nothing
        End Try
    End Sub

    Private Sub tsmProductsDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmProductsDelete.Click
        Try
            wp_Delete_QuotProduct()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Delete_QuotProduct()
        Dim dr As DataRow
        Dim l_amount As Double
        Dim l_ID As Long
        Try
            If grdProducts.RowCount = 0 Then
                MsgBox(" Please select a product to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdProducts, " Please select a product to delete.")
                Exit Sub
            End If

            ' Rows.Find searches the table's primary key. If no row matches it returns Nothing,
            ' and the Item call then throws, which the Catch below reports as a message.
            l_ID = CType(grdProducts.CurrentRow.Cells("quotProdStaticID").Value, Long)
            ' The row stays in wodt_Qproducts and is only flagged as deleted and dirty. Unlike add
            ' and edit, recalculation here always runs, because no dialog can cancel the change.
            wodt_Qproducts.Rows.Find(l_ID).Item("IsDeleted") = True
            wodt_Qproducts.Rows.Find(l_ID).Item("IsDirty") = True
            wp_Calculate_GrossAmount_DeleteAllTax()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub grdProducts_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdProducts.MouseDown
        Dim rbuttonPoint As Point
        rbuttonPoint = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the right button opens the menu, and it appears at the click point in the
            ' grid's own coordinates. The wait cursor is set before the Try and reset after it, so
            ' it is restored even when showing the menu fails.
            If e.Button = Windows.Forms.MouseButtons.Right Then
                rbuttonPoint.X = e.X
                rbuttonPoint.Y = e.Y
                cmsProducts.Show(grdProducts, rbuttonPoint)
                rbuttonPoint = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Search"
    Private Sub txtQuotno_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtQuotno.Enter
        Try
            ' "auto" is the placeholder written at load. It is removed when the field gains focus
            ' so a number can be typed straight away, while any other text is kept.
            If txtQuotno.Text = "auto" Then txtQuotno.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtQuotno_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQuotno.KeyPress
        Dim l_Text As String
        Try
            ' Enter arrives as character code 13, which equals Keys.Enter, so only that key starts
            ' a lookup. Every other key is typed normally.
            If Asc(e.KeyChar) = Keys.Enter Then
                ' IsNumeric also accepts text such as "12.5" or " 12 ", so that kind of input
                ' reaches wp_RetrieveByNumber as well.
                If IsNumeric(txtQuotno.Text) = True Then

                    ' In edition 5, with wl_qhID still 0, the team and employee combos are filled
                    ' before the quotation is loaded.
                    If lg_Edition = 5 And wl_qhID = 0 Then
                        wp_Fill_Combo_Team()
                        wp_fill_CboEmployee()
                    End If
                    wp_RetrieveByNumber()
                    txtQuotno.Focus()
                    txtQuotno.SelectAll()
                Else
                    MsgBox("Invalid Quotation No.", MsgBoxStyle.Information, "SalesTracker")
                    ' wp_Clear resets the form and would wipe the typed text. The text is saved
                    ' first and written back afterwards so the user can correct it.
                    l_Text = txtQuotno.Text
                    wp_Clear()
                    txtQuotno.Text = l_Text
                    txtQuotno.Focus()
                    txtQuotno.SelectAll()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Others"

    ''' <summary>
    ''' Writes each grid's current row count into its tab caption. For example, three product rows,
    ''' no tax rows and two terms rows give "Products (3)", "Tax (0)" and "Terms (2)".
    ''' </summary>
    Private Sub wp_TotalCount()
        Me.Cursor = Cursors.WaitCursor

        Try
            utcQuotation.Tabs("Products").Text = "Products (" & grdProducts.RowCount & ")"
            utcQuotation.Tabs("Tax").Text = "Tax (" & grdTax.RowCount & ")"
            utcQuotation.Tabs("Terms").Text = "Terms (" & grdTerms.RowCount & ")"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' All setup steps run inside one Try. If any step throws, a message is shown and the remaining
    ''' steps are skipped, so the form stays only partly set up. The wait cursor is reset in every
    ''' case because it sits after the Try.
    ''' </summary>
    Private Sub frmQuotation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.VerticalScroll.Value = 0
            Me.Text = ""
            Call ultraSearchBox.BringToFront()
            ' Edition 5 alone creates the two clsControlPanel.Quotation objects used for the
            ' header note and the thank-you note.
            If lg_Edition = 5 Then
                wo_cpQuotationHeaderNote = New clsControlPanel.Quotation
                wo_cpQuotationThankyouNote = New clsControlPanel.Quotation
            End If
            ' License types 1 and 4 leave the date picker without an expiry limit. Every other
            ' type caps it at og_License.ExpiryDate until wp_Set_MaxDate replaces the cap at the
            ' end of load.
            If lg_LicenseType = 4 Or lg_LicenseType = 1 Then
            Else
                dtpQuotDate.MaxDate = og_License.ExpiryDate
            End If
            Call wp_set_Title_onLoad()
            Call wp_SetCurrentMonth()
            Call wp_Fill()
            TableFormat()
            Call wp_AddTableStyles()
            Call wp_AddTableStyles_TaxDetails()
            Call wp_FillCbo_QuotType()
            Call wp_FillCbo_TermsName()
            Call wp_FillSearchCombo()
            Call wp_FillSearchText()
            Call wp_CheckRightsOnLoad()
            ' wp_Clear runs after the combos, search lists and rights have been set up, so it
            ' resets a form that is already fully populated.
            Call wp_Clear()
            Call wp_SetIcon()
            Call wp_Fill_OnLoad()
            wp_TableFormat_TermsDetails()
            wp_AddTableStyle_TermsDetails()
            Call wp_Set_ReportTitle_ControlPanel()
            wp_SetEdition()
            ' The "auto" placeholder is written after wp_Clear, so the clear does not remove it.
            ' txtQuotno_Enter removes it again when the field gains focus.
            txtQuotno.Text = "auto"
            ' Only edition 3 adds the standard terms details at load.
            If lg_Edition = 3 Then
                wp_Add_TermsDetails_Standard()
            End If
            If lg_Edition = 5 Then
                wp_Get_ReportTitle_Team()
                wp_GetShowCustomer()
            End If
            wp_set_Quotation_OnLoad()
            wp_SetRemarkLength()
            ' Runs last, so the date picker's upper limit ends up as today's date whatever license
            ' limit was set earlier.
            wp_Set_MaxDate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Set_MaxDate()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Today.Date has no time part, so any time of day today is still allowed, but tomorrow
            ' is not.
            dtpQuotDate.MaxDate = Today.Date
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Editions 3 and 4 allow 250 characters per note, edition 5 allows 1000 and edition 7
            ' allows 500. Any other edition keeps the length the controls already have.
            Select Case lg_Edition
                Case 3
                    txtHeaderNote.MaxLength = 250
                    txtThankYouNote.MaxLength = 250
                Case 4
                    txtHeaderNote.MaxLength = 250
                    txtThankYouNote.MaxLength = 250
                Case 5
                    txtHeaderNote.MaxLength = 1000
                    txtThankYouNote.MaxLength = 1000
                Case 7
                    txtHeaderNote.MaxLength = 500
                    txtThankYouNote.MaxLength = 500
            End Select
            ' Counter labels show used and allowed characters, for example "0/1000" for an empty
            ' header note in edition 5.
            lblNotesCountHeader.Text = txtHeaderNote.Text.Length & "/" & txtHeaderNote.MaxLength
            lblNotesCountThankYou.Text = txtThankYouNote.Text.Length & "/" & txtThankYouNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_fill_CboEmployee()
        Dim l_StrSql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Loads active employees sorted by name. The active test compares against
            ' ClsValueParser.BooleanValue(True). wp_fillComboEmployee uses the same query but
            ' fills cboSearchValue instead of cboCreatedBy.
            l_StrSql = "SELECT empID,empName from Employee WHERE empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY empName"
            cboCreatedBy.DataSource = clsDataStore.Access.FillStatement(l_StrSql)
            cboCreatedBy.ValueMember = "empID"
            cboCreatedBy.DisplayMember = "empName"
            ' Binding a data source selects its first row, so the index is set to -1 afterwards to
            ' leave "Created By" empty until the user picks someone.
            cboCreatedBy.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            l_StrSql = Nothing
        End Try
        Me.Cursor = Cursors.Arrow


    End Sub

#End Region

#Region "Print"

    ''' <summary>
    ''' Shows, hides and moves controls by edition. Editions 1 and 2 hide the same set of controls.
    ''' Edition 3 trims the form the most. Editions 4 and 7 apply identical changes. Edition 5 only
    ''' enables or disables the financial-year menus. Any other edition value changes nothing, and
    ''' any exception here is ignored without a message.
    ''' </summary>
    Private Sub wp_SetEdition()
        Try
            Select Case lg_Edition
                Case Is = 1
                    tsddbPrint.Visible = False
                    lblThankYouNote.Visible = False
                    txtThankYouNote.Visible = False
                    lblQuotType.Visible = False
                    cboQuotType.Visible = False
                    btnAddQuotTypeCombo.Visible = False
                    btnRefreshQuotTypeCombo.Visible = False
                Case Is = 2
                    tsddbPrint.Visible = False
                    lblThankYouNote.Visible = False
                    txtThankYouNote.Visible = False
                    lblQuotType.Visible = False
                    cboQuotType.Visible = False
                    btnAddQuotTypeCombo.Visible = False
                    btnRefreshQuotTypeCombo.Visible = False
                Case Is = 3
                    tsddbPrint.Visible = False
                    btnPrint.Visible = True

                    lblDescription.Visible = False
                    txtDescription.Visible = False
                    lblCreatedBy.Visible = False
                    cboCreatedBy.Visible = False
                    lblcontactPerson.Visible = False
                    txtContactPerson.Visible = False
                    lblQuotType.Visible = False
                    cboQuotType.Visible = False
                    btnAddQuotTypeCombo.Visible = False
                    btnRefreshQuotTypeCombo.Visible = False
                    tsmiCreateCopy.Visible = False

                    lblTaxNumber.Visible = False
                    txtTaxNumber.Visible = False
                    btnTermConds.Visible = False
                    lblrounding.Visible = False
                    txtRounding.Visible = False
                    btnRound.Visible = False

                    tsddbMore.Visible = False
                    cboTermsName.Visible = False

                    lblThankYouNote.Visible = False
                    txtThankYouNote.Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    utcQuotation.Tabs("Notes").Visible = False
                    ' With the description, contact and type rows hidden in edition 3, the address
                    ' label and box are moved up to (35,135) and (147,132).
                    lblAddress.Location = New Point(35, 135)
                    txtAddress.Location = New Point(147, 132)
                    ' A single & in label text marks a mnemonic, so it is doubled to show a
                    ' literal ampersand.
                    lblTermsName.Text = "Terms && Conditions"

                    tsmiPrevious.Visible = False
                    tsmiNext.Visible = False
                    tsmiFinancialYear.Visible = False
                    btnDateFilterSearch.Visible = False
                    btnAddCustomer.Visible = False
                    ' In edition 3 the add-customer button is hidden, so the customer name box is
                    ' widened to 301 by 23 to use the freed space.
                    txtCusName.Size = New Size(301, 23)
                    lblSearchBy2.Visible = False
                    cboSearchCombo.Visible = False
                    cboSearchValue.Visible = False
                    ' Edition 3 hides the second search row, so Show All and Search move up to
                    ' y=85 and the search box shrinks to 490 by 160.
                    btnShowAll.Location = New Point(17, 85)
                    btnSerach.Location = New Point(348, 85)

                    ultraSearchBox.Size = New Size(490, 160)
                Case Is = 4
                    btnPrint.Visible = False
                    tsddbPrint.Visible = True
                    lblDescription.Visible = False
                    txtDescription.Visible = False
                    tsmiCreateCopy.Visible = False

                    btnTermConds.Visible = False

                    lblThankYouNote.Visible = False
                    txtThankYouNote.Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    utcQuotation.Tabs("Notes").Visible = False

                    ' Editions 4 and 7 hide the description field and move the "Created By" label
                    ' and combo to (517,106) and (602,102).
                    lblCreatedBy.Location = New Point(517, 106)
                    cboCreatedBy.Location = New Point(602, 102)

                    tsmiPrevious.Visible = False
                    tsmiNext.Visible = False
                    tsmiFinancialYear.Visible = False
                    btnDateFilterSearch.Visible = False
                Case Is = 5
                    btnPrint.Visible = False
                    Dim l_clsFinancialYear As New clsApp.DatePeriod.FinancialYear
                    ' The financial-year setting is read once into a local flag. That flag then
                    ' switches all eight period menu items together, for both menu groups.
                    Dim l_bIsEnable As Boolean = l_clsFinancialYear.IsEnable
                    l_clsFinancialYear = Nothing
                    If l_bIsEnable = True Then
                        tsmiFinancialYear.Enabled = True
                        tsmiFinanCurrent.Enabled = True
                        tsmiFinanNext.Enabled = True
                        tsmiFinanPrevious.Enabled = True
                        tsmiQFinancialYear.Enabled = True
                        tsmiQFinancialYearCurrent.Enabled = True
                        tsmiQFinancialYearNext.Enabled = True
                        tsmiQFinancialYearPrevious.Enabled = True
                    Else
                        tsmiFinancialYear.Enabled = False
                        tsmiFinanCurrent.Enabled = False
                        tsmiFinanNext.Enabled = False
                        tsmiFinanPrevious.Enabled = False
                        tsmiQFinancialYear.Enabled = False
                        tsmiQFinancialYearCurrent.Enabled = False
                        tsmiQFinancialYearNext.Enabled = False
                        tsmiQFinancialYearPrevious.Enabled = False
                    End If
                Case Is = 7
                    btnPrint.Visible = False
                    tsddbPrint.Visible = True
                    lblDescription.Visible = False
                    txtDescription.Visible = False
                    tsmiCreateCopy.Visible = False

                    btnTermConds.Visible = False

                    lblThankYouNote.Visible = False
                    txtThankYouNote.Visible = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                    utcQuotation.Tabs("Notes").Visible = False

                    lblCreatedBy.Location = New Point(517, 106)
                    cboCreatedBy.Location = New Point(602, 102)

                    tsmiPrevious.Visible = False
                    tsmiNext.Visible = False
                    tsmiFinancialYear.Visible = False
                    btnDateFilterSearch.Visible = False
            End Select
        Catch ex As Exception
        End Try

    End Sub

#End Region

#Region "Search Events"

    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try

            ' A SelectedValue of 0 disables the value combo and clears its selection, and any
            ' other value enables it. Values 1, 2 and 3 also reload its list. Any other non-zero
            ' value enables the combo but keeps whatever list it already held.
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select

            Select Case cboSearchCombo.SelectedValue
                Case 1
                    wp_FillSearch_Customer_Combo()
                Case 2
                    wp_FillSearch_QuotType_Combo()
                Case 3
                    wp_fillComboEmployee()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillSearch_Customer_Combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim l_StrSql As String
            ' Lists active customers sorted by name, with cusID as the value and cusName as the
            ' text.
            l_StrSql = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY cusName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(l_StrSql)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            ' Binding selects the first row, so the index is reset to -1 to leave the search value
            ' empty until the user chooses one.
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_QuotType_Combo()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim l_StrSql As String
            ' Reads active children of the usrChild table whose parent is
            ' eUsrParent.QuotationType. These are the quotation types offered as search values.
            l_StrSql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.QuotationType & _
                        " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(l_StrSql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_fillComboEmployee()
        Dim l_StrSql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Same active-employee query as wp_fill_CboEmployee, but bound to cboSearchValue so it
            ' can be used as a search value.
            l_StrSql = "SELECT empID,empName from Employee WHERE empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY empName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(l_StrSql)
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            l_StrSql = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
