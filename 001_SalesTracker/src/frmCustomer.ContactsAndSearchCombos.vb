' Part of the customer form: it fills the customer type, region and team lookup combos, edits the
' customer's contacts in an in-memory table, and runs a floating search panel. Lookup lists hold
' only active rows, so the wp_SetCbo methods append the stored item when a saved id is missing,
' and raise a reload flag when they do. Contact add and edit open a frmCustomerContact dialog that
' works on the same wodt_CustomerContact table. Delete only flags a row in that table. The search
' panel can be dragged, and its value combo is rebound to whichever list the user picks.
Option Explicit On

Imports PririLio.Controls.Helper
Imports Infragistics.Win.UltraWinGrid
Imports VB = Microsoft.VisualBasic


Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form

#Region "Constructor And Destructor"

    ''' <summary>
    ''' InitializeComponent must run first, because TlStrip and cmsCusContact exist only after it;
    ''' both then get the shared toolbar renderer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Me.TlStrip.Renderer = New ClsToolbarRenderer
        Me.cmsCusContact.Renderer = New ClsToolbarRenderer


    End Sub
#End Region

#Region "Variable Declaration"

    ''' <summary>
    ''' Contact rows for this customer. The same instance is handed to each contact dialog, so the
    ''' dialog's edits land here directly. Delete looks rows up with Rows.Find, so the table needs a
    ''' primary key on the static contact id.
    ''' </summary>
    Private wodt_CustomerContact As New DataTable
    ''' <summary>
    ''' Point inside SearchBox where the left button went down; SearchBox_MouseMove uses it as the
    ''' drag anchor.
    ''' </summary>
    Private ll_mloc As New Point

    ''' <summary>
    ''' Each of these three flags turns True once its combo has had a row appended for an id that
    ''' was missing from the active-only list.
    ''' </summary>
    Private wb_Reload_Region As Boolean = False
    Private wb_Reload_Type As Boolean = False
    Private wb_Reload_Team As Boolean = False


#End Region

