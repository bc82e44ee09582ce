' Partial class of the quotation form that styles its grids, binds product and tax rows, adapts
' layout to the edition, and applies user rights to buttons and menus. The grid and control layout
' depend on the global lg_Edition: a column or control is either labelled and shown or hidden per
' edition. Rights come from the bw_ flags, filled for the module that matches CallingMenu, and are
' skipped entirely when gl_ProfileID is -1. The column styling in wp_AddTableStyles and
' wp_AddTableStyles_TaxDetails indexes columns by position, so it only works once the grids have
' been bound and their columns exist. The quotation type and terms combos are kept able to show a
' saved ID even when it is missing from their list, by appending the row on demand and flagging
' the combo for reload.
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    Private wodt_TermsDetails As New DataTable
    ''' <summary>
    ''' Set to True by wp_SetCboQuotationType once it has appended a type row that was missing from
    ''' the combo's list.
    ''' </summary>
    Private wb_Reload_Type As Boolean = False
    ''' <summary>
    ''' Set to True by wp_SetCboQuotationTerms once it has appended a terms row that was missing
    ''' from the combo's list.
    ''' </summary>
    Private wb_Reload_QuotationTerms As Boolean = False
    Private wb_Reload_CreatedBy As Boolean = False
    Private wb_Reload_Team As Boolean = False

#Region " Web Help "
#End Region

#Region " Windows Procedures "
#Region " Set Form Title "
#End Region

