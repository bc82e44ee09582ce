' Drives the team maintenance screen from its keyboard shortcuts, toolbar buttons, grids and
' search panel. Load runs a fixed chain of setup steps. A click on a team in grdTeam clears the
' editor and retrieves that team. Saving branches on wl_TeamID, with 0 meaning a new team (wp_Add)
' and anything else an existing one (wp_Edit). Deleting a team first checks four dependent tables.
' Deleting a member only flags rows in odt_TeamMembers, which this form shares with the member
' dialog. The search panel builds its SQL through ClsConditionBuilder and passes the result to
' wp_FillSearchData.
Imports Microsoft.Office.Interop
Imports System.ComponentModel

Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Form Level "
    ''' <summary>
    ''' Records where the left mouse button went down inside SearchBox, in SearchBox's own client
    ''' coordinates; in this file it is only written, in SearchBox_MouseDown.
    ''' </summary>
    Private ll_mloc As Point = New Point()
    Dim wb_Reload_AssignEmp As Boolean = False
    Dim wb_Reload_Type As Boolean = False
    ''' <summary>
    ''' Both product and brand tables are created at construction, so they start as empty tables
    ''' rather than Nothing.
    ''' </summary>
    Dim wo_TeamProducts As New DataTable
    Dim wo_TeamBrands As New DataTable
#End Region

