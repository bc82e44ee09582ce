' Partial frmEmployee code for the employee form's combo boxes, ad hoc team and employee context
' menus, search box buttons and the remarks counter. Most handlers show a wait cursor, run their
' work inside Try/Catch, report any exception in a message box and then restore the arrow cursor,
' so a caught error still resets the cursor. The ad hoc delete items flag rows in the odt_Team and
' odt_Employee tables instead of removing them. Option Strict Off lets Object values such as
' SelectedValue and grid cell values be compared with numbers or assigned to Long without explicit
' casts.
Option Strict Off
Option Explicit On

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form

    ' Variables

#Region " Powerpack "

    ''' <summary>
    ''' Opens the deactivate-and-transfer dialog for the employee held in wl_EmpID. A value of 0
    ''' means no employee is selected, so the user is told and an error marker is placed on the
    ''' grid.
    ''' </summary>
    Private Sub wp_Deactivate_Transfer()

        Me.Cursor = Cursors.WaitCursor
        Try
            If wl_EmpID = 0 Then
                MsgBox("Please Select the Employee to Deactivate user(Transfer Data)", MsgBoxStyle.Information, "SalesTracker")
                errProvider.SetError(grdEmployee, "Please Select Employee to Deactivate user(Transfer Data)")
            Else
                objfrmDeactivateEmployee = New FrmDeactivateEmployee()
                objfrmDeactivateEmployee.EmployeeID = wl_EmpID
                objfrmDeactivateEmployee.EmployeeName = txtName.Text
                ' ShowDialog is modal, so wp_AddtableStyles runs only after the dialog has closed.
                objfrmDeactivateEmployee.ShowDialog()
                wp_AddtableStyles()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


#End Region


#Region " ToolStrip "

    Private Sub tsmiDeactivateUsersTransferData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeactivateUsersTransferData.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' When lg_LicenseType is 1 the option is refused with a message and the dialog is
            ' never opened.
            If lg_LicenseType = 1 Then
                MsgBox("This options is not available in Trail.", MsgBoxStyle.Critical, "SalesTracker")
            Else
                wp_Deactivate_Transfer()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " ComboBox "

    ''' <summary>
    ''' Search item 0 disables the free-text box, greys it and clears it. Any other item enables it
    ''' for typing.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchText.SelectedValue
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

    ''' <summary>
    ''' The first Select Case enables or disables the value combo, and value 0 also clears its
    ''' selection. The second refills the value combo for items 1 (profiles) and 2 (employees). Any
    ''' other value leaves the combo's current items in place.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True

            End Select

            Select Case cboSearchCombo.SelectedValue
                Case 1
                    wp_FillSearch_Profile()
                Case 2
                    wp_Fill_Combo_Employee()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads profile IDs and names into cboSearchValue. The query depends on lg_Edition, which
    ''' decides which profile IDs are left out.
    ''' </summary>
    Private Sub wp_FillSearch_Profile()
        Dim ls_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1, 2, 3
                    ls_SQL = "SELECT profID,profName FROM Profile WHERE ProfID NOT IN(14,15)"
                Case 4, 7
                    ls_SQL = "SELECT profID,profName FROM Profile  WHERE profID NOT IN(14,16) "
                Case 5
                    ls_SQL = "SELECT profID,profName FROM Profile"
            End Select
            ' DataSource is set before DisplayMember and ValueMember, so the combo shows profName
            ' and returns profID as its SelectedValue.
            cboSearchValue.DataSource = Access.FillStatement(ls_SQL)
            cboSearchValue.DisplayMember = "profName"
            cboSearchValue.ValueMember = "profID"
            ' Binding selects the first row by default. Resetting the index to -1 leaves no
            ' profile chosen until the user picks one, and the count check skips this when the
            ' query returns no rows.
            If cboSearchValue.Items.Count > 0 Then cboSearchValue.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Reloads the designation list, which can pick up entries added through the parameter form,
    ''' then puts focus back on the combo.
    ''' </summary>
    Private Sub btnRefreshEmpDesignationCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEmpDesignationCombo.Click
        Try
            wp_fillCboDesignation()
            cboDesignation.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' ObjFrmParameter is kept as one shared instance. If it already exists it is only brought to
    ''' the front, so repeated clicks do not open several parameter forms.
    ''' </summary>
    Private Sub btnAddempDesignationCombo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddempDesignationCombo.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ' These lines run after Show, so the form's Load handler, which fires on first
                ' show, has already run before the parameter type is preset to Designation and
                ' focus moves to the name box.
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Designation)
                ObjFrmParameter.TxtParameterName.Focus()

            Else
                ObjFrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region


