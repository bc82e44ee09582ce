' Drives the product maintenance screen. On load it checks rights, fills the product grid and
' combos, styles the grid and sizes the remark boxes by edition. A grid click clears the editor,
' rechecks rights and loads the clicked product. Save adds a product when wl_ProdID is zero and
' edits one otherwise; closing resets that value and clears the shared ObjectForm.ObjFrmProduct
' reference. Search builds a filtered SQL query through ClsConditionBuilder, while Search All
' reloads every product and reapplies the column styles. Most handlers catch exceptions and show
' them in a message box.
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "--------Form Level Function--------"

    Private Sub frmProduct_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Finally block restores the cursor even when a setup step throws, but any step after
        ' the failing one is skipped.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.WindowState = FormWindowState.Maximized
            Me.Text = ""
            ' Rights are checked before the grid and combos are filled, so the screen never shows
            ' data before the rights pass has run.
            wp_CheckRightsOnLoad() '..Check All Rights
            txtProName.Focus()
            wp_Fill() '..Filling Grid
            wp_FillCombo_ProductType() '..Filling Combo
            ' Styling indexes grid columns 0 to 4, so it has to run after wp_Fill has bound the
            ' grid.
            wp_Addtablestyles()
            wp_SetControlEdition()
            wp_FillSearch_Text()
            wp_FillSearch_Combo()
            wp_SetRemarkLength()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Maps lg_Edition to text limits: edition 1 gets 100/100, editions 2 to 4 get 250/250, edition
    ''' 7 gets 250/500 and edition 5 gets 250/1000. Any other value leaves the designer limits as
    ''' they are.
    ''' </summary>
    Private Sub wp_SetRemarkLength()
        Try
            Select Case lg_Edition
                Case 1
                    txtProDescription.MaxLength = 100
                    txtNotes.MaxLength = 100
                Case 2
                    txtProDescription.MaxLength = 250
                    txtNotes.MaxLength = 250
                Case 3
                    txtProDescription.MaxLength = 250
                    txtNotes.MaxLength = 250
                Case 4
                    txtProDescription.MaxLength = 250
                    txtNotes.MaxLength = 250
                Case 7
                    txtProDescription.MaxLength = 250
                    txtNotes.MaxLength = 500
                Case 5
                    txtProDescription.MaxLength = 250
                    txtNotes.MaxLength = 1000
                Case Else
            End Select
            ' Shows the notes length over its limit. For example, 12 characters under edition 7
            ' reads "12/500".
            lblNotesCount.Text = txtNotes.Text.Length & "/" & txtNotes.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Selects a product type by ID, and a TypeID of 0 clears the selection. If the ID is not among
    ''' the combo's rows, the type name is read from usrChild and a row is appended to the bound
    ''' table so the value can be shown.
    ''' </summary>
    Private Sub wp_SetCboProductType(ByVal TypeID As Long)
        Me.Cursor = Cursors.WaitCursor
        'fn fo add new val in combo from db
        Try
            If TypeID = 0 Then
                cboProductType.SelectedValue = -1
            Else
                cboProductType.SelectedValue = CInt(TypeID)
                Dim DT As DataTable
                Dim DR As DataRow
                Dim TypeName As String
                Dim LSQL As String
                ' If the assignment above found no matching row, SelectedIndex stays -1. For
                ' example, TypeID 7 missing from the list leads to row (7, name) being added and
                ' then selected.
                If cboProductType.SelectedIndex = -1 Then
                    ' Assumes the combo is bound to a DataTable with usrcID and usrcName columns;
                    ' any other source makes the cast throw, which the Catch reports.
                    DT = CType(cboProductType.DataSource, DataTable)
                    DR = DT.NewRow
                    LSQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & TypeID
                    TypeName = CStr(clsDataStore.Access.GetSingleValue(LSQL))
                    DR("usrcID") = TypeID
                    DR("usrcName") = TypeName
                    DT.Rows.Add(DR)
                    cboProductType.SelectedValue = CInt(TypeID)
                    ' Flags that the type list now holds a row added here rather than loaded from
                    ' the database.
                    wb_Reload_Type = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' Sits after the Try block, so the cursor is restored whether or not an exception was
        ' caught.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the current product ID and the shared form reference held in ObjectForm as the form
    ''' closes.
    ''' </summary>
    Private Sub frmProduct_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_ProdID = Nothing
            ObjectForm.ObjFrmProduct = Nothing
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Resets the editor for a fresh entry: clears the fields and the error markers on name and
    ''' price, then drops the grid selection.
    ''' </summary>
    Private Sub wp_New()
        Try
            wp_Clear() '..Clear
            txtProName.Focus()
            errProvider.SetError(txtProdPrice, "")
            errProvider.SetError(txtProName, "")
            grdProduct.ClearSelection()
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
    ''' Clearing first stops fields of the previously shown product from lingering. Rights are
    ''' rechecked on every click before the product is retrieved.
    ''' </summary>
    Private Sub grdProduct_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProduct.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdProduct.Rows.Count > 0 Then
                wp_Clear()
                wp_CheckRightsOnGridClick() '..Grid Click Rights Check
                wp_Retrieve()
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Ignores every search filter and rebinds the grid to all products sorted by name.
    ''' </summary>
    Private Sub btnSearchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAll.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim LSQL As String
            ' The column order here (ID, name, code, description, price) matches the indexes
            ' wp_Addtablestyles styles.
            LSQL = " SELECT prodID,prodName, prodCode, prodDescription, prodPrice FROM Product ORDER BY prodName "
            grdProduct.DataSource = clsDataStore.Access.FillStatement(LSQL)
            wp_Addtablestyles()
            grdProduct.ClearSelection()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtProName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProName.TextChanged
        Try
            errProvider.SetError(txtProName, "")
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Colours the price as it is typed: "-5" turns red and "12" turns black. Text Double.Parse
    ''' rejects, such as "" or "abc", lands in the Catch and gets the default text colour.
    ''' </summary>
    Private Sub txtProdPrice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtProdPrice.TextChanged
        Try
            If Double.Parse(txtProdPrice.Text) < 0 Then
                txtProdPrice.ForeColor = Color.Red
            Else
                txtProdPrice.ForeColor = Color.Black
            End If
        Catch
            txtProdPrice.ForeColor = SystemColors.ControlText
        End Try

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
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
    ''' Nothing is written unless wf_Isvalid passes. A zero wl_ProdID means no product is loaded, so
    ''' the entry is added; otherwise the loaded product is edited.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_Isvalid() Then '..When form validation and user rights ok then call add/edit procedure
                '..When Grid is in clear state (i.e no selection state)
                If wl_ProdID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each filled filter adds one condition to the base query. An empty filter adds nothing, so
    ''' with no filters set the query returns all products.
    ''' </summary>
    Private Sub wp_Search()
        Dim ObjSearchQuery As New ClsConditionBuilder
        Dim LSQL As String

        Try

            Me.Cursor = Cursors.WaitCursor

            LSQL = "SELECT prodID,prodName, prodCode, prodDescription, prodPrice FROM Product"
            ObjSearchQuery.BaseQuery = LSQL

            ' The product picker filters on an exact prodID match.
            If Not IsNothing(cboSProduct.SelectedValue) Then
                ObjSearchQuery.Add("prodID", ClsConditionBuilder.ComparisionOperator.Equals, _
                ClsConditionBuilder.DataType.NumericType, cboSProduct.SelectedValue, , True)
            End If

            If txtSProductName.Text <> "" Then
                ' On a rejected character the error marker is set and the sub exits before
                ' querying, leaving the grid as it was. The Finally block still restores the
                ' cursor.
                If HasSpecialChr(txtSProductName.Text) = True Then
                    errProvider.SetError(txtSProductName, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub

                Else
                    errProvider.SetError(txtSProductName, "")
                    ' Name filtering uses a Contains match, so any part of the name can be
                    ' entered.
                    ObjSearchQuery.Add("prodName", ClsConditionBuilder.ComparisionOperator.Contains, _
                    ClsConditionBuilder.DataType.StringType, txtSProductName.Text.Replace("'", "''"), _
                    , True)
                End If
            Else
                errProvider.SetError(txtSProductName, "")

            End If


            If txtSearchValue.Text <> "" Then
                If HasSpecialChr(txtSearchValue.Text) = True Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchValue, "")
                    ' cboSearchText chooses which column the free text searches. Values 1 to 6 map
                    ' to code, HSN, price, description, unit and notes; any other value adds no
                    ' condition.
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            'Product Code
                            ObjSearchQuery.Add("prodCode", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)

                        Case 2
                            'HSN
                            ObjSearchQuery.Add("prodHSNCode", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                        ' Price is matched as text with Contains, like the other free-text
                        ' columns.
                        Case 3
                            'price
                            ObjSearchQuery.Add("prodPrice", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                        Case 4
                            'Description
                            ObjSearchQuery.Add("prodDescription", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)
                        Case 5
                            'Unit
                            ObjSearchQuery.Add("prodUnit", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)


                        Case 6
                            'Notes
                            ObjSearchQuery.Add("prodNotes", ClsConditionBuilder.ComparisionOperator.Contains, _
                            ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), , True)

                    End Select
                End If

            End If

            ' Only search combo value 1 ("Type") maps to a condition, on prodType_usrcID. "(none)"
            ' (0) or no selection adds nothing.
            If Not IsNothing(cboSearchValue.SelectedValue) Then

                Select Case cboSearchCombo.SelectedValue
                    Case 1

                        ObjSearchQuery.Add("prodType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                       ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, , True)

                End Select
            End If

            LSQL = ObjSearchQuery.GetQuery()

            ' The ordering is appended after GetQuery, so it follows any WHERE clause the builder
            ' produced.
            LSQL = LSQL & " order by prodName"
            wp_FillSearchData(LSQL)
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        Finally
            LSQL = Nothing
            ObjSearchQuery = Nothing
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Builds the "search by" list in code from two rows, ID 0 "(none)" and ID 1 "Type", and leaves
    ''' it unselected.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Dim DT As DataTable = New DataTable
        Dim DR As DataRow

        Me.Cursor = Cursors.WaitCursor
        Try
            ' Columns.Add() with no type creates string columns, so the IDs are stored as text.
            DT.Columns.Add().ColumnName = "ID"
            DT.Columns.Add().ColumnName = "SearchByCombo"
            'nothing
            DR = DT.NewRow
            DR("ID") = 0
            DR("SearchByCombo") = "(none)"
            DT.Rows.Add(DR)
            DR = Nothing

            'Type
            DR = DT.NewRow
            DR("ID") = 1
            DR("SearchByCombo") = "Type"
            DT.Rows.Add(DR)
            DR = Nothing

            ' Sorting by display text puts "(none)" before "Type", because "(" sorts before
            ' letters. ToTable turns the sorted view into a new table, which becomes the combo's
            ' source.
            DT.DefaultView.Sort = "SearchByCombo ASC"
            DT = DT.DefaultView.ToTable()

            cboSearchCombo.DataSource = DT
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Expects at least five bound columns in the order prodID, prodName, prodCode,
    ''' prodDescription, prodPrice. Fewer columns throw, and the Catch reports it.
    ''' </summary>
    Private Sub wp_Addtablestyles()
        Try
            '..Add Styles to grid
            Me.grdProduct.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdProduct
                ' The ID stays in the bound data but is hidden from view.
                .Columns(0).Visible = False ' Product ID

                ' Name 
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Product Code
                .Columns(2).HeaderText = "Code"
                .Columns(2).Width = 160
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Description
                .Columns(3).HeaderText = "Description"
                .Columns(3).Width = 250
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Price
                .Columns(4).HeaderText = "Price"
                .Columns(4).Width = 160
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region
End Class