#Region "Form Key Down"
    ''' <summary>
    ''' Escape closes the window only after a Yes answer. Each Ctrl shortcut acts only when its
    ''' toolbar button is both enabled and visible, so a hidden or disabled button also blocks its
    ''' key.
    ''' </summary>
    Private Sub frmTeam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim ll_MsgBoxResult As Long
            If e.KeyValue = Keys.Escape Then
                ll_MsgBoxResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_MsgBoxResult = vbYes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                ' KeyData holds the key code plus every modifier, so Keys.N + Keys.Control matches
                ' Ctrl+N only; Ctrl+Shift+N gives a different value and falls through every case.
                Select Case e.KeyData
                    Case Keys.N + Keys.Control
                        If btnNew.Enabled Then
                            If btnNew.Visible = True Then
                                ' Ctrl+N calls wp_Clear directly, not wp_New, so unlike the New
                                ' button it does not reselect the first tab, re-run the rights
                                ' check or refresh the employee count.
                                wp_Clear()
                            End If
                        End If
                    Case Keys.S + Keys.Control
                        If btnSave.Enabled Then
                            If btnSave.Visible = True Then
                                wp_Save()
                            End If
                        End If
                    Case Keys.F + Keys.Control
                        If btnShowSearch.Enabled Then
                            If btnShowSearch.Visible = True Then
                                wp_ShowSearch()
                            End If
                        End If
                    ' Both the keypad plus and the main-keyboard plus key open the context menu
                    ' for whichever tab is selected, placed 10 pixels right and 15 down from that
                    ' tab's menu button.
                    Case Keys.Add + Keys.Control, Keys.Oemplus + Keys.Control
                        Select Case utcTeam.SelectedTab.Key
                            Case "TeamMember"
                                If btnmnuTeam.Enabled Then
                                    If btnmnuTeam.Visible = True Then
                                        cmsTeamMember.Show(btnmnuTeam, 10, 15)
                                    End If
                                End If
                            Case "TeamProducts"
                                If btnMnuProducts.Enabled Then
                                    If btnMnuProducts.Visible = True Then
                                        cmsTeamProducts.Show(btnMnuProducts, 10, 15)
                                    End If
                                End If
                            Case "TeamBrands"
                                If btnMnuBrand.Enabled Then
                                    If btnMnuBrand.Visible = True Then
                                        cmsTeamBrands.Show(btnMnuBrand, 10, 15)
                                    End If
                                End If
                        End Select

                End Select
            End If
        Catch ex As Exception
            ' Errors from any of the called routines are shown and swallowed here, so a key press
            ' cannot end the form.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Form Load"
    ''' <summary>
    ''' All setup steps share one Try, so an exception in any step skips every step after it.
    ''' Finally restores the arrow cursor whether or not setup completed.
    ''' </summary>
    Private Sub frmTeam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Text = ""
            ' The team grid and the tab control are given the same fixed width of 958 so they line
            ' up.
            grdTeam.Width = 958
            utcTeam.Width = 958
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_FillCombo_TeamType()
            wp_TableFormatProduct()
            wp_AddTableStyleProduct()
            wp_TableFormatBrand()
            wp_AddTableStyleBrand()
            wp_DataTable()
            wp_AddTableStyles()
            wp_SetControlEdition()
            wp_SetRemarkLength()
            wp_FillSearch_Text()
            wp_FillSearch_Combo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Total Employee Count"
    ''' <summary>
    ''' Puts the member grid's row count in the tab caption; for example, 3 rows gives "Employee
    ''' (3)". The cursor reset after the Try still runs, because every exception is caught.
    ''' </summary>
    Private Sub wp_TotalCount()
        Cursor = Cursors.WaitCursor
        Try
            utcTeam.Tabs("TeamMember").Text = "Employee (" & grdTeamMember.RowCount & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "wp_FillSearch_Combo"
    ''' <summary>
    ''' Builds an in-memory lookup of three search-by choices. The columns are added without a type,
    ''' so they are String columns and the IDs are stored as "0", "1" and "2".
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Cursor = Cursors.WaitCursor
        Dim lo_DataTable As New DataTable
        Dim lo_DataRow As DataRow
        Try
            lo_DataTable.Columns.Add().ColumnName = "ID"
            lo_DataTable.Columns.Add().ColumnName = "SearchByCombo"

            lo_DataRow = lo_DataTable.NewRow()
            lo_DataRow.Item("ID") = 0
            lo_DataRow.Item("SearchByCombo") = "(none)"
            lo_DataTable.Rows.Add(lo_DataRow)
            lo_DataRow = Nothing

            lo_DataRow = lo_DataTable.NewRow()
            lo_DataRow.Item("ID") = 1
            lo_DataRow.Item("SearchByCombo") = "Type"
            lo_DataTable.Rows.Add(lo_DataRow)
            lo_DataRow = Nothing

            lo_DataRow = lo_DataTable.NewRow()
            lo_DataRow.Item("ID") = 2
            lo_DataRow.Item("SearchByCombo") = "Owner Name"
            lo_DataTable.Rows.Add(lo_DataRow)
            lo_DataRow = Nothing

            ' Sorting by text reorders the rows to "(none)", "Owner Name", "Type", but each ID
            ' stays on its row. Owner Name keeps 2 and Type keeps 1, which is what the Case 1 and
            ' Case 2 branches in wp_Search rely on.
            lo_DataTable.DefaultView.Sort = "SearchByCombo ASC"
            ' ToTable copies the sorted view into a new table, so the combo binds the rows in
            ' display order; row position no longer equals ID.
            lo_DataTable = lo_DataTable.DefaultView.ToTable

            cboSearchCombo.DataSource = lo_DataTable
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            ' No choice is preselected, so wp_Search applies no combo filter until the user picks
            ' one.
            cboSearchCombo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "wp_FillCombo_TeamType"
    Private Sub wp_FillCombo_TeamType()
        Cursor = Cursors.WaitCursor
        Try
            ' Loads only the active child rows under parent 19, ordered by name, as the team type
            ' choices.
            Dim Sqlstr As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & 19 & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            Dim DT_TeamType As DataTable = clsDataStore.Access.FillStatement(Sqlstr)
            cboType.DataSource = DT_TeamType
            cboType.ValueMember = "usrcID"
            cboType.DisplayMember = "usrcName"
            cboType.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Add Employee"
    ''' <summary>
    ''' Opens the member dialog for a new entry (StaticID 0) and hands it odt_TeamMembers. Dispose
    ''' sits outside the Try so it runs even after an error; a form shown with ShowDialog is not
    ''' disposed when it closes.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim frmTeamEmp As New FrmTeamMember
        Try
            frmTeamEmp.StaticID = 0
            frmTeamEmp.odt_TeamMembers = odt_TeamMembers
            frmTeamEmp.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        frmTeamEmp.Dispose()
    End Sub

#End Region

#Region "Close Form"
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Closing the form raises frmTeam_Closing, which resets the form-level state.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
#End Region

