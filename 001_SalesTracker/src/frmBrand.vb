Option Explicit On

Imports SalesTracker.BasCommon
Imports SalesTracker.clsDataStore

''' <summary>
''' Implements ITransaction through wp_Add, wp_Edit, wp_Delete, wp_Retrieve, wp_Fill, wp_Clear and
''' wf_Isvalid. The private wp_Save uses wl_BrandId to choose between wp_Add and wp_Edit, so the
''' form works as one editor for both new and existing Brand rows.
''' </summary>
Public Class frmBrand
    Implements ITransaction
#Region "Private Constant Variables"
    ''' <summary>
    ''' Id of the brand shown in the editor. 0 means the fields describe a new brand, so wp_Save
    ''' inserts; any other value makes wp_Save update that row and lets wp_Delete remove it. It is
    ''' set from the grid in grdBrand_CellClick and reset to 0 after a save, a delete, New, or a
    ''' lookup that finds no row.
    ''' </summary>
    Private wl_BrandId As Long
    ''' <summary>
    ''' Rights for the BRAND module, replaced in wp_CheckViewRights. wp_Clear and wp_Retrieve read
    ''' it again to switch btnSave between the add right (new brand) and the edit right (existing
    ''' brand).
    ''' </summary>
    Private wo_ModuleRights As New ModuleRights
    ''' <summary>
    ''' Mouse position inside uegbSearchBox where a left-button drag began. It is kept between
    ''' MouseDown and MouseMove so the box can follow the cursor.
    ''' </summary>
    Private ll_mloc As New Point
#End Region

#Region "Form Events"

    Private Sub frmBrand_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            ' The title is rebuilt through gp_SetFormTitle on every client size change, including
            ' the one caused by maximizing in Load.
            gp_SetFormTitle(Me, "Brand")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub frmBrand_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor = Cursors.WaitCursor
        Try
            ' The order matters. wp_Fill binds the grid first because wp_AddTbleStyles and
            ' wp_SetEdition address grid columns by index, and those columns exist only after
            ' binding. The search combo is filled last.
            WindowState = FormWindowState.Maximized
            Me.Text = ""
            lblDisplay.Text = ""
            ' The search box is brought in front of the other controls and starts collapsed.
            ' wp_SetEdition may then resize it for some lg_Edition values.
            uegbSearchBox.BringToFront()
            uegbSearchBox.Expanded = False
            wp_Fill()
            wp_AddTbleStyles()
            wp_CheckViewRights()
            wp_SetEdition()
            wp_SetRemarkLength()
            wp_FillSearchText()
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the ID/label list for cboSearchText. wp_Search maps the chosen ID to a Brand column:
    ''' 1 contact person, 2 address, 3 telephone, 4 mobile, 5 fax, 6 email, 7 website, 8 notes. ID 0
    ''' adds no column filter.
    ''' </summary>
    Private Sub wp_FillSearchText()
        Cursor = Cursors.WaitCursor
        Dim dtbLoad As DataTable
        Dim dtrLoad As DataRow
        dtbLoad = New DataTable
        Try
            ' Columns.Add() without a type creates String columns, so the IDs are stored as text.
            ' The numeric comparisons in wp_Search and cboSearchText_SelectionChangeCommitted rely
            ' on late-bound conversion of these values.
            dtbLoad.Columns.Add().ColumnName = "ID"
            dtbLoad.Columns.Add().ColumnName = "SearchByText"

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 0
            dtrLoad("SearchByText") = "(none)"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 1
            dtrLoad("SearchByText") = "Contact Person"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 2
            dtrLoad("SearchByText") = "Address"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 3
            dtrLoad("SearchByText") = "Telephone"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 4
            dtrLoad("SearchByText") = "Mobile"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 5
            dtrLoad("SearchByText") = "Fax No"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 6
            dtrLoad("SearchByText") = "Email"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 7
            dtrLoad("SearchByText") = "Website"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            dtrLoad = dtbLoad.NewRow
            dtrLoad("ID") = 8
            dtrLoad("SearchByText") = "Notes"
            dtbLoad.Rows.Add(dtrLoad)
            dtrLoad = Nothing

            ' DefaultView.ToTable copies the rows in the view's sort order. The combo therefore
            ' lists entries alphabetically by label rather than by ID.
            dtbLoad.DefaultView.Sort = "SearchByText ASC"
            dtbLoad = dtbLoad.DefaultView.ToTable
            ' Some lg_Edition values drop entries through gp_RemoveRow_SearchCombo. The numbers
            ' passed match the IDs given above to Mobile (4), Fax No (5) and Website (7). Values
            ' 1, 2 and 3 pass all three; 4, 5 and 7 pass only 5; any other value keeps the full
            ' list.
            Select Case lg_Edition
                Case 1
                    gp_RemoveRow_SearchCombo(dtbLoad, 4)
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
                    gp_RemoveRow_SearchCombo(dtbLoad, 7)
                Case 2
                    gp_RemoveRow_SearchCombo(dtbLoad, 4)
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
                    gp_RemoveRow_SearchCombo(dtbLoad, 7)
                Case 3
                    gp_RemoveRow_SearchCombo(dtbLoad, 4)
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
                    gp_RemoveRow_SearchCombo(dtbLoad, 7)
                Case 4
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
                Case 7
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
                Case 5
                    gp_RemoveRow_SearchCombo(dtbLoad, 5)
            End Select

            ' The list must be complete before binding, because the data source is assigned only
            ' once and is not rebuilt later.
            cboSearchText.DataSource = dtbLoad
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' Index -1 leaves no entry chosen, so SelectedValue is Nothing. Until the user picks
            ' an entry, none of the ID comparisons in wp_Search match and no column filter is
            ' added.
            cboSearchText.SelectedIndex = -1
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_CheckViewRights()
        Cursor = Cursors.WaitCursor
        Try
            ' Rights are fetched once per load. New and Save start out under CanAdd because the
            ' editor opens with no brand selected; wp_Retrieve later switches Save to CanEdit when
            ' an existing brand is loaded.
            wo_ModuleRights = gf_GetModuleRights(g_enmModule.BRAND)
            btnNew.Enabled = wo_ModuleRights.CanAdd
            btnSave.Enabled = wo_ModuleRights.CanAdd
            btnDelete.Enabled = wo_ModuleRights.canDelete
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetRemarkLength()
        Cursor = Cursors.WaitCursor
        Try
            ' Only lg_Edition 4, 7 and 5 change the limit, to 250, 500 and 1000 characters. Other
            ' values keep the MaxLength the control already had.
            Select Case lg_Edition
                Case 4
                    txtbndRemarks.MaxLength = 250
                Case 7
                    txtbndRemarks.MaxLength = 500
                Case 5
                    txtbndRemarks.MaxLength = 1000
            End Select
            ' The counter shows current length over limit. For example, an empty box with
            ' lg_Edition 4 shows "0/250".
            lblNotesCount.Text = txtbndRemarks.Text.Length & "/" & txtbndRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Adjusts the layout for lg_Edition. Value 1 hides the mobile, fax, email, website and active
    ''' controls and grid columns 5-8, then moves remarks into the freed space. Values 1 and 2 hide
    ''' the text-based search row and shrink the search box. Value 3 hides mobile, fax and website
    ''' and moves email up. Any other value keeps the designer layout.
    ''' </summary>
    Private Sub wp_SetEdition()
        Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1
                    lblMobileNo.Visible = False
                    txtbndMobileNo.Visible = False
                    lblFaxno.Visible = False
                    txtbndFaxNo.Visible = False
                    lblEmail.Visible = False
                    txtbndEmail.Visible = False
                    lblWebSite.Visible = False
                    txtbndWebsite.Visible = False
                    chkIsActive.Visible = False
                    ' In the SELECT used by wp_fillgrdBrand, indexes 5 to 8 are bndMobileNo,
                    ' bndFaxNo, bndEmail and bndWebsite. wp_AddTbleStyles also hides these
                    ' columns.
                    grdBrand.Columns.Item(5).Visible = False
                    grdBrand.Columns.Item(6).Visible = False
                    grdBrand.Columns.Item(7).Visible = False
                    grdBrand.Columns.Item(8).Visible = False
                    lblRemark.Left = 43
                    lblRemark.Top = 459
                    txtbndRemarks.Left = 149
                    txtbndRemarks.Top = 459
                    ' chkIsActive is hidden in this case but still repositioned. Its CheckState
                    ' keeps being written by wp_Add and wp_Edit, so with wp_Clear's default every
                    ' save stores the checked value.
                    chkIsActive.Width = 120
                    chkIsActive.Left = 43
                    chkIsActive.Top = 545
                    lblByText.Visible = False
                    cboSearchText.Visible = False
                    txtSearchValue.Visible = False
                    btnSearch.Left = 175
                    btnSearch.Top = 48
                    btnShowAll.Left = 259
                    btnShowAll.Top = 48
                    txtSearchName.Location = New Point(95, 10)
                    txtSearchName.Width = 240
                    ' The height is assigned between expanding and collapsing, so it is set while
                    ' the box is in its expanded state. The box then ends collapsed, as Load left
                    ' it.
                    uegbSearchBox.Width = 360
                    uegbSearchBox.Expanded = True
                    uegbSearchBox.Height = 116
                    uegbSearchBox.Expanded = False
                Case 2
                    lblByText.Visible = False
                    cboSearchText.Visible = False
                    txtSearchValue.Visible = False
                    btnSearch.Left = 175
                    btnSearch.Top = 48
                    btnShowAll.Left = 259
                    btnShowAll.Top = 48
                    txtSearchName.Location = New Point(95, 10)
                    txtSearchName.Width = 240
                    uegbSearchBox.Width = 360
                    uegbSearchBox.Expanded = True
                    uegbSearchBox.Height = 116
                    uegbSearchBox.Expanded = False
                Case 3
                    lblMobileNo.Visible = False
                    txtbndMobileNo.Visible = False
                    lblFaxno.Visible = False
                    txtbndFaxNo.Visible = False
                    lblWebSite.Visible = False
                    txtbndWebsite.Visible = False
                    ' Email takes the spot freed by the hidden mobile, fax and website rows. The
                    ' label sits a few pixels lower than its text box.
                    lblEmail.Location = New Point(41, 464)
                    txtbndEmail.Location = New Point(149, 459)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_New()
        Cursor = Cursors.WaitCursor
        Try
            ' The id is reset before clearing, so the next save inserts a new row instead of
            ' overwriting the brand that was selected before.
            wl_BrandId = 0
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Add"

    ''' <summary>
    ''' Inserts a Brand row from the editor fields. Each value has its single quotes doubled and is
    ''' then trimmed. For example, "  O'Neil " becomes O''Neil, which the SQL literal reads back as
    ''' O'Neil. Empty or whitespace-only fields are written as empty strings, not NULL. Validation
    ''' is done by the caller, wp_Save, not here.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Cursor = Cursors.WaitCursor
        Try
            Dim lsSQLInsertBrand As String
            Dim lsbndName As String
            Dim lsbndTelephone As String
            Dim lsbndMobileNo As String
            Dim lsbndContactPerson As String
            Dim lsbndAddress As String
            Dim lsbndEmail As String
            Dim lsbndFaxNo As String
            Dim lsbndWebsite As String
            Dim lsbndNotes As String

            ' The same empty-or-escape pattern repeats for every text field below. Each field is
            ' independent, so adding a column means adding one more block and one more value in
            ' the same position in the INSERT list.
            If Trim(txtbndName.Text) = "" Then
                lsbndName = ""
            Else
                lsbndName = Trim(txtbndName.Text.Replace("'", "''"))
            End If

            If Trim(txtbndContactPerson.Text) = "" Then
                lsbndContactPerson = ""
            Else
                lsbndContactPerson = Trim(txtbndContactPerson.Text.Replace("'", "''"))
            End If

            If Trim(txtbndAddress.Text) = "" Then
                lsbndAddress = ""
            Else
                lsbndAddress = Trim(txtbndAddress.Text.Replace("'", "''"))
            End If

            If Trim(txtbndTelephone.Text) = "" Then
                lsbndTelephone = ""
            Else
                lsbndTelephone = Trim(txtbndTelephone.Text.Replace("'", "''"))
            End If

            If Trim(txtbndMobileNo.Text) = "" Then
                lsbndMobileNo = ""
            Else
                lsbndMobileNo = Trim(txtbndMobileNo.Text.Replace("'", "''"))
            End If

            If Trim(txtbndFaxNo.Text) = "" Then
                lsbndFaxNo = ""
            Else
                lsbndFaxNo = Trim(txtbndFaxNo.Text.Replace("'", "''"))
            End If

            If Trim(txtbndEmail.Text) = "" Then
                lsbndEmail = ""
            Else
                lsbndEmail = Trim(txtbndEmail.Text.Replace("'", "''"))
            End If

            If Trim(txtbndWebsite.Text) = "" Then
                lsbndWebsite = ""
            Else
                lsbndWebsite = Trim(txtbndWebsite.Text.Replace("'", "''"))
            End If

            If Trim(txtbndRemarks.Text) = "" Then
                lsbndNotes = ""
            Else
                lsbndNotes = Trim(txtbndRemarks.Text.Replace("'", "''"))
            End If


            ' Column list and VALUES list must stay in the same order. bndIsActive is written as
            ' the numeric CheckState inside quotes: Checked gives '1' and Unchecked gives '0'.
            lsSQLInsertBrand = "INSERT INTO Brand(bndName,bndContactPerson,bndAddress,bndTelephone,bndMobileNo,bndFaxNo,bndEmail,bndWebsite,bndNotes,bndIsActive)" & _
                                "VALUES('" & lsbndName & "','" & lsbndContactPerson & "','" & lsbndAddress & "','" & lsbndTelephone & "','" & lsbndMobileNo _
                                & "','" & lsbndFaxNo & "','" & lsbndEmail & "', '" & lsbndWebsite & "','" & lsbndNotes & "','" & CInt(chkIsActive.CheckState) & "')"

            ' The statement runs through Access.FillStatement, the same helper used for SELECTs.
            ' The success message appears only if that call returns without throwing.
            Access.FillStatement(lsSQLInsertBrand)
            MsgBox("Brand Saved", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            ' The cursor is reset here because Throw skips the reset after End Try. Rethrowing
            ' lets wp_Save's handler show the error and skip refilling and clearing, so the typed
            ' values stay on screen.
            Cursor = Cursors.Arrow
            Throw
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Save"

    ''' <summary>
    ''' Validates first, then inserts when wl_BrandId is 0 or updates otherwise, refreshes the grid
    ''' and returns the editor to add mode. If wf_Isvalid fails, nothing is written and its error
    ''' icon and focus remain on the offending box.
    ''' </summary>
    Private Sub wp_Save()
        Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                If wl_BrandId = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                wp_Fill()
                ' The id is zeroed before wp_Clear, so the cleared editor is in add mode and
                ' wp_Clear's CanAdd check for Save matches it.
                wl_BrandId = 0
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Retrieve"

    ''' <summary>
    ''' Loads every brand ordered by name into the grid. Column styles are then reapplied to the
    ''' columns of the new binding.
    ''' </summary>
    Private Sub wp_fillgrdBrand()
        Cursor = Cursors.WaitCursor
        Try
            Dim lssql As String
            ' The column order here fixes the indexes used by wp_AddTbleStyles and wp_SetEdition:
            ' 0 id, 1 name, 2 contact person, 3 address, 4 telephone, 5 mobile, 6 fax, 7 email, 8
            ' website, 9 notes. Reordering this list changes which columns those methods show or
            ' hide.
            lssql = "SELECT Brand.bndID, Brand.bndName,Brand.bndContactPerson,Brand.bndAddress,Brand.bndTelephone,Brand.bndMobileNo,Brand.bndFaxNo,Brand.bndEmail,Brand.bndWebsite,Brand.bndNotes FROM Brand ORDER BY bndName"
            grdBrand.DataSource = Access.FillStatement(lssql)
            wp_AddTbleStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows only Name, Contact Person and Notes. The other columns stay in the bound data but are
    ''' hidden, so bndID in column 0 can still be read by name in grdBrand_CellClick. The grid must
    ''' have at least ten columns, or the index access throws into the catch below.
    ''' </summary>
    Private Sub wp_AddTbleStyles()
        Cursor = Cursors.WaitCursor
        Try
            With grdBrand
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 250
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Contact Person"
                .Columns(2).Width = 200
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False
                .Columns(6).Visible = False
                .Columns(7).Visible = False
                .Columns(8).Visible = False
                .Columns(9).HeaderText = "Notes"
                .Columns(9).Width = 300
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads brand wl_BrandId into the editor. Save is switched to the edit right here because the
    ''' record now exists. If no row comes back, the user is told and the editor is reset to add
    ''' mode.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Cursor = Cursors.WaitCursor
        Try
            Dim lsSQLBrand As String
            Dim ldtbBrand As New DataTable

            btnSave.Enabled = wo_ModuleRights.CanEdit
            btnDelete.Enabled = wo_ModuleRights.canDelete

            lsSQLBrand = "SELECT Brand.bndID,Brand.bndName,Brand.bndContactPerson,Brand.bndAddress,Brand.bndTelephone,Brand.bndMobileNo,Brand.bndFaxNo,Brand.bndEmail,Brand.bndWebsite,Brand.bndNotes,Brand.bndIsActive FROM Brand WHERE bndID=" & wl_BrandId
            ldtbBrand = Access.FillStatement(lsSQLBrand)

            If ldtbBrand.Rows.Count > 0 Then

                ' The id is taken back from the returned row, so wl_BrandId matches the database
                ' value from here on.
                wl_BrandId = ldtbBrand.Rows(0).Item("bndID")

                ' lblDisplay is written only when a name exists. The callers in grdBrand_CellClick
                ' clear it beforehand through wp_Clear.
                If IsDBNull(ldtbBrand.Rows(0).Item("bndName")) Then
                    txtbndName.Text = ""
                Else
                    txtbndName.Text = ldtbBrand.Rows(0).Item("bndName")
                    lblDisplay.Text = ldtbBrand.Rows(0).Item("bndName")
                End If

                ' The remaining columns use DataRow.IsNull, so a NULL appears as an empty text box
                ' instead of causing a conversion error on assignment.
                If ldtbBrand.Rows(0).IsNull("bndContactPerson") Then
                    txtbndContactPerson.Text = ""
                Else
                    txtbndContactPerson.Text = ldtbBrand.Rows(0).Item("bndContactPerson")
                End If

                If ldtbBrand.Rows(0).IsNull("bndAddress") Then
                    txtbndAddress.Text = ""
                Else
                    txtbndAddress.Text = ldtbBrand.Rows(0).Item("bndAddress")
                End If

                If ldtbBrand.Rows(0).IsNull("bndTelephone") Then
                    txtbndTelephone.Text = ""
                Else
                    txtbndTelephone.Text = ldtbBrand.Rows(0).Item("bndTelephone")
                End If

                If ldtbBrand.Rows(0).IsNull("bndMobileNo") Then
                    txtbndMobileNo.Text = ""
                Else
                    txtbndMobileNo.Text = ldtbBrand.Rows(0).Item("bndMobileNo")
                End If

                If ldtbBrand.Rows(0).IsNull("bndFaxNo") Then
                    txtbndFaxNo.Text = ""
                Else
                    txtbndFaxNo.Text = ldtbBrand.Rows(0).Item("bndFaxNo")
                End If

                If ldtbBrand.Rows(0).IsNull("bndEmail") Then
                    txtbndEmail.Text = ""
                Else
                    txtbndEmail.Text = ldtbBrand.Rows(0).Item("bndEmail")
                End If

                If ldtbBrand.Rows(0).IsNull("bndWebsite") Then
                    txtbndWebsite.Text = ""
                Else
                    txtbndWebsite.Text = ldtbBrand.Rows(0).Item("bndWebsite")
                End If

                If ldtbBrand.Rows(0).IsNull("bndNotes") Then
                    txtbndRemarks.Text = ""
                Else
                    txtbndRemarks.Text = ldtbBrand.Rows(0).Item("bndNotes")
                End If

                ' Only lg_Edition 5 refreshes the counter here. The TextChanged handler for
                ' txtbndRemarks also updates it when Text is assigned above.
                If lg_Edition = 5 Then
                    lblNotesCount.Text = txtbndRemarks.Text.Length & "/" & txtbndRemarks.MaxLength
                End If

                ' A NULL flag shows as unchecked. Otherwise the stored value is converted to
                ' Boolean for Checked, so a stored 1 checks the box.
                If ldtbBrand.Rows(0).IsNull("bndIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = ldtbBrand.Rows(0).Item("bndIsActive")
                End If
                ' Clears validation icons left over from an earlier failed save, so they don't
                ' show against a freshly loaded brand.
                errProvider.SetError(txtbndName, "")
                errProvider.SetError(txtbndEmail, "")
            Else
                MsgBox("Brand Name does not Exists !", MsgBoxStyle.Exclamation, " Invalid Brand Name.")
                wl_BrandId = 0
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Ignores clicks on an empty grid. The editor is cleared before the lookup, so fields from the
    ''' previous brand don't remain if the retrieve fails.
    ''' </summary>
    Private Sub grdBrand_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdBrand.CellClick
        Cursor = Cursors.WaitCursor
        Try
            If Not grdBrand.RowCount = 0 Then
                wp_Clear()
                ' bndID is read by column name from the current row, so it works while the column
                ' is hidden and wherever it sits.
                wl_BrandId = CInt(grdBrand.Item("bndID", grdBrand.CurrentRow.Index).Value)
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Delete"

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Cursor = Cursors.WaitCursor
        ' Each button handler catches its own errors, so a failure in wp_Delete only shows a
        ' message and keeps the form open.
        Try
            wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Try
            ' Me.Close raises FormClosing, where the global reference to this form is cleared.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The name is required. The email is checked only when it is non-empty and
    ''' ClsValidation.IsVaildEmailSeperator returns True. On the first failure the box gets an error
    ''' icon and focus, and the function returns False. An unexpected exception shows a message and
    ''' reaches End Function, which returns the default False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Cursor = Cursors.WaitCursor
        Try
            If Trim(txtbndName.Text) = "" Then
                errProvider.SetError(txtbndName, "Please enter Brand Name")
                txtbndName.Focus()
                Return False
            Else
                errProvider.SetError(txtbndName, "")
            End If

            If Not Trim(txtbndEmail.Text) = "" Then
                If ClsValidation.IsVaildEmailSeperator(txtbndEmail.Text) = True Then
                    If ClsValidation.IsValidEmail(txtbndEmail.Text) = False Then
                        errProvider.SetError(txtbndEmail, "Please enter valid Email address")
                        txtbndEmail.Focus()
                        Return False
                    End If
                End If
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Resets the editor to a blank add state. Active defaults to checked, error icons (including
    ''' the grid's delete prompt) are cleared, focus goes to the name box, and Save follows CanAdd.
    ''' wl_BrandId is not touched, so each caller resets it itself.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Cursor = Cursors.WaitCursor
        Try
            txtbndName.Clear()
            txtbndContactPerson.Clear()
            txtbndAddress.Clear()
            txtbndTelephone.Clear()
            txtbndMobileNo.Clear()
            txtbndFaxNo.Clear()
            txtbndEmail.Clear()
            txtbndWebsite.Clear()
            txtbndRemarks.Clear()
            lblDisplay.Text = ""
            chkIsActive.CheckState = CheckState.Checked
            errProvider.SetError(txtbndName, "")
            errProvider.SetError(txtbndEmail, "")
            errProvider.SetError(grdBrand, "")
            txtbndName.Focus()
            btnSave.Enabled = wo_ModuleRights.CanAdd
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Needs a selected brand and a Yes confirmation. Four COUNT queries against tables that carry
    ''' bndID are then passed to Access.CanDeleteStatements. The DELETE runs inside a transaction
    ''' only when that call returns True. Otherwise the message lists the modules from
    ''' wf_UsedInModules.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lcolDeleValidateStatements As New Collection
        Dim lsSQLDeleteBrand As String
        ' The transaction object is created before the Try, so the Catch block can roll it back.
        Dim lTrans As New clsDataStore.Access.Transaction

        Cursor = Cursors.WaitCursor
        Try
            If wl_BrandId = 0 Then
                MsgBox("Please Select Brand to Delete", MsgBoxStyle.Exclamation, "SalesTracker")
                ' The error icon on the grid stays until wp_Clear removes it.
                errProvider.SetError(grdBrand, "Please Select Brand to Delete")
            Else
                Dim lg_DialogResult As Long
                lg_DialogResult = MsgBox("Do you wish to Delete the selected Brand?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lg_DialogResult = MsgBoxResult.Yes Then

                    lcolDeleValidateStatements.Add("SELECT COUNT(1) FROM EnquiryProduct WHERE bndID=" & wl_BrandId)
                    lcolDeleValidateStatements.Add("SELECT COUNT(1) FROM QuotationDetails WHERE bndID=" & wl_BrandId)
                    lcolDeleValidateStatements.Add("SELECT COUNT(1) FROM OrderProduct WHERE bndID=" & wl_BrandId)
                    lcolDeleValidateStatements.Add("SELECT COUNT(1) FROM TeamBrands WHERE bndID=" & wl_BrandId)

                    If Access.CanDeleteStatements(lcolDeleValidateStatements) Then
                        lTrans.BeginTransaction()
                        lsSQLDeleteBrand = "DELETE FROM Brand WHERE bndID=" & wl_BrandId
                        lTrans.DeleteStatement(lsSQLDeleteBrand)
                        lTrans.CommitTransaction()
                        MsgBox("Brand Deleted", MsgBoxStyle.Information, "SalesTracker")
                        ' The grid is refilled so the deleted row disappears. The editor is then
                        ' cleared and the id zeroed, so a second delete asks for a new selection.
                        wp_Fill()
                        wp_Clear()
                        wl_BrandId = 0
                    Else
                        MsgBox("Could not delete Brand" & vbCrLf & _
                            "The Selected Brand is being used in one or more of the following modules:" & vbCrLf & wf_UsedInModules(), _
                            MsgBoxStyle.Critical, "SalesTracker")
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception in the block rolls back the transaction and shows the message, and no
            ' grid refresh happens.
            lTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            lsSQLDeleteBrand = vbNullString
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Returns the module list for the "in use" message according to lg_Edition. Values 4 and 7
    ''' list three modules, 5 lists four, and any other value returns an empty string, so the
    ''' message ends after its heading line.
    ''' </summary>
    Private Function wf_UsedInModules() As String
        Dim lsModules As String
        lsModules = ""
        Try
            Select Case lg_Edition
                Case 4
                    lsModules = " - Lead Product " & vbCrLf & " - Won Product " & vbCrLf & " - Quotation Product "
                Case 7
                    lsModules = " - Lead Product " & vbCrLf & " - Won Product " & vbCrLf & " - Quotation Product "
                Case 5
                    lsModules = " - Lead Product " & vbCrLf & " - Quotation Product " & vbCrLf & " - Team Product " & vbCrLf & " - Won Product "
            End Select
            wf_UsedInModules = lsModules
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Exit Try
        End Try
    End Function

#End Region

#Region "Edit"

    ''' <summary>
    ''' Updates row wl_BrandId from the editor fields. Fields are prepared the same way as in
    ''' wp_Add: quotes doubled, then trimmed, and blanks written as empty strings. Every column is
    ''' overwritten, including ones hidden for the current lg_Edition, and those keep whatever the
    ''' text boxes hold.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Cursor = Cursors.WaitCursor
        Try
            Dim lsSQLInsertBrand As String
            Dim lsbndName As String
            Dim lsbndTelephone As String
            Dim lsbndMobileNo As String
            Dim lsbndContactPerson As String
            Dim lsbndAddress As String
            Dim lsbndEmail As String
            Dim lsbndFaxNo As String
            Dim lsbndWebsite As String
            Dim lsbndNotes As String

            If Trim(txtbndName.Text) = "" Then
                lsbndName = ""
            Else
                lsbndName = Trim(txtbndName.Text.Replace("'", "''"))
            End If

            If Trim(txtbndContactPerson.Text) = "" Then
                lsbndContactPerson = ""
            Else
                lsbndContactPerson = Trim(txtbndContactPerson.Text.Replace("'", "''"))
            End If

            If Trim(txtbndAddress.Text) = "" Then
                lsbndAddress = ""
            Else
                lsbndAddress = Trim(txtbndAddress.Text.Replace("'", "''"))
            End If

            If Trim(txtbndTelephone.Text) = "" Then
                lsbndTelephone = ""
            Else
                lsbndTelephone = Trim(txtbndTelephone.Text.Replace("'", "''"))
            End If

            If Trim(txtbndMobileNo.Text) = "" Then
                lsbndMobileNo = ""
            Else
                lsbndMobileNo = Trim(txtbndMobileNo.Text.Replace("'", "''"))
            End If

            If Trim(txtbndFaxNo.Text) = "" Then
                lsbndFaxNo = ""
            Else
                lsbndFaxNo = Trim(txtbndFaxNo.Text.Replace("'", "''"))
            End If

            If Trim(txtbndEmail.Text) = "" Then
                lsbndEmail = ""
            Else
                lsbndEmail = Trim(txtbndEmail.Text.Replace("'", "''"))
            End If

            If Trim(txtbndWebsite.Text) = "" Then
                lsbndWebsite = ""
            Else
                lsbndWebsite = Trim(txtbndWebsite.Text.Replace("'", "''"))
            End If


            If Trim(txtbndRemarks.Text) = "" Then
                lsbndNotes = ""
            Else
                lsbndNotes = Trim(txtbndRemarks.Text.Replace("'", "''"))
            End If

            ' The WHERE clause uses wl_BrandId. With 0 it matches no row, so wp_Save only calls
            ' this method when the id is non-zero.
            lsSQLInsertBrand = "UPDATE Brand " & _
                                "SET bndName='" & lsbndName & "',bndContactPerson='" & lsbndContactPerson & "',bndAddress='" & lsbndAddress & "',bndTelephone='" & lsbndTelephone & "',bndMobileNo='" & lsbndMobileNo & _
                                "',bndFaxNo='" & lsbndFaxNo & "',bndEmail='" & lsbndEmail & "',bndWebsite='" & lsbndWebsite & "',bndNotes='" & _
                                lsbndNotes & "',bndIsActive='" & CInt(chkIsActive.CheckState) & "'" & " WHERE bndID=" & wl_BrandId
            ' As in wp_Add, the statement runs through Access.FillStatement, and the message
            ' appears only if that call does not throw.
            Access.FillStatement(lsSQLInsertBrand)
            MsgBox("Brand Saved", MsgBoxStyle.Information, "SalesTracker")
            ' Refreshes and clears here as well. wp_Save then resets wl_BrandId to 0 before its
            ' own refresh and clear.
            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            ' Restores the cursor before rethrowing, so wp_Save reports the error and the entered
            ' values stay in the editor.
            Cursor = Cursors.Arrow
            Throw
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Fill"

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Cursor = Cursors.WaitCursor
        Try
            ' wp_Fill is the interface entry point for reloading. It is used by Load, wp_Save and
            ' wp_Delete, and currently does nothing besides the full grid load.
            wp_fillgrdBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Closing the Form"

    Private Sub frmBrand_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Cursor = Cursors.WaitCursor
        Try
            ' Sets the global reference to this form to Nothing, so it no longer points at a form
            ' that is closing.
            ObjectForm.go_objfrmBrand = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Show All"

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Reloads the full list ordered by name. The search box fields keep their text, so
            ' pressing Search again reapplies the filter.
            wp_fillgrdBrand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Search"

    ''' <summary>
    ''' Builds a filtered SELECT with ClsConditionBuilder, using an optional name filter and an
    ''' optional filter on the column chosen in cboSearchText. It binds the result to the grid
    ''' ordered by name. If both boxes are empty, only the base query is used and every brand is
    ''' listed.
    ''' </summary>
    Private Sub wp_Search()
        Dim conbuilder As New ClsConditionBuilder
        Cursor = Cursors.WaitCursor
        Dim lsSQLBrand As String
        Try
            Cursor = Cursors.WaitCursor
            ' Column order differs from wp_fillgrdBrand after index 5, but indexes 0, 1, 2 and 9
            ' still hold id, name, contact person and notes. Those are the only columns
            ' wp_AddTbleStyles shows or reads, so the styling still fits.
            lsSQLBrand = "SELECT bndID,bndName,bndContactPerson,bndAddress,bndTelephone,bndMobileNo,bndEmail,bndWebsite,bndFaxNo,bndNotes FROM Brand "
            conbuilder.BaseQuery = lsSQLBrand
            'SEARCHING BY NAME
            If txtSearchName.Text <> "" Then
                ' Input rejected by BasCommon.HasSpecialChr gets an error icon and the method
                ' returns early, leaving the grid as it was.
                If BasCommon.HasSpecialChr(txtSearchName.Text) Then
                    errProvider.SetError(txtSearchName, "Search criteria does not allow following characters:" & vbCrLf & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchName, "")
                    ' Adds a Contains condition on bndName with single quotes doubled, the same
                    ' way the insert and update values are prepared.
                    conbuilder.Add("bndName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(txtSearchName, "")
            End If

            'SEARCHING BY TEXT
            If txtSearchValue.Text <> "" Then
                If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchValue, "")
                    ' The selected ID picks the column: 1 contact person through 8 notes. Any
                    ' other value, including Nothing when no entry is chosen, adds no condition
                    ' even if text was typed.
                    Dim objvalue As Object = cboSearchText.SelectedValue
                    If objvalue = 1 Then
                        conbuilder.Add("bndContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 2 Then
                        conbuilder.Add("bndAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 3 Then
                        conbuilder.Add("bndTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 4 Then
                        conbuilder.Add("bndMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 5 Then
                        conbuilder.Add("bndFaxNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 6 Then
                        conbuilder.Add("bndEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 7 Then
                        conbuilder.Add("bndWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    ElseIf objvalue = 8 Then
                        conbuilder.Add("bndNotes", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End If
                End If
            End If

            ' The builder's query already carries the base SELECT and any conditions. ORDER BY is
            ' appended afterwards, so it follows the WHERE clause.
            lsSQLBrand = conbuilder.GetQuery
            lsSQLBrand = lsSQLBrand + " ORDER BY bndName"

            grdBrand.DataSource = Access.FillStatement(lsSQLBrand)
            ' Styles are reapplied to the rebound grid, and the selection is cleared so no row
            ' looks chosen until the user clicks one.
            wp_AddTbleStyles()
            grdBrand.ClearSelection()
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Show Search"
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search box. On show, it is expanded and placed 600 pixels left of the
    ''' toolstrip's right edge and 10 pixels below its top, and the name search box gets focus. On
    ''' hide, focus moves to the brand name box first.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Cursor = Cursors.WaitCursor
        Try
            If uegbSearchBox.Visible = False Then
                uegbSearchBox.Visible = True
                uegbSearchBox.Expanded = True
                uegbSearchBox.Location = New Point(tstrip.Right - 600, tstrip.Top + 10)
                txtSearchName.Focus()
            Else
                txtbndName.Focus()
                uegbSearchBox.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Moving The SearchBox"
    Private Sub uegbSearchBox_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles uegbSearchBox.MouseDown
        Cursor = Cursors.WaitCursor
        Try
            ' Only a left-button press records the grab point, in coordinates relative to the
            ' search box.
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub uegbSearchBox_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles uegbSearchBox.MouseMove
        Cursor = Cursors.WaitCursor
        Try
            If e.Button = MouseButtons.Left Then
                ' Moves the box by the distance between the current mouse position and the grab
                ' point. For example, a grab at (20, 5) and a mouse at (30, 8) shift the box by
                ' (10, 3). The grab point again sits under the cursor, so the box follows the
                ' mouse.
                uegbSearchBox.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "New"
    Public Sub New()
        InitializeComponent()
        ' InitializeComponent must run first, because tstrip only exists after it. The custom
        ' renderer then draws the toolstrip.
        tstrip.Renderer = New ClsToolbarRenderer
    End Sub
#End Region

#Region "Combobox Selection Change"
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Cursor = Cursors.WaitCursor
        Try
            ' Choosing the entry with ID 0, "(none)", disables and empties the value box, so
            ' wp_Search sees no text and adds no column filter. Any other entry enables typing.
            If cboSearchText.SelectedValue = 0 Then
                txtSearchValue.Enabled = False
                txtSearchValue.BackColor = Color.WhiteSmoke
                txtSearchValue.Text = ""
            Else
                txtSearchValue.Enabled = True
                txtSearchValue.BackColor = Color.White
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Form Level Keys"

    ''' <summary>
    ''' Escape asks before closing. Ctrl+N, Ctrl+S and Ctrl+F run New, Save and Show Search only
    ''' when the matching button is both enabled and visible, so the shortcuts follow the same
    ''' rights and lg_Edition settings as the buttons.
    ''' </summary>
    Private Sub frmBrand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ll_msgboxResult As Long
                ll_msgboxResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_msgboxResult = vbYes Then

                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If
                    Case Keys.Control + Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If
                    Case Keys.Control + Keys.F
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
                            wp_ShowSearch()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Search Close Button"
    'For Searchbox
    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Cursor = Cursors.WaitCursor
        Try
            uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Cursor = Cursors.WaitCursor
        Try
            ' The close button turns red on hover, and MouseLeave below restores black.
            btnSearchClose.ForeColor = System.Drawing.Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = System.Drawing.Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Remarks TextBox TextChanged"
    ''' <summary>
    ''' Recomputes the counter on every text change, from typing, clearing or loading a brand, as
    ''' length over the current MaxLength.
    ''' </summary>
    Private Sub txtbndRemarks_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtbndRemarks.TextChanged
        Try
            lblNotesCount.Text = txtbndRemarks.Text.Length & "/" & txtbndRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
