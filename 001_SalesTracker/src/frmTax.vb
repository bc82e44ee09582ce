' Maintains the Tax table from one form. A grid lists the tax rows, and clicking a row copies its
' values into the edit boxes. Save then inserts or updates, depending on whether a row key has
' been loaded. wl_TaxID is the state that ties these steps together: grid clicks set it, wp_Clear
' resets it to 0, and wp_Save, wp_Edit and the delete path read it. After each successful insert,
' update or delete, the grid is refreshed through wp_Fill and the editor is cleared. A floating
' search panel builds a filtered SELECT through ClsConditionBuilder, and module rights and the
' product edition decide which buttons and fields can be used.
Option Explicit On
Imports System.ComponentModel
Imports System.Math
Public Class frmTax
    Implements ITransaction

    ''' <summary>
    ''' Key of the tax row currently loaded into the editor. 0 means a new record, so wp_Save
    ''' inserts rather than updates.
    ''' </summary>
    Dim wl_TaxID As Long
    Dim dt_Tax As DataTable
    ''' <summary>
    ''' Rights flags for the TAX module. wf_CheckModuleRights receives them on load, and
    ''' wp_CheckRightsOnGridClick reads bw_Modify again later.
    ''' </summary>
    Dim bw_Add As Boolean
    Dim bw_Modify As Boolean
    Dim bw_Delete As Boolean
    ''' <summary>
    ''' Point inside SearchBox where the left button went down. It is kept as the drag anchor so the
    ''' panel moves with the pointer without jumping.
    ''' </summary>
    Dim ll_mloc As New Point

    Private Sub frmTax_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

        Me.Cursor = Cursors.WaitCursor

        Try
            ' The title is applied here rather than in Load, which blanks Me.Text, so it is set
            ' again whenever the client area changes size.
            gp_SetFormTitle(Me, "Tax")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub frmTax_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim ll_Ans As Long

        Try
            ' The form sees keys before its controls because KeyPreview is on.
            If e.KeyValue = Keys.Escape Then
                ' Escape never closes the form directly; the user must confirm with Yes first.
                ll_Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")

                If ll_Ans = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                ' KeyData carries the key plus its modifiers, so Ctrl+N matches only when Shift
                ' and Alt are not also held. Each shortcut runs only if its button is enabled and
                ' visible, so shortcuts obey the same rights as the toolbar.
                Select Case e.KeyData
                    Case Keys.Control + Keys.N
                        If btnNew.Enabled And btnNew.Visible Then
                            wp_Clear()
                        End If
                    Case Keys.Control + Keys.S
                        If btnSave.Enabled And btnSave.Visible Then
                            wp_Save()
                        End If
                    Case Keys.Control + Keys.F
                        If btnShowSearch.Enabled And btnShowSearch.Visible Then
                            wp_ShowSearch()
                        End If

                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmTax_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""

            SearchBox.BringToFront()

            ' Rights are applied before the grid is filled. wp_Fill already applies the column
            ' styles, so the next call only repeats them. The search combo and edition rules come
            ' last.
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_AddtableStyles()
            wp_FillSearch_Text()
            wp_SetControlEdition()

            txtTaxname.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub frmTax_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The shared reference in ObjectForm.ObjFrmTax is cleared so that it no longer points
            ' at this closing form.
            wl_TaxID = 0
            ObjectForm.ObjFrmTax = Nothing
            dt_Tax = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub grdTax_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTax.CellClick
        Try
            ' Once an existing row is picked, Save follows the modify right instead of the add
            ' right set on load.
            wp_CheckRightsOnGridClick()

            If grdTax.Rows.Count > 0 Then
                errProvider.SetError(txtTaxname, "")
                ' Cell positions follow the SELECT column order: TaxID, TaxName, TaxPercentage,
                ' TaxAmount, TaxAddDeduct, TaxIsActive. Changing that query means changing these
                ' indexes.
                wl_TaxID = CLng(grdTax.CurrentRow.Cells(0).Value.ToString)
                txtTaxname.Text = grdTax.CurrentRow.Cells(1).Value.ToString
                txtPercentage.Text = grdTax.CurrentRow.Cells(2).Value.ToString
                txtAmount.Text = grdTax.CurrentRow.Cells(3).Value.ToString
                ' The flag columns are stored from CheckState as 1 or 0 and are turned back into
                ' booleans through their text.
                chkAddTax.Checked = CBool(grdTax.CurrentRow.Cells(4).Value.ToString)
                chkIsActive.Checked = CBool(grdTax.CurrentRow.Cells(5).Value.ToString)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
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

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnMainDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMainDelete.Click
        Dim lcol_Check As New Collection

        Try
            ' A key of 0 means nothing was loaded from the grid, so there is nothing to delete and
            ' the grid is flagged instead.
            If wl_TaxID > 0 Then
                If MessageBox.Show("Do you wish to delete selected Tax ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Each query in the collection counts the rows that still reference this tax.
                    ' CanDeleteStatements decides from these counts whether wp_Delete may run, and
                    ' only Quotation Tax is checked here.
                    lcol_Check.Add("SELECT COUNT(1) FROM QuotationTax WHERE taxID=" & wl_TaxID)

                    If clsDataStore.Access.CanDeleteStatements(lcol_Check) = True Then
                        wp_Delete()
                    Else
                        MsgBox("Could not delete Tax" & ControlChars.NewLine & _
                                "The Selected Tax is being used in one or more of the following modules:" & ControlChars.NewLine & _
                                " - Quotation Tax", MsgBoxStyle.Critical, "SalesTracker")
                    End If
                End If
            Else
                MsgBox("Please select tax to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdTax, "Please select tax to delete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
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

    Private Sub btnSearchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAll.Click
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Search()

        Me.Cursor = Cursors.WaitCursor

        Dim lstr_Query As String, lstr_Search As New ClsConditionBuilder

        Try

            lstr_Query = "SELECT TaxID,TaxName,TaxPercentage,TaxAmount,TaxAddDeduct,TaxIsActive FROM Tax "
            lstr_Search.BaseQuery = lstr_Query

            ' The name condition is always added from txtSTaxName. The optional value condition
            ' depends on the field chosen in cboSearchText.
            lstr_Search.Add("TaxName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSTaxName.Text, Nothing, True)
            If Not txtSearchValue.Text = "" Then
                ' A value containing one of the listed characters stops the search before any
                ' query runs, leaving the grid unchanged and the error icon set.
                If HasSpecialChr(txtSearchValue.Text) Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & ControlChars.NewLine & _
                                                            "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchValue, "")
                    ' 1 filters on percentage and 2 filters on amount. The (none) entry or no
                    ' selection adds no second condition. Quotes are doubled because the value
                    ' ends up inside a quoted SQL literal.
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            lstr_Search.Add("TaxPercentage", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 2
                            lstr_Search.Add("TaxAmount", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End Select
                End If
            End If

            ' GetQuery combines the base SELECT with the added conditions into the final statement
            ' text.
            lstr_Query = lstr_Search.GetQuery

            grdTax.DataSource = clsDataStore.Access.FillStatement(lstr_Query)
            ' Styles are reapplied because the grid was just rebound to a new table, and selection
            ' is cleared so no row looks loaded.
            wp_AddtableStyles()
            grdTax.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#Region "Data Method"
#Region " Interface ITransaction"

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

        Try
            'Tax name cannot be blank
            If Trim(txtTaxname.Text) = "" Then
                errProvider.SetError(txtTaxname, "Please enter a Tax Name")
                txtTaxname.Focus()
                Return False
            Else
                errProvider.SetError(txtTaxname, "")
            End If

            ' Percentage and amount are optional. Blank passes and clears any earlier error, but
            ' non-blank text must be numeric.
            If Trim(txtPercentage.Text) <> "" Then
                If Not IsNumeric(txtPercentage.Text) Then
                    errProvider.SetError(txtPercentage, "Please enter Tax Percentage in Numerical form")
                    txtPercentage.Focus()
                    Return False
                Else
                    errProvider.SetError(txtPercentage, "")
                End If
            Else
                errProvider.SetError(txtPercentage, "")
            End If

            If Trim(txtAmount.Text) <> "" Then
                If Not IsNumeric(txtAmount.Text) Then
                    errProvider.SetError(txtAmount, "Please enter Tax Amount in Numerical form")
                    txtAmount.Focus()
                    Return False
                Else
                    errProvider.SetError(txtAmount, "")
                End If
            Else
                errProvider.SetError(txtAmount, "")
            End If

            ' Only one of percentage and amount may be nonzero. For example, 5 and 10 are
            ' rejected, while 5 and 0, 0 and 10, or a blank amount pass. The inner check on
            ' non-blank text is needed because a blank box skips this comparison.
            If IsNumeric(txtPercentage.Text) And IsNumeric(txtAmount.Text) Then
                If (Trim(txtPercentage.Text) <> "") And (Trim(txtAmount.Text) <> "") Then
                    If Not CDbl(Trim(txtPercentage.Text)) = 0 And Not CDbl(Trim(txtAmount.Text)) = 0 Then
                        MsgBox("Please enter Tax Percentage or Tax Amount ", MsgBoxStyle.Critical, "SalesTracker")
                        errProvider.SetError(txtPercentage, "Please enter Tax Percentage or Tax Amount")
                        errProvider.SetError(txtAmount, "Please enter Tax Percentage or Tax Amount")
                        Return False
                    Else
                        errProvider.SetError(txtPercentage, "")
                        errProvider.SetError(txtAmount, "")
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            ' After an error the function ends without reaching Return, so it yields False and
            ' wp_Save writes nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

        Dim ldbl_TaxPercentage As Double
        Dim ldblTaxAmount As Double
        Dim lstr_TaxName As String

        Try

            ' Single quotes in the name are doubled because the name is placed inside a quoted SQL
            ' literal.
            If txtTaxname.Text = "" Then
                lstr_TaxName = ""
            Else
                lstr_TaxName = Trim(txtTaxname.Text.Replace("'", "''"))
            End If

            If txtPercentage.Text = "" Then
                ldbl_TaxPercentage = 0
            Else
                ' Val reads the leading numeric part of the text, and the result is rounded to two
                ' decimals. For example, "7.456" is stored as 7.46. Whitespace-only text passes
                ' validation and becomes 0.
                ldbl_TaxPercentage = Round(Val(txtPercentage.Text), 2)
            End If

            If txtAmount.Text = "" Then
                ldblTaxAmount = 0
            Else
                ldblTaxAmount = Round(Val(txtAmount.Text), 2)
            End If

            ' The flag columns get CInt of the CheckState, which is 1 when checked and 0 when
            ' unchecked, each written inside quotes. The returned value is kept in wl_TaxID, but
            ' wp_Clear resets it to 0 right after.
            wl_TaxID = clsDataStore.Access.InsertStatement(" INSERT INTO Tax (TaxName,TaxPercentage,TaxAmount,TaxAddDeduct,TaxIsActive)" & _
                                                            " VALUES ('" & lstr_TaxName & "'," & _
                                                                        ldbl_TaxPercentage & "," & _
                                                                        ldblTaxAmount & ",'" & _
                                                                        CInt(chkAddTax.CheckState) & "','" & _
                                                                        CInt(chkIsActive.CheckState) & "')")
            MsgBox("Tax Saved.", MsgBoxStyle.Information, "SalesTracker")
            ' The grid is refreshed before clearing, so the new row shows and the editor is ready
            ' for another new record.
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lstr_TaxName = Nothing
            ldbl_TaxPercentage = Nothing
            ldblTaxAmount = Nothing
        End Try

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

        Try
            txtAmount.Text = ""
            txtPercentage.Text = ""
            txtTaxname.Text = ""
            wl_TaxID = 0
            ' A new record defaults to add-tax and active. Under the Lite edition the active box
            ' is hidden, so new taxes are still saved as active.
            chkAddTax.CheckState = CheckState.Checked
            chkIsActive.CheckState = CheckState.Checked
            txtTaxname.Focus()
            ' Rights are reapplied because a grid click may have changed Save's enabled state from
            ' the modify right.
            wp_CheckRightsOnLoad()
            errProvider.SetError(txtTaxname, "")
            errProvider.SetError(grdTax, "")
            errProvider.SetError(txtPercentage, "")
            errProvider.SetError(txtAmount, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

        Dim lstr_Querystring As String
        Dim lint_DeleteIndex As Integer

        Try

            ' Reached only through btnMainDelete_Click, after the key, the confirmation and the
            ' reference check have passed.
            lstr_Querystring = "DELETE FROM Tax WHERE taxID=" & wl_TaxID
            lint_DeleteIndex = clsDataStore.Access.DeleteStatement(lstr_Querystring)
            ' The grid is refreshed and the editor cleared only when DeleteStatement reports a
            ' positive result. Otherwise the form stays as it is, with no message.
            If lint_DeleteIndex > 0 Then
                MsgBox("Tax Deleted.", MsgBoxStyle.Information)
                wp_Fill()
                wp_Clear()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

        Dim ldbl_TaxPercentage As Double
        Dim ldblTaxAmount As Double
        Dim lstr_Querystring As String
        Dim lint_EditIndex As Double
        Dim lstr_TaxName As String

        Try

            If txtTaxname.Text = "" Then
                lstr_TaxName = ""
            Else
                lstr_TaxName = Trim(txtTaxname.Text.Replace("'", "''"))
            End If

            If txtPercentage.Text = "" Then
                ldbl_TaxPercentage = 0
            Else
                ldbl_TaxPercentage = Round(Val(txtPercentage.Text), 2)
            End If

            If txtAmount.Text = "" Then
                ldblTaxAmount = 0
            Else
                ldblTaxAmount = Round(Val(txtAmount.Text), 2)
            End If

            ' Uses the same conversions as wp_Add: quote doubling for the name, Val with
            ' two-decimal rounding, and CheckState as 1 or 0. It updates the row whose key
            ' wl_TaxID holds.
            lstr_Querystring = "UPDATE Tax SET TaxName='" & lstr_TaxName & "'" & _
                                              ",TaxPercentage=" & ldbl_TaxPercentage & "" & _
                                              ",TaxAmount=" & ldblTaxAmount & "" & _
                                              ",TaxAddDeduct='" & CInt(chkAddTax.CheckState) & "'" & _
                                              ",TaxIsActive='" & CInt(chkIsActive.CheckState) & "'" & _
                                              " WHERE TaxID=" & wl_TaxID
            ' The result of UpdateStatement is not checked, so "Tax Saved." is shown whenever no
            ' exception occurs.
            lint_EditIndex = clsDataStore.Access.UpdateStatement(lstr_Querystring)

            MsgBox("Tax Saved.", MsgBoxStyle.Information, "SalesTracker")
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lstr_TaxName = Nothing
            ldbl_TaxPercentage = Nothing
            ldblTaxAmount = Nothing
            lint_EditIndex = Nothing
        End Try
    End Sub

    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_tmp As DataTable
        Dim ldr_tmp As DataRow

        ldt_tmp = New DataTable
        Try

            'create the column ID AND SearchByText
            ldt_tmp.Columns.Add().ColumnName = "ID"
            ldt_tmp.Columns.Add().ColumnName = "SearchByText"

            'add row (none)
            ldr_tmp = ldt_tmp.NewRow
            ldr_tmp.Item("ID") = 0
            ldr_tmp.Item("SearchByText") = "(none)"
            ldt_tmp.Rows.Add(ldr_tmp)
            ldr_tmp = Nothing

            'add row Percentage
            ldr_tmp = ldt_tmp.NewRow
            ldr_tmp.Item("ID") = 1
            ldr_tmp.Item("SearchByText") = "Percentage"
            ldt_tmp.Rows.Add(ldr_tmp)
            ldr_tmp = Nothing


            'add row Amount
            ldr_tmp = ldt_tmp.NewRow
            ldr_tmp.Item("ID") = 2
            ldr_tmp.Item("SearchByText") = "Amount"
            ldt_tmp.Rows.Add(ldr_tmp)
            ldr_tmp = Nothing


            ' Sorting by text puts "(none)" first, then Amount, then Percentage, while the IDs
            ' keep their meaning for wp_Search.
            ldt_tmp.DefaultView.Sort = "SearchByText ASC"
            ldt_tmp = ldt_tmp.DefaultView.ToTable

            cboSearchText.DataSource = ldt_tmp
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' No entry starts selected, so no value filter applies until the user picks a field.
            cboSearchText.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Dim lstr_Querystring As String

        Try

            ' Loads every row with no filter; btnSearchAll uses this to undo a search.
            lstr_Querystring = "SELECT TaxID,TaxName,TaxPercentage,TaxAmount,TaxAddDeduct,TaxIsActive FROM Tax "
            grdTax.DataSource = clsDataStore.Access.FillStatement(lstr_Querystring)
            wp_AddtableStyles()
            grdTax.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

        'Not Applicable

    End Sub

    Private Sub wp_Save()

        Try

            If Me.wf_Isvalid Then
                ' The key decides the path: 0 inserts, and any key loaded from the grid updates
                ' that row.
                If wl_TaxID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region
#End Region

    Private Sub wp_AddtableStyles()

        Try
            grdTax.ColumnHeadersDefaultCellStyle.Font = _
                    New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdTax
                ' Columns are set by position, so their order must match the SELECT in wp_Fill and
                ' wp_Search. The ID column is hidden because it only feeds wl_TaxID.
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Tax Name"
                .Columns(1).Width = 100
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Percentage (%)"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Amount"
                .Columns(3).Width = 90
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Add/Deduct gets a header and width but stays hidden, along with the active flag
                ' in column 5.
                .Columns(4).Visible = False
                .Columns(4).HeaderText = "Add/Deduct"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(5).Visible = False

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_CheckRightsOnLoad()

        Try

            ' A profile ID of -1 skips every rights check, leaving the buttons as they were
            ' designed.
            If gl_ProfileID <> -1 Then
                wf_CheckModuleRights(g_enmModule.TAX, bw_Add, bw_Modify, bw_Delete)
                ' Without the add right, New and Save are both disabled. With it, both are
                ' enabled.
                If Not bw_Add Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False

                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True

                End If

                ' Save is forced on only when both add and modify are held. Holding just one
                ' leaves Save as the add check set it.
                If Not bw_Modify And Not bw_Add Then
                    btnSave.Enabled = False

                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If

                ' Delete follows the delete right alone.
                If Not bw_Delete Then
                    btnMainDelete.Enabled = False

                ElseIf bw_Delete = True Then
                    btnMainDelete.Enabled = True

                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_CheckRightsOnGridClick()

        Try

            If gl_ProfileID <> -1 Then

                ' After a row is picked, Save depends only on modify, so a user with add but not
                ' modify cannot save edits to existing rows.
                If bw_Modify Then
                    btnSave.Enabled = True

                ElseIf Not bw_Modify Then
                    btnSave.Enabled = False

                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Professional
                Case enumEdition.Lite
                    ' Only the Lite edition changes the layout, by hiding the active checkbox. The
                    ' other editions keep the designed layout.
                    chkIsActive.Visible = False
                Case enumEdition.Basic
                Case enumEdition.Enterprise
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetBackColor()
        Try
            ' Applies the shared background color to the form and its toolbar strip.
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first so TlStrip exists before the custom renderer is
        ' assigned.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_ShowSearch()
        Try
            If Not SearchBox.Visible Then
                SearchBox.Visible = True
                SearchBox.Expanded = True
                ' Opening places the panel 600 pixels left of the toolbar's right edge and 10
                ' below its top, then focuses the name filter. Closing returns focus to the
                ' editor.
                SearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSTaxName.Focus()
            Else
                SearchBox.Visible = False
                txtTaxname.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If (e.Button = MouseButtons.Left) Then
                ' The location is relative to SearchBox, so it records where on the panel the drag
                ' started.
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        Try
            If (e.Button = MouseButtons.Left) Then
                ' The panel moves by the pointer's offset from the anchor. For example, an anchor
                ' at (20,5) and a move to (30,8) shift it by (10,3). Because the panel moves with
                ' the pointer, the anchor stays valid for the whole drag.
                SearchBox.Location += CType(e.Location - CType(ll_mloc, Size), Size)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchText.SelectedValue
                ' Choosing "(none)" disables and clears the value box, so wp_Search adds no value
                ' condition. Any other field enables it again.
                Case 0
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

    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Only hides the panel. The grid keeps whatever the last search loaded until Search
            ' All or a data change refreshes it.
            SearchBox.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The close button turns dark red while hovered, and MouseLeave restores black.
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
