' Event handlers and helpers for the quotation form. They handle search-field enabling, the terms
' list, linking a lead or customer, the quotation-type lookup and tax lines. Terms and taxes live
' in the in-memory tables wodt_TermsDetails and wodt_Qtax, where rows are soft-deleted by setting
' IsDeleted and IsDirty rather than being removed, and grids or totals read those flags to skip
' them. Each tax change (add, edit, delete) ends with wp_CalculateTax, which resets rounding and
' rebuilds the tax and billed amounts from the gross total. Several actions also call
' wp_TotalCount when lg_Edition is 5.
Imports System.Data
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Interop
Imports System.Runtime.InteropServices

Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

#Region " Search "

    ''' <summary>
    ''' SelectionChangeCommitted fires only for a user's pick, not when code sets the value, so
    ''' loading the form does not clear the search text.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A selected value of 0 means the "all" choice: the search box is disabled, greyed and
            ' emptied, so no stale value reaches a search. Any other value re-enables it but keeps
            ' its text.
            Select Case cboSearchText.SelectedValue

                Case 0 ' all
                    txtSearchValue.Enabled = False
                    txtSearchValue.BackColor = Color.WhiteSmoke
                    txtSearchValue.Text = ""
                Case Else
                    txtSearchValue.Enabled = True
                    txtSearchValue.BackColor = Color.White
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Terms"

    ''' <summary>
    ''' Picking a terms set replaces the current terms rows with that set's details. Picking the
    ''' value-0 entry only soft-deletes the existing rows.
    ''' </summary>
    Private Sub cboTermsName_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTermsName.SelectionChangeCommitted
        Try
            If cboTermsName.SelectedValue = 0 Then 'clear values
                wp_grdTerms_Clear()
            Else
                wp_Add_TermsDetails()
            End If

            ' for edition 5 (COMPLETE CRM) - Call wp_TotalCount()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Columns are styled by position, so the grid must already be bound to wodt_TermsDetails, with
    ''' its columns in this order, before this runs. Otherwise the index lookups throw and the error
    ''' is shown in a message box.
    ''' </summary>
    Private Sub wp_AddTableStyle_TermsDetails()
        Try
            grdTerms.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            ' Only column 2, the term text, is left visible. The id columns and the
            ' IsDeleted/IsDirty flags stay hidden but remain in the bound table.
            With grdTerms
                'ID
                .Columns(0).Visible = False
                .Columns(0).HeaderText = "qtcStaticID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'ID
                .Columns(1).Visible = False
                .Columns(1).HeaderText = "qtID"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Terms
                .Columns(2).HeaderText = "Terms"
                .Columns(2).Width = 800
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Deleted
                .Columns(3).Visible = False
                .Columns(3).HeaderText = "IsDeleted"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'IsDirty
                .Columns(4).Visible = False
                .Columns(4).HeaderText = "IsDirty"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the detail lines of the terms set chosen in cboTermsName and appends them to
    ''' wodt_TermsDetails as new rows.
    ''' </summary>
    Private Sub wp_Add_TermsDetails()
        Dim dr, dr2 As DataRow
        Dim stlngId As Long
        Dim dt As DataTable
        Dim sSQL As String
        Try
            dt = New DataTable
            dr = dt.NewRow

            stlngId = cboTermsName.SelectedValue

            ' Rows come back in tdID order, so terms keep their stored sequence when appended.
            sSQL = "Select tdTerm AS [tdTerms] from TermsDetails WHERE tcID=" & stlngId & " ORDER BY tdID "

            ' The query runs before the clear below. If it throws, the catch block is reached with
            ' the existing terms still intact.
            dt = clsDataStore.Access.FillStatement(sSQL)

            ' first clear the existing detail
            Call wp_grdTerms_Clear()

            ' Each copied term gets qtID 0, IsDeleted False and IsDirty True, which marks it as a
            ' new row, unlike rows loaded with an existing qtID.
            For Each dr In dt.Rows
                dr2 = wodt_TermsDetails.NewRow
                dr2("qtID") = 0
                dr2("qtTerms") = dr("tdTerms")
                dr2("IsDeleted") = False
                dr2("IsDirty") = True
                wodt_TermsDetails.Rows.Add(dr2)
                dr2 = Nothing
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same as wp_Add_TermsDetails, except the query has no tcID filter. It therefore appends the
    ''' detail lines of every terms set, ordered by tdID.
    ''' </summary>
    Private Sub wp_Add_TermsDetails_Standard()
        Dim dr, dr2 As DataRow
        Dim dt As DataTable
        Dim sSQL As String
        Try
            dt = New DataTable
            dr = dt.NewRow

            sSQL = "Select tdTerm AS [tdTerms] from TermsDetails ORDER BY tdID "

            dt = clsDataStore.Access.FillStatement(sSQL)

            ' first clear the existing detail
            Call wp_grdTerms_Clear()

            For Each dr In dt.Rows
                dr2 = wodt_TermsDetails.NewRow
                dr2("qtID") = 0
                dr2("qtTerms") = dr("tdTerms")
                dr2("IsDeleted") = False
                dr2("IsDirty") = True
                wodt_TermsDetails.Rows.Add(dr2)
                dr2 = Nothing
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rows are flagged rather than removed from wodt_TermsDetails. The grid hides them through the
    ''' IsDeleted filter, while the flagged rows stay in the table alongside any newly appended
    ''' ones.
    ''' </summary>
    Private Sub wp_grdTerms_Clear()
        Dim drProd As DataRow
        Try
            For Each drProd In wodt_TermsDetails.Rows
                drProd("IsDeleted") = True
                drProd("IsDirty") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A DataGridView bound to a DataTable displays the table's DefaultView, so this RowFilter
    ''' hides every soft-deleted row while the table still holds them.
    ''' </summary>
    Private Sub wp_fillgrd_TermsDetails_Datatable()
        Try

            wodt_TermsDetails.DefaultView.RowFilter = "IsDeleted=false"
            grdTerms.DataSource = wodt_TermsDetails

        Catch ex As Exception
            MsgBox(ex.Message & "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Add Lead "

    ''' <summary>
    ''' Once the quotation has an id (wl_qhID not 0), the lead link is frozen. Exit Try jumps past
    ''' End Try, so the cursor is still restored.
    ''' </summary>
    Private Sub btnLeadOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLeadOpen.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_qhID <> 0 Then
                Dim minirptr As String = ""
                minirptr = "Cannot change the lead details." & vbCrLf & "As the quotation is already generated for the lead." & vbCrLf & "For more details contact your system admin or Galbetia."

                MsgBox(minirptr, MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            ' The lead dialog is modal and receives the calling menu and the title employee and
            ' team ids. It returns no value here.
            Dim obj As New frmQuotationShowLead
            obj.CallingMenu = CallingMenu
            obj.pTitle_EmpID = Me.wl_Title_empID
            obj.pTitle_TeamID = Me.wl_Title_TeamID
            obj.ShowDialog()

            ' for edition 5 (COMPLETE CRM) - Call wp_TotalCount()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnContract_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContract.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' btnContract.Tag holds the linked lead number that is shown to the user.
            MsgBox("This Quotation is link to Lead No: " & btnContract.Tag, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Customer"

    Private Sub btnAddCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCustomer.Click
        Try
            wp_Add_Customer()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the customer picker modally and applies the CustomerID it returns. Finally disposes
    ''' the dialog on every path, including the early Exit Sub.
    ''' </summary>
    Private Sub wp_Add_Customer()
        Dim objfrmCustomer As New frmQuotationCustomer
        Try

            ' Linking is refused only when all three conditions hold: the employee's
            ' wl_ShowCustomer is 0, the edition is 5 and the form was opened from the My menu.
            If (wl_ShowCustomer = 0 And lg_Edition = 5 And CallingMenu = CallingMenuList.My) Then
                MsgBox("You do not have the rights to link customer" & vbCrLf & "For more details contact administrator", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            Else
                objfrmCustomer.CallingMenu = CallingMenu
                objfrmCustomer.ShowCustomer = wl_ShowCustomer
                objfrmCustomer.ShowDialog()

                Dim stlngCustID As Long
                stlngCustID = objfrmCustomer.CustomerID
                ' 0 leaves the current link unchanged. -1 unlinks the customer by zeroing wl_cusID
                ' and hiding btnCustomer. Any other id loads that customer's data and clears the
                ' error marker on the add button.
                Select Case stlngCustID
                    Case 0
                    Case -1
                        wl_cusID = 0
                        btnCustomer.Visible = False
                        btnCustomer.Tag = ""
                    Case Else
                        wp_RetrieveBy_Customer(objfrmCustomer.CustomerID)
                        Me.errProvider.SetError(btnAddCustomer, "")
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            objfrmCustomer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reads the current employee's customer-visibility setting into wl_ShowCustomer, which
    ''' wp_Add_Customer checks and passes on to the picker.
    ''' </summary>
    Private Sub wp_GetShowCustomer()
        Dim strSQL As String
        Me.Cursor = Cursors.WaitCursor

        Try

            ' The column is wrapped through ClsFieldParser.FieldIsNull with 0 as its default
            ' argument.
            strSQL = "Select " & ClsFieldParser.FieldIsNull("empShowCustomer_syscID", 0) & " From Employee WHERE  empID = " & gl_EmpID
            wl_ShowCustomer = clsDataStore.Access.GetSingleValue(strSQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' btnCustomer.Tag carries the linked customer's label. It is set to an empty string
            ' when the customer is unlinked.
            MsgBox("This Quotation is link to Customer: " & btnCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Product Type "

    Private Sub btnAddQuotTypeCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddQuotTypeCombo.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only one parameter form is kept in ObjFrmParameter. A first click opens it as an MDI
            ' child of ow_Main with the quotation-type parameter preselected, and later clicks
            ' just focus it.
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.QuotationType)
            Else
                ObjFrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnRefreshQuotTypeCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshQuotTypeCombo.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Reloads the quotation-type combo, so types added in the parameter form show up
            ' without reopening the quotation.
            Call Me.wp_FillCbo_QuotType()
            Me.cboQuotType.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Quot Tax "

    Private Sub btnMnuTax_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuTax.Click
        Try
            ' The tax menu opens at offset (10, 15) relative to the button's own corner.
            cmsTax.Show(btnMnuTax, 10, 15)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub grdTax_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTax.MouseDown
        Dim ptPoint As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Only a right click opens the menu. e.X and e.Y are grid-relative, so the menu
            ' appears at the click point.
            If e.Button = MouseButtons.Right Then
                'Point
                ptPoint.X = e.X
                ptPoint.Y = e.Y

                cmsTax.Show(grdTax, ptPoint)

                'Reset
                ptPoint = New Point

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A tax can be added only when at least one product row exists and the gross total is neither
    ''' empty nor "0". A failed check marks the offending control and switches to the Products tab.
    ''' </summary>
    Private Sub wp_AddTax()
        Dim dform As New frmQuotTax
        Try

            If grdProducts.Rows.Count = 0 Then
                MsgBox("No Products found to calculate tax", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.errProvider.SetError(Me.grdProducts, "No Product found to calculate tax")
                Me.utcQuotation.Tabs.Item("Products").Selected = True
                Exit Sub
            ElseIf txtGrossTotal.Text = "" Or txtGrossTotal.Text = "0" Then
                MsgBox("Gross Amount can not be 0," & vbCrLf & "Please enter a valid amount to calculate tax", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.errProvider.SetError(Me.txtGrossTotal, "Gross Amount can not be 0")
                Me.utcQuotation.Tabs.Item("Products").Selected = True
                Exit Sub
            End If

            ' staticid 0 tells the tax dialog that a new tax is being added. Edit passes the
            ' selected row's qtStaticID instead.
            dform.staticid = 0
            dform.pCallingMenu = CallingMenu
            ' The dialog gets the same wodt_Qtax and wodt_Qproducts table objects. The
            ' recalculation after it closes reads wodt_Qtax, so any rows the dialog changed there
            ' feed the totals.
            dform.dtTax = wodt_Qtax
            ' Val reads the leading number of the text and yields 0 for text that is not numeric.
            dform.SetTotalAmt = Val(txtGrossTotal.Text)
            dform.SetBilledAmt = Val(txtBilledAmount.Text)
            dform.dtProdDetail = wodt_Qproducts
            dform.ShowDialog()

            Call wp_CalculateTax()

            Me.errProvider.SetError(Me.grdProducts, "")
            Me.errProvider.SetError(Me.txtGrossTotal, "")

            ' for edition 5 (COMPLETE CRM) - Call wp_TotalCount()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            dform.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Sums qtaxAmount over the tax rows not flagged IsDeleted. The tax total is rounded to 2
    ''' places, rounding is reset to 0, and billed is set to gross plus tax. Example: taxes of 10.5
    ''' and 7.25 with gross 100 give tax 17.75 and billed 117.75.
    ''' </summary>
    Private Sub wp_CalculateTax()
        Dim drProd As DataRow
        Dim dblCalTax As Double
        Try

            dblCalTax = 0
            For Each drProd In wodt_Qtax.Rows
                If drProd("IsDeleted") = False Then
                    dblCalTax = drProd("qtaxAmount") + dblCalTax
                End If
            Next

            txtTaxAmount.Text = Math.Round(dblCalTax, 2)
            ' Changing the rounding text can fire txtRounding_TextChanged, which also writes the
            ' billed amount. The next line then overwrites it with gross plus tax, which is the
            ' same result when rounding is 0.
            txtRounding.Text = 0
            ' CDbl is used here, unlike the Val calls elsewhere, so a gross total that is not
            ' numeric raises an error that the catch block shows.
            txtBilledAmount.Text = CDbl(txtGrossTotal.Text) + CDbl(txtTaxAmount.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Editing needs at least one tax row and a nonzero gross total. The grid's current row
    ''' supplies the static id of the tax to edit.
    ''' </summary>
    Private Sub wp_EditTax()
        Dim dform As New frmQuotTax
        Try

            If grdTax.Rows.Count = 0 Then
                MsgBox("No Tax found to edit", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.errProvider.SetError(Me.grdTax, "No Tax found to edit")
                Exit Sub
            ElseIf txtGrossTotal.Text = "" Or txtGrossTotal.Text = "0" Then
                MsgBox("Gross Amount can not be 0," & vbCrLf & "Please enter a valid amount to calculate tax", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.errProvider.SetError(Me.txtGrossTotal, "Gross Amount can not be 0")
                Exit Sub
            End If

            dform.staticid = grdTax.CurrentRow.Cells("qtStaticID").Value
            dform.pCallingMenu = CallingMenu
            dform.dtTax = wodt_Qtax
            dform.SetTotalAmt = Val(txtGrossTotal.Text)
            dform.SetBilledAmt = Val(txtBilledAmount.Text)
            dform.dtProdDetail = wodt_Qproducts
            dform.ShowDialog()

            Call wp_CalculateTax()

            Me.errProvider.SetError(Me.grdTax, "")
            Me.errProvider.SetError(Me.txtGrossTotal, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            dform.Dispose()
        End Try

    End Sub

    Private Sub tsmiTaxAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTaxAdd.Click
        Try

            Call wp_AddTax()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiTaxEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTaxEdit.Click
        Try

            Call wp_EditTax()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiTaxDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTaxDelete.Click
        Try

            Call wp_DeleteTax()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the tax in the grid's current row by flagging it in wodt_Qtax, then recomputes the
    ''' totals.
    ''' </summary>
    Private Sub wp_DeleteTax()
        Dim stlngStaticId As Long
        Try

            If grdTax.RowCount = 0 Then
                MsgBox("No Tax found to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.errProvider.SetError(Me.grdTax, "No Tax found to delete")
                Exit Sub
            End If

            ' A static id of 0 or less is treated as no real selection, and only a warning is
            ' shown.
            stlngStaticId = grdTax.CurrentRow.Cells("qtStaticID").Value
            If stlngStaticId > 0 Then
                ' Rows.Find looks the row up by the table's primary key. It throws if wodt_Qtax
                ' has no key set and returns Nothing when the id is missing, and either case lands
                ' in the catch block.
                wodt_Qtax.Rows.Find(stlngStaticId)("IsDeleted") = True
                wodt_Qtax.Rows.Find(stlngStaticId)("IsDirty") = True
                Call wp_CalculateTax()
            Else
                MsgBox("Please select a Tax to delete", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

            ' for edition 5 (COMPLETE CRM) - Call wp_TotalCount()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes billed as gross plus tax plus rounding on every edit of the rounding box.
    ''' Example: gross 100, tax 17.75 and rounding "0.25" give 118. Text that is not numeric counts
    ''' as 0 through Val.
    ''' </summary>
    Private Sub txtRounding_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRounding.TextChanged
        Try

            txtBilledAmount.Text = Val(txtGrossTotal.Text) + Val(txtTaxAmount.Text) + Val(txtRounding.Text)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' After the form first appears, the scroll position is moved back to the top so the form opens
    ''' at its header.
    ''' </summary>
    Private Sub frmQuotation_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        Me.Cursor = Cursors.WaitCursor
        Try

            Me.VerticalScroll.Value = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

End Class
