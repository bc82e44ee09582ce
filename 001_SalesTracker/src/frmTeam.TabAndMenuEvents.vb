Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Search box"
    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        ' While the left button is held, the box moves by the pointer's offset from ll_mloc, both
        ' in SearchBox coordinates, so the grabbed point follows the pointer. For example, ll_mloc
        ' at (10,5) and the pointer at (14,8) move the box by (4,3).
        If e.Button = MouseButtons.Left Then SearchBox.Location += CType(e.Location - CType(ll_mloc, Size), Size)
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        ' Only hides the box, so its controls keep their values while hidden.
        SearchBox.Visible = False
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        ' Red while hovered. MouseLeave below restores black.
        btnSearchClose.ForeColor = Color.Firebrick
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        btnSearchClose.ForeColor = Color.Black
    End Sub

    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        ' The "(none)" entry built in wp_FillSearch_Text has ID 0 and disables the value box. Any
        ' other choice enables it.
        txtSearchValue.Enabled = cboSearchText.SelectedValue <> 0
        txtSearchValue.BackColor = If(txtSearchValue.Enabled, Color.White, Color.WhiteSmoke)
        ' A disabled box is emptied so that no leftover text stays in it.
        If Not txtSearchValue.Enabled Then txtSearchValue.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the value list of the chosen lookup: 1 team type, 2 owner (active employees).
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Try
            ' The text form of True from ClsValueParser is joined into the active filter of both
            ' queries below.
            Dim ls_Active As String = ClsValueParser.BooleanValue(True)
            cboSearchValue.Enabled = cboSearchCombo.SelectedValue <> 0
            Select Case cboSearchCombo.SelectedValue
                ' Group 19 is the same parameter type that btnAddType preselects in frmParameter.
                Case 1 : cboSearchValue.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID AS ID,usrcName AS Name FROM usrChild WHERE usrpID=19 AND usrcIsActive=" & ls_Active & " ORDER BY usrcName")
                Case 2 : cboSearchValue.DataSource = clsDataStore.Access.FillStatement("SELECT empID AS ID,empName AS Name FROM Employee WHERE empIsActive=" & ls_Active & " ORDER BY empName")
                ' Any other choice, such as 0, clears the selection and exits before the member
                ' setup. The previous list stays bound but disabled.
                Case Else
                    cboSearchValue.SelectedIndex = -1
                    Exit Sub
            End Select
            ' Both queries alias their columns as ID and Name, so one member setup serves either
            ' list.
            cboSearchValue.ValueMember = "ID"
            cboSearchValue.DisplayMember = "Name"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Team type and notes"
    Private Sub btnAddType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddType.Click
        Try
            ' One parameter form is held in ObjectForm.ObjFrmParameter. It is created as an MDI
            ' child of ow_Main the first time; after that it is only focused.
            If IsNothing(ObjectForm.ObjFrmParameter) Then
                ObjectForm.ObjFrmParameter = New frmParameter
                ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                ObjectForm.ObjFrmParameter.Show()
            Else
                ObjectForm.ObjFrmParameter.Focus()
            End If
            ' Runs whether the form is new or reused, so it always opens on type 19 with the name
            ' box focused.
            ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = 19
            ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshType.Click
        ' The selection is saved before wp_FillCombo_TeamType runs and reapplied afterwards, but
        ' only if one existed.
        Dim lo_Value As Object = cboType.SelectedValue
        wp_FillCombo_TeamType()
        If lo_Value IsNot Nothing Then cboType.SelectedValue = lo_Value
    End Sub

    Private Sub txtRemarks_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
        ' TextChanged also fires when Text is set in code, such as by wp_Retrieve, so the counter
        ' stays current either way.
        lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
    End Sub
#End Region

