''' <summary>
''' Maintains Terms records, each a name with an active flag plus a list of term lines, through a
''' master grid and a detail grid on one form. Clicking a master row sets wl_tcID and wp_Retrieve
''' loads that record into the name box, the check box and the in-memory table wodt_TermsDetails.
''' Term lines are added, edited and marked deleted only in that table, through the frmTermsDetails
''' dialog and the context menu, with IsDirty and IsDeleted flags recording what changed. wp_Save
''' validates and then calls wp_Add when wl_tcID is zero or wp_Edit otherwise, and those two turn
''' the flagged rows into INSERT, UPDATE or DELETE statements. Load must run rights, master fill,
''' detail table build, grid styling and edition settings in that order, because styling indexes
''' grid columns that only exist once both grids are bound.
''' </summary>
Public Class frmTerms
    Implements ITransaction

#Region "Form Level Vaariables and Namespaces"
    ''' <summary>
    ''' In-memory copy of the selected record's term lines. wp_FormatTable_TermsDetails replaces it
    ''' with a fresh schema, and the same table object is handed to the detail dialogs, so the
    ''' column names set there are what every other method reads.
    ''' </summary>
    Dim wodt_TermsDetails As DataTable = New DataTable
    ''' <summary>
    ''' Key of the record being edited. Zero means a new record, so wp_Save inserts instead of
    ''' updating. It is set by a master grid click and by wp_Add, and reset to zero by wp_Clear,
    ''' wp_Save, wp_CreateCopy and form closing.
    ''' </summary>
    Dim wl_tcID As Long
    ''' <summary>
    ''' Rights for the TERMS module, fetched in wp_CheckRights and read again in wp_Retrieve to
    ''' switch Save to edit rights.
    ''' </summary>
    Dim wo_ModuleRights As ModuleRights = New ModuleRights()
    ''' <summary>
    ''' Shared transaction object through which wp_Add and wp_Edit send their detail-line
    ''' statements; wp_Delete uses its own local transaction instead.
    ''' </summary>
    Dim OAccessTransaction As clsDataStore.Access.Transaction = New clsDataStore.Access.Transaction
    Dim bw_Add As Boolean
    Dim bw_Modify As Boolean
    Dim bw_Delete As Boolean
    ''' <summary>
    ''' Offset inside the search box where the left button went down; MouseMove subtracts it so the
    ''' box follows the cursor without jumping.
    ''' </summary>
    Private ll_mloc As New Point
#End Region


    ''' <summary>
    ''' Reapplies the form title through gp_SetFormTitle on every client size change, showing the
    ''' wait cursor while it runs.
    ''' </summary>
    Private Sub frmTerms_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ClientSizeChanged

        '###[Procedure Name :frmTerms_ClientSizeChanged]

        '###[Comments: Client Size Changed Event]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            gp_SetFormTitle(Me, "Terms")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub frmTerms_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        '###[Procedure Name : frmTerms_FormClosing]

        '###[Comments: Form Closing Event]

        Try

            ' Forgets the selected record, so nothing carries over if this instance is used again.
            wl_tcID = 0

            ' Drops the reference to this form that ObjectForm keeps.
            ObjectForm.go_frmMasterTerms = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Binds the detail grid to the term-line table with a row filter on its DefaultView. The grid
    ''' binds through that view, so rows flagged IsDeleted disappear from the grid but stay in the
    ''' table. That way wp_Edit can still see them and issue the matching DELETE.
    ''' </summary>
    Private Sub wp_Fill_Terms()

        '########### Procedure Description ############
        'Description:This procedure is used to fill all
        'the terms
        '###User Rights to be applied:Yes

        Try
            ' The filter stays on the view for the life of the table, so later rebinding in
            ' wp_Retrieve keeps hiding deleted rows.
            wodt_TermsDetails.DefaultView.RowFilter = "IsDeleted=false"
            grdTermsDetails.DataSource = wodt_TermsDetails
        Catch ex As Exception
            MsgBox(ex.Message + "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Builds the schema of the term-line table and binds it to the detail grid. The column order
    ''' is relied on by wp_AddTableStyles, which hides columns 0, 1, 2, 4 and 5 and shows column 3
    ''' by position, so inserting or reordering columns here changes what the grid shows.
    ''' </summary>
    Private Sub wp_FormatTable_TermsDetails()

        '########### Procedure Description ############
        'Description:This procedure is used to format the 
        'columns of datatable for terms details
        '###User Rights to be applied:No

        Try
            wodt_TermsDetails = New DataTable
            ' tdStaticID is a local row identity, never sent to the database. It auto-increments
            ' from 1 and is the primary key, so Rows.Find in wp_Delet_TermsDetails can locate a
            ' row even when its database key is still 0.
            wodt_TermsDetails.Columns.Add().ColumnName = "tdStaticID"
            wodt_TermsDetails.Columns("tdStaticID").DataType = GetType(Long)
            wodt_TermsDetails.PrimaryKey = New DataColumn() {wodt_TermsDetails.Columns("tdStaticID")}
            wodt_TermsDetails.Columns("tdStaticID").AutoIncrement = True
            wodt_TermsDetails.Columns("tdStaticID").AutoIncrementSeed = 1

            ' tdID is the database key of a term line. The default 0 marks a line not yet stored,
            ' which wp_Edit uses to choose INSERT over UPDATE.
            wodt_TermsDetails.Columns.Add().ColumnName = "tdID"
            wodt_TermsDetails.Columns("tdID").DataType = GetType(Long)
            wodt_TermsDetails.Columns("tdID").DefaultValue = 0

            wodt_TermsDetails.Columns.Add().ColumnName = "tcID"
            wodt_TermsDetails.Columns("tcID").DataType = GetType(Long)
            wodt_TermsDetails.Columns("tcID").DefaultValue = 0

            ' Named tdTerms here while the database column is tdTerm; wp_Retrieve aliases the
            ' column in its SELECT so the loaded rows fill this column.
            wodt_TermsDetails.Columns.Add().ColumnName = "tdTerms"
            wodt_TermsDetails.Columns("tdTerms").DataType = GetType(String)
            wodt_TermsDetails.Columns("tdTerms").DefaultValue = ""

            ' IsDeleted hides a row through the view filter and, with IsDirty, tells wp_Edit to
            ' delete a stored line.
            wodt_TermsDetails.Columns.Add().ColumnName = "IsDeleted"
            wodt_TermsDetails.Columns("IsDeleted").DataType = GetType(Boolean)
            wodt_TermsDetails.Columns("IsDeleted").DefaultValue = False

            ' Only rows with IsDirty set are written by wp_Add and wp_Edit; untouched loaded rows
            ' produce no statement.
            wodt_TermsDetails.Columns.Add().ColumnName = "IsDirty"
            wodt_TermsDetails.Columns("IsDirty").DataType = GetType(Boolean)
            wodt_TermsDetails.Columns("IsDirty").DefaultValue = False

            ' Binding here creates the detail grid's columns, which wp_AddTableStyles needs when
            ' Load calls it next.
            Me.wp_Fill_Terms()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Keyboard shortcuts for the form. Each one fires only when its button is both enabled and
    ''' visible, so the rights from wp_CheckRights and the hiding done by wp_SetEdition apply to
    ''' keys as well as clicks.
    ''' </summary>
    Private Sub frmTerms_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        '###[Procedure Name :frmTerms_KeyDown]

        '###[Comments: Key Down Event]

        Dim lo_Keys As Keys

        Try
            ' Escape closes only after a Yes to the confirmation prompt.
            If e.KeyValue = Keys.Escape Then
                Dim ll_ans As Long = 0
                ll_ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_ans = vbYes Then
                    Call wp_Close()
                End If
            End If
            If e.Control Then
                lo_Keys = e.KeyData
                ' KeyData carries the modifier bits, so comparing against the key Or'd with
                ' Control matches Ctrl+key exactly; Ctrl+Shift+N, for example, does not match.
                If lo_Keys = (Keys.N Or Keys.Control) Then
                    If btnNew.Enabled = True And btnNew.Visible = True Then
                        Call wp_Clear()
                    End If
                ElseIf lo_Keys = (Keys.S Or Keys.Control) Then
                    If btnSave.Enabled = True And btnSave.Visible = True Then
                        Call wp_Save()
                        ' Focus goes back to the name box so the next record can be typed straight
                        ' away.
                        txtName.Focus()
                    End If
                ElseIf lo_Keys = (Keys.F Or Keys.Control) Then
                    If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
                        Call wp_ShowSearch()
                    End If
                Else
                    Select Case lo_Keys
                        ' Ctrl with either the numeric-pad plus or the main-keyboard plus opens
                        ' the term-line context menu at 10,15 inside the menu button.
                        Case Keys.Control + Keys.Add, Keys.Control + Keys.Oemplus
                            If btnMnuTerms.Enabled = True And btnMnuTerms.Visible = True Then
                                cmsTerms.Show(btnMnuTerms, 10, 15)
                            End If
                    End Select

                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Startup order matters. Rights are applied before the grids are filled. wp_Fill binds the
    ''' master grid and wp_FormatTable_TermsDetails binds the detail grid before wp_AddTableStyles
    ''' indexes their columns. wp_SetEdition runs last so its hiding is not undone.
    ''' </summary>
    Private Sub frmTerms_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load

        '###[Procedure Name :frmTerms_Load]

        '###[Comments:Form Load Event]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            Me.Icon = My.Resources.ST_Bg_Icon

            ' Starts the form scrolled to the top.
            Me.VerticalScroll.Value = 0

            Me.Text = ""

            Call wp_CheckRights()

            Call wp_Fill()

            Call wp_FormatTable_TermsDetails()

            Call wp_AddTableStyles()

            Call wp_SetEdition()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Hides toolbar items according to lg_Edition. Value 3 hides Delete, Show Search and the More
    ''' dropdown, values 4 and 7 hide only More, and any other value leaves everything visible.
    ''' Because the key handler checks Visible, hidden buttons also disable their shortcuts.
    ''' </summary>
    Private Sub wp_SetEdition()

        '###[Procedure Name :wp_SetEdition]

        '###[Comments: This Procedure is uesd to Set Edition wise Settings for Add, Update and Delete Functionality of Form]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        Try
            With Me
                Select Case lg_Edition

                    Case 3
                        .btnDelete.Visible = False
                        .btnShowSearch.Visible = False
                        .tsddbMore.Visible = False

                    Case 4
                        .tsddbMore.Visible = False

                    Case 7
                        .tsddbMore.Visible = False
                End Select

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sets header fonts, captions, widths and visibility on both grids by column position. It is
    ''' called again after every rebinding of the master grid (search, show all, save, delete), so
    ''' the styling is reapplied to the freshly bound columns.
    ''' </summary>
    Private Sub wp_AddTableStyles()

        '###[Procedure Name : wp_AddTableStyles]

        '###[Comments:Adding Table Styles]

        Try
            grdTerms.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdTermsDetails.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdTerms
                'Grid Setting for Master Table i.e Terms Table

                .Columns(0).Visible = False
                ' Column 0 of the master grid is tcID from the SELECT. It stays hidden but is
                ' still read by grdTerms_CellClick to learn which record was clicked.
                .Columns(0).HeaderText = "tcID ID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            'Grid Setting for Detail Table i.e Terms Details

            With grdTermsDetails
                ' Hides tdStaticID, tdID and tcID, leaving column 3, the term text, as the only
                ' visible column.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Terms"
                .Columns(3).Width = 800
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).Visible = False
                .Columns(4).HeaderText = "IsDeleted"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(5).HeaderText = "IsDirty"
                .Columns(5).Width = 100
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads every Terms record into the master grid, newest first because tcID is sorted
    ''' descending, and shows a wait cursor during the query.
    ''' </summary>
    Private Sub wp_Fill_TermsGrid()

        '###[Procedure Name : wp_Fill_TermsGrid]

        '###[Comments: this procedure will fill the Grid termsGrid.

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            Dim ls_SQLStmt As String
            ls_SQLStmt = " SELECT tcID, tcName FROM Terms "
            ls_SQLStmt = ls_SQLStmt & " ORDER BY tcID DESC"

            grdTerms.DataSource = clsDataStore.Access.FillStatement(ls_SQLStmt)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Applies add and delete rights to the buttons. Save and New both follow CanAdd because after
    ''' this call the form is set up for a new record; wp_Retrieve switches Save to CanEdit once an
    ''' existing record is loaded.
    ''' </summary>
    Private Sub wp_CheckRights()

        '###[Procedure Name :wp_CheckRights]

        '###[Comments: check for record update rights]

        Try

            wo_ModuleRights = gf_GetModuleRights(g_enmModule.TERMS)

            btnSave.Enabled = wo_ModuleRights.CanAdd
            btnNew.Enabled = wo_ModuleRights.CanAdd
            btnDelete.Enabled = wo_ModuleRights.canDelete

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, setting an error-provider mark on
    ''' the offending control and clearing the marks of earlier checks that passed. If an exception
    ''' is caught, the function ends without a Return and so yields False, which blocks the save.
    ''' </summary>
    Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

        '###[Procedure Name : wf_Isvalid]

        '###[Comments: Validates the form]

        Try

            ' In edition 3 a record must be selected first (wl_tcID not zero), so that edition can
            ' only modify existing Terms and never create one.
            If lg_Edition = 3 And wl_tcID = 0 Then
                MsgBox("Standard edition supports only one Terms & Conditions." & vbCrLf & "Please select the terms to modify.", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdTerms, "Please select the terms to modify.")
                Return False
            Else
                errProvider.SetError(grdTerms, "")
            End If

            ' A name made only of spaces counts as empty because of Trim.
            If Trim(txtName.Text) = "" Then
                errProvider.SetError(txtName, "Please enter Terms Name")
                txtName.Focus()
                Return False
            Else
                errProvider.SetError(txtName, "")
            End If

            If lg_Edition <> 3 Then
                ' RowCount counts the filtered grid, so lines flagged deleted do not count.
                ' Example: two lines, both marked deleted, give RowCount 0 and the save is
                ' refused. Edition 3 skips this check.
                If grdTermsDetails.RowCount = 0 Then
                    errProvider.SetError(grdTermsDetails, "Please add the Terms")
                    Return False
                Else
                    errProvider.SetError(grdTermsDetails, "")
                End If
            End If

            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    ''' <summary>
    ''' Inserts a new Terms row and then its term lines. wl_tcID receives the key returned by the
    ''' master insert, and that key becomes the tcID of every detail insert. On failure the cursor
    ''' is restored and the exception is rethrown to wp_Save, which shows it and skips its refresh.
    ''' </summary>
    Sub wp_Add() Implements ITransaction.wp_Add

        '###[Procedure Name : wp_Add]

        '###[Comments:To add new record 

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        Dim ls_SQLStmt As String
        Dim ll_InsertChildStmt As Long
        Dim lrow_Row As DataRow


        Try

            Dim ls_Name As String
            Dim ls_Name1x As String

            'A single quote in the name is doubled so that the string
            'can be passed in the query without causing an error

            If txtName.Text = "" Then
                ls_Name1x = ""
            Else
                ' Single quotes are doubled before the name is placed inside the quoted SQL
                ' literal.
                ls_Name1x = Trim(txtName.Text.Replace("'", "''"))
            End If

            ' The active flag is written as the check box's CheckState value, placed in quotes.
            wl_tcID = clsDataStore.Access.InsertStatement(" INSERT INTO Terms(tcName,tcIsActive)  VALUES( '" & ls_Name1x & "','" & chkIsActive.CheckState & "')")

            For Each lrow_Row In wodt_TermsDetails.Rows

                ' Only dirty rows are considered. A line added and then marked deleted before the
                ' first save is dirty but deleted, so it is skipped and never reaches the
                ' database.
                If lrow_Row.Item("IsDirty") = True Then

                    ls_Name = lrow_Row.Item("tdTerms")
                    ls_Name = Trim(ls_Name.Replace("'", "''"))

                    If lrow_Row.Item("IsDeleted") = False Then


                        ls_SQLStmt = "INSERT INTO TermsDetails(tcID,tdTerm) VALUES(" & wl_tcID & ",'" & ls_Name & "')"

                        ll_InsertChildStmt = OAccessTransaction.InsertStatement(ls_SQLStmt)
                    End If

                End If

            Next

            MsgBox("Term Saved !", MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
            Throw
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Resets the form to a new, empty record: wl_tcID back to zero, name cleared, active checked,
    ''' error marks removed. The term-line table is emptied with Clear, which keeps its schema,
    ''' filter and binding. wp_CheckRights runs again so Save goes back to add rights after an edit.
    ''' </summary>
    Sub wp_Clear() Implements ITransaction.wp_Clear

        '###[Procedure Name :wp_Clear]

        '###[Comments:Clear all controls 

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        Try
            wl_tcID = 0
            txtName.Clear()
            txtName.Focus()
            chkIsActive.CheckState = CheckState.Checked
            errProvider.SetError(txtName, "")
            errProvider.SetError(grdTermsDetails, "")
            errProvider.SetError(grdTerms, "")
            wodt_TermsDetails.Clear()
            Call wp_CheckRights()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletes the selected Terms record and its lines inside one local transaction. It does this
    ''' only after the user confirms and after CanDeleteStatements accepts the usage check against
    ''' quotations. On success the form is cleared and the master grid is refilled and restyled.
    ''' </summary>
    Sub wp_Delete() Implements ITransaction.wp_Delete

        '###[Procedure Name : wp_Delete]

        '###[Comments: delete record 

        Dim lcol_DRCollection As New Collection

        Dim ls_SQLStmt As String
        Dim lt_Transaction As New clsDataStore.Access.Transaction

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            ' Without a selected record nothing is deleted; only a message and an error mark on
            ' the master grid are shown.
            If wl_tcID = 0 Then
                MsgBox("Please Select Terms to Delete", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(Me.grdTerms, "Please Select Terms to Delete")
            Else

                'If the Terms are used in a Quotation then Delete Operation is not allowed
                Dim ll_ans As Long
                ll_ans = MsgBox("Do you wish to Delete the selected Terms?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_ans = vbYes Then

                    ' The usage check is passed as a COUNT query over QuotationHeader for this
                    ' tcID; CanDeleteStatements decides from it whether deletion may go ahead.
                    lcol_DRCollection.Add("SELECT COUNT(1) FROM QuotationHeader WHERE tcID=" & wl_tcID)

                    If clsDataStore.Access.CanDeleteStatements(lcol_DRCollection) = True Then
                        lt_Transaction.BeginTransaction()


                        ' The master row and the detail rows are deleted in the same transaction,
                        ' so the commit applies both statements together.
                        ls_SQLStmt = "DELETE FROM Terms WHERE tcID=" & wl_tcID
                        lt_Transaction.DeleteStatement(ls_SQLStmt)

                        ls_SQLStmt = "DELETE FROM TermsDetails WHERE tcID=" & wl_tcID
                        lt_Transaction.DeleteStatement(ls_SQLStmt)

                        lt_Transaction.CommitTransaction()
                        MsgBox("Terms Deleted", MsgBoxStyle.Information, "SalesTracker")
                        Call wp_Clear()
                        Call wp_Fill()
                        Call wp_AddTableStyles()
                        wl_tcID = 0
                    Else
                        ' When deletion is refused, the message lists the modules returned by
                        ' wf_UsedInModules for the current edition.
                        MsgBox("Could not delete Terms" & vbCrLf & "The Selected Terms is being used in one or more of the following modules:" & vbCrLf & Me.wf_UsedInModules(), MsgBoxStyle.Critical, "SalesTracker")
                    End If
                End If
            End If

        Catch ex As Exception
            ' Rollback the transaction in case of a problem
            lt_Transaction.RollbackTransaction()

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds the module list shown when a Terms record cannot be deleted. Editions 4, 5 and 7 give
    ''' " - Quotation ", and any other edition gives an empty string, leaving that part of the
    ''' message blank.
    ''' </summary>
    Private Function wf_UsedInModules() As String

        '###[Procedure Name :wf_UsedInModules]

        '###[Comments: Get the modules which are using this term]

        Dim ls_Modules As String = ""

        Try

            Select Case lg_Edition

                Case 4
                    ls_Modules = " - Quotation "
                Case 7
                    ls_Modules = " - Quotation "
                Case 5
                    ls_Modules = " - Quotation "

            End Select

            Return ls_Modules

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    ''' <summary>
    ''' Updates the master row and then applies each dirty term line by its flags and tdID. Deleted
    ''' with tdID above 0 issues a DELETE. Deleted with tdID 0 was never stored and is skipped. Not
    ''' deleted with tdID 0 issues an INSERT under wl_tcID, and any other tdID above 0 issues an
    ''' UPDATE. Exceptions are rethrown to wp_Save after the cursor is restored.
    ''' </summary>
    Sub wp_Edit() Implements ITransaction.wp_Edit

        '###[Procedure Name : wp_Edit]

        '###[Comments:To edit the existing terms record 

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            Dim ls_SQLStmt As String
            Dim lrow_Row As DataRow
            Dim ll_InsertChildStmt As Long

            Dim ls_Name As String
            Dim ls_Name1x As String

            If txtName.Text = "" Then
                ls_Name1x = ""
            Else
                ls_Name1x = Trim(txtName.Text.Replace("'", "''"))
            End If

            ' The same quote doubling and CheckState value as in wp_Add, applied to the row keyed
            ' by wl_tcID.
            ls_SQLStmt = " UPDATE Terms SET  tcName ='" & ls_Name1x & "', tcIsActive = '" & chkIsActive.CheckState & "' WHERE tcID = " & wl_tcID
            clsDataStore.Access.UpdateStatement(ls_SQLStmt)

            For Each lrow_Row In wodt_TermsDetails.Rows

                If lrow_Row.Item("IsDirty") = True Then
                    ls_Name = lrow_Row.Item("tdTerms")
                    ls_Name = Trim(ls_Name.Replace("'", "''"))

                    If lrow_Row.Item("IsDeleted") = True Then

                        If lrow_Row.Item("tdID") > 0 Then

                            ls_SQLStmt = "DELETE FROM TermsDetails WHERE tdID = " & lrow_Row.Item("tdID")
                            OAccessTransaction.DeleteStatement(ls_SQLStmt)

                        End If

                    Else
                        If lrow_Row.Item("tdID") = 0 Then

                            ls_SQLStmt = "INSERT INTO TermsDetails(tcID,tdTerm) VALUES(" & wl_tcID & ",'" & ls_Name & "')"
                            ll_InsertChildStmt = OAccessTransaction.InsertStatement(ls_SQLStmt)
                        Else

                            If lrow_Row.Item("tdID") > 0 Then

                                ' The UPDATE also rewrites tcID, so the line stays attached to the
                                ' record being saved. Example: a loaded line with tdID 15, edited
                                ' in the dialog, becomes an UPDATE of tdTerm with WHERE tdID = 15.
                                ls_SQLStmt = "UPDATE TermsDetails SET tcID = " & wl_tcID & "," & " tdTerm = '" & ls_Name & "' " & " WHERE tdID = " & lrow_Row.Item("tdID") & " "
                                OAccessTransaction.UpdateStatement(ls_SQLStmt)

                            End If
                        End If

                    End If
                End If

            Next

            MsgBox("Terms Saved !", MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
            Throw
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Single entry point for refilling the master grid, used by Load, wp_Save and wp_Delete.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill

        '###[Procedure Name :wp_Fill]

        '###[Comments:Fill the grid at the run time]

        Try

            Call wp_Fill_TermsGrid()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the record keyed by wl_tcID into the controls and its lines into the term-line table.
    ''' It also switches Save to edit rights and Delete to delete rights. If no master row is found,
    ''' the name and active flag keep whatever they held before. The temporary master table is
    ''' disposed in the outer Finally even when the inner Catch has handled an error.
    ''' </summary>
    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

        '###[Procedure Name :wp_Retrieve]

        '###[Comments:Retrieves the data in the controls]

        Dim lo_tblData As DataTable = New DataTable

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            Dim ls_SQLStmt As String

            Try

                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

                btnSave.Enabled = wo_ModuleRights.CanEdit

                btnDelete.Enabled = wo_ModuleRights.canDelete

                ls_SQLStmt = " SELECT * FROM Terms WHERE tcID=" & wl_tcID

                lo_tblData = clsDataStore.Access.FillStatement(ls_SQLStmt)
                If lo_tblData.Rows.Count > 0 Then
                    ' A null name shows as empty text, and a null active flag below shows as
                    ' unchecked.
                    If lo_tblData.Rows(0).IsNull("tcName") = True Then
                        txtName.Text = ""
                    Else
                        txtName.Text = lo_tblData.Rows(0).Item("tcName")
                    End If

                    If lo_tblData.Rows(0).IsNull("tcIsActive") = True Then
                        chkIsActive.CheckState = CheckState.Unchecked
                    Else
                        chkIsActive.Checked = lo_tblData.Rows(0).Item("tcIsActive")
                    End If

                End If

                ' The SELECT renames tdTerm to tdTerms and supplies 0 for both flags, so the rows
                ' match the local schema and start clean. tdStaticID is not selected, so it is
                ' left to the column's auto-increment.
                ls_SQLStmt = "SELECT tdID,tcID,tdTerm AS [tdTerms],0 As IsDeleted, 0 AS IsDirty FROM TermsDetails " & _
                " WHERE tcID =" & wl_tcID & " ORDER BY tdID "
                ' Old rows are removed first so the lines of the previously selected record do not
                ' mix with the new ones.
                wodt_TermsDetails.Clear()

                clsDataStore.Access.FillStatement(ls_SQLStmt, wodt_TermsDetails)
                grdTermsDetails.DataSource = wodt_TermsDetails

                Me.Cursor = System.Windows.Forms.Cursors.Arrow

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Finally
            lo_tblData.Dispose()
        End Try


        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click

        '#####################################################
        '###Procedure Name: btnNew_Click
        '#####################################################
        '###Comments:Reset the form to default values
        '#####################################################

        Try
            Call wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' After the designer setup, the toolbar and the term-line context menu are given the same
    ''' custom renderer.
    ''' </summary>
    Public Sub New()
        '###[Procedure Name :New]

        '###[Comments:Default Constructor]

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.

        Me.TlStrip.Renderer = New ClsToolbarRenderer()
        Me.cmsTerms.Renderer = New ClsToolbarRenderer()

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        '###[Procedure Name :btnClose_Click]

        '###[Comments:Close the form]

        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Closing goes through FormClosing, which resets wl_tcID and drops the ObjectForm reference.
    ''' </summary>
    Private Sub wp_Close()

        '###[Procedure Name :wp_Close]

        '###[Comments:Close the form]

        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click

        '###[Procedure Name :btnSearch_Click]

        '###[Comments:Performs Search 

        Try
            Call wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Filters the master grid by a case-insensitive "contains" match on the name through
    ''' ClsConditionBuilder. An empty search box adds no condition and lists every record. Text
    ''' containing any character that HasSpecialChr rejects is refused with an error mark. Exit Sub
    ''' inside the Try still runs the Finally, so the cursor is restored.
    ''' </summary>
    Private Sub wp_Search()

        '###[Procedure Name :wp_Search]

        '###[Comments:Performs Search 

        Dim lo_cBuilder As New ClsConditionBuilder

        Try

            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

            If BasCommon.HasSpecialChr(txtSearchName.Text) = True Then
                errProvider.SetError(txtSearchName, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                Exit Sub
            Else
                errProvider.SetError(txtSearchName, "")
            End If

            Dim ls_SQLStmt As String
            ls_SQLStmt = "select tcID,tcName  FROM Terms "

            lo_cBuilder.BaseQuery = ls_SQLStmt

            If txtSearchName.Text <> "" Then
                ' Quotes are doubled before the text goes to the condition builder, matching the
                ' escaping used for saved names.
                lo_cBuilder.Add("tcName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchName.Text.Replace("'", "''"), Nothing, True)
            End If

            ls_SQLStmt = lo_cBuilder.GetQuery()

            ls_SQLStmt = ls_SQLStmt & "  ORDER BY tcID DESC"

            grdTerms.DataSource = clsDataStore.Access.FillStatement(ls_SQLStmt)
            Call wp_AddTableStyles()

            ' Clears the selection so no row appears selected after the rebind; a record is loaded
            ' only by an actual cell click.
            grdTerms.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Arrow
        End Try

    End Sub


    Private Sub btnShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAll.Click

        '###[Procedure Name :btnShowAll_Click]

        '###[Comments:Show All button click event]

        Try
            Call wp_ShowAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the unfiltered master list and reapplies the column styling that the rebind needs.
    ''' </summary>
    Private Sub wp_ShowAll()

        '###[Procedure Name :wp_ShowAll]

        '###[Comments:Shows all the terms]

        Try
            Call wp_Fill_TermsGrid()
            Call wp_AddTableStyles()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click

        '###[Procedure Name :btnShowSearch_Click]

        '###[Comments:Search button click event]

        Try
            Call wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the search panel. Each time it becomes visible it is expanded and moved back to 600
    ''' pixels left of the toolbar's right edge and 10 below its top, which undoes any earlier
    ''' dragging.
    ''' </summary>
    Private Sub wp_ShowSearch()

        '###[Procedure Name :wp_ShowSearch]

        '###[Comments:Shows or hides the search panel]

        Try

            ultraSearchBox.Visible = Not ultraSearchBox.Visible
            If ultraSearchBox.Visible = True Then
                ultraSearchBox.Expanded = True

                ultraSearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#Region "Searchbox draging and closing"

    ' Events which will drag the searchbox on the form
    Private Sub ultraSearchBox_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ultraSearchBox.MouseDown
        Try
            ' You need to determine exactly what button was pressed
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ultraSearchBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles ultraSearchBox.MouseMove

        '###[Procedure Name: ultraSearchBox_MouseMove]

        '###[Comments: Mouse move event for searchpanel.]

        Try
            If e.Button = MouseButtons.Left Then
                ' Mouse positions are relative to the box, so the box moves by the distance from
                ' the press point. Example: pressed at (20,5) and now at (30,8), the box moves by
                ' (10,3).
                ultraSearchBox.Location = ultraSearchBox.Location + (e.Location - ll_mloc)


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Opens the term-line menu at the same 10,15 offset used by the Ctrl+Plus shortcut.
    ''' </summary>
    Private Sub btnMnuTerms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuTerms.Click

        '###[Procedure Name :btnMnuTerms_Click]

        '###[Comments:Terms Details button click event]

        Try
            cmsTerms.Show(btnMnuTerms, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' A right-click on the detail grid opens the term-line menu at the click point, given in grid
    ''' coordinates.
    ''' </summary>
    Private Sub grdTermsDetails_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTermsDetails.MouseDown
        '###[Procedure Name : grdTermsDetails_MouseDown]

        '###[Comments:Proc to show shortcut menu]

        Dim mIntial As New Point

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            If e.Button = MouseButtons.Right Then
                mIntial.X = e.X
                mIntial.Y = e.Y

                cmsTerms.Show(grdTermsDetails, mIntial)
                mIntial = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        '###[Procedure Name :btnSave_Click]

        '###[Comments:Save button click event]

        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Validates, then chooses insert or update by wl_tcID. After a successful save it resets to a
    ''' new record and refreshes the master grid. If wp_Add or wp_Edit throws, the message is shown
    ''' here and the refresh is skipped, so the entered data stays on screen.
    ''' </summary>
    Private Sub wp_Save()

        '###[Procedure Name :wp_Save]

        '###[Comments:Saves the terms]

        Try
            If wf_Isvalid() = True Then
                If wl_tcID = 0 Then
                    wp_Add()
                Else
                    Call wp_Edit()
                End If

                ' Reset before wp_Clear, because wp_Add has set wl_tcID to the new key.
                wl_tcID = 0
                Call wp_Fill()
                Call wp_Clear()
                ' Styling is reapplied because wp_Fill has just rebound the master grid.
                Call wp_AddTableStyles()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads tcID from hidden column 0 of the current row and loads that record. An empty grid is
    ''' ignored, because there is no current row to read.
    ''' </summary>
    Private Sub grdTerms_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTerms.CellClick
        '###[Procedure Name :grdTerms_CellClick]

        '###[Comments:Fill the grid on row clicked]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            If grdTerms.RowCount() = 0 Then Exit Try

            wl_tcID = CInt(grdTerms.Item(0, grdTerms.CurrentRow.Index).Value())
            Call wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub


    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        '###[Procedure Name : btnDelete_Click]

        '###[Comments:Delete button click event]

        Try
            Call wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


    Private Sub tsmTermsAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTermsAdd.Click

        '###[Procedure Name : tsmTermsAdd_Click]

        '###[Comments:Add button click event]

        Try
            wp_Add_Terms()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


    ''' <summary>
    ''' Opens the term-line dialog for a new line on the shared table. staticID 0 matches no
    ''' existing row, since auto-increment starts at 1. The dialog is disposed in Finally whether or
    ''' not it threw.
    ''' </summary>
    Private Sub wp_Add_Terms()

        '###[Procedure Name : wp_Add_Terms]

        '###[Comments:This procedure is used to add Terms]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim frm_Terms As New frmTermsDetails
        Try

            frm_Terms.staticID = 0
            frm_Terms.Terms = wodt_TermsDetails
            frm_Terms.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            frm_Terms.Dispose()
            frm_Terms = Nothing
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub


    Private Sub tsmTermsDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTermsDelete.Click

        '###[Procedure Name : tsmTermsDelete_Click]

        '###[Comments:Delete button click event]

        Try
            wp_Delet_TermsDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Marks the current line as deleted and dirty instead of removing it. The view filter then
    ''' hides it, and the stored line is deleted only when the record is saved through wp_Edit.
    ''' Lines never saved are simply dropped by wp_Add and wp_Edit.
    ''' </summary>
    Private Sub wp_Delet_TermsDetails()

        '###[Procedure Name : wp_Delet_TermsDetails]

        '###[Comments:Marks the selected term detail as deleted]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor


        Dim lcol_DRCollection As New Collection
        Try

            If grdTermsDetails.RowCount = 0 Then
                errProvider.SetError(grdTermsDetails, "No Term Details found to Delete")
                MsgBox("Please Select a Term Details To Delete", MsgBoxStyle.Exclamation)
                Exit Try
            End If
            ' The row is found by tdStaticID rather than by grid index, because the grid shows a
            ' filtered view whose positions differ from the table's.
            Dim ll_Static_id As Long = grdTermsDetails.CurrentRow.Cells("tdStaticID").Value

            wodt_TermsDetails.Rows.Find(ll_Static_id).Item("IsDeleted") = True
            wodt_TermsDetails.Rows.Find(ll_Static_id).Item("IsDirty") = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub tsmTermsEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTermsEdit.Click

        '###[Procedure Name : tsmTermsEdit_Click]

        '###[Comments:Edit button click event]

        Try
            wp_Edit_Terms()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the term-line dialog for the current grid row, identified by its tdStaticID, on the
    ''' shared table. An empty grid is refused with an error mark and a message.
    ''' </summary>
    Private Sub wp_Edit_Terms()

        '###[Procedure Name : wp_Edit_Terms]

        '###[Comments:Proc to edit Terms rec]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim lrow_TermsDetails As DataRow
        Dim frm_Terms As New frmTermsDetails
        Try

            If grdTermsDetails.RowCount = 0 Then
                errProvider.SetError(grdTermsDetails, "No Term Details found to Edit")
                MsgBox("Please Select a Term Details To Edit", MsgBoxStyle.Exclamation)
                Exit Try
            End If
            frm_Terms.staticID = grdTermsDetails.CurrentRow.Cells("tdStaticID").Value
            frm_Terms.Terms = wodt_TermsDetails

            frm_Terms.ShowDialog()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lrow_TermsDetails = Nothing
            frm_Terms.Dispose()
            frm_Terms = Nothing
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub


    Private Sub tsmiCreateCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCreateCopy.Click
        '###[Procedure Name :tsmiCreateCopy_Click]

        '###[Comments:Creates a copy of the selected terms]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            Call wp_CreateCopy()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Turns the loaded record into an unsaved copy. wl_tcID becomes zero so the next save inserts
    ''' a new record, the name gets a "Copy - " prefix, and every line has tdID zeroed and IsDirty
    ''' set so wp_Add inserts them all. Lines still flagged deleted are skipped by wp_Add. Nothing
    ''' is written until the user saves. The caller restores the cursor.
    ''' </summary>
    Private Sub wp_CreateCopy()
        '###[Procedure Name :wp_CreateCopy]

        '###[Comments:Creates a copy of the selected terms]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try

            ' A record must be loaded first, since the copy is built from the current controls and
            ' lines.
            If wl_tcID = 0 Then
                MsgBox("Please select quotation to create a copy", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            Else

                wl_tcID = 0

                txtName.Text = "Copy - " & txtName.Text

                For Each lrow_Row As DataRow In wodt_TermsDetails.Rows
                    lrow_Row("tdID") = 0
                    lrow_Row("IsDirty") = True
                Next

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Hides the search panel; wp_ShowSearch will reposition it the next time it opens.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        '###[Procedure Name: btnSearchClose_Click]

        '###[Comments: Click event for Close button to close the search panel.]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            ultraSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Red while the pointer is over the close button; MouseLeave sets it back to black.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        '###[Procedure Name: btnSearchClose_MouseHover]

        '###[Comments: MouseHover event for Close button to change ForeColor.]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        '###[Procedure Name: btnSearchClose_MouseLeave]

        '###[Comments: MouseLeave event for Close button to change ForeColor.]

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

    End Sub

End Class
