' Maintains access profiles: a list of profiles and, for the selected one, one row per active
' module with seven yes/no rights. Clicking a profile stores its id in lw_profID, and that id
' decides whether Save inserts or updates; 0 means a new profile. Add and Edit run through the
' shared oSQLTrans: the profile row first, then one ProfileRights row per module grid row, then
' commit, with a rollback if anything throws. ws_Selection is built at load from the edition and
' license type and filters modules in both the details query and the row count. Button
' availability comes from the current user's own rights for the profile module.
Imports SalesTracker.BasCommon
Imports SalesTracker.clsDataStore.Access
Imports SalesTracker.ClsFieldParser
Imports SalesTracker.ClsValueParser

Public Class frmProfileRights
    Implements ITransaction
    ''' <summary>
    ''' Rebuilt empty by wp_DataTable with a fixed column schema each time the form loads, a profile
    ''' is clicked, a new profile is started or a delete runs.
    ''' </summary>
    Private dt_ProfDetail As DataTable
    ''' <summary>
    ''' Id of the profile being edited. 0 means none is selected, so wp_Save calls wp_Add. It is set
    ''' by a profile grid click and by the insert in wp_Add, and reset to 0 by wp_Clear,
    ''' wp_CreateCopy and a failed add. The details query and the delete statements embed it
    ''' directly.
    ''' </summary>
    Private lw_profID As Long = 0
    ''' <summary>
    ''' Last row index for the Select All handlers, which loop over it inclusively: the active
    ''' module count minus one. For example, 12 modules give 11, so the loop 0 To 11 covers 12 rows.
    ''' With no modules it is -1, and those loops do not run.
    ''' </summary>
    Private lw_rowCount As Long
    ''' <summary>
    ''' Filled through modLogin.wf_CheckModuleRights in wp_CheckRightsOnLoad. While gl_ProfileID is
    ''' -1 that call is skipped, so this flag and the next two keep their default False.
    ''' </summary>
    Private bw_Add As Boolean
    ''' <summary>
    ''' Read again on each profile grid click to decide whether Save is allowed for an existing
    ''' profile.
    ''' </summary>
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' SQL fragment beginning with " AND " that is appended after an existing WHERE. For editions
    ''' that wp_SetControlEdition does not list, it stays Nothing, and concatenating Nothing adds no
    ''' text, so every active module is shown.
    ''' </summary>
    Private ws_Selection As String
    ''' <summary>
    ''' Shared by wp_Add, wp_Edit and their detail helpers, so the profile row and its rights rows
    ''' are committed or rolled back together. wp_Delete uses its own local transaction instead.
    ''' </summary>
    Private oSQLTrans As New clsDataStore.Access.Transaction