#Region "Report title"
    ''' <summary>
    ''' Copies the company report title of the control panel (sscID 11) into the team's title.
    ''' </summary>
    Private Sub btnCopyFromCp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCopyFromCp.Click
        Try
            ' The settings row is read with a parameter for sscID. If no row exists, Rows(0)
            ' throws, the Catch shows the message, and the boxes keep their text.
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param("SELECT sscText1, sscText2, sscText3, sscText4 FROM SystemSettingsChild WHERE sscID = @p0", CLng(clsApp.eSettings.ReportTitle)).Rows(0)
            ' Appending "" turns a null column into an empty string before it is assigned.
            txtReportName.Text = lo_Row("sscText1") & ""
            txtReportAddress.Text = lo_Row("sscText2") & ""
            txtReportContact.Text = lo_Row("sscText3") & ""
            txtReportTaxNo.Text = lo_Row("sscText4") & ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Checked, the team uses the control panel's title: it is copied in and the boxes are locked.
    ''' </summary>
    Private Sub chkControlPanel_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkControlPanel.CheckedChanged
        ' Checking copies the title first and then locks the boxes. Unchecking only unlocks them
        ' and keeps the copied text. Both arguments are Nothing because the click handler does not
        ' use them.
        If chkControlPanel.Checked Then btnCopyFromCp_Click(Nothing, Nothing)
        ' The copy button is locked with the four boxes, so the text cannot be replaced while the
        ' control panel title is in use.
        For Each lo_Ctl As Control In New Control() {txtReportName, txtReportAddress, txtReportContact, txtReportTaxNo, btnCopyFromCp}
            lo_Ctl.Enabled = Not chkControlPanel.Checked
        Next
    End Sub
#End Region