#Region "Private Procedures"

    ''' <summary>
    ''' Binds cboCustomerType (number 1) or cboRegion (number 2) to the active usrChild rows of that
    ''' parent, sorted by name. Any other number does nothing. Errors in case 1 are reported by its
    ''' own inner handler; errors in case 2 are reported by the outer one.
    ''' </summary>
    Private Sub wp_RefreshComboBox(ByVal number As Short)
        Dim ls_sql As String
        Try
            Select Case number
                Case 1
                    Try
                        ls_sql = "SELECT usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.CustomerType & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
                        Me.cboCustomerType.DataSource = clsDataStore.Access.FillStatement(ls_sql)
                        Me.cboCustomerType.DisplayMember = "usrcName"
                        Me.cboCustomerType.ValueMember = "usrcID"
                        ' Selecting index 0 and then -1 leaves the freshly bound combo showing no
                        ' selection; on an empty list both steps are skipped.
                        If cboCustomerType.Items.Count > 0 Then Me.cboCustomerType.SelectedIndex = 0 : Me.cboCustomerType.SelectedIndex = -1
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                    End Try
                Case 2
                    ls_sql = "SELECT usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.Region & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
                    Me.cboRegion.DataSource = clsDataStore.Access.FillStatement(ls_sql)
                    Me.cboRegion.DisplayMember = "usrcName"
                    Me.cboRegion.ValueMember = "usrcID"
                    If cboRegion.Items.Count > 0 Then Me.cboRegion.SelectedIndex = 0 : Me.cboRegion.SelectedIndex = -1
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens ProcessName through the shell, so a document or link opens in its associated program,
    ''' maximized. Process.Start can return Nothing when no new process is created, hence the check.
    ''' The returned handle is disposed at once, so the form keeps no hold on the launched program.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim loProcess As New System.Diagnostics.Process
            Dim loProcessStart As New System.Diagnostics.ProcessStartInfo
            loProcessStart.FileName = ProcessName
            loProcessStart.UseShellExecute = True
            loProcessStart.WindowStyle = ProcessWindowStyle.Maximized
            loProcess.StartInfo = loProcessStart
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(loProcessStart)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            loProcess.Dispose()
            loProcessStart = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts customers other than cusID = wl_CusID whose name equals txtCusName. A result above 0
    ''' means the name is taken. Quotes are doubled for the literal, so O'Neil becomes 'O''Neil'. If
    ''' an error is caught, the function shows the message and returns Long's default, 0.
    ''' </summary>
    Private Function wf_DuplicateName() As Long
        Dim ls_sql As String
        Try
            ls_sql = "SELECT COUNT(1) FROM Customer WHERE " & " cusName ='" & txtCusName.Text.Replace("'", "''") & "'" & "And cusID <> " & wl_CusID
            Return CType(clsDataStore.Access.GetSingleValue(ls_sql), Long)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_sql = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Selects TypeId in cboCustomerType. 0 clears the selection. cboCustomerType must already be
    ''' bound to a DataTable with usrcID and usrcName columns, as wp_RefreshComboBox(1) does.
    ''' </summary>
    Private Sub wp_SetCboType(ByVal TypeId As Long)
        Dim loRow As DataRow
        Dim loTable As DataTable
        Dim ls_sql As String
        Dim wsTypeName As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If TypeId = 0 Then
                cboCustomerType.SelectedValue = -1
            Else
                cboCustomerType.SelectedValue = CInt(TypeId)
                ' The id is not in the active-only list, for example an inactive type 7. Its name
                ' is read by id, a row (7, name) is appended to the bound table, and the value is
                ' selected again so the combo can show it.
                If cboCustomerType.SelectedIndex = -1 Then
                    loTable = CType(cboCustomerType.DataSource, DataTable)
                    loRow = loTable.NewRow
                    ls_sql = "SELECT usrcName FROM usrChild WHERE usrcID=" & TypeId
                    wsTypeName = CStr(clsDataStore.Access.GetSingleValue(ls_sql))

                    loRow("usrcID") = TypeId
                    loRow("usrcName") = wsTypeName
                    loTable.Rows.Add(loRow)
                    cboCustomerType.SelectedValue = CInt(TypeId)
                    wb_Reload_Type = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try, so it is restored even when an error was reported.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Soft delete: the contact row is kept and its IsDeleted column set to True. With no grid
    ''' rows, the user is warned and an error icon is set on the grid instead.
    ''' </summary>
    Private Sub wp_DeleteContactDetails()
        Dim ls_id As Long
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdCustomerContact.RowCount = 0 Then
                MsgBox(" Please Select A Contact To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdCustomerContact, "No Contact Details found to Delete")
            Else
                ls_id = CLng(grdCustomerContact.CurrentRow.Cells("CContactStaticID").Value)
                ' Rows.Find returns Nothing for an unknown id. This method has no Catch, so the
                ' resulting error reaches tsmiCusConDelete_Click's handler.
                wodt_CustomerContact.Rows.Find(ls_id).Item(columnName:="IsDeleted") = True
            End If
        Finally
            go_frmCusContact = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the contact dialog on the current grid row's id, taken from cell 0, over the shared
    ''' contact table.
    ''' </summary>
    Private Sub wp_EditContactDetails()
        Dim loRow As DataRow
        Dim ll_Id As Long
        Me.Cursor = Cursors.WaitCursor
        go_frmCusContact = New frmCustomerContact
        Try
            If grdCustomerContact.RowCount = 0 Then
                errProvider.SetError(grdCustomerContact, "No Contact Details found to Edit")
                MsgBox("Please Select a Contact Details To Edit", MsgBoxStyle.Exclamation, "SalesTracker")
                ' Exit Try still runs the Finally block, so the dialog created above is disposed
                ' on this path too.
                Exit Try
            End If

            ll_Id = CLng(grdCustomerContact(0, grdCustomerContact.CurrentRow.Index).Value)
            ' The dialog created at the top of the method is disposed here and a fresh one is
            ' built for the chosen id.
            go_frmCusContact.Dispose()
            go_frmCusContact = New frmCustomerContact
            go_frmCusContact.CusContactstaticID = ll_Id
            go_frmCusContact.CustomerContact = Me.wodt_CustomerContact
            Dim loDialog As frmCustomerContact = go_frmCusContact
            loDialog.ShowDialog()
            loDialog.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            loRow = Nothing
            ' Runs on every path: the shared go_frmCusContact reference is disposed and cleared,
            ' so no dialog outlives the call.
            If go_frmCusContact IsNot Nothing Then go_frmCusContact.Dispose()
            go_frmCusContact = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same dialog flow as edit, but CusContactstaticID is 0 rather than a grid row's id.
    ''' </summary>
    Private Sub wp_AddContactDetails()
        Me.Cursor = Cursors.WaitCursor
        go_frmCusContact = New frmCustomerContact
        Try
            go_frmCusContact.CusContactstaticID = 0
            go_frmCusContact.CustomerContact = Me.wodt_CustomerContact
            Dim loDialog As frmCustomerContact = go_frmCusContact
            loDialog.ShowDialog()
            loDialog.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            If go_frmCusContact IsNot Nothing Then go_frmCusContact.Dispose()
            go_frmCusContact = Nothing
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Region version of wp_SetCboType. It relies on cboRegion being bound by
    ''' wp_RefreshComboBox(2), appends a missing region from usrChild, and sets wb_Reload_Region.
    ''' </summary>
    Private Sub wp_SetCboRegion(ByVal RegionID As Long)
        Dim loRow As DataRow
        Dim loTable As DataTable
        Dim ls_sql As String
        Dim wsRegionName As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If RegionID = 0 Then
                Me.cboRegion.SelectedValue = -1
            Else
                cboRegion.SelectedValue = CInt(RegionID)
                If cboRegion.SelectedIndex = -1 Then
                    loTable = CType(cboRegion.DataSource, DataTable)
                    loRow = loTable.NewRow
                    ls_sql = "SELECT usrcName FROM usrChild WHERE usrcID=" & RegionID
                    wsRegionName = CStr(clsDataStore.Access.GetSingleValue(ls_sql))
                    loRow("usrcID") = RegionID
                    loRow("usrcName") = wsRegionName
                    loTable.Rows.Add(loRow)
                    cboRegion.SelectedValue = CInt(RegionID)
                    wb_Reload_Region = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Team version: the lookup and appended row use Team.tID/tName, and cboTeam must first be
    ''' bound by wp_Fill_Combo_Team.
    ''' </summary>
    Private Sub wp_SetCboTeam(ByVal TeamID As Long)
        Dim loRow As DataRow
        Dim loTable As DataTable
        Dim ls_sql As String
        Dim wsTeamName As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If TeamID = 0 Then
                Me.cboTeam.SelectedValue = -1
            Else
                cboTeam.SelectedValue = CInt(TeamID)
                If cboTeam.SelectedIndex = -1 Then
                    loTable = CType(cboTeam.DataSource, DataTable)
                    loRow = loTable.NewRow
                    ls_sql = "SELECT tName FROM Team WHERE tID=" & TeamID
                    wsTeamName = CStr(clsDataStore.Access.GetSingleValue(ls_sql))
                    loRow("tID") = TeamID
                    loRow("tName") = wsTeamName
                    loTable.Rows.Add(loRow)
                    cboTeam.SelectedValue = CInt(TeamID)
                    wb_Reload_Team = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Applies the shared background colour to the form, the toolbar and the three SearchBox
    ''' appearance areas; each area also gets white as its second colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            Me.TlStrip.BackColor = BasCommon.gc_BackColor

            Me.SearchBox.HeaderCollapsedAppearance.BackColor = BasCommon.gc_BackColor
            Me.SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            Me.SearchBox.HeaderExpandedAppearance.BackColor = BasCommon.gc_BackColor
            Me.SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            Me.SearchBox.ContentAreaAppearance.BackColor = BasCommon.gc_BackColor
            Me.SearchBox.ContentAreaAppearance.BackColor2 = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Heading Text Box"

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            Call wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Toggles the search panel. When opening, the panel is placed 600 px left of the toolbar's
    ''' right edge and 10 px below its top; with TlStrip.Right at 1000 that gives X = 400. Closing
    ''' returns focus to the customer name box.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If Not (SearchBox.Visible) Then
                SearchBox.Visible = True
                SearchBox.Expanded = True
                SearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSCustName.Focus()
                Exit Sub
            Else
                SearchBox.Visible = False
                txtCusName.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Me.ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, the panel moves by the pointer's offset from the grab point.
    ''' With the grab at (20,5) and the pointer at (30,8), it moves by (10,3), which puts the grab
    ''' point back under the cursor.
    ''' </summary>
    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                With SearchBox
                    .Location += CType(e.Location - CType(ll_mloc, Size), Size)
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Contact Details Toolbar"

    ''' <summary>
    ''' This wrapper, like the edit and delete ones below, catches what the inner routine lets
    ''' through; the delete routine has no Catch of its own.
    ''' </summary>
    Private Sub tsmiCusConAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCusConAdd.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_AddContactDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCusConEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCusConEdit.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_EditContactDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCusConDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCusConDelete.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_DeleteContactDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


#End Region

#Region "Contact Details Button Menus and item Clicks"

    ''' <summary>
    ''' The context menu opens 10 px right of and 15 px below the button's top-left corner.
    ''' </summary>
    Private Sub btnmnuContact_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuContact.Click
        Me.cmsCusContact.Show(btnmnuContact, 10, 15)
    End Sub

    Private Sub grdCustomerContact_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdCustomerContact.MouseDown
        Dim loPoint As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                loPoint.X = e.X
                loPoint.Y = e.Y
                ' A right-click opens the contact menu at the click point, given in grid
                ' coordinates.
                Me.cmsCusContact.Show(Me.grdCustomerContact, loPoint)
                loPoint = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "Search Controls"

    ''' <summary>
    ''' Search field value 0 disables and clears the text box; any other value enables it.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.cboSearchText.SelectedValue
                Case 0
                    Me.txtSearchValue.Enabled = False
                    Me.txtSearchValue.BackColor = Color.WhiteSmoke
                    Me.txtSearchValue.Text = ""
                Case Else
                    Me.txtSearchValue.Enabled = True
                    Me.txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Value 0 disables and clears cboSearchValue. Values 1, 2 and 3 rebind it to customer types,
    ''' regions or teams. Any other value only enables it and keeps the previous list.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.cboSearchCombo.SelectedValue
                Case 0
                    Me.cboSearchValue.Enabled = False
                    Me.cboSearchValue.SelectedIndex = -1
                Case Else
                    Me.cboSearchValue.Enabled = True
            End Select
            Select Case Me.cboSearchCombo.SelectedValue
                Case 1
                    Call wp_FillSearch_CustomerType_Combo()
                Case 2
                    Call wp_FillSearch_Region_Combo()
                Case 3
                    Call wp_Fill_SearchCombo_Team()
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each search fill below rebinds the one cboSearchValue with no selection, replacing whichever
    ''' list it held before.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType_Combo()
        Dim ls_sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_sql = "SELECT usrcID,usrcName FROM usrChild " & _
                     "WHERE usrpID= " & eUsrParent.CustomerType & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            Me.cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboSearchValue.ValueMember = "usrcID"
            Me.cboSearchValue.DisplayMember = "usrcName"
            Me.cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_FillSearch_Region_Combo()
        Dim ls_sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            Me.cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboSearchValue.ValueMember = "usrcID"
            Me.cboSearchValue.DisplayMember = "usrcName"
            Me.cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unlike the search fills, this binds the edit form's cboTeam. wp_SetCboTeam depends on it
    ''' having run.
    ''' </summary>
    Private Sub wp_Fill_Combo_Team()
        Dim ls_sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_sql = "SELECT tID, tName FROM Team WHERE tIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY tName"
            Me.cboTeam.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboTeam.ValueMember = "tID"
            Me.cboTeam.DisplayMember = "tName"
            Me.cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_SearchCombo_Team()
        Dim ls_sql As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ls_sql = "SELECT tID, tName FROM Team WHERE tIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY tName"
            Me.cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboSearchValue.ValueMember = "tID"
            Me.cboSearchValue.DisplayMember = "tName"
            Me.cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only hides the panel; the search inputs keep their values for the next wp_ShowSearch.
    ''' </summary>
    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.SearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The button text turns firebrick on hover; nothing in this file changes it back.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region  ' Search Controls

End Class