#Region " Add table styles to grid "
    ''' <summary>
    ''' Labels, sizes and shows or hides the quotation and product grid columns by position, so both
    ''' grids must already be bound with at least 9 and 16 columns. A missing index makes the column
    ''' lookup throw, and the message box reports it with the remaining columns left unstyled.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            'to provide grid title bold format
            grdQuotation.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdProducts.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            ' Quotation grid per edition: Lead No is hidden for editions 1 and 2, Team shows only
            ' in 5, Customer is hidden in 3, and Created By shows in 4, 5 and 7. For example,
            ' edition 3 shows Lead No but hides Customer, Team and Created By.
            With grdQuotation
                ' The ID column keeps a header and width but is hidden, so it stays in the bound
                ' row for code while not showing to the user.
                .Columns(0).Visible = False
                .Columns(0).HeaderText = "Quotation ID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Quotation No."
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(2).HeaderText = "Date"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                If lg_Edition <> 1 And lg_Edition <> 2 Then
                    .Columns(3).HeaderText = "Lead No"
                    .Columns(3).Width = 150
                    .Columns(3).Resizable = DataGridViewTriState.True
                    .Columns(3).ReadOnly = True
                    .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(3).Visible = False
                End If
                .Columns(4).HeaderText = "Customer"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(5).HeaderText = "Name"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                .Columns(6).HeaderText = "Net Amount"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                If lg_Edition = 5 Then
                    .Columns(7).HeaderText = "Team"
                    .Columns(7).Width = 120
                    .Columns(7).ReadOnly = True
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(7).Visible = False
                End If
                ' This runs after column 4 was labelled above, so for edition 3 the Customer
                ' column is set up and then hidden.
                If lg_Edition = 3 Then
                    .Columns(4).Visible = False
                End If
                Select Case lg_Edition
                    Case 4, 5, 7
                        .Columns(8).HeaderText = "Created By"
                        .Columns(8).Width = 150
                        .Columns(8).Resizable = DataGridViewTriState.True
                        .Columns(8).ReadOnly = True
                        .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Case Else
                        .Columns(8).Visible = False
                End Select

            End With


            ' Product grid per edition: Brand shows in 4, 5 and 7, Unit only in 5, and both
            ' discount columns are hidden in 1, 2 and 3. Columns 0 to 2, 4 and 14 are always
            ' hidden.
            With grdProducts

                .Columns(0).Visible = False

                .Columns(1).Visible = False

                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Product"
                .Columns(3).Width = 120
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Visible = False
                If lg_Edition = 5 Or lg_Edition = 7 Or lg_Edition = 4 Then
                    .Columns(5).HeaderText = "Brand"
                    .Columns(5).Width = 120
                    .Columns(5).Resizable = DataGridViewTriState.True
                    .Columns(5).ReadOnly = True
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(5).Visible = False
                End If

                .Columns(6).HeaderText = "Model"
                .Columns(6).Width = 100
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Quantity"
                .Columns(7).Width = 90
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                If lg_Edition = 5 Then
                    .Columns(8).HeaderText = "Unit"
                    .Columns(8).Width = 90
                    .Columns(8).Resizable = DataGridViewTriState.True
                    .Columns(8).ReadOnly = True
                    .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(8).Visible = False
                End If

                .Columns(9).HeaderText = "Rate"
                .Columns(9).Width = 80
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                ' Discount % and Discount are shown or hidden together, so an edition never sees
                ' one without the other.
                If lg_Edition = 1 Or lg_Edition = 2 Or lg_Edition = 3 Then

                    .Columns(10).Visible = False
                    .Columns(11).Visible = False

                Else
                    .Columns(10).HeaderText = "Discount %"
                    .Columns(10).Width = 120
                    .Columns(10).Resizable = DataGridViewTriState.True
                    .Columns(10).ReadOnly = True
                    .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(11).HeaderText = "Discount"
                    .Columns(11).Width = 120
                    .Columns(11).Resizable = DataGridViewTriState.True
                    .Columns(11).ReadOnly = True
                    .Columns(11).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(12).HeaderText = "Amount"
                .Columns(12).Width = 80
                .Columns(12).Resizable = DataGridViewTriState.True
                .Columns(12).ReadOnly = True
                .Columns(12).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(13).HeaderText = "Description"
                .Columns(13).Width = 300
                .Columns(13).Resizable = DataGridViewTriState.True
                .Columns(13).ReadOnly = True
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(14).Visible = False

                ' The IsDirty column is styled but kept hidden; it stays part of each bound row.
                .Columns(15).Visible = False
                .Columns(15).HeaderText = "IsDirty"
                .Columns(15).Width = 100
                .Columns(15).Resizable = DataGridViewTriState.True
                .Columns(15).ReadOnly = True
                .Columns(15).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Same positional styling for the tax grid: only Tax Name (4), % (7) and Amount (8) are
    ''' visible, and the grid needs at least 11 bound columns.
    ''' </summary>
    Private Sub wp_AddTableStyles_TaxDetails()
        Try
            'to provide grid title bold format
            grdTax.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdTax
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
                ' Column 10 is the IsDirty flag, kept hidden like the product grid's.
                .Columns(9).Visible = False
                .Columns(10).Visible = False
                .Columns(10).HeaderText = "IsDirty"
                .Columns(10).Width = 90
                .Columns(10).Resizable = DataGridViewTriState.True
                .Columns(10).ReadOnly = True
                .Columns(10).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub
#End Region

#Region " Fill object from database and Vice Versa "
#Region "Quotation ListView Fill"
#End Region

#Region " Fill Quotation products datatable "
    ''' <summary>
    ''' Binds the product table to its grid. A DataTable bound to a DataGridView is shown through
    ''' its DefaultView, so the IsDeleted filter hides rows marked deleted while they remain in
    ''' wodt_Qproducts.
    ''' </summary>
    Private Sub wp_Fill_Quotproducts()
        Try
            wodt_Qproducts.DefaultView.RowFilter = "IsDeleted=false"
            grdProducts.DataSource = wodt_Qproducts
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub
#End Region

#Region " Fill Quotation tax datatable "
    ''' <summary>
    ''' Binds the tax table, with deleted rows filtered out of its default view, to both a temporary
    ''' frmQuotTax grid and this form's grdTax.
    ''' </summary>
    Private Sub wp_Fill_QuotTax()
        Dim lfrmQuotTax As New frmQuotTax

        Try
            ' The filter is set on the shared DefaultView, so it applies to every grid bound to
            ' wodt_Qtax.
            wodt_Qtax.DefaultView.RowFilter = "IsDeleted=false"
            lfrmQuotTax.grdtax.DataSource = wodt_Qtax
            grdTax.DataSource = wodt_Qtax

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        Finally
            ' The temporary form is disposed in Finally, so it is released whether or not the
            ' binding fails.
            lfrmQuotTax.Dispose()
        End Try
    End Sub
#End Region

#End Region

#Region " Set Back Color "
    ''' <summary>
    ''' Applies the global background colour to the form, the toolbar and the search box. Each part
    ''' of the search box gets a gradient from gc_BackColor to white.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            ultraSearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            ultraSearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            ultraSearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            ultraSearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            ultraSearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            ultraSearchBox.ContentAreaAppearance.BackColor2 = Color.White
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub

#End Region

#Region " Populate Customer Combo "
    ''' <summary>
    ''' Selects the customer whose value matches EnquiryNo. Zero sets SelectedValue to -1, which
    ''' leaves nothing selected when no item has that value. Unlike the type and terms combos, a
    ''' value missing from the list is not added.
    ''' </summary>
    Private Sub wp_SetCboCustomer(ByVal EnquiryNo As Long)
        ' The wait cursor is reset after the Try block; because the Catch handles every exception,
        ' the reset still runs when selection fails.
        Me.Cursor = Cursors.WaitCursor
        Dim lrw_EnqNew As DataRow
        Dim ldt_EnqNew As DataTable
        Dim QeryNos As String
        Dim DescNos As String
        Try
            If EnquiryNo = 0 Then
                cboCustomer.SelectedValue = -1
            Else
                cboCustomer.SelectedValue = CInt(EnquiryNo)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " set Control edistion "
    ''' <summary>
    ''' Adjusts controls for the current edition. Editions 3, 4, 5 and 7 each get their own changes,
    ''' and any other edition keeps the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Dim lb_IsEnabled As Boolean
        Try
            'Hide Terms Conditions & Notes
            'Hide Team Column of SearchBox
            Select Case lg_Edition
                ' Edition 3 hides the Notes tab and moves the address and search controls into a
                ' narrower search box.
                Case 3
                    utcQuotation.Tabs("Notes").Visible = False
                    lblAddress.Location = New Point(35, 135)
                    txtAddress.Location = New Point(147, 132)
                    lblSCustomerName.Location = New Point(26, 19)
                    txtSCustomerName.Location = New Point(88, 16)
                    btnSerach.Location = New Point(110, 50)
                    btnShowAll.Location = New Point(195, 50)
                    ultraSearchBox.Width = 315
                    ultraSearchBox.Expanded = True
                    ' The height is assigned between expanding and collapsing the box, so it sizes
                    ' the expanded state, and the box then starts collapsed.
                    ultraSearchBox.Height = 115
                    ultraSearchBox.Expanded = False

                ' Editions 4 and 7 get identical changes: the terms button and the team filter are
                ' hidden and the search box is resized.
                Case 4

                    btnTermConds.Visible = False
                    lblSCustomerName.Location = New Point(10, 36)
                    txtSCustomerName.Location = New Point(80, 35)
                    btnSerach.Location = New Point(102, 75)
                    btnShowAll.Location = New Point(188, 75)
                    ultraSearchBox.Width = 285
                    ultraSearchBox.Expanded = True
                    ultraSearchBox.Height = 148
                    ultraSearchBox.Expanded = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                Case 7
                    btnTermConds.Visible = False
                    lblSCustomerName.Location = New Point(10, 36)
                    txtSCustomerName.Location = New Point(80, 35)
                    btnSerach.Location = New Point(102, 75)
                    btnShowAll.Location = New Point(188, 75)
                    ultraSearchBox.Width = 285
                    ultraSearchBox.Expanded = True
                    ultraSearchBox.Height = 148
                    ultraSearchBox.Expanded = False
                    lblTeam.Visible = False
                    cboTeam.Visible = False
                ' Edition 5 asks a new FinancialYear object whether the financial year is enabled,
                ' and sets the financial-year quick date menu items from the answer.
                Case 5


                    'Check Financial Year is Enabled or Not

                    With New clsApp.DatePeriod.FinancialYear
                        lb_IsEnabled = .IsEnable
                    End With

                    If lb_IsEnabled Then
                        Me.tsmiFinancialYear.Enabled = True
                        Me.tsmiFinanCurrent.Enabled = True
                        Me.tsmiFinanNext.Enabled = True
                        Me.tsmiFinanPrevious.Enabled = True
                        Me.tsmiQFinancialYear.Enabled = True
                        Me.tsmiQFinancialYearCurrent.Enabled = True
                        Me.tsmiQFinancialYearNext.Enabled = True
                        Me.tsmiQFinancialYearPrevious.Enabled = True
                    Else
                        ' When the financial year is disabled only the tsmiFinan group is turned
                        ' off. The tsmiQFinancialYear group stays enabled in both branches.
                        Me.tsmiFinancialYear.Enabled = False
                        Me.tsmiFinanCurrent.Enabled = False
                        Me.tsmiFinanNext.Enabled = False
                        Me.tsmiFinanPrevious.Enabled = False
                        Me.tsmiQFinancialYear.Enabled = True
                        Me.tsmiQFinancialYearCurrent.Enabled = True
                        Me.tsmiQFinancialYearNext.Enabled = True
                        Me.tsmiQFinancialYearPrevious.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Check Rights On Grid Click "
    ''' <summary>
    ''' Re-applies the modify right to Save after a grid row is clicked. Save follows bw_Modify
    ''' alone, so a user with modify but no add right gets Save enabled here even though
    ''' wp_CheckRightsOnLoad disabled it. Profile -1 leaves Save as it is.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            'For Rights Checks
            If gl_ProfileID <> -1 Then

                If bw_Modify = True Then
                    btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    btnSave.Enabled = False
                End If
            End If
            'Finish rights check
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub
#End Region