#Region "Members, products and brands"
    Private Sub btnmnuTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmnuTeam.Click
        ' Offsets are relative to the button, so the menu opens at its bottom edge, 2 pixels in
        ' from the left.
        cmsTeamMember.Show(btnmnuTeam, 2, btnmnuTeam.Height)
    End Sub

    Private Sub btnMnuProducts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuProducts.Click
        cmsTeamProducts.Show(btnMnuProducts, 2, btnMnuProducts.Height)
    End Sub

    Private Sub btnMnuBrand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMnuBrand.Click
        cmsTeamBrands.Show(btnMnuBrand, 2, btnMnuBrand.Height)
    End Sub

    ''' <summary>
    ''' A right click on a grid opens its menu.
    ''' </summary>
    Private Sub grd_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTeamMember.MouseDown, grdProducts.MouseDown, grdBrands.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' The sender decides the menu. Members and products are tested by identity, and the
        ' remaining grid, brands, gets the brand menu.
        Dim lo_Menu As ContextMenuStrip = If(sender Is grdTeamMember, cmsTeamMember, If(sender Is grdProducts, cmsTeamProducts, cmsTeamBrands))
        ' The menu opens at the click point, given in the grid's own coordinates.
        lo_Menu.Show(CType(sender, Control), e.Location)
    End Sub

    ''' <summary>
    ''' The menu item reuses the Add button's handler, passing itself as sender.
    ''' </summary>
    Private Sub tsmAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmAdd.Click
        btnAdd_Click(sender, e)
    End Sub

    Private Sub tsmDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmDelete.Click
        btnDel_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Add and Edit open frmTeamProducts on wo_TeamProducts (Edit on the current row); Delete
    ''' flags the current row, which wp_Edit then removes.
    ''' </summary>
    Private Sub tsmiTeamProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTeamProductAdd.Click, tsmiTeamProductEdit.Click, tsmiTeamProductDelete.Click
        Try
            ' Add needs no selected row. Edit and Delete do, and without one they stop after the
            ' warning.
            If sender IsNot tsmiTeamProductAdd AndAlso grdProducts.CurrentRow Is Nothing Then
                MsgBox("Please select a product", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' A value of 0 tells frmTeamProducts to add a new row. Otherwise it is the row's
            ' TeamProductStaticID, which Rows.Find uses, so wo_TeamProducts must have that column
            ' as its primary key.
            Dim ll_Static As Long = If(sender Is tsmiTeamProductAdd, 0, CLng(grdProducts.CurrentRow.Cells("TeamProductStaticID").Value))
            If sender Is tsmiTeamProductDelete Then
                ' The row stays in the table. It is only flagged as deleted and changed.
                wo_TeamProducts.Rows.Find(ll_Static)("IsDeleted") = True
                wo_TeamProducts.Rows.Find(ll_Static)("IsDirty") = True
            Else
                Dim lo_Form As New frmTeamProducts
                lo_Form.pTeamProductStaticID = ll_Static
                lo_Form.pTeamProduct = wo_TeamProducts
                ' Opens modally, so this handler returns only after the dialog closes.
                lo_Form.ShowDialog()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Add and Edit pick an active brand in a small dialog; Delete flags the current row.
    ''' </summary>
    Private Sub tsmiTeamBrand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTeamBrandAdd.Click, tsmiTeamBrandEdit.Click, tsmiTeamBrandDelete.Click
        Try
            If sender IsNot tsmiTeamBrandAdd AndAlso grdBrands.CurrentRow Is Nothing Then
                MsgBox("Please select a brand", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' Add starts from a detached NewRow. Edit and Delete look up the current row by its
            ' TeamBrandStaticID key.
            Dim lo_Row As DataRow = If(sender Is tsmiTeamBrandAdd, wo_TeamBrands.NewRow, wo_TeamBrands.Rows.Find(grdBrands.CurrentRow.Cells("TeamBrandStaticID").Value))
            If sender Is tsmiTeamBrandDelete Then
                lo_Row("IsDeleted") = True
                lo_Row("IsDirty") = True
                ' Delete leaves after flagging, without opening the dialog.
                Exit Sub
            End If
            Dim lo_Combo As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Dock = DockStyle.Top}
            Dim lo_Ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom}
            ' The dialog is built in code. AcceptButton lets Enter confirm, and Using disposes the
            ' form on every exit path.
            Using lo_Form As New Form With {.Text = "Team Brand", .Width = 300, .Height = 110, .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent, .AcceptButton = lo_Ok}
                lo_Form.Controls.AddRange(New Control() {lo_Combo, lo_Ok})
                lo_Combo.DataSource = clsDataStore.Access.FillStatement("SELECT bndID, bndName FROM Brand WHERE bndIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY bndName")
                lo_Combo.ValueMember = "bndID"
                lo_Combo.DisplayMember = "bndName"
                ' Editing preselects the row's current brand. A null bndID leaves the combo's
                ' selection as binding set it.
                If Not IsDBNull(lo_Row("bndID")) Then lo_Combo.SelectedValue = lo_Row("bndID")
                ' Cancelling, closing, or having no brand selected leaves the row unchanged. For
                ' Add, the detached row is simply dropped.
                If lo_Form.ShowDialog(Me) <> DialogResult.OK OrElse lo_Combo.SelectedValue Is Nothing Then Exit Sub
            End Using
            lo_Row("bndID") = lo_Combo.SelectedValue
            ' The name is taken from the combo's display text, so the grid shows it without
            ' another query.
            lo_Row("bndName") = lo_Combo.Text
            lo_Row("IsDirty") = True
            ' Only a new row is still Detached and needs adding. It is added after its values are
            ' set, so the grid never shows it half-filled.
            If lo_Row.RowState = DataRowState.Detached Then wo_TeamBrands.Rows.Add(lo_Row)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Showing all products (or brands) makes the team's own list unused, so it is locked.
    ''' </summary>
    Private Sub chkShowAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowAllProducts.CheckedChanged, chkShowAllBrands.CheckedChanged
        ' Both check boxes share this handler, so both pairs are recomputed whichever box changed.
        ' Setting Checked in wp_Retrieve runs it as well.
        grdProducts.Enabled = Not chkShowAllProducts.Checked
        btnMnuProducts.Enabled = Not chkShowAllProducts.Checked
        grdBrands.Enabled = Not chkShowAllBrands.Checked
        btnMnuBrand.Enabled = Not chkShowAllBrands.Checked
    End Sub
#End Region

#Region "Activate / deactivate"
    ''' <summary>
    ''' Sets the selected team active or inactive and refreshes the list.
    ''' </summary>
    Private Sub tsmiTeamActive_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiTeamActivate.Click, tsmiTeamDeactivate.Click
        Try
            ' Works on the team in grdTeam's current row, not on the values in the edit controls.
            If grdTeam.CurrentRow Is Nothing Then
                MsgBox("Please select a team", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' The direction comes from which item raised the event. Activate gives True,
            ' Deactivate gives False.
            Dim lb_Active As Boolean = sender Is tsmiTeamActivate
            ' The UPDATE goes straight to the database, with @p0 and @p1 taken in order from the
            ' arguments. It does not wait for Save.
            clsDataStore.Access.FillStatement_Param("UPDATE Team SET tIsActive = @p0 WHERE tID = @p1", lb_Active, CLng(grdTeam.CurrentRow.Cells("tID").Value))
            MsgBox(If(lb_Active, "Team activated.", "Team deactivated."), MsgBoxStyle.Information, "SalesTracker")
            ' The form is cleared and reloaded after the update, then grdTeam's positional column
            ' styles are applied again.
            wp_Clear()
            wp_Fill()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