#Region " Button "


    ''' <summary>
    ''' Refills the coordinator combo.
    ''' </summary>
    Private Sub btnRefreshCoordinator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshCoordinator.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_fillCbo_Coordinator()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hides the search panel.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            SearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The close button turns Firebrick while the mouse hovers over it. MouseLeave below sets it
    ''' back to black.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region

#Region "ContextMenu"
    ''' <summary>
    ''' On a right click, shows the team context menu at the clicked point. e.X and e.Y are relative
    ''' to the grid, which is the control the menu is shown against.
    ''' </summary>
    Private Sub grdAdhocTeam_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAdhocTeam.MouseDown
        Dim pointContextMenu As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If (e.Button = Windows.Forms.MouseButtons.Right) Then
                pointContextMenu.X = e.X
                pointContextMenu.Y = e.Y
                cmsAdhocTeam.Show(grdAdhocTeam, pointContextMenu)
                pointContextMenu = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as the team grid handler, but shows the employee menu for the ad hoc employee grid.
    ''' </summary>
    Private Sub grdAdhocEmployee_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAdhocEmployee.MouseDown
        Dim pointContextMenu As Point = New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If (e.Button = Windows.Forms.MouseButtons.Right) Then
                pointContextMenu.X = e.X
                pointContextMenu.Y = e.Y
                cmsAdhocEmployee.Show(grdAdhocEmployee, pointContextMenu)
                pointContextMenu = New Point
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the team menu 10 pixels right and 15 pixels down from the button's top-left corner, so
    ''' it can be used without right-clicking the grid.
    ''' </summary>
    Private Sub btnmnuAdhocTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuAdhocTeam.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAdhocTeam.Show(btnmnuAdhocTeam, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnmnuAdhocEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuAdhocEmployee.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            cmsAdhocEmployee.Show(btnmnuAdhocEmployee, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Opens the ad hoc team dialog with StaticID 0 and passes it this form's odt_Team table.
    ''' </summary>
    Private Sub tsmAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAdd.Click
        Dim objfrmTeam As New frmAdhocTeam
        Try
            objfrmTeam.StaticID = 0
            objfrmTeam.odt_TeamName = odt_Team
            objfrmTeam.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected team as deleted by setting its IsDeleted flag. The row stays in odt_Team.
    ''' </summary>
    Private Sub tsmDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDelete.Click
        Dim ll_Id As Long
        Dim ldr_Update As DataRow
        Dim ldra_Select As DataRow()
        Try
            If grdAdhocTeam.RowCount = 0 Then
                MsgBox(" Please select a team to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' Reads the AtStaticId of the grid's current row. Rows.Find needs a primary key on
            ' odt_Team. If no row matches, Find returns Nothing and the following Item access
            ' throws, which the Catch block reports.
            ll_Id = grdAdhocTeam.CurrentRow.Cells("AtStaticId").Value
            odt_Team.Rows.Find(ll_Id).Item("IsDeleted") = True
            ' Flags every row that shares this AtStaticId. For example, with ll_Id = 7 the filter
            ' is "AtStaticId =7". This also covers the row already found by Find.
            ldra_Select = odt_Team.Select("AtStaticId =" & ll_Id)
            For Each ldr_Update In ldra_Select
                ldr_Update.Item("ISDeleted") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Opens the ad hoc employee dialog with StaticID 0 and passes it this form's odt_Employee
    ''' table.
    ''' </summary>
    Private Sub tsmiAdhocEmpAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocEmpAdd.Click
        Dim objfrmEmployee As New frmAdhocEmployee
        Try
            objfrmEmployee.StaticID = 0
            objfrmEmployee.odt_EmployeeName = odt_Employee
            objfrmEmployee.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the selected employee's rows as deleted, using the same key lookup and filter steps as
    ''' the team delete.
    ''' </summary>
    Private Sub tsmiAdhocEmpDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdhocEmpDelete.Click
        Dim ll_Id As Long
        Dim ldr_Update As DataRow
        Dim ldra_Select As DataRow()
        Try
            If grdAdhocEmployee.RowCount = 0 Then
                MsgBox(" Please select a employee to delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' Rows.Find needs a primary key on odt_Employee. A missing key value or an unmatched
            ' row makes the next line throw, and the Catch block reports it.
            ll_Id = grdAdhocEmployee.CurrentRow.Cells("AtStaticId").Value
            odt_Employee.Rows.Find(ll_Id).Item("IsDeleted") = True
            ldra_Select = odt_Employee.Select("AtStaticId =" & ll_Id)
            For Each ldr_Update In ldra_Select
                ldr_Update.Item("ISDeleted") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the characters used against the limit. For example, 40 characters typed with MaxLength
    ''' 500 gives "40/500".
    ''' </summary>
    Private Sub txtRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
        Try
            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