#Region " Check Rights On Load "
    ''' <summary>
    ''' Fills the bw_ rights flags for the module matching CallingMenu, then enables or disables the
    ''' toolbar buttons from them. A profile ID of -1 skips all of this, and the buttons keep their
    ''' current state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            'For Rights Checks
            If gl_ProfileID <> -1 Then

                ' Each calling menu checks its own quotation module. Any other menu value skips the
                ' call and leaves the bw_ flags as they already were.
                Select Case CallingMenu
                    Case CallingMenuList.Quotation
                        Call wf_CheckModuleRights(g_enmModule.MYQUOTATION, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case CallingMenuList.SalesOrders
                        Call wf_CheckModuleRights(g_enmModule.COORDINATOR_QUOTATION, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case CallingMenuList.WorkOrder
                        Call wf_CheckModuleRights(g_enmModule.TEAMLEAD_QUOTATION, bw_Add, bw_Modify, bw_Print, bw_Delete)
                    Case CallingMenuList.SOProformaINV
                        Call wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_QUOTATION, bw_Add, bw_Modify, bw_Print, bw_Delete)
                End Select

                ' Save is set by both this block and the next. Tracing the four cases: Add True
                ' and Modify False leaves Save enabled; Add False and Modify True leaves it
                ' disabled. So after load, Save is enabled exactly when bw_Add is True.
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                    tsmiCreateCopy.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                    tsmiCreateCopy.Enabled = True
                End If

                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If

                ' Delete and print each follow one flag; the print button and the print drop-down
                ' are switched together.
                If bw_Delete = False Then
                    btnMainDelete.Enabled = False
                ElseIf bw_Delete = True Then
                    btnMainDelete.Enabled = True
                End If

                If bw_Print = True Then
                    btnPrint.Enabled = True
                    tsddbPrint.Enabled = True
                Else
                    btnPrint.Enabled = False
                    tsddbPrint.Enabled = False
                End If

                ' The button that adds a quotation type mirrors whether the main window's
                ' parameter menu tool is enabled.
                btnAddQuotTypeCombo.Enabled = ow_Main.utmMenu.Tools("mnuParameter").SharedProps.Enabled
            End If
            ' Finish rights check
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub
#End Region


#End Region

#Region " wp_FillSearchData "
    ''' <summary>
    ''' Runs the given statement through the data store and binds the result to the quotation grid.
    ''' ClearSelection leaves no row selected after the bind.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL As Object)
        Try

            grdQuotation.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            grdQuotation.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try

    End Sub
#End Region

#Region " Populate Quotation Type Combo "
    ''' <summary>
    ''' Selects the quotation type by its ID, adding the type to the combo's list when it is absent.
    ''' Zero clears the selection.
    ''' </summary>
    Private Sub wp_SetCboQuotationType(ByVal TypeID As Long)
        Me.Cursor = Cursors.WaitCursor
        Dim lrw_Type As DataRow
        Dim ldt_Type As DataTable
        Dim ls_SQL As String
        Dim ls_TypeName As String
        Try
            If TypeID = 0 Then
                cboQuotType.SelectedValue = -1
            Else
                cboQuotType.SelectedValue = CInt(TypeID)
                'Add the type to the list if it is not present
                If cboQuotType.SelectedIndex = -1 Then
                    ldt_Type = CType(cboQuotType.DataSource, DataTable)
                    lrw_Type = ldt_Type.NewRow()
                    ls_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & CStr(TypeID)
                    ls_TypeName = CStr(clsDataStore.Access.GetSingleValue(ls_SQL))
                    lrw_Type("usrcID") = TypeID
                    lrw_Type("usrcName") = ls_TypeName
                    ldt_Type.Rows.Add(lrw_Type)
                    cboQuotType.SelectedValue = CInt(TypeID)
                    wb_Reload_Type = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Populate Quotation Terms Combo "
    ''' <summary>
    ''' Same pattern as wp_SetCboQuotationType for the terms combo, looking up tcName in Terms for
    ''' an ID not in the list and setting wb_Reload_QuotationTerms.
    ''' </summary>
    Private Sub wp_SetCboQuotationTerms(ByVal TcID As Long)
        Me.Cursor = Cursors.WaitCursor
        Dim lrw_Terms As DataRow
        Dim ldt_Terms As DataTable
        Dim ls_SQL As String
        Dim ls_TermsName As String
        Try
            If TcID = 0 Then
                cboTermsName.SelectedValue = -1
            Else
                cboTermsName.SelectedValue = CInt(TcID)
                'Add the terms to the list if they are not present
                If cboTermsName.SelectedIndex = -1 Then
                    ldt_Terms = CType(cboTermsName.DataSource, DataTable)
                    lrw_Terms = ldt_Terms.NewRow()
                    ls_SQL = "SELECT tcName FROM Terms WHERE tcID=" & CStr(TcID)
                    ls_TermsName = CStr(clsDataStore.Access.GetSingleValue(ls_SQL))
                    lrw_Terms("tcID") = TcID
                    lrw_Terms("tcName") = ls_TermsName
                    ldt_Terms.Rows.Add(lrw_Terms)
                    cboTermsName.SelectedValue = CInt(TcID)
                    wb_Reload_QuotationTerms = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' The toolbar and the context menus get their custom renderer only after InitializeComponent,
    ''' because those controls are created there.
    ''' </summary>
    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsProducts.Renderer = New ClsToolbarRenderer
        cmsTax.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
        Cmsquickdates.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Toggles the search box; exceptions from wp_ShowSearch are already handled inside it, and
    ''' this handler reports any others.
    ''' </summary>
    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            Call wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the search box's visibility. Only when it becomes visible is it expanded, placed 600
    ''' pixels left of the toolbar's right edge and 10 pixels below its top, given focus in the
    ''' customer name box, and the date filter hidden. Hiding the box leaves the date filter as it
    ''' was.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            ultraSearchBox.Visible = Not ultraSearchBox.Visible

            'Set focus on first textbox
            If ultraSearchBox.Visible = True Then
                ultraSearchBox.Expanded = True
                ultraSearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSCustomerName.Focus()
                'Hide Date Filter
                uegbDateFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
        End Try
    End Sub
End Class
