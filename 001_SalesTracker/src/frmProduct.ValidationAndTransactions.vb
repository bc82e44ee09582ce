' Validates, saves, deletes and reloads product records for the product form, and handles its
' delete checks and keyboard shortcuts. wf_Isvalid decides whether a save may go ahead: it first
' enforces a cap on the product row count under one license condition, then checks the name, the
' price and name uniqueness, and marks each failing field through errProvider. wp_Add and wp_Edit
' read the controls, double single quotes in text so it can sit inside SQL string literals, and
' run an INSERT or an UPDATE keyed on wl_ProdID inside a transaction. After that they call
' wp_Clear and wp_Fill to reset the controls and reload the grid and search combo. wp_Retrieve
' copies the grid's current row into the controls and sets wl_ProdID, which wp_Edit, wp_Delete and
' btnDelete_Click then act on.
Option Explicit On

Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Returns True only when every check passes. A failed check sets the result to False without
    ''' leaving, so all fields get their error marks in one pass, and the field that fails last ends
    ''' up with focus.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

        Dim lsMessage As String = ""

        Try
            ' Starting at True lets each later check only ever lower the result.
            wf_Isvalid = True

            'Check for Trial Version(1) Lock
            If lg_LicenseType = 1 And Not (lg_Edition = 1) Then
                Dim llExpEnqCount As Long
                Dim lsSql As String

                ' Counts every product row, active or not. If log_DataLock were 50 and the table
                ' held 50 rows, 50 >= 50 blocks the save.
                lsSql = "SELECT COUNT(*) FROM Product"
                llExpEnqCount = clsDataStore.Access.GetSingleValue(lsSql)

                If llExpEnqCount >= log_DataLock Then
                    Dim liMailStatus As Long

                    ' MsgBox returns the button pressed, which is compared with vbYes below.
                    liMailStatus = MsgBox("You have reached the maximum limit of " & log_DataLock & " trial entries." & vbCrLf & _
                                          "If you wish to purchase the product, kindly mail us at sales@vendor.example" & vbCrLf & vbCrLf & _
                                          "Do you wish to mail us now ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "SalesTracker")

                    If liMailStatus = vbYes Then
                        Dim lsMsgBody As String

                        ' Builds a mailto URI whose subject carries Product_Edition. It is handed
                        ' to gp_ProcessInfo with a wait cursor shown while that call runs.
                        lsMsgBody = "mailto:sales@vendor.example" & _
                                    "?subject=Interested to buy SalesTracker " & _
                                    Product_Edition & _
                                    " Edition"

                        Me.Cursor = Cursors.WaitCursor
                        gp_ProcessInfo(lsMsgBody)
                        Me.Cursor = Cursors.Arrow
                    End If

                    ' Validation fails here whether or not the user chose to send mail, so nothing
                    ' is saved once the cap is reached.
                    wf_Isvalid = False
                    Exit Function
                End If
            End If

            ' Trim makes a name of only spaces count as blank.
            If Trim(txtProName.Text) = "" Then
                wf_Isvalid = False

                errProvider.SetError(txtProName, "Please enter a Product Name")
                utcProduct.Tabs("ProductDetails").Selected = True
                txtProName.Focus()
            Else
                errProvider.SetError(txtProName, "")
            End If

            ' Blank text or text that IsNumeric rejects both fail. The value itself is not
            ' range-checked, so zero or a negative price passes.
            If Trim(txtProdPrice.Text) = "" Or Not IsNumeric(Trim(txtProdPrice.Text)) Then
                wf_Isvalid = False

                errProvider.SetError(txtProdPrice, "Please Enter Valid Price in numbers only")
                utcProduct.Tabs("ProductDetails").Selected = True
                txtProdPrice.Focus()
            Else
                errProvider.SetError(txtProdPrice, "")
            End If

            ' The uniqueness query is skipped for an empty name. Any nonzero result from
            ' wf_DuplicateName counts as a duplicate and replaces the name's error text.
            If txtProName.Text <> "" Then
                If wf_DuplicateName() <> 0 Then
                    wf_Isvalid = False

                    errProvider.SetError(txtProName, "Duplicate Product")
                    utcProduct.Tabs("ProductDetails").Selected = True
                    txtProName.Focus()
                Else
                    errProvider.SetError(txtProName, "")
                End If
            End If

            ' Leaves with False so the True on the next line is reached only when no check failed.
            If Not wf_Isvalid Then
                wf_Isvalid = False
                Exit Function
            End If

            wf_Isvalid = True
        Catch ex As Exception
            ' Any exception during the checks, including a failing count query, reports the
            ' message and blocks the save.
            wf_Isvalid = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Builds the bulleted module list shown when a product cannot be deleted, chosen by
    ''' lg_Edition. For example, edition 5 gets four lines ending in Team Product. Editions not
    ''' listed, such as 6, leave the text empty.
    ''' </summary>
    Private Function wf_UsedInModules() As String

        Dim lsMessage As String = ""

        Try

            Select Case lg_Edition
                Case 1, 2
                    lsMessage = " - Lead Product" & vbCrLf & _
                                " - Won Product"

                Case 3
                    lsMessage = " - Lead Product" & vbCrLf & _
                                " - Won Product" & vbCrLf & _
                                " - Quotation Product"

                Case 4
                    lsMessage = " - Lead Product" & vbCrLf & _
                                " - Won Product" & vbCrLf & _
                                " - Quotation Product"

                Case 5
                    lsMessage = " - Lead Product" & vbCrLf & _
                                " - Won Product" & vbCrLf & _
                                " - Quotation Product" & vbCrLf & _
                                " - Team Product"

                Case 7
                    lsMessage = " - Lead Product" & vbCrLf & _
                                " - Won Product" & vbCrLf & _
                                " - Quotation Product"
            End Select

            wf_UsedInModules = lsMessage
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Reads the form, inserts one Product row in a transaction, then resets and reloads the form.
    ''' Name, code, description and notes are not trimmed here, while HSN code and unit are.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

        Dim ltr As New clsDataStore.Access.Transaction
        Dim llNewID As Long
        Dim llprodType As Long

        Dim lsProdName As String
        Dim lsProdCode As String
        Dim lsProdDescription As String
        Dim lsHSNCodeTrim As String
        Dim lsHSNCode As String
        Dim lsProdNoteTrim As String
        Dim lsProdNote As String
        Dim lsProdUnitTrim As String
        Dim lsProdUnit As String

        Dim ldProdPrice As Double

        Try
            'Fetching Product Name 
            If Trim(txtProName.Text) = "" Then

                lsProdName = ""
            Else
                ' Doubling single quotes keeps a name such as O'Neil from ending the SQL string
                ' literal early.
                lsProdName = txtProName.Text.Replace("'", "''")
            End If

            'Fetching Product Type 
            If IsNothing(cboProductType.SelectedValue) Then
                ' With no product type selected, 0 is stored as prodType_usrcID.
                llprodType = 0
            Else
                llprodType = cboProductType.SelectedValue
            End If

            'Fetching Product Code 
            If Trim(txtProCode.Text) = "" Then
                lsProdCode = ""
            Else
                lsProdCode = txtProCode.Text.Replace("'", "''")
            End If

            'Fetching Product Description 
            If Trim(txtProDescription.Text) = "" Then
                lsProdDescription = ""
            Else
                lsProdDescription = txtProDescription.Text.Replace("'", "''")
            End If

            'Fetching Product HSN Code 
            If Trim(txtHSNCode.Text) = "" Then
                lsHSNCode = ""
            Else
                lsHSNCodeTrim = Trim(txtHSNCode.Text.Replace("'", "''"))
                lsHSNCode = lsHSNCodeTrim
            End If

            'Fetching Product Unit Trim
            If Trim(txtProdUnit.Text) = "" Then
                lsProdUnit = ""
            Else
                lsProdUnitTrim = Trim(txtProdUnit.Text.Replace("'", "''"))
                lsProdUnit = lsProdUnitTrim
            End If

            'Fetching Product Price Trim
            If IsNumeric(Trim(txtProdPrice.Text)) Then
                errProvider.SetError(txtProdPrice, "")

                If Trim(txtProdPrice.Text) = "" Then
                    ldProdPrice = 0
                Else
                    ' Rounds to two decimals, so "12.346" is stored as 12.35.
                    ldProdPrice = Math.Round(CDbl(txtProdPrice.Text), 2)
                End If
            Else
                errProvider.SetError(txtProdPrice, "Please enter numeric value in Price.")
                txtProdPrice.Focus()
                Exit Sub
            End If

            'Fetching Product Notes
            If Trim(txtNotes.Text) = "" Then
                lsProdNote = ""
            Else
                lsProdNoteTrim = txtNotes.Text.Replace("'", "''")
                lsProdNote = lsProdNoteTrim

            End If

            ltr.BeginTransaction()

            ' The check state is written as its numeric value in quotes: '1' when checked and '0'
            ' when unchecked. The value InsertStatement returns goes into wl_ProdID, but wp_Clear
            ' sets it back to 0 right after.
            wl_ProdID = ltr.InsertStatement("INSERT INTO Product " & _
                                "(prodname,prodcode,proddescription,prodprice,prodIsActive,prodType_usrcID,prodHSNCode,prodNotes,prodUnit)" & _
                                " VALUES ('" & lsProdName & "','" & lsProdCode & "','" & lsProdDescription & "'," & ldProdPrice & ",'" & chkIsActive.CheckState & "'," & llprodType & "," & "'" & lsHSNCode & "'" & ",'" & lsProdNote & "','" & lsProdUnit & "'" & ")")

            ltr.CommitTransaction()

            MsgBox("Product Saved.", MsgBoxStyle.Information, "SalesTracker")

            ' Clearing first returns the form to new-entry state. Filling then reloads the grid so
            ' the new row shows up.
            wp_Clear()
            wp_Fill()

            txtProName.Focus()

        Catch ex As Exception
            ' Undoes the insert when it or the commit throws, so no partial row is left.
            ltr.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Resets every input to its new-entry default: price 0, active checked, no type selected. A
    ''' wl_ProdID of 0 tells btnDelete_Click that no product is selected.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            wl_ProdID = 0
            txtProCode.Text = ""
            txtProDescription.Text = ""
            txtProName.Text = ""
            cboProductType.SelectedIndex = -1
            txtHSNCode.Text = ""
            txtProdUnit.Text = ""
            chkIsActive.CheckState = CheckState.Checked
            txtProdPrice.Text = 0
            txtNotes.Text = ""
            errProvider.SetError(txtProName, "")
            errProvider.SetError(grdProduct, "")

            ' Called on every clear, after the fields are reset.
            wp_CheckRightsOnLoad()

            ' The product-type list is reloaded only when wb_Reload_Type has been set. The flag is
            ' then cleared, so each request causes one reload.
            If wb_Reload_Type Then
                wp_FillCombo_ProductType()
                wb_Reload_Type = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row for wl_ProdID. btnDelete_Click calls it only after confirming a positive ID
    ''' and no references in dependent tables.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim ltr As New clsDataStore.Access.Transaction
        Try
            Dim lsSql As String
            Dim llCount As Integer

            ltr.BeginTransaction()

            lsSql = "DELETE FROM Product WHERE ProdID = " & wl_ProdID
            ' DeleteStatement's result is the affected row count. If it is 0 (the row is already
            ' gone), no message is shown and the form is left as it was.
            llCount = ltr.DeleteStatement(lsSql)

            ltr.CommitTransaction()

            If llCount > 0 Then
                MsgBox("Product Deleted.", MsgBoxStyle.Information, "SalesTracker")

                wp_Fill()
                wp_Clear()

                txtProName.Focus()
            End If

        Catch ex As Exception
            ltr.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same field reading as wp_Add, but name, code, description and notes are trimmed too, and the
    ''' price is not checked here. Non-numeric price text makes CDbl throw, which reaches the Catch
    ''' before the UPDATE runs.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

        Dim ltr As New clsDataStore.Access.Transaction
        Dim llNewID As Long
        Dim llprodType As Long

        Dim lsProdName As String
        Dim lsProdCode As String
        Dim lsProdDescription As String
        Dim lsHSNCode As String
        Dim lsProdNote As String
        Dim lsProdNoteTrim As String
        Dim lsHSNCodeTrim As String
        Dim lsProdUnit As String
        Dim lsProdUnitTrim As String

        Dim ldProdPrice As Double

        Try
            'Fetching Product Name 
            If Trim(txtProName.Text) = "" Then
                lsProdName = ""
            Else
                lsProdName = Trim(txtProName.Text.Replace("'", "''"))
            End If

            'Fetching Product Type 
            If IsNothing(cboProductType.SelectedValue) Then
                llprodType = 0
            Else
                llprodType = cboProductType.SelectedValue
            End If

            'Fetching Product Code 
            If Trim(txtProCode.Text) = "" Then
                lsProdCode = ""
            Else
                lsProdCode = Trim(txtProCode.Text.Replace("'", "''"))
            End If

            'Fetching Product Description 
            If Trim(txtProDescription.Text) = "" Then
                lsProdDescription = ""
            Else
                lsProdDescription = Trim(txtProDescription.Text.Replace("'", "''"))
            End If

            'Fetching Product Price Trim
            If Trim(txtProdPrice.Text) = "" Then
                ldProdPrice = 0
            Else
                ldProdPrice = Math.Round(CDbl(txtProdPrice.Text), 2)
            End If

            'Fetching Product HSN Code 
            If Trim(txtHSNCode.Text) = "" Then
                lsHSNCode = ""
            Else
                lsHSNCodeTrim = Trim(txtHSNCode.Text.Replace("'", "''"))
                lsHSNCode = lsHSNCodeTrim
            End If

            'Fetching Product Notes
            If Trim(txtNotes.Text) = "" Then
                lsProdNote = ""
            Else
                lsProdNoteTrim = Trim(txtNotes.Text.Replace("'", "''"))
                lsProdNote = lsProdNoteTrim

            End If

            'Fetching Product Unit
            If Trim(txtProdUnit.Text) = "" Then
                lsProdUnit = ""
            Else
                lsProdUnitTrim = Trim(txtProdUnit.Text.Replace("'", "''"))
                lsProdUnit = lsProdUnitTrim
            End If

            ltr.BeginTransaction()

            ' The UPDATE targets wl_ProdID as set by wp_Retrieve. Every column is overwritten, and
            ' blank inputs become empty strings or 0.
            llNewID = ltr.UpdateStatement("UPDATE Product SET " & _
                                          "ProdName='" & lsProdName & "'," & _
                                          "ProdCode='" & lsProdCode & "'," & _
                                          "ProdDescription='" & lsProdDescription & "'," & _
                                          "ProdPrice=" & ldProdPrice & "," & _
                                          "ProdIsActive = '" & chkIsActive.CheckState & "', " & _
                                          "prodType_usrcID=" & llprodType & "," & _
                                          "prodHSNCode='" & lsHSNCode & "', " & _
                                          "prodNotes='" & lsProdNote & "' , " & _
                                          "prodUnit='" & lsProdUnit & "' " & _
                                          "WHERE ProdID=" & wl_ProdID)

            ltr.CommitTransaction()

            MsgBox("Product Saved.", MsgBoxStyle.Information, "SalesTracker")

            ' Clears and reloads the same way as after an insert, so the edited product is no
            ' longer loaded.
            wp_Clear()
            wp_Fill()

        Catch ex As Exception
            ltr.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to five product columns sorted by name and applies wp_Addtablestyles after
    ''' binding. It then binds the search-product combo to the same products by ID and name.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim lsSql As String

            lsSql = " SELECT prodID,prodName, prodCode, prodDescription, prodPrice FROM Product ORDER BY prodName "
            grdProduct.DataSource = clsDataStore.Access.FillStatement(lsSql)
            wp_Addtablestyles()

            lsSql = "SELECT prodID,prodName FROM Product ORDER BY prodName"
            cboSProduct.DataSource = clsDataStore.Access.FillStatement(lsSql)

            cboSProduct.DisplayMember = "prodName"
            cboSProduct.ValueMember = "prodID"
            ' Binding selects the first item, so the selection is removed to leave the combo
            ' empty.
            If cboSProduct.Items.Count > 0 Then
                cboSProduct.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds an in-memory list of search fields with fixed IDs 0 to 6 and binds it to
    ''' cboSearchText. The cursor is restored after the Try, so it resets even when an error is
    ''' shown.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor

        Dim ldtSearches As New DataTable
        Dim ldrSearche As DataRow

        Try
            ldtSearches.Columns.Add.ColumnName = "ID"
            ldtSearches.Columns.Add.ColumnName = "SearchByText"

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 0
            ldrSearche.Item("SearchByText") = "(none)"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 1
            ldrSearche.Item("SearchByText") = "code"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 2
            ldrSearche.Item("SearchByText") = "HSN Code"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 3
            ldrSearche.Item("SearchByText") = "Price"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 4
            ldrSearche.Item("SearchByText") = "Description"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 5
            ldrSearche.Item("SearchByText") = "Unit"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ldrSearche = ldtSearches.NewRow
            ldrSearche.Item("ID") = 6
            ldrSearche.Item("SearchByText") = "Notes"
            ldtSearches.Rows.Add(ldrSearche)
            ldrSearche = Nothing

            ' ToTable copies the view into a new table in label order, so the combo lists the
            ' options alphabetically while each keeps its original ID as the value.
            ldtSearches.DefaultView.Sort = "SearchByText ASC"
            ldtSearches = ldtSearches.DefaultView.ToTable

            ' For editions 2, 3, 4 and 7, gp_RemoveRow_SearchCombo is called with 2 and 5, the IDs
            ' given to HSN Code and Unit.
            Select Case lg_Edition
                Case 2
                    gp_RemoveRow_SearchCombo(ldtSearches, 2)
                    gp_RemoveRow_SearchCombo(ldtSearches, 5)

                Case 3
                    gp_RemoveRow_SearchCombo(ldtSearches, 2)
                    gp_RemoveRow_SearchCombo(ldtSearches, 5)

                Case 4
                    gp_RemoveRow_SearchCombo(ldtSearches, 2)
                    gp_RemoveRow_SearchCombo(ldtSearches, 5)

                Case 7
                    gp_RemoveRow_SearchCombo(ldtSearches, 2)
                    gp_RemoveRow_SearchCombo(ldtSearches, 5)

            End Select

            cboSearchText.DataSource = ldtSearches
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' Leaves no search field selected after binding.
            cboSearchText.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the product under the grid's current row into the controls and stores its ID in
    ''' wl_ProdID for later edit or delete. If there is no current row, the exception is caught and
    ''' shown.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim lsSql As String
        Dim ldt As New DataTable

        Try
            Me.Cursor = Cursors.WaitCursor
            wl_ProdID = grdProduct.CurrentRow.Cells("ProdID").Value

            lsSql = "SELECT * FROM Product WHERE ProdID =" & wl_ProdID

            ' Selects all columns, and each nullable one is mapped to a blank default below.
            clsDataStore.Access.FillStatement(lsSql, ldt)

            If ldt.Rows.Count > 0 Then
                txtProName.Text = IIf(IsDBNull(ldt.Rows(0)("ProdName")), "", ldt.Rows(0)("ProdName"))

                ' A null type sets the combo value to 0. Otherwise wp_SetCboProductType selects
                ' the stored type.
                If ldt.Rows(0).IsNull("prodType_usrcID") Then
                    cboProductType.SelectedValue = 0
                Else
                    wp_SetCboProductType(ldt.Rows(0)("prodType_usrcID"))
                End If

                txtProDescription.Text = IIf(IsDBNull(ldt.Rows(0)("ProdDescription")), "", ldt.Rows(0)("ProdDescription"))
                txtProCode.Text = IIf(IsDBNull(ldt.Rows(0)("Prodcode")), "", ldt.Rows(0)("Prodcode"))
                ' A null price shows as 0, matching the default that wp_Clear sets.
                txtProdPrice.Text = IIf(IsDBNull(ldt.Rows(0)("ProdPrice")), 0, ldt.Rows(0)("ProdPrice"))

                If ldt.Rows(0).IsNull("ProdIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = ldt.Rows(0)("ProdIsActive")
                End If

                If ldt.Rows(0).IsNull("prodHSNCode") Then
                    txtHSNCode.Text = ""
                Else
                    txtHSNCode.Text = ldt.Rows(0)("prodHSNCode")
                End If

                If ldt.Rows(0).IsNull("prodNotes") Then
                    txtNotes.Text = ""
                Else
                    txtNotes.Text = ldt.Rows(0)("prodNotes")
                End If

                If ldt.Rows(0).IsNull("prodUnit") Then
                    txtProdUnit.Text = ""
                Else
                    txtProdUnit.Text = ldt.Rows(0)("prodUnit")
                End If

                ' Only edition 5 refreshes the notes counter, shown as length over MaxLength; for
                ' example, 12 characters with a limit of 500 shows "12/500".
                If lg_Edition = 5 Then
                    lblNotesCount.Text = txtNotes.Text.Length & "/" & txtNotes.MaxLength
                End If

                txtProName.Focus()

                errProvider.SetError(txtProName, "")
                errProvider.SetError(txtProdPrice, "")
                Me.Cursor = Cursors.Arrow
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletes only a product loaded through wp_Retrieve (wl_ProdID &gt; 0), after a Yes
    ''' confirmation and only when CanDeleteStatements accepts the four reference counts.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim collection As New Collection
        Try
            If wl_ProdID > 0 Then

                If MessageBox.Show("Do you wish to delete selected Product ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                    ' Each query counts references to the product in one dependent table. The list
                    ' is passed as a whole to CanDeleteStatements.
                    collection.Add("SELECT COUNT(1) FROM EnquiryProduct WHERE prodID=" & wl_ProdID)
                    collection.Add("Select count(1) from orderProduct where prodid=" & wl_ProdID)
                    collection.Add("Select count(1) from QuotationDetails where prodid=" & wl_ProdID)
                    collection.Add("Select count(1) from TeamProducts where prodid=" & wl_ProdID)

                    If clsDataStore.Access.CanDeleteStatements(collection) Then
                        wp_Delete()
                    Else
                        ' A product still referenced is kept, and the message lists modules from
                        ' wf_UsedInModules for the current edition.
                        MsgBox("Could not delete Product" & vbCrLf & "The Selected Product is being used in one or more of the following modules:" & vbCrLf & wf_UsedInModules(), MsgBoxStyle.Critical, "SalesTracker")
                    End If
                End If

            Else
                MsgBox("Please select product to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                ' Puts an error mark on the grid to point the user at choosing a row first.
                errProvider.SetError(grdProduct, "Please select product to delete")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reapplies the form title through gp_SetFormTitle each time the client area changes size.
    ''' </summary>
    Private Sub frmProduct_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor

        Try
            gp_SetFormTitle(Me, "Product")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmProduct_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Try
            ' Escape asks for confirmation before wp_Close runs. Choosing No leaves the form open.
            If e.KeyValue = Keys.Escape Then
                Dim lsMessage As Long

                lsMessage = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")

                If lsMessage = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                ' KeyData includes every modifier, so Ctrl+Shift+N does not match Ctrl+N.
                Select Case e.KeyData
                Case Keys.Control Or Keys.N
                    ' Each shortcut acts only when its button is both enabled and visible, so a
                    ' disabled or hidden button also blocks its key.
                    If btnNew.Enabled And btnNew.Visible Then
                        wp_New()
                    End If

                Case Keys.Control Or Keys.S
                    If btnSave.Enabled And btnSave.Visible Then
                        wp_Save()
                    End If

                Case Keys.Control Or Keys.F
                    If btnShowSearch.Enabled And btnShowSearch.Visible Then
                        wp_ShowSearch()
                    End If

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