#Region "Delete Team Member"
    ''' <summary>
    ''' Removes nothing from the database. The selected member's TMStaticId is looked up with
    ''' Rows.Find, which needs a primary key on odt_TeamMembers and returns Nothing for an unknown
    ''' key; either failure ends in the catch message.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        Dim ll_ID As Long
        Dim lo_Row As DataRow
        Dim lo_Rows() As DataRow
        Try
            If grdTeamMember.RowCount = 0 Then
                MsgBox(" Please Select A Team To Delete.", MsgBoxStyle.Exclamation)
            Else
                ll_ID = grdTeamMember.CurrentRow.Cells("TMStaticId").Value
                odt_TeamMembers.Rows.Find(ll_ID).Item("IsDeleted") = True

                ' Every row sharing that TMStaticId is flagged deleted and dirty. Looking up a
                ' column by name falls back to a case-insensitive match, so "ISDeleted" reaches
                ' the IsDeleted column.
                lo_Rows = odt_TeamMembers.Select("TMStaticId =" & ll_ID)
                For Each lo_Row In lo_Rows
                    lo_Row.Item("ISDeleted") = True
                    lo_Row.Item("IsDirty") = True
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "wp_Save"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Nothing is written unless wf_Isvalid passes. The rights check runs again only after an add
    ''' or edit has been attempted.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_Isvalid() = True Then
                txtRemarks.Focus()
                If wl_TeamID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                wp_CheckRightsOnLoad()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "wp_New"
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Starts a blank entry on the first tab. The member count caption is refreshed only when
    ''' lg_Edition is 5.
    ''' </summary>
    Private Sub wp_New()
        Try
            wp_Clear()
            utcTeam.Tabs(0).Selected = True
            wp_CheckRightsOnLoad()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "wp_Delete"
    ''' <summary>
    ''' A team can be deleted only when one is loaded (wl_TeamID &gt; 0) and the user confirms. With
    ''' no team loaded, the grid gets an error icon as well as the message.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lo_SqlCol As New Collection
        Try
            If wl_TeamID > 0 Then
                Dim result As DialogResult = MessageBox.Show("Do you wish to delete selected Team ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.Yes Then
                    ' One COUNT query each for AdhocTeam, Enquiry, QuotationHeader and Customer,
                    ' filtered on the team's tID; CanDeleteStatements decides from these whether
                    ' wp_Delete may run.
                    lo_SqlCol.Add("SELECT COUNT(1) FROM AdhocTeam WHERE tID=" & wl_TeamID)
                    lo_SqlCol.Add("SELECT COUNT(1) FROM Enquiry WHERE tID=" & wl_TeamID)
                    lo_SqlCol.Add("SELECT COUNT(1) FROM QuotationHeader WHERE tID=" & wl_TeamID)
                    lo_SqlCol.Add("SELECT COUNT(1) FROM Customer WHERE tID=" & wl_TeamID)

                    If clsDataStore.Access.CanDeleteStatements(lo_SqlCol) = True Then
                        wp_Delete()
                    Else
                        ' Only the wording of the refusal depends on lg_Edition; in both branches
                        ' the team is kept.
                        If lg_Edition = 5 Then
                            MsgBox("Could not delete Team" & vbNewLine & " The Selected Team is being used in one or more of the following modules:" & vbNewLine & " - Leads " & vbNewLine & " - Quotation " & vbNewLine & " - Team Employee " & vbNewLine & " - Adhoc Team" & vbNewLine & " - Cutsomer ", MsgBoxStyle.Critical, "SalesTracker")
                            Exit Sub
                        Else
                            MsgBox("Could not delete Team" & vbNewLine & " The Selected Team is used in Team Employee", MsgBoxStyle.Critical, "SalesTracker")
                            Exit Sub
                        End If
                    End If
                End If
            Else
                MsgBox("Please select the team to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdTeam, "Please select the team to delete")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Grid Click"
    ''' <summary>
    ''' Clicks on an empty grid are ignored. Otherwise the rights for the clicked row are applied
    ''' and the editor is cleared before wp_Retrieve loads the team, so it starts from a blank
    ''' state. Exit Try still lets the cursor reset below run.
    ''' </summary>
    Private Sub grdTeam_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdTeam.CellClick
        Cursor = Cursors.WaitCursor
        Try
            If grdTeam.Rows.Count = 0 Then Exit Try
            wp_CheckRightsOnGridClick()
            wp_Clear()
            wp_Retrieve()
            txtTeamName.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Form Closing"
    ''' <summary>
    ''' Clearing ObjectForm.ObjFrmTeam lets the next request create a fresh form, the same pattern
    ''' btnAddEmployee_Click uses for frmEmployee.
    ''' </summary>
    Private Sub frmTeam_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_TeamID = Nothing
            ObjectForm.ObjFrmTeam = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Search"
    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The LEFT JOIN keeps teams that have no owner, with an empty empName. Each condition is added
    ''' only when its input has a value.
    ''' </summary>
    Private Sub wp_Search()
        Dim lo_ConB As New ClsConditionBuilder
        Dim ls_SQLStr As String
        Try
            Cursor = Cursors.WaitCursor
            ls_SQLStr = "SELECT Team.tID,Team.tName, Team.empID, Team.tCreatedDate,Employee.empName, Team.tIsActive FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID"

            lo_ConB.BaseQuery = ls_SQLStr

            ' Text containing a listed special character is rejected and the method exits, leaving
            ' the previous results. Otherwise apostrophes are doubled before the contains match;
            ' for example, O'Neil becomes O''Neil.
            If txtSName.Text <> "" Then
                If HasSpecialChr(txtSName.Text) = True Then
                    errProvider.SetError(txtSName, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSName, "")
                    lo_ConB.Add("tName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(txtSName, "")
            End If

            ' The free-text value filters remarks only when cboSearchText's value is 1; any other
            ' choice adds no condition.
            If txtSearchValue.Text <> "" Then
                If HasSpecialChr(txtSearchValue.Text) = True Then
                    errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtSearchValue, "")
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            lo_ConB.Add("Team.tRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End Select
                End If
            End If

            ' Needs a value in cboSearchValue. cboSearchCombo's ID then picks the column: 1
            ' filters on team type and 2 on owner, while 0 ("(none)") adds nothing. The string IDs
            ' compare equal to the numeric cases through Visual Basic's late-bound conversion.
            If Not IsNothing(cboSearchValue.SelectedValue) Then
                Select Case cboSearchCombo.SelectedValue
                    Case 1
                        lo_ConB.Add("Team.tType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    Case 2
                        lo_ConB.Add("Team.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                End Select
            End If

            ls_SQLStr = lo_ConB.GetQuery()
            ' The ordering is appended after GetQuery so that it follows any WHERE clause the
            ' builder produced.
            ls_SQLStr = ls_SQLStr & " order by Team.tName"
            wp_FillSearchData(ls_SQLStr)
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQLStr = Nothing
            lo_ConB = Nothing
            Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "SearchAll"
    ''' <summary>
    ''' Ignores every search field and lists all teams with the same columns and join that wp_Search
    ''' uses. The styles are reapplied after the new DataSource is bound, and the selection is
    ''' cleared so no team looks loaded until a cell is clicked.
    ''' </summary>
    Private Sub btnSearchAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchAll.Click
        Try
            Cursor = Cursors.WaitCursor
            Dim ls_Sql As String = " SELECT Team.tID,Team.tName, Team.empID, Team.tCreatedDate,Employee.empName, Team.tIsActive FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID order by team.tname "
            grdTeam.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            wp_AddTableStyles()
            grdTeam.ClearSelection()
            Cursor = Cursors.Arrow
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Error Provider"
    ''' <summary>
    ''' Typing a team name removes any validation error icon on that box.
    ''' </summary>
    Private Sub txtTeamName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTeamName.TextChanged
        Try
            errProvider.SetError(txtTeamName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Any change of owner, including one made in code, clears the owner's error icon.
    ''' </summary>
    Private Sub cboOwner_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboOwner.SelectedIndexChanged
        Try
            errProvider.SetError(cboOwner, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "AddEmployee"
    Private Sub btnAddEmployee_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmployee.Click
        Try
            If IsNothing(ObjectForm.ObjFrmEmployee) Then
                ObjectForm.ObjFrmEmployee = New frmEmployee
                ObjectForm.ObjFrmEmployee.MdiParent = ow_Main
                ObjectForm.ObjFrmEmployee.Show()
            Else
                ObjectForm.ObjFrmEmployee.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Refresh Employee"
    ''' <summary>
    ''' Reloads the active employees into the owner combo, for example after one has been added
    ''' through frmEmployee.
    ''' </summary>
    Private Sub btnEmployeeRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmployeeRefresh.Click
        Dim ls_Sql As String
        Try
            ls_Sql = " SELECT empID, empName FROM Employee WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY empName"
            cboOwner.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboOwner.DisplayMember = "empName"
            cboOwner.ValueMember = "empID"
            ' The guard avoids setting index 0 on an empty list, which would throw. The combo ends
            ' with no owner selected, and each change raises SelectedIndexChanged, which clears
            ' the owner error.
            If cboOwner.Items.Count > 0 Then
                cboOwner.SelectedIndex = 0
                cboOwner.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Constructor"
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderers are assigned after InitializeComponent, because the toolbar and menus
        ' exist only from that point; each gets its own instance.
        TlStrip.Renderer = New ClsToolbarRenderer
        cmsTeamMember.Renderer = New ClsToolbarRenderer
        cmsTeamBrands.Renderer = New ClsToolbarRenderer
        cmsTeamProducts.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.
    End Sub
#End Region

#Region "SearchShowButton"
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the search panel. When shown it is expanded, placed 600 pixels left of the toolbar's
    ''' right edge and 10 below its top, and focus goes to the name search box; when hidden, focus
    ''' returns to the team name.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If SearchBox.Visible = False Then
                SearchBox.Visible = True
                SearchBox.Expanded = True
                SearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSName.Focus()
            Else
                SearchBox.Visible = False
                txtTeamName.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Only left-button presses are recorded; the stored point is relative to SearchBox, not to the
    ''' form.
    ''' </summary>
    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