#Region "CRUD Methods"
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    ''' <summary>
    ''' Creates a profile and its rights. A name that is blank after Trim is rejected before any
    ''' transaction starts, and the error icon goes on the name box. After commit, the form is
    ''' cleared and both grids are reloaded. Because wp_Clear sets lw_profID back to 0, the next
    ''' Save is again treated as an add.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Try
            If Trim(txtProfile.Text) = "" Then
                MsgBox("Please enter a Profile Name", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                errProfile.SetError(txtProfile, "Please enter a Profile Name")
                Return
            End If

            ' The transaction must begin before the profile insert, so that a failure in any later
            ' rights insert also undoes the new profile row.
            oSQLTrans.BeginTransaction()
            Dim ls_sql As String

            ' Single quotes are doubled inside the literal, so a name such as O'Neil is written as
            ' 'O''Neil'.
            ls_sql = "INSERT INTO Profile(profName) VALUES('" & Trim(txtProfile.Text.Replace("'", "''")) & "')"
            ' The value InsertStatement returns is kept as the profile id; every rights row
            ' inserted next uses it as profID.
            lw_profID = oSQLTrans.InsertStatement(ls_sql)
            ls_sql = Nothing

            txtProfile.Focus()
            ' This call must come after lw_profID is set and before the commit. Its exceptions are
            ' rethrown, so they land in the Catch below and roll back the profile insert too.
            wp_AddProfileDetails()
            oSQLTrans.CommitTransaction()
            ' Clear runs before the details reload, so the details grid is requeried with
            ' lw_profID = 0 rather than with the id just saved.
            wp_Clear()
            wp_FillGridProfileName()
            wp_FillGridProfileDetails()
            wp_AddDataTableStyles()
            MsgBox("Profile Saved.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "SalesTracker")

        Catch err As Exception
            ' The inserted id no longer exists after a rollback. Resetting lw_profID stops the
            ' next Save from trying to update that id.
            oSQLTrans.RollbackTransaction()
            lw_profID = 0
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes one ProfileRights row per details grid row for the profile in lw_profID. Cell 0 is
    ''' the module id, and cells 2 to 8 are view, add, edit, delete, print, cancel and export, in
    ''' the order the details query returns them. Cell 9 (prID) is ignored, so rows loaded from
    ''' another profile are still inserted as new rows.
    ''' </summary>
    Private Sub wp_AddProfileDetails()
        Try
            Dim llw_ProfileRights As Long = 0

            Dim ls_sqlrights As String
            For Each row As DataGridViewRow In grdProfileDetails.Rows
                ' A right left unticked on a new row is still empty (DBNull): it is saved as not granted.
                For li_Cell As Integer = 2 To 8
                    If IsDBNull(row.Cells(li_Cell).Value) Then row.Cells(li_Cell).Value = False
                Next
                ' The ("") pieces concatenate empty strings and do not change the statement. Each
                ' flag passes through BooleanValue before it is joined into the VALUES list, in
                ' the same column order as the INSERT field list.
                ls_sqlrights = "INSERT INTO ProfileRights (profID,modID,prCanView,prCanAdd,prCanEdit, prCanDelete,prCanPrint,prCanCancel,prCanExport) values(" & lw_profID & "," & ("") & row.Cells(0).Value & "," & _
                BooleanValue(row.Cells(2).Value) & "," & _
                ("") & BooleanValue(row.Cells(3).Value) & "," & _
                BooleanValue(row.Cells(4).Value) & "," & _
                ("") & BooleanValue(row.Cells(5).Value) & "," & _
                BooleanValue(row.Cells(6).Value) & "," & _
                ("") & BooleanValue(row.Cells(7).Value) & "," & _
                BooleanValue(row.Cells(8).Value) & ")"

                oSQLTrans.InsertStatement(ls_sqlrights)

            Next
            llw_ProfileRights = 0
            ls_sqlrights = Nothing
        Catch err As Exception
            ' Errors are rethrown so that the calling wp_Add reaches its rollback; nothing is
            ' reported to the user here.
            Throw err
        End Try

    End Sub

    ''' <summary>
    ''' Returns the form to a blank new-profile state. Unticking the seven Select All boxes fires
    ''' their CheckedChanged handlers only for boxes that were ticked. Those handlers write False
    ''' into their column for rows 0 to lw_rowCount of the grid currently bound, before any caller
    ''' reloads it.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try


            txtProfile.Clear()
            ' Error icons are cleared on both the grid and the text box, because different
            ' validations set them on different controls.
            errProfile.SetError(grdProfileName, "")
            errProfile.SetError(txtProfile, "")
            lw_profID = 0
            txtProfile.Focus()

            chkAdd.CheckState = CheckState.Unchecked
            chkCanCancel.CheckState = CheckState.Unchecked
            chkModify.CheckState = CheckState.Unchecked
            chkDelete.CheckState = CheckState.Unchecked
            chkPrint.CheckState = CheckState.Unchecked
            chkView.CheckState = CheckState.Unchecked
            chkcanExport.CheckState = CheckState.Unchecked


            ' The button rights are applied again because a profile grid click may have disabled
            ' Save when the user lacks modify rights, and a cleared form is for adding.
            wp_CheckRightsOnLoad()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the profile in lw_profID after checking that it is not mapped to users and after a
    ''' Yes/No confirmation. It uses a fresh transaction rather than oSQLTrans. The rights rows go
    ''' first and the profile row second, so no ProfileRights row is left pointing at a removed
    ''' profile if the commit succeeds.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lo_transaction As New clsDataStore.Access.Transaction
        Try

            ' The mapping check only runs for a real id. btnDelete_Click already stops the call
            ' when lw_profID is 0.
            If lw_profID <> 0 Then
                If Not wf_CheckbeforeDelete() Then
                    Exit Sub
                End If
            End If

            ' Answering No returns without touching the database. The caller, btnDelete_Click,
            ' still clears and reloads the form afterwards.
            If MessageBox.Show("Are you sure you want to Delete this Profile ?", _
                                  "About to Delete", _
                                  MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                lo_transaction.BeginTransaction()
                Dim ls_SQL As String

                ls_SQL = "DELETE FROM ProfileRights WHERE profID = " & lw_profID
                lo_transaction.DeleteStatement(ls_SQL)

                ls_SQL = "DELETE FROM Profile WHERE profID  = " & lw_profID

                lo_transaction.DeleteStatement(ls_SQL)

                lo_transaction.CommitTransaction()

                ' lw_profID still holds the deleted id at this point, so the details grid reloads
                ' with no rights rows matching it; btnDelete_Click then clears and reloads again.
                wp_FillGridProfileName()
                wp_FillGridProfileDetails()
                ls_SQL = Nothing
            Else
                Exit Sub
            End If
        Catch err As Exception
            lo_transaction.RollbackTransaction()
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Renames the profile in lw_profID and saves its rights in one transaction. A blank name puts
    ''' the error icon on the profile grid rather than on the name box. The names grid is refreshed
    ''' before wp_Clear, and the details grid after it, so the details show the lw_profID = 0 state.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Try

            If Trim(txtProfile.Text) = "" Then
                MsgBox("Please enter a Profile Name", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                errProfile.SetError(grdProfileName, "Please enter a Profile Name")
                Return
            End If


            oSQLTrans.BeginTransaction()
            Dim ls_sql As String
            ls_sql = "UPDATE Profile SET profName = '" & Trim(txtProfile.Text.Replace("'", "''")) & "' where profID = " & lw_profID
            oSQLTrans.UpdateStatement(ls_sql)
            ls_sql = Nothing
            txtProfile.Focus()
            ' Runs inside the same transaction as the rename. An exception from any row update
            ' rolls back the new name as well.
            wp_EditProfileDetails()
            oSQLTrans.CommitTransaction()
            wp_FillGridProfileName()
            wp_Clear()
            wp_FillGridProfileDetails()

            MsgBox("Profile Saved !", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "SalesTracker")

        Catch err As Exception
            oSQLTrans.RollbackTransaction()
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For each module row, cell 9 holds prID from the LEFT JOIN. It is DBNull when this profile
    ''' has no ProfileRights row for that module, so an INSERT keyed on lw_profID is issued.
    ''' Otherwise the existing row is updated by its prID. For example, a module that is active but
    ''' was never saved for this profile gets inserted here, while all other modules are updated in
    ''' place.
    ''' </summary>
    Private Sub wp_EditProfileDetails()
        Try
            Dim llw_ProfileRights As Long = 0
            Dim ls_InsertsqlProfrights As String
            Dim ls_sqlrights As String
            For Each row As DataGridViewRow In grdProfileDetails.Rows
                ' A right left unticked on a new row is still empty (DBNull): it is saved as not granted.
                For li_Cell As Integer = 2 To 8
                    If IsDBNull(row.Cells(li_Cell).Value) Then row.Cells(li_Cell).Value = False
                Next
                If IsDBNull(row.Cells(9).Value) = True Then


                    ls_InsertsqlProfrights = "INSERT INTO ProfileRights (profID,modID,prCanView,prCanAdd,prCanEdit, prCanDelete,prCanPrint,prCanCancel,prCanExport) values(" & lw_profID & "," & ("") & row.Cells(0).Value & "," & _
                BooleanValue(row.Cells(2).Value) & "," & _
                ("") & BooleanValue(row.Cells(3).Value) & "," & _
                BooleanValue(row.Cells(4).Value) & "," & _
                ("") & BooleanValue(row.Cells(5).Value) & "," & _
                BooleanValue(row.Cells(6).Value) & "," & _
                ("") & BooleanValue(row.Cells(7).Value) & "," & _
                BooleanValue(row.Cells(8).Value) & ")"

                    oSQLTrans.InsertStatement(ls_InsertsqlProfrights)

                Else

                    ' Each FieldIsBoolean call builds one "field = value" piece with the Equals
                    ' operator, and the pieces are joined with commas into the SET list. The
                    ' DBNull-to-False loop above has already run, so the IIf fallback to 0
                    ' (CBool(0) is False) yields the same value either way.
                    ls_sqlrights = "UPDATE ProfileRights SET " & _
                                   FieldIsBoolean("prCanView", CBool(IIf(IsDBNull(row.Cells(2).Value) = True, 0, row.Cells(2).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanAdd", CBool(IIf(IsDBNull(row.Cells(3).Value) = True, 0, row.Cells(3).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanEdit", CBool(IIf(IsDBNull(row.Cells(4).Value) = True, 0, row.Cells(4).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanDelete", CBool(IIf(IsDBNull(row.Cells(5).Value) = True, 0, row.Cells(5).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanPrint", CBool(IIf(IsDBNull(row.Cells(6).Value) = True, 0, row.Cells(6).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanCancel", CBool(IIf(IsDBNull(row.Cells(7).Value) = True, 0, row.Cells(7).Value)), ClsFieldParser.ComparisionOperator.Equals) & "," & _
                                   FieldIsBoolean("prCanExport", CBool(IIf(IsDBNull(row.Cells(8).Value) = True, 0, row.Cells(8).Value)), ClsFieldParser.ComparisionOperator.Equals) & " WHERE " & _
                                   "prID = " & row.Cells(9).Value
                    oSQLTrans.UpdateStatement(ls_sqlrights)

                End If
            Next
            llw_ProfileRights = 0
            ls_sqlrights = Nothing
            ls_InsertsqlProfrights = Nothing
        Catch err As Exception
            Throw err
        End Try

    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
#End Region

    ''' <summary>
    ''' Asks CanDeleteStatements whether the profile can go, passing it a count of Employee rows
    ''' that use this profile id. A False answer shows the in-use message. True is returned by
    ''' assigning to the function name. When an exception is caught, nothing is assigned, so the
    ''' function returns False and wp_Delete stops.
    ''' </summary>
    Private Function wf_CheckbeforeDelete() As Boolean
        Dim lc_Collection As New Collection
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT count(profID) FROM Employee WHERE profID = " & lw_profID
            lc_Collection.Add(ls_Sql)
            If Not CanDeleteStatements(lc_Collection) Then
                MsgBox("This profile cannot be deleted since it has been mapped to User(s).", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Return False
            Else
                wf_CheckbeforeDelete = True
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Function

    ''' <summary>
    ''' The Save button defers to wp_Save, which chooses between add and edit from lw_profID.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Call wp_Save()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The form title is set through gp_SetFormTitle on every client size change; Load leaves
    ''' Me.Text blank before this runs.
    ''' </summary>
    Private Sub frmProfileRights_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try

            BasCommon.gp_SetFormTitle(Me, "Profile Rights")
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks before closing. Ctrl+N and Ctrl+S only act when the matching button is both
    ''' enabled and visible, so the shortcuts follow the same rights as the buttons. KeyData
    ''' compares the key together with its modifiers, so for example Ctrl+Shift+S matches neither
    ''' case.
    ''' </summary>
    Private Sub frmProfileRights_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Dim lw_ret As Long
        Try
            If (e.KeyValue = Keys.Escape) Then
                ' MsgBox returns the pressed button, which is compared with vbYes; any other
                ' answer keeps the form open.
                lw_ret = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If lw_ret = vbYes Then
                    Call wp_Close()
                End If
            End If

            If (e.Control) Then
                Select Case (e.KeyData)
                    Case Keys.Control Or Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()

                        End If
                End Select
            End If

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. wp_SetControlEdition must build ws_Selection before the details query
    ''' and the row count use it. The styling runs last because it addresses columns by index, which
    ''' exist only once both grids are bound.
    ''' </summary>
    Private Sub frmProfileRights_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Call wp_SetControlEdition()
            Call wp_CheckRightsOnLoad()
            Call wp_FillGridProfileName()
            Call wp_FillGridProfileDetails()
            Call wp_GetRowCount()
            wp_DataTable()
            wp_AddDataTableStyles()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared ObjectForm reference so it no longer points at this form once it closes.
    ''' </summary>
    Private Sub frmProfileRights_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.ObjFrmProfileRights = Nothing
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the profile list, leaving out the profile ids listed for editions 3, 4 and 7. Edition
    ''' 5 and any unlisted edition use the unfiltered query. ORDER BY is appended after the optional
    ''' WHERE, so every variant is sorted by name.
    ''' </summary>
    Private Sub wp_FillGridProfileName()
        Dim ls_Sql As String = "SELECT profID,profName FROM Profile "
        Try
            Select Case modLogin.lg_Edition
                Case 3
                    ls_Sql = "SELECT profID,profName FROM Profile WHERE profID NOT IN(14,15) "
                Case 4, 7
                    ls_Sql = "SELECT profID,profName FROM Profile  WHERE profID NOT IN(14,16) "
                Case 5
                    ls_Sql = "SELECT profID,profName FROM Profile "
            End Select
            ls_Sql = ls_Sql & " Order by profname"
            Me.grdProfileName.DataSource = FillStatement(ls_Sql)
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts modules with the same modIsActive and ws_Selection filter as the details query, so
    ''' the count matches the module rows shown. It then subtracts one to turn the count into the
    ''' last row index used by the Select All loops.
    ''' </summary>
    Private Sub wp_GetRowCount()
        Dim ls_Sql As String
        Try

            ls_Sql = "SELECT COUNT(modID) FROM Modules WHERE modIsActive=1" & ws_Selection
            lw_rowCount = CLng(GetSingleValue(ls_Sql))
            lw_rowCount = lw_rowCount - 1
            ls_Sql = Nothing
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Call wp_Close()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the clicked profile. Save is first enabled or disabled from the modify right, then the
    ''' id (column 0) and name (column 1) are read from the current row and the details grid is
    ''' requeried for that id. From now on, Save goes to wp_Edit.
    ''' </summary>
    Private Sub grdProfileName_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProfileName.CellClick
        Try
            Me.Cursor = Cursors.WaitCursor

            wp_CheckRightsOnGridClick()
            lw_profID = CInt(grdProfileName.Item(0, grdProfileName.CurrentRow.Index).Value)
            txtProfile.Text = grdProfileName.Item(1, grdProfileName.CurrentRow.Index).Value

            wp_FillGridProfileDetails()
            wp_DataTable()
            Me.Cursor = Cursors.Arrow
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For an existing profile, Save is enabled exactly when the user has the modify right. When
    ''' gl_ProfileID is -1, nothing changes.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If Not ObjectForm.gl_ProfileID = -1 Then
                If bw_Modify = True Then
                    btnSave.Enabled = True
                ElseIf bw_Modify = False Then
                    btnSave.Enabled = False
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' LEFT JOINs every active module onto this profile's rights rows through a subquery filtered
    ''' by lw_profID. Each module therefore appears once, with null rights when no row exists. The
    ''' selected column order fixes the cell indices used everywhere else: 0 modID, 1 modName, 2 to
    ''' 8 view, add, edit, delete, print, cancel and export, 9 prID.
    ''' </summary>
    Private Sub wp_FillGridProfileDetails()
        Try

            Dim ls_Sql As String = "SELECT Modules.modID, " & _
                                    "Modules.modName, " & _
                                    " ProfileRights.prCanView," & _
                                    "ProfileRights.prCanAdd, " & _
                                    " ProfileRights.prCanEdit, " & _
                                    "ProfileRights.prCanDelete, " & _
                                    "ProfileRights.prCanPrint, " & _
                                    "ProfileRights.prCanCancel," & _
                                    "prCanExport, " & _
                                    "ProfileRights.prID " & _
                                    " FROM Modules LEFT JOIN " & _
                                    " (SELECT * FROM ProfileRights WHERE profID=" & lw_profID & ") ProfileRights ON" & _
                                    " Modules.modID = ProfileRights.modID" & _
                                    " WHERE" & _
                                    " Modules.modIsActive=1 " & _
                                    ws_Selection & " ORDER BY Modules.modName"

            Me.grdProfileDetails.DataSource = FillStatement(ls_Sql)
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' A zero lw_profID means nothing was loaded or a copy was started, so the rights are inserted
    ''' as a new profile; any other id updates that profile.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If lw_profID = 0 Then
                Call wp_Add()
            Else
                Call wp_Edit()
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the buttons from the user's own profile-module rights. Save first follows Add. The
    ''' second test only overrides that when both rights agree, so Add False with Modify True leaves
    ''' Save disabled, and Add True with Modify False leaves it enabled. Delete follows the delete
    ''' right. When gl_ProfileID is -1, nothing is changed and the designer states remain.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If Not ObjectForm.gl_ProfileID = -1 Then
                modLogin.wf_CheckModuleRights(g_enmModule.PROFILE, bw_Add, bw_Modify, _
                bw_Delete)
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If
                If bw_Delete = False Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete = True Then
                    btnDelete.Enabled = True

                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Replaces dt_ProfDetail with a new empty table whose columns are module id and name, six
    ''' right flags defaulting to False, and a profile id defaulting to 0. Its column order is not
    ''' the same as the details grid's.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            dt_ProfDetail = New DataTable

            dt_ProfDetail.Columns.Add().ColumnName = "modId"
            dt_ProfDetail.Columns("modId").DataType = GetType(Long)
            dt_ProfDetail.Columns("modId").DefaultValue = 0
            dt_ProfDetail.Columns.Add().ColumnName = "modName"
            dt_ProfDetail.Columns("modName").DataType = GetType(String)
            dt_ProfDetail.Columns("modName").DefaultValue = ""
            dt_ProfDetail.Columns.Add().ColumnName = "prCanAdd"
            dt_ProfDetail.Columns("prCanAdd").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanAdd").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "prCanEdit"
            dt_ProfDetail.Columns("prCanEdit").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanEdit").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "prCanDelete"
            dt_ProfDetail.Columns("prCanDelete").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanDelete").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "prCanView"
            dt_ProfDetail.Columns("prCanView").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanView").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "prCanPrint"
            dt_ProfDetail.Columns("prCanPrint").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanPrint").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "prCanCancel"
            dt_ProfDetail.Columns("prCanCancel").DataType = GetType(Boolean)
            dt_ProfDetail.Columns("prCanCancel").DefaultValue = False
            dt_ProfDetail.Columns.Add().ColumnName = "profID"
            dt_ProfDetail.Columns("profID").DataType = GetType(Long)
            dt_ProfDetail.Columns("profID").DefaultValue = 0

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Styles both grids by column index, so it depends on the column order of the details and
    ''' profile queries. It hides the module id, the cancel column and prID, sets header captions
    ''' and fixed widths, and renames the right columns. New header fonts are created on each call.
    ''' </summary>
    Private Sub wp_AddDataTableStyles()
        Try

            grdProfileDetails.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            grdProfileName.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdProfileDetails
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Module Name"
                .Columns(1).Width = 240
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).ReadOnly = True
                .Columns(2).HeaderText = "CanView"
                .Columns(2).Width = 100
                .Columns(2).Resizable = DataGridViewTriState.False
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(2).Name = "CanView"

                .Columns(3).HeaderText = "CanAdd"
                .Columns(3).Width = 100
                .Columns(3).Resizable = DataGridViewTriState.False
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(3).Name = "CanAdd"

                .Columns(4).HeaderText = "CanEdit"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(4).Name = "CanEdit"

                .Columns(5).HeaderText = "CanDelete"
                .Columns(5).Width = 100
                .Columns(5).Resizable = DataGridViewTriState.False
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(5).Name = "CanDelete"

                .Columns(6).HeaderText = "CanPrint"
                .Columns(6).Width = 100
                .Columns(6).Resizable = DataGridViewTriState.False
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).Name = "CanPrint"

                ' The cancel right is hidden from view, but its cell is still written by
                ' chkCanCancel and still saved by the insert and update statements.
                .Columns(7).Visible = False
                .Columns(7).HeaderText = "CanCancel"
                .Columns(7).Width = 105
                .Columns(7).Resizable = DataGridViewTriState.False
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(7).Name = "CanCancel"

                .Columns(8).HeaderText = "CanExport"
                .Columns(8).Width = 105
                .Columns(8).Resizable = DataGridViewTriState.False
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(8).Name = "CanExport"

                .Columns(9).Visible = False
            End With

            With grdProfileName
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Profile Name"
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 913
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds ws_Selection, the list of module ids to leave out, from the edition and license type.
    ''' It also hides the tsddbMore menu for editions 3, 4 and 7. Any other edition leaves both
    ''' untouched, so every active module is listed.
    ''' </summary>
    Private Sub wp_SetControlEdition()

        Try
            Select Case modLogin.lg_Edition
                Case 3
                    If modLogin.lg_LicenseType = 3 Then
                        ws_Selection = " AND Modules.ModID NOT IN(3,5,10," & _
                            "11,13,17,18,19,20,21,22,28,29,31,32,33,34,35,36,37," & _
                            "40,41,42,43,44,46,47,48,49,50,51,52,53,54,56,57,58,59,60,61,62,63,64,67,68,70,71,72,73,74,76,77,78,79,80,81,82,83,84)"

                    Else
                        ws_Selection = " AND Modules.ModID NOT IN(3,5,10,11,13,17,18,19,20,22,28,29,31,32,33,34,35,36,37,40,41,42,43,44,46,47,48,49,50,51,52,53,54,56,57,58,59,60,61,62,63,64,67,68,70,71,72,73,74,76,77,78,79,80,81,82,83,84)"
                    End If
                    tsddbMore.Visible = False
                Case 5

                    If modLogin.lg_LicenseType = 3 Then
                        ws_Selection = " AND Modules.ModID NOT IN(21,22,28,31,32)"
                    Else
                        ws_Selection = " AND Modules.ModID NOT IN(22,28,32,56,57)"
                    End If
                Case 4, 7
                    If modLogin.lg_LicenseType = 3 Then
                        ws_Selection = " AND Modules.ModID NOT IN(3,17,21,22,28,31,32,41,43,44,46,47,48,49,50,51,52,53,56,57,58,59,60,61,62,63,67,71,72,73,74,76,77,78,79,80,81,82,83,84)"
                    Else
                        ws_Selection = " AND Modules.ModID NOT IN(3,17,22,28,31,32,41,43,44,45,46,47,48,49,50,51,52,53,56,57,58,59,60,61,62,63,67,71,72,73,74,76,77,78,79,80,81,82,83,84)"
                    End If
                    tsddbMore.Visible = False
            End Select
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Select All for view writes the text "True" or "False" into cell 2 for rows 0 to lw_rowCount.
    ''' The indeterminate state matches neither branch and changes nothing. The caption is set to
    ''' the same text in both branches.
    ''' </summary>
    Private Sub chkView_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkView.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkView.CheckState = CheckState.Checked Then
                chkView.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(2).Value = "True"
                Next
            ElseIf chkView.CheckState = CheckState.Unchecked Then
                chkView.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(2).Value = "False"
                Next
            End If
            lw_Row = 0
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the view box, for the add right in cell 3. These handlers also fire when
    ''' wp_Clear unticks the box.
    ''' </summary>
    Private Sub chkAdd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAdd.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkAdd.CheckState = CheckState.Checked Then
                chkAdd.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(3).Value = "True"
                Next
            ElseIf chkAdd.CheckState = CheckState.Unchecked Then
                chkAdd.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(3).Value = "False"
                Next
            End If


        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, for the edit right in cell 4.
    ''' </summary>
    Private Sub chkModify_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkModify.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkModify.CheckState = CheckState.Checked Then
                chkModify.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(4).Value = "True"
                Next
            ElseIf chkModify.CheckState = CheckState.Unchecked Then
                chkModify.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(4).Value = "False"
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, for the delete right in cell 5.
    ''' </summary>
    Private Sub chkDelete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDelete.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkDelete.CheckState = CheckState.Checked Then
                chkDelete.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(5).Value = "True"
                Next
            ElseIf chkDelete.CheckState = CheckState.Unchecked Then
                chkDelete.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(5).Value = "False"
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, for the print right in cell 6.
    ''' </summary>
    Private Sub chkPrint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPrint.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkPrint.CheckState = CheckState.Checked Then
                chkPrint.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(6).Value = "True"
                Next
            ElseIf chkPrint.CheckState = CheckState.Unchecked Then
                chkPrint.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(6).Value = "False"
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern, for the hidden cancel right in cell 7.
    ''' </summary>
    Private Sub chkCanCancel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCanCancel.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkCanCancel.CheckState = CheckState.Checked Then
                chkCanCancel.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(7).Value = "True"
                Next
            ElseIf chkCanCancel.CheckState = CheckState.Unchecked Then
                chkCanCancel.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(7).Value = "False"
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Starts a new profile. The form is cleared first so that lw_profID is 0 when the details are
    ''' requeried, and then the grid is styled again after the rebind.
    ''' </summary>
    Private Sub wp_New()
        Try

            wp_Clear()
            wp_FillGridProfileDetails()
            wp_DataTable()
            wp_AddDataTableStyles()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Requires a loaded profile. After wp_Delete returns, the form is always cleared and reloaded,
    ''' even if the user answered No or the profile was in use.
    ''' </summary>
    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If lw_profID = 0 Then
                MsgBox("Please select a profile to delete", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation, "SalesTracker")
                errProfile.SetError(grdProfileName, "Please select a profile to delete")
                Exit Sub
            End If
            wp_Delete()
            wp_Clear()
            wp_FillGridProfileDetails()
            wp_DataTable()
            wp_AddDataTableStyles()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Same Select All pattern, for the export right in cell 8.
    ''' </summary>
    Private Sub chkcanExport_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkcanExport.CheckedChanged
        Dim lw_Row As Long
        Try
            If chkcanExport.CheckState = CheckState.Checked Then
                chkcanExport.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(8).Value = "True"
                Next
            ElseIf chkcanExport.CheckState = CheckState.Unchecked Then
                chkcanExport.Text = "Select All"
                For lw_Row = 0 To lw_rowCount
                    grdProfileDetails.Rows(lw_Row).Cells(8).Value = "False"
                Next
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lw_Row = 0
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to the form and to its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
   
    ''' <summary>
    ''' The custom toolbar renderer is assigned after InitializeComponent, because TlStrip exists
    ''' only once that has run.
    ''' </summary>
    Public Sub New()


        InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub tsmiCreateCopy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCreateCopy.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_CreateCopy()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Prepares a copy without writing to the database. It zeroes lw_profID so the next Save
    ''' inserts a new profile with the rights currently in the grid, and it renames the profile to
    ''' at most 15 characters. For example, "Regional Sales" plus "-Copy" gives 19 characters, which
    ''' Mid trims to "Regional Sales-". Without a loaded profile, only a message is shown.
    ''' </summary>
    Private Sub wp_CreateCopy()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lw_profID = 0 Then
                MsgBox("Please select Profile to create a copy", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
            Else
                lw_profID = 0
                txtProfile.Text = txtProfile.Text & "-Copy"
                txtProfile.Text = Mid(txtProfile.Text, 1, 15)
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
