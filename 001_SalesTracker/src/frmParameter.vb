Option Explicit On
Imports System.ComponentModel

Public Class frmParameter
    Implements IMaster

    ''' <summary>
    ''' Id (usrcID) of the parameter row being edited; 0 means none is selected, which makes wp_Save
    ''' insert and makes btnDelete_Click refuse. It is set from column 0 of the grid on click or
    ''' key-up, and reset by wp_Clear and on closing.
    ''' </summary>
    Private wl_ParaID As Long
    ''' <summary>
    ''' Rights for the PARAMETER module, filled by wf_CheckModuleRights in wp_CheckRightsOnLoad and
    ''' read again by wp_CheckRightsOnGridClick; as Boolean fields they hold False until that call
    ''' fills them.
    ''' </summary>
    Private bw_Add, bw_Modify, bw_Delete As Boolean
#Region "User defined Interface Functions"

#Region "IMaster"

    ''' <summary>
    ''' Checks run in order and stop at the first failure, setting the error icon on the failing
    ''' control and moving focus there; each check that passes clears its own error. An exception is
    ''' shown and the function then ends without a Return, so it yields False and the save is
    ''' skipped.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim ls_message As String = ""
        Try
            ' SelectedValue is Nothing while the combo index is -1, which is how wp_Fill and
            ' wp_Clear leave it, so the user must pick a type.
            If IsNothing(cboParaType.SelectedValue) Then
                errProvider.SetError(cboParaType, "Please select a Parameter Type")
                cboParaType.Focus()
                Return False
            Else
                errProvider.SetError(cboParaType, "")
            End If
            ' Trim makes a name of only spaces count as empty.
            If Trim(TxtParameterName.Text) = "" Then
                errProvider.SetError(TxtParameterName, "Please enter a Name for Selected Parameter Type: " & cboParaType.Text)
                TxtParameterName.Focus()
                Return False
            Else
                errProvider.SetError(TxtParameterName, "")
            End If
            ' The duplicate lookup runs only for a positive type id. wf_DuplicateName returns a
            ' count, and any nonzero count converts to True here; for example, one other row with
            ' the same name and type gives 1 and blocks the save.
            If cboParaType.SelectedValue > 0 Then
                If wf_DuplicateName() Then
                    errProvider.SetError(TxtParameterName, "Duplicate Name found for Selected Parameter Type: " & cboParaType.Text)
                    TxtParameterName.Focus()
                    Return False
                Else
                    errProvider.SetError(TxtParameterName, "")
                End If
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally

        End Try
    End Function

    ''' <summary>
    ''' Inserts a new usrChild row from the entry controls. Single quotes in the name are doubled so
    ''' a name such as O'Neil is stored as typed, and the check state is concatenated as its numeric
    ''' value, so Checked is sent as 1 and Unchecked as 0.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim ls_Name, ls_ParaID As String
        Try
            ' wp_Save reaches this only after wf_Isvalid has required a type, so the 0 fallback is
            ' not used on that path.
            If IsNothing(cboParaType.SelectedValue) Then ls_ParaID = 0 Else ls_ParaID = cboParaType.SelectedValue
            If TxtParameterName.Text = "" Then ls_Name = "" Else ls_Name = Trim(TxtParameterName.Text.Replace("'", "''"))

            wl_ParaID = clsDataStore.Access.InsertStatement(" INSERT INTO usrChild(usrpID,usrcName,usrcIsActive)  VALUES('" & ls_ParaID & "', '" & ls_Name & "','" & chkIsActive.CheckState & "')")
            MsgBox("Parameter Saved.", MsgBoxStyle.Information, Application.ProductName)

            ' Fill runs before Clear: Fill rebinds the grid and both combos, then Clear resets
            ' wl_ParaID to 0 so the next save is an insert, discarding the value InsertStatement
            ' returned.
            wp_Fill()
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try

    End Sub

    ''' <summary>
    ''' Returns the form to new-entry state. It re-runs the rights check because a grid click may
    ''' have set btnSave from the modify right, and re-enables the type combo that wp_Retrieve
    ''' disabled.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            TxtParameterName.Text = ""
            ' The Items.Count guard skips the index reset when the combo has no items.
            If cboParaType.Items.Count > 0 Then cboParaType.SelectedIndex = -1
            chkIsActive.CheckState = CheckState.Checked
            wl_ParaID = 0
            errProvider.SetError(TxtParameterName, "")
            errProvider.SetError(cboParaType, "")
            errProvider.SetError(grdParameter, "")
            wp_CheckRightsOnLoad()
            cboParaType.Enabled = True
            grdParameter.ClearSelection()
            cboParaType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the row held in wl_ParaID; btnDelete_Click checks for a positive id and runs the
    ''' reference checks first. The grid and form are refreshed only when DeleteStatement reports
    ''' more than zero rows; otherwise the form stays as it was and no message appears.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
            Dim ls_SQL, lS_Message As String
            Dim ll_Result As Integer

            ls_SQL = "DELETE FROM usrChild WHERE usrcID=" & wl_ParaID
            ll_Result = clsDataStore.Access.DeleteStatement(ls_SQL)

            If ll_Result > 0 Then
                MsgBox("Parameter Deleted.", MsgBoxStyle.Information, Application.ProductName)
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Updates the selected row with the same quote doubling and check-state conversion as wp_Add,
    ''' keyed on wl_ParaID. The value UpdateStatement returns is stored in wl_ParaID but is replaced
    ''' by 0 when wp_Clear runs right after.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim ls_Name, ls_ParaID As String
        Try
            If IsNothing(cboParaType.SelectedValue) Then ls_ParaID = 0 Else ls_ParaID = cboParaType.SelectedValue
            If TxtParameterName.Text = "" Then ls_Name = "" Else ls_Name = Trim(TxtParameterName.Text.Replace("'", "''"))

            wl_ParaID = clsDataStore.Access.UpdateStatement(" UPDATE usrChild SET  usrpID = '" & ls_ParaID & "', usrcName ='" & ls_Name & "', usrcIsActive = '" & chkIsActive.CheckState & "' WHERE usrcID = " & wl_ParaID)
            MsgBox("Parameter Saved.", MsgBoxStyle.Information, Application.ProductName)

            wp_Fill()
            wp_Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid and the two type combos. Each edition value selects a filter on usrParent
    ''' ids, and for a given edition the grid query and the combo query exclude the same ids, so
    ''' each type shown in the grid can also be picked in the combo. Editions 2 and 3 share one
    ''' list, editions 4 and 7 share another, and edition 5 has no filter.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim ls_SQL As String
        Try
            Select Case lg_Edition
                Case 1, 6
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 2
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 3
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 4
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName"
                Case 7
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName"
                Case 5
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " ORDER BY usrpName"
            End Select
            ' Styling runs after binding because wp_AddTableStyles addresses columns by position,
            ' and those columns exist only once the data is bound.
            grdParameter.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            wp_AddTableStyles()

            'Fill parameter type combo
            Select Case lg_Edition
                Case 1, 6
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent " & _
                                 " WHERE usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName "
                Case 2
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent " & _
                                 " WHERE usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName "
                Case 3
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent " & _
                                 " WHERE usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName "
                Case 4
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent " & _
                                 " WHERE usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName "
                Case 7
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent " & _
                                 " WHERE usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName "
                Case 5
                    ls_SQL = "SELECT usrpID,usrpName FROM usrParent" & _
                                 " ORDER BY usrpName"
            End Select

            ' Binding a ComboBox selects its first item, so the index is then set to -1 to leave
            ' no type preselected; wf_Isvalid then requires a choice, and wp_Search adds no type
            ' filter while the search combo is empty.
            cboParaType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboParaType.DisplayMember = "usrpName"
            cboParaType.ValueMember = "usrpID"
            If cboParaType.Items.Count > 0 Then cboParaType.SelectedIndex = -1

            ' The search combo gets the same type list from a second run of the same query.
            cboType.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboType.DisplayMember = "usrpName"
            cboType.ValueMember = "usrpID"
            If cboType.Items.Count > 0 Then cboType.SelectedIndex = -1


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the row for wl_ParaID into the entry controls. The type combo is disabled while a
    ''' saved row is shown, so an edit keeps the row under its type, and wp_Clear enables it again.
    ''' If no row matches, the controls keep their previous values.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim ls_SQL As String
        Dim ldt_Temp As New DataTable
        Try
            Me.Cursor = Cursors.WaitCursor
            ls_SQL = " SELECT * FROM usrChild WHERE usrcID=" & wl_ParaID
            ldt_Temp = clsDataStore.Access.FillStatement(ls_SQL)

            If ldt_Temp.Rows.Count > 0 Then
                cboParaType.Enabled = False
                ' SelectedValue is matched against the usrpID ValueMember bound in wp_Fill.
                cboParaType.SelectedValue = ldt_Temp.Rows(0)("usrpID")
                TxtParameterName.Text = ldt_Temp.Rows(0)("usrcName")
                ' A NULL active flag is shown as unchecked; otherwise the stored value is
                ' converted to Boolean for the checkbox.
                If ldt_Temp.Rows(0).IsNull("usrcIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = ldt_Temp.Rows(0)("usrcIsActive")
                End If
            End If

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' Disposing in Finally releases the temporary table on both the success and the error
            ' path.
            ldt_Temp.Dispose()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Counts other rows of the selected type whose name equals the entered text, and leaves out
    ''' the row being edited through usrcID &lt;&gt; wl_ParaID; with wl_ParaID at 0 a new entry is
    ''' compared against every row of that type. On error it shows the message and returns Nothing,
    ''' which is 0 as a Long, so validation passes.
    ''' </summary>
    Private Function wf_DuplicateName() As Long
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT COUNT(1) FROM usrChild WHERE  usrcName ='" & TxtParameterName.Text.Replace("'", "''") & "'" & _
                     "And usrcID <> " & wl_ParaID & " AND usrpID=" & cboParaType.SelectedValue
            Return clsDataStore.Access.GetSingleValue(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Return Nothing
        Finally
            ls_SQL = Nothing
        End Try
    End Function

#End Region

#Region "User Defined SubFunctions"

    ''' <summary>
    ''' Formats the grid by column position, so every grid query must return id, type and name in
    ''' that order. Column 0 is hidden but stays in the grid, because the click and key-up handlers
    ''' read the row id from it.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try

            grdParameter.ColumnHeadersDefaultCellStyle.Font = _
            New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdParameter
                'Column0
                .Columns(0).Visible = False
                'Column1
                .Columns(1).HeaderText = "Parameter Type"
                .Columns(1).Width = 180
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Column2
                .Columns(2).HeaderText = "Parameter Name"
                .Columns(2).Width = 200
                .Columns(2).Resizable = DataGridViewTriState.False
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Saves only after wf_Isvalid passes. wl_ParaID picks the path: 0 inserts a new row, and any
    ''' other value updates the selected one.
    ''' </summary>
    Private Sub wp_Save()
        Try
            'check fields
            If wf_Isvalid() Then
                If wl_ParaID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)

        End Try
    End Sub

    ''' <summary>
    ''' Fills a new table through the FillStatement overload that takes a target table, binds it to
    ''' the grid, reapplies the column formatting and clears the default selection so no row looks
    ''' picked.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal SQL As String)
        Dim dt As New DataTable
        Try
            clsDataStore.Access.FillStatement(SQL, dt)
            grdParameter.DataSource = dt
            wp_AddTableStyles()
            grdParameter.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each grid click before the row loads: once a row is selected, btnSave follows the
    ''' modify right instead of the add right. A profile id of -1 skips the check and leaves the
    ''' buttons as they are.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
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

    ''' <summary>
    ''' Sets the toolbar buttons from the module rights and is skipped for profile id -1. The add
    ''' block sets btnNew and btnSave from bw_Add, and the modify block only repeats that result.
    ''' For example, with add False and modify True, the add block disables save and neither modify
    ''' branch matches, so save stays disabled until a grid click applies the modify right.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                ' wf_CheckModuleRights fills the three flags that wp_CheckRightsOnGridClick reads
                ' later.
                wf_CheckModuleRights(g_enmModule.PARAMETER, bw_Add, bw_Modify, bw_Delete)
                'Add
                If Not bw_Add Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If

                'Modify
                If Not bw_Modify And Not bw_Add Then
                    btnSave.Enabled = False
                ElseIf bw_Modify And bw_Add Then
                    btnSave.Enabled = True
                End If

                'Delete
                If Not bw_Delete Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete Then
                    btnDelete.Enabled = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts rows of the selected type whose name equals the entered text, with the name condition
    ''' added through ClsConditionBuilder. With an empty name no query runs and the function returns
    ''' False, as it also does after an exception.
    ''' </summary>
    Private Function wf_CheckDuplicate() As Boolean
        Dim lb_Return As Boolean
        Dim ll_count As Integer
        Dim loBuilder As New ClsConditionBuilder
        Dim SQL As String
        Try
            SQL = "SELECT COUNT(*) FROM usrChild WHERE usrpID= " & cboParaType.SelectedValue
            loBuilder.BaseQuery = SQL
            If TxtParameterName.Text <> "" Then
                loBuilder.Add("usrcName", ClsConditionBuilder.ComparisionOperator.Equals, _
                              ClsConditionBuilder.DataType.StringType, Me.TxtParameterName.Text, Nothing, True)
                SQL = loBuilder.GetQuery()
                ll_count = clsDataStore.Access.GetSingleValue(SQL)
                If ll_count > 0 Then
                    Return True
                Else
                    Return False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            SQL = Nothing
            loBuilder = Nothing
            ll_count = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Applies the shared gc_BackColor to the form, the toolbar and the search panel; each panel
    ''' area uses white as its second colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            SearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            SearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            SearchBox.ContentAreaAppearance.BackColor2 = Color.White
            TlStrip.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Form Functions"
    ''' <summary>
    ''' Sets the title through gp_SetFormTitle each time the client size changes, for example when
    ''' Load maximises the form.
    ''' </summary>
    Private Sub frmParameter_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Parameter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks before closing. Ctrl+N, Ctrl+S and Ctrl+F act like the New, Save and Show Search
    ''' buttons, but only while that button is enabled and visible, so the shortcuts follow the same
    ''' rights. KeyData includes every modifier, so a combination such as Ctrl+Shift+S matches no
    ''' case.
    ''' </summary>
    Private Sub frmParameter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Message As Long

        Try
            If e.KeyValue = Keys.Escape Then
                ll_Message = MsgBox("Do you wish to close the window ?", _
                                    MsgBoxStyle.Question + MsgBoxStyle.YesNo, _
                                    "SalesTracker")
                If ll_Message = vbYes Then Call wp_Close()
            End If

            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then Call wp_New()
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            Call wp_Save()
                            cboParaType.Focus()
                        End If
                    Case Keys.Control Or Keys.F
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then Call wp_ShowSearch()
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rights are applied first so the buttons are set before data appears; then come the data
    ''' fill, the column formatting and the edition layout. Clearing the grid selection last keeps
    ''' the first row from looking selected while wl_ParaID is still 0.
    ''' </summary>
    Private Sub frmParameter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.WindowState = FormWindowState.Maximized
            Me.Text = ""
            SearchBox.BringToFront()
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_AddTableStyles()
            wp_SetControlEdition()
            cboType.Focus()
            grdParameter.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        Finally
            Me.Cursor = Cursors.Arrow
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
    ''' Clears the entry controls, then moves focus to the search type combo instead of the entry
    ''' combo that wp_Clear focused.
    ''' </summary>
    Private Sub wp_New()
        Try
            wp_Clear()
            cboType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Adjusts the layout per edition. Edition 1 hides the active checkbox and the search type
    ''' combo and moves the name search field and its buttons into the freed space; the hidden
    ''' checkbox keeps its value and still feeds usrcIsActive on save. Editions 2 and 3, and any
    ''' unlisted value, keep the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1
                    Me.chkIsActive.Visible = False
                    Me.lblType.Visible = False
                    Me.cboType.Visible = False
                    lblTypeName.Location = New System.Drawing.Point(13, 15)
                    txtTypeName.Location = New System.Drawing.Point(75, 12)
                    btnSearch.Location = New System.Drawing.Point(104, 50)
                    btnShowAll.Location = New System.Drawing.Point(190, 50)
                    ' The height is assigned between expanding and collapsing the panel, so it is
                    ' set while the panel is expanded.
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 118
                    Me.SearchBox.Expanded = False
                Case 2
                Case 3
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Focus moves to the type combo after every save attempt, including one that failed
    ''' validation, which takes focus away from the control that wf_Isvalid focused.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
            cboParaType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletion needs a selected row (wl_ParaID &gt; 0) and a confirmation. Each query in the
    ''' collection counts rows in another table that point at this id, and CanDeleteStatements
    ''' decides from them whether the delete may run. If it refuses, the message lists modules
    ''' looked up from the parameter's type, not from its id.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Dim lcolRefTables As Collection
        Dim ll_Used As Long
        Dim ll_Value As Long
        Dim ls_Msg As String
        lcolRefTables = New Collection
        Try
            If wl_ParaID > 0 Then
                If MessageBox.Show("Do you wish to delete selected Parameter ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    ' Each referencing column has its own count query; a column not listed here is
                    ' not checked before the delete.
                    lcolRefTables.Add("SELECT COUNT(1) FROM Employee WHERE empReason_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Customer WHERE cusType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Customer WHERE cusRegion_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqCustType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqRegion_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqSource_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqPriority_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqPaymentType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Product WHERE prodType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Employee WHERE empDesignation_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM QuotationHeader WHERE qhType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Team WHERE tType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqReason_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Followup WHERE fupType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("select count(1) from enquiryAttachment WHERE eaType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("select count(1) from enquirylink WHERE elType_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("SELECT COUNT(1) FROM Enquiry WHERE enqStage_usrcID=" & wl_ParaID)
                    lcolRefTables.Add("select count(1) from Enquiry WHERE enqType_usrcID=" & wl_ParaID)
                    If clsDataStore.Access.CanDeleteStatements(lcolRefTables) Then
                        Call wp_Delete()
                    Else
                        ' The type comes from cboParaType, which wp_Retrieve set to the row's
                        ' usrpID when the row was selected.
                        ll_Value = cboParaType.SelectedValue
                        ls_Msg = wf_UsedInModules(ll_Value)
                        MsgBox("Could not delete Parameter" & Chr(13) & _
                               "The Selected Parameter is being used in one or" & _
                               " more of the following modules:" & Chr(13) & ls_Msg, _
                               MsgBoxStyle.Critical, Application.ProductName)
                    End If
                End If
            Else
                ' With no row selected the error icon goes on the grid; wp_Clear removes it.
                MsgBox("Please select parameter to delete", MsgBoxStyle.Exclamation, Application.ProductName)
                errProvider.SetError(grdParameter, "Please select parameter to delete")
            End If
            Exit Sub

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Maps a parameter type to the module names shown in the delete refusal message, one per line
    ''' and each prefixed with a dash. Only editions 2, 3, 4, 5 and 7 have mappings, and a type not
    ''' listed for the edition gives an empty string, so the message then names no module. Editions
    ''' 4 and 7 share one mapping, and edition 5 adds attachment, enquiry, product, quotation, team
    ''' and designation types.
    ''' </summary>
    Private Function wf_UsedInModules(ByVal usrpID As Long) As String
        Dim ls_Msg As String
        ls_Msg = ""
        Try
            Select Case lg_Edition
                Case 2
                    Select Case usrpID
                        Case eUsrParent.Source
                            ls_Msg = " - Lead"
                            ' Exit Select leaves only the inner Select; Visual Basic cases never
                            ' fall through, so these exits do not change the result.
                            Exit Select
                        Case eUsrParent.FollowupType
                            ls_Msg = " - FollowUp "
                            Exit Select
                    End Select

                Case 3
                    Select Case usrpID
                        Case eUsrParent.Source
                            ls_Msg = " - Lead"
                            Exit Select
                        Case eUsrParent.FollowupType
                            ls_Msg = " - FollowUp "
                            Exit Select
                    End Select
                Case 4
                    Select Case usrpID
                        Case eUsrParent.CustomerType
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.Source
                            ls_Msg = " - Lead"
                            Exit Select
                        Case eUsrParent.Priority
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp "
                            Exit Select
                        Case eUsrParent.FollowupType
                            ls_Msg = " - FollowUp "
                            Exit Select
                        Case eUsrParent.Status_Reason_Booked
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Lost
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Cancel
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Region
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.PaymentType
                            ls_Msg = " - Closure "
                            Exit Select
                        Case eUsrParent.LeadStage
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp"
                            Exit Select
                    End Select
                Case 7
                    Select Case usrpID
                        Case eUsrParent.CustomerType
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.Source
                            ls_Msg = " - Lead"
                            Exit Select
                        Case eUsrParent.Priority
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp "
                            Exit Select
                        Case eUsrParent.FollowupType
                            ls_Msg = " - FollowUp "
                            Exit Select
                        Case eUsrParent.Status_Reason_Booked
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Lost
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Cancel
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Region
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.PaymentType
                            ls_Msg = " - Closure "
                            Exit Select
                        Case eUsrParent.LeadStage
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp"
                            Exit Select
                    End Select
                Case 5
                    Select Case usrpID
                        Case eUsrParent.CustomerType
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.Source
                            ls_Msg = " - Lead"
                            Exit Select
                        Case eUsrParent.Priority
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp "
                            Exit Select
                        Case eUsrParent.FollowupType
                            ls_Msg = " - FollowUp "
                            Exit Select
                        Case eUsrParent.Status_Reason_Booked
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Lost
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Status_Reason_Cancel
                            ls_Msg = " - Closure"
                            Exit Select
                        Case eUsrParent.Region
                            ls_Msg = " - Lead " & vbCrLf & " - Customer"
                            Exit Select
                        Case eUsrParent.AttachmentType
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp"
                            Exit Select
                        Case eUsrParent.EnquiryType
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp"
                            Exit Select
                        Case eUsrParent.PaymentType
                            ls_Msg = " - Closure "
                            Exit Select
                        Case eUsrParent.LeadStage
                            ls_Msg = " - Lead" & vbCrLf & " - FollowUp"
                            Exit Select
                        Case eUsrParent.ProductType
                            ls_Msg = " - Product "
                            Exit Select
                        Case eUsrParent.QuotationType
                            ls_Msg = " - Quotation "
                            Exit Select
                        ' The literal 19 is compared directly, alongside the enum members.
                        Case 19
                            ls_Msg = " - Team "
                            Exit Select
                        Case eUsrParent.Designation
                            ls_Msg = " - Employee "
                            Exit Select
                    End Select
            End Select

            ' An exception shows the message and the function then ends without Return, giving
            ' Nothing.
            Return ls_Msg
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closing raises the Closing event, whose handler resets wl_ParaID and clears the ObjectForm
    ''' reference.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the modify right to btnSave, then loads the clicked row. The id comes from column 0
    ''' of the current row, which wp_AddTableStyles hides but keeps. RowCount is checked first so an
    ''' empty grid loads nothing.
    ''' </summary>
    Private Sub grdParameter_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdParameter.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_CheckRightsOnGridClick()
            If grdParameter.RowCount > 0 Then
                wl_ParaID = grdParameter(0, Me.grdParameter.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Resets the selected id and sets ObjectForm.ObjFrmParameter to Nothing, so that shared field
    ''' no longer refers to this form.
    ''' </summary>
    Private Sub frmParameter_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_ParaID = 0
            ObjectForm.ObjFrmParameter = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the search query per edition with the same filters as wp_Fill but without ORDER BY,
    ''' so ClsConditionBuilder can add conditions before the sort is appended. The name condition
    ''' uses Contains and the type condition uses Equals, and the result is shown through
    ''' wp_FillSearchData.
    ''' </summary>
    Private Sub wp_Search()
        Dim loBuilder As New ClsConditionBuilder
        Dim ls_criteria As String
        Try

            Me.Cursor = Cursors.WaitCursor
            Select Case lg_Edition
                Case 1, 6
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                  " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                  " WHERE usrParent.usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16,17,18,19,20)"
                Case 2
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                  " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                  " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20)"
                Case 3
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                  " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                  " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20)"
                Case 4
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                  " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                  " WHERE usrParent.usrpID NOT IN(13,14,18,19,20)"
                Case 7
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                  " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                  " WHERE usrParent.usrpID NOT IN(13,14,18,19,20)"
                Case 5
                    ls_criteria = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                              " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId "
            End Select

            loBuilder.BaseQuery = ls_criteria
            If txtTypeName.Text <> "" Then
                ' Text containing a character that HasSpecialChr rejects stops the search; Exit
                ' Sub still runs the Finally block, so the cursor is restored.
                If HasSpecialChr(txtTypeName.Text) Then
                    errProvider.SetError(txtTypeName, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtTypeName, "")
                    loBuilder.Add("usrChild.usrcName", ClsConditionBuilder.ComparisionOperator.Contains, _
                                  ClsConditionBuilder.DataType.StringType, txtTypeName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(txtTypeName, "")
            End If

            ' Both branches add the same type condition, so the type filter applies whenever the
            ' search combo has a value, with or without name text. For example, the name North
            ' with a type selected gives a name-contains and a type-equals condition together.
            If txtTypeName.Text = "" And Not IsNothing(cboType.SelectedValue) Then
                loBuilder.Add("usrparent.usrpId", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            ElseIf txtTypeName.Text <> "" And Not IsNothing(cboType.SelectedValue) Then
                loBuilder.Add("usrparent.usrpId", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboType.SelectedValue, Nothing, True)
            End If

            ' ORDER BY is appended only after the builder has produced the full query, so the sort
            ' follows every condition.
            ls_criteria = loBuilder.GetQuery
            ls_criteria = ls_criteria & " ORDER BY usrpName "
            wp_FillSearchData(ls_criteria)

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_criteria = Nothing
            loBuilder = Nothing
            Me.Cursor = Cursors.Arrow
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

    ''' <summary>
    ''' Reloads the full grid list for the edition with the same queries as wp_Fill, without
    ''' touching the combos or the entry controls, so a row being edited stays loaded.
    ''' </summary>
    Private Sub wp_ShowAll()
        Dim ls_SQL As String
        Try
            Me.Cursor = Cursors.WaitCursor
            Select Case lg_Edition
                Case 1, 6
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 2
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 3
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName"
                Case 4
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName"
                Case 7
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName"
                Case 5
                    ls_SQL = " SELECT usrChild.usrcID as [User ID],usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                             " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                             " ORDER BY usrpName"
            End Select

            grdParameter.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            wp_AddTableStyles()
            grdParameter.ClearSelection()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keyboard navigation in the grid loads the current row the same way a click does, but does
    ''' not reapply the modify right to btnSave.
    ''' </summary>
    Private Sub grdParameter_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdParameter.KeyUp
        Try
            If grdParameter.RowCount > 0 Then
                wl_ParaID = grdParameter(0, Me.grdParameter.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, Application.ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Picking a type clears its error icon, so an old message does not stay after the user
    ''' chooses.
    ''' </summary>
    Private Sub cboParaType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboParaType.SelectedIndexChanged
        Try
            errProvider.SetError(cboParaType, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Typing clears the name error that wf_Isvalid may have set.
    ''' </summary>
    Private Sub TxtParameterName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtParameterName.TextChanged
        Try
            errProvider.SetError(TxtParameterName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The toolbar renderer is set after InitializeComponent, because TlStrip exists only once the
    ''' designer code has created it.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the search panel. When shown, it is expanded and placed 600 pixels left of the
    ''' toolbar's right edge and 10 below its top, with focus in the name search box; hiding it
    ''' returns focus to the type combo.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If Not Me.SearchBox.Visible Then
                SearchBox.Visible = True
                SearchBox.Expanded = True
                SearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtTypeName.Focus()
            Else
                SearchBox.Visible = False
                cboParaType.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Point inside SearchBox where the left button went down; the drag handler moves the panel by
    ''' the pointer's offset from this point.
    ''' </summary>
    Private ll_mloc As Point = New Point

    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' e.Location is relative to the panel, so moving the panel by the difference keeps the grab
    ''' point under the pointer. For example, grabbing at (20, 10) and moving to (25, 14) shifts the
    ''' panel by (5, 4), after which the pointer is again at (20, 10) in panel coordinates.
    ''' </summary>
    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                SearchBox.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only hides the panel; the search text and type choice are kept for the next time it is
    ''' shown.
    ''' </summary>
    Private Sub btnSearchClose_Click(sender As System.Object, e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            SearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The close button turns red on hover and back to black when the pointer leaves.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(sender As Object, e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(sender As Object, e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
