' Builds the in-memory tables behind the adhoc team and adhoc employee grids, fits the employee
' form's layout to the licence type and edition, runs a draggable floating search box, and
' activates or deactivates employees. wp_DataTable creates both tables and then binds each to its
' grid through the fill methods, whose row filters hide rows flagged IsDeleted.
' wp_SetControlEdition and wp_SetRemarkLength read lg_Edition (and lg_LicenseType) to hide,
' disable, move or size controls. The activate and deactivate menu items are blocked when
' lg_LicenseType is 1; otherwise they open the activation dialog or run checks before switching
' empIsActive off, and then reload the employee grid.
#Region "Imports..."
Imports SalesTracker.BasCommon
Imports SalesTracker.clsDataStore
Imports Microsoft.VisualBasic
Imports System
Imports System.Math
Imports System.Data
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports Microsoft.Office.Interop
Imports SalesTracker.ClsFileData


#End Region

#Region "frmEmployee..."

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Variables Declaration..."
    ''' <summary>
    ''' Pointer position inside SearchBox, recorded when the left button goes down.
    ''' SearchBox_MouseMove compares later positions against it to drag the box.
    ''' </summary>
    Dim ll_mloc As New System.Drawing.Point

    Dim wb_Reload_Designation As Boolean = False
    Dim wb_Reload_Coordinator As Boolean = False

#End Region

#Region "Custom Methods..."


    ''' <summary>
    ''' Builds two tables of the same shape: an auto-numbered Int64 primary key ATStaticId, two
    ''' Int64 id columns defaulting to 0, a string name column, and an IsDeleted flag defaulting to
    ''' False. Each table is complete before its fill method binds it to a grid.
    ''' </summary>
    Private Sub wp_DataTable()
        Try

            'Geeks for Adhoc Team
            odt_Team = New DataTable
            ' Add() with no arguments creates a column with a generated name, which is renamed at
            ' once. DataType is set while the table is still empty, because a column's type cannot
            ' be changed once it holds data.
            odt_Team.Columns.Add().ColumnName = "ATStaticId"
            odt_Team.Columns("ATStaticId").DataType = GetType(System.Int64)
            ' The key comes first, then auto-numbering. Rows added without an ATStaticId get 1, 2,
            ' 3 and so on, and the primary key rejects duplicate values.
            odt_Team.PrimaryKey = New DataColumn() {odt_Team.Columns("ATStaticId")}
            odt_Team.Columns("ATStaticId").AutoIncrement = True
            odt_Team.Columns("ATStaticId").AutoIncrementSeed = 1

            odt_Team.Columns.Add().ColumnName = "AttID"
            odt_Team.Columns("AttID").DataType = GetType(System.Int64)
            odt_Team.Columns("AttID").DefaultValue = 0

            odt_Team.Columns.Add().ColumnName = "AttReportingTo_EmpID"
            odt_Team.Columns("AttReportingTo_EmpID").DataType = GetType(System.Int64)
            odt_Team.Columns("AttReportingTo_EmpID").DefaultValue = 0

            odt_Team.Columns.Add().ColumnName = "tID"
            odt_Team.Columns("tID").DataType = GetType(System.Int64)
            odt_Team.Columns("tID").DefaultValue = 0

            odt_Team.Columns.Add().ColumnName = "tName"
            odt_Team.Columns("tName").DataType = GetType(System.String)
            odt_Team.Columns("tName").DefaultValue = 0

            odt_Team.Columns.Add().ColumnName = "IsDeleted"
            odt_Team.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_Team.Columns("IsDeleted").DefaultValue = False

            ' Binds the team table before the employee table is built. An exception in the
            ' employee part therefore leaves the team grid bound.
            wp_FillAdhocTeam()


            'Geeks for Employee

            odt_Employee = New DataTable
            odt_Employee.Columns.Add().ColumnName = "ATStaticId"
            odt_Employee.Columns("ATStaticId").DataType = GetType(System.Int64)
            odt_Employee.PrimaryKey = New DataColumn() {odt_Employee.Columns("ATStaticId")}
            odt_Employee.Columns("ATStaticId").AutoIncrement = True
            odt_Employee.Columns("ATStaticId").AutoIncrementSeed = 1

            odt_Employee.Columns.Add().ColumnName = "AteID"
            odt_Employee.Columns("AteID").DataType = GetType(System.Int64)
            odt_Employee.Columns("AteID").DefaultValue = 0

            odt_Employee.Columns.Add().ColumnName = "AteReportingTo_EmpID"
            odt_Employee.Columns("AteReportingTo_EmpID").DataType = GetType(System.Int64)
            odt_Employee.Columns("AteReportingTo_EmpID").DefaultValue = 0

            odt_Employee.Columns.Add().ColumnName = "empID"
            odt_Employee.Columns("empID").DataType = GetType(System.Int64)
            odt_Employee.Columns("empID").DefaultValue = 0

            odt_Employee.Columns.Add().ColumnName = "empName"
            odt_Employee.Columns("empName").DataType = GetType(System.String)
            odt_Employee.Columns("empName").DefaultValue = 0

            odt_Employee.Columns.Add().ColumnName = "IsDeleted"
            odt_Employee.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_Employee.Columns("IsDeleted").DefaultValue = False

            wp_FillAdohcEmployee()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the filter on the table's DefaultView before binding. A grid bound to a DataTable shows
    ''' that DefaultView, so rows with IsDeleted True stay in odt_Team but are not displayed.
    ''' </summary>
    Private Sub wp_FillAdhocTeam()
        Try
            odt_Team.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdAdhocTeam.DataSource = odt_Team

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_FillAdohcEmployee()
        Try
            ' Same filter as the team grid. The filter parser ignores the missing spaces around
            ' the equals sign.
            odt_Employee.DefaultView.RowFilter = "IsDeleted=FALSE"
            grdAdhocEmployee.DataSource = odt_Employee

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to the form, the toolbar and every SearchBox area: the
    ''' collapsed header, the expanded header and the content. Each SearchBox area pairs it with
    ''' White as its second colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try

            Me.BackColor = gc_BackColor
            tlStrip.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            SearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White

            SearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            SearchBox.ContentAreaAppearance.BackColor2 = Color.White

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the edition to the remark limit: 1 gives 100, 2 to 4 give 250, 7 gives 500 and 5 gives
    ''' 1000. Any other value keeps the current MaxLength. The counter then shows current length
    ''' over limit; for example, 37 characters under edition 2 read "37/250". A TextBox does not cut
    ''' text already in it when MaxLength drops, so the count can exceed the limit. Because the
    ''' Catch swallows errors, the cursor is always reset to the arrow.
    ''' </summary>
    Private Sub wp_SetRemarkLength()

        Me.Cursor = Cursors.WaitCursor

        Try
            Select Case lg_Edition
                Case 1
                    txtRemarks.MaxLength = 100

                Case 2
                    txtRemarks.MaxLength = 250

                Case 3
                    txtRemarks.MaxLength = 250

                Case 4
                    txtRemarks.MaxLength = 250

                Case 7
                    txtRemarks.MaxLength = 500

                Case 5
                    txtRemarks.MaxLength = 1000

            End Select

            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Only hides, disables, moves or resizes controls and never shows them again. Calling it twice
    ''' with different editions therefore does not restore anything. An exception part way through
    ''' leaves the layout half applied.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try

            ' Licence type 1 loses the activate, deactivate and transfer dropdown. The two menu
            ' click handlers also refuse the action for this type.
            If lg_LicenseType = 1 Then
                tsddbEmpOptions.Visible = False 'options for activate, deactivate and transfer
            End If

            Select Case lg_Edition
                ' Edition 1 is the most reduced. It hides four tabs, the contact, date, leaving,
                ' customer, target, designation and coordinator fields, and every search control
                ' except the name search.
                Case 1
                    btnAddProfile.Visible = False
                    btnProfileRefresh.Visible = False
                    utcEmployee.VisibleTabs("Adhoc").Visible = False
                    utcEmployee.VisibleTabs("Notification").Visible = False
                    utcEmployee.VisibleTabs("EmployeeTeam").Visible = False
                    utcEmployee.VisibleTabs("Notes").Visible = False
                    chkIsActive.Visible = False
                    lblMobileNo.Visible = False
                    txtMobNo.Visible = False
                    lblJoiningDate.Visible = False
                    dtpJoiningDate.Visible = False
                    lblLeavingDate.Visible = False
                    dtpLeavingDate.Visible = False
                    lblLeavingReason.Visible = False
                    cboLeaveReason.Visible = False
                    btnAddLeaveReason.Visible = False
                    btnAddLeaveReason.Visible = False
                    lblShowCustomer.Visible = False
                    cboShowCustomer.Visible = False
                    lblMonthlyTarget.Visible = False
                    txtMonthlyTarget.Visible = False
                    ' Profile combo takes the width left by the hidden add and refresh profile
                    ' buttons. The email label and box move up to a fixed position.
                    cboProfile.Width = 301
                    lblEmail.Location = New Point(26, 170)
                    txtEmail.Location = New Point(134, 167)

                    lblSearchCombo.Visible = False
                    cboSearchCombo.Visible = False
                    cboSearchValue.Visible = False
                    lblSearchText.Visible = False
                    cboSearchText.Visible = False
                    txtSearchValue.Visible = False
                    ' With the combo and text search hidden, the name search, buttons and close
                    ' button move to the top-left of a narrower box.
                    lblTypeName.Location = New Point(20, 11)
                    txtSearchName.Location = New Point(88, 8)
                    txtSearchName.Size = New Size(192, 23)
                    btnSearch.Location = New Point(205, 46)
                    btnShowAll.Location = New Point(19, 46)
                    btnSearchClose.Location = New Point(298, 5)

                    ' Expands the box before setting Height and collapses it afterwards, so the
                    ' 115 is taken in the expanded state. wp_ShowSearch expands it again whenever
                    ' the box is shown.
                    SearchBox.Width = 350
                    SearchBox.Expanded = True
                    SearchBox.Height = 115
                    SearchBox.Expanded = False
                    tsmiDeactivateUsers.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnAddempDesignationCombo.Visible = False
                    btnRefreshEmpDesignationCombo.Visible = False
                    lblCoordinator.Visible = False
                    cboCoordinator.Visible = False
                    btnRefreshCoordinator.Visible = False
                    chkAssignLeads.Visible = False
                    ' Editions 1 and 2 place chkIsActive at y 261. Editions 3, 4 and 7 use 241.
                    chkIsActive.Location = New Point(25, 261)

                ' Editions 2, 3, 4 and 7 share a base set of changes. They hide the Notification,
                ' Adhoc and EmployeeTeam tabs and the customer, target, coordinator and
                ' designation fields, and they move the joining and leaving dates to the
                ' right-hand column. chkIsActive is disabled rather than hidden, so activation
                ' changes go through the menu. Edition 2 also hides the profile add and refresh
                ' buttons.
                Case 2
                    utcEmployee.VisibleTabs("Notification").Visible = False
                    utcEmployee.VisibleTabs("Adhoc").Visible = False
                    utcEmployee.VisibleTabs("EmployeeTeam").Visible = False
                    chkIsActive.Enabled = False
                    lblShowCustomer.Visible = False
                    cboShowCustomer.Visible = False
                    lblMonthlyTarget.Visible = False
                    txtMonthlyTarget.Visible = False
                    ' Editions 2 and 3 hide the transfer-data item. Editions 4 and 7 keep it.
                    tsmiDeactivateUsersTransferData.Visible = False
                    lblCoordinator.Visible = False
                    cboCoordinator.Visible = False
                    btnRefreshCoordinator.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnAddempDesignationCombo.Visible = False
                    btnRefreshEmpDesignationCombo.Visible = False
                    lblJoiningDate.Location = New Point(471, 28)
                    dtpJoiningDate.Location = New Point(573, 25)
                    lblLeavingDate.Location = New Point(471, 57)
                    dtpLeavingDate.Location = New Point(573, 53)
                    btnAddProfile.Visible = False
                    btnProfileRefresh.Visible = False
                    cboProfile.Width = 301
                    chkIsActive.Location = New Point(25, 261)

                Case 3
                    utcEmployee.VisibleTabs("Notification").Visible = False
                    utcEmployee.VisibleTabs("Adhoc").Visible = False
                    utcEmployee.VisibleTabs("EmployeeTeam").Visible = False
                    chkIsActive.Enabled = False
                    lblShowCustomer.Visible = False
                    cboShowCustomer.Visible = False
                    lblMonthlyTarget.Visible = False
                    txtMonthlyTarget.Visible = False
                    lblCoordinator.Visible = False
                    cboCoordinator.Visible = False
                    btnRefreshCoordinator.Visible = False
                    tsmiDeactivateUsersTransferData.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnAddempDesignationCombo.Visible = False
                    btnRefreshEmpDesignationCombo.Visible = False
                    lblJoiningDate.Location = New Point(471, 28)
                    dtpJoiningDate.Location = New Point(573, 25)
                    lblLeavingDate.Location = New Point(471, 57)
                    dtpLeavingDate.Location = New Point(573, 53)
                    chkIsActive.Location = New Point(25, 241)


                Case 4
                    chkIsActive.Enabled = False
                    utcEmployee.VisibleTabs("Notification").Visible = False
                    utcEmployee.VisibleTabs("Adhoc").Visible = False
                    utcEmployee.VisibleTabs("EmployeeTeam").Visible = False
                    lblShowCustomer.Visible = False
                    cboShowCustomer.Visible = False
                    lblMonthlyTarget.Visible = False
                    txtMonthlyTarget.Visible = False
                    lblCoordinator.Visible = False
                    cboCoordinator.Visible = False
                    btnRefreshCoordinator.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnAddempDesignationCombo.Visible = False
                    btnRefreshEmpDesignationCombo.Visible = False
                    lblJoiningDate.Location = New Point(471, 28)
                    dtpJoiningDate.Location = New Point(573, 25)
                    lblLeavingDate.Location = New Point(471, 57)
                    dtpLeavingDate.Location = New Point(573, 53)
                    chkIsActive.Location = New Point(25, 241)

                Case 7
                    chkIsActive.Enabled = False
                    utcEmployee.VisibleTabs("Notification").Visible = False
                    utcEmployee.VisibleTabs("Adhoc").Visible = False
                    utcEmployee.VisibleTabs("EmployeeTeam").Visible = False

                    lblShowCustomer.Visible = False
                    cboShowCustomer.Visible = False
                    lblMonthlyTarget.Visible = False
                    txtMonthlyTarget.Visible = False
                    lblCoordinator.Visible = False
                    cboCoordinator.Visible = False
                    btnRefreshCoordinator.Visible = False
                    lblDesignation.Visible = False
                    cboDesignation.Visible = False
                    btnAddempDesignationCombo.Visible = False
                    btnRefreshEmpDesignationCombo.Visible = False
                    lblJoiningDate.Location = New Point(471, 28)
                    dtpJoiningDate.Location = New Point(573, 25)
                    lblLeavingDate.Location = New Point(471, 57)
                    dtpLeavingDate.Location = New Point(573, 53)
                    chkIsActive.Location = New Point(25, 241)

                ' Edition 5 only disables chkIsActive and hides the Notification tab, so it is the
                ' only edition here that keeps the Adhoc tab. Editions not listed keep the
                ' designer layout.
                Case 5
                    chkIsActive.Enabled = False
                    utcEmployee.VisibleTabs("Notification").Visible = False

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

    Private Sub ugbDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

#Region "Form Methods..."

    ''' <summary>
    ''' InitializeComponent must run first so that the toolbar and the two context menus exist
    ''' before their renderers are set. Each control gets its own renderer instance.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        tlStrip.Renderer = New ClsToolbarRenderer
        cmsAdhocTeam.Renderer = New ClsToolbarRenderer
        cmsAdhocEmployee.Renderer = New ClsToolbarRenderer
    End Sub

#End Region


#Region "Public Methods..."


#End Region

#Region "Control Events..."

    ''' <summary>
    ''' Toolbar button that opens or closes the search box.
    ''' </summary>
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Toggles the search box. When showing it, the method expands it and places it 600 pixels left
    ''' of the toolbar's right edge and 10 below its top; a toolbar with Right 1000 and Top 0 puts
    ''' it at (400, 10). Focus goes to the search name, and back to txtName on close.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If Not SearchBox.Visible Then
                SearchBox.Visible = True
                SearchBox.Expanded = True

                SearchBox.Location = New System.Drawing.Point(tlStrip.Right - 600, tlStrip.Top + 10)
                txtSearchName.Focus()
            Else
                SearchBox.Visible = False
                txtName.Focus()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only a left-button press starts a drag. Other buttons leave the stored point unchanged.
    ''' </summary>
    Private Sub SearchBox_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub SearchBox_MouseMove(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' The offset is the pointer's current position in the box minus its position at
                ' the press. Adding it keeps the grabbed point under the pointer. For example,
                ' pressing at (10,5) and moving to (14,8) shifts the box by (4,3), and the pointer
                ' is back at (10,5) relative to the box.
                SearchBox.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the activation dialog modally and disposes it afterwards, because ShowDialog does not
    ''' dispose a form when it closes. The grid is refilled and restyled only after the dialog
    ''' closes, so changes made there appear.
    ''' </summary>
    Private Sub wp_Active()

        Me.Cursor = Cursors.WaitCursor
        Try
            objfrmActivateEmployee = New frmActivateEmployee
            objfrmActivateEmployee.ShowDialog()
            objfrmActivateEmployee.Dispose()
            wp_Fill()
            wp_AddtableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Deactivates the selected employee (wl_EmpID) after dependency checks. The grid is refreshed
    ''' and the form cleared whether the user confirms, cancels or is blocked.
    ''' </summary>
    Private Sub wp_Deactivate()

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim lc_StmtObj As New Collection
            Dim ls_DeActiveteUpd As String
            Dim ls_Message As String

            ' Exit Try skips the refresh and clear below. The selection stays and the error marker
            ' remains on grdEmployee.
            If wl_EmpID = 0 Then
                MsgBox("Please Select the Employee to Deactivate", MsgBoxStyle.Information, "SalesTracker")
                errProvider.SetError(grdEmployee, "Please Select the Employee to Deactivate")
                Exit Try
            End If

            ' The first query counts this employee's enquiries with enqStatus_syscID 0. The second
            ' counts the employee's AdhocEmployee rows. Both go to Access.CanDeleteStatements, and
            ' confirmation is asked only when it returns True.
            lc_StmtObj.Add("SELECT COUNT(1) AS AssignCount FROM Enquiry WHERE empID=" & wl_EmpID & " AND enqStatus_syscID=0")
            lc_StmtObj.Add("SELECT COUNT(1) FROM AdhocEmployee WHERE empID=" & wl_EmpID)

            If Access.CanDeleteStatements(lc_StmtObj) Then

                If MessageBox.Show("Do you wish to Deactivate " & txtName.Text & " ?" & vbNewLine & vbNewLine & "Once " & txtName.Text & " is deactivated, " & txtName.Text & " will no longer be able to login in to SalesTracker, nor you would be able to assign leads to " & txtName.Text & "." & vbNewLine & vbNewLine & "Click Ok, to Deactivate or Cancel to Ignore.", "Deactivate Employee: " & txtName.Text, MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.OK Then
                    ' Stores False through ClsValueParser.BooleanValue instead of a literal, so
                    ' the value is formatted by that helper.
                    ls_DeActiveteUpd = "UPDATE Employee SET empIsActive= " & ClsValueParser.BooleanValue(False) & " WHERE empID=" & wl_EmpID
                    Access.UpdateStatement(ls_DeActiveteUpd)
                    chkIsActive.Checked = False

                    MsgBox("Selected Employee Deactivated", MsgBoxStyle.Information, "SalesTracker")

                End If


            Else

                ' Edition 5, the only edition that keeps the Adhoc tab visible, also lists adhoc
                ' membership as a blocking reason. Other editions mention only open leads.
                ls_Message = ""
                Select Case lg_Edition
                    Case 5
                        ls_Message = "You cannot deactivate the user " & txtName.Text & " due to the following reasons: " & vbNewLine &
                                     "- The user has open leads, Kindly close the leads or transfer it to another user." & vbNewLine &
                                     "- Selected User is an Adhoc member." & vbNewLine &
                                     "For more information, please contact your system administrator or Fabrikam."
                    Case Else
                        ls_Message = "You cannot deactivate the user " & txtName.Text & " due to the following reasons: " & vbNewLine &
                                     "- The user has open leads, Kindly close the leads or transfer it to another user." & vbNewLine &
                                     "For more information, please contact your system administrator or Fabrikam."
                End Select
                MsgBox(ls_Message, MsgBoxStyle.Exclamation, "SalesTracker")
            End If

            ' Runs after success, cancel or refusal, so the grid always shows current active
            ' states.
            wp_fillgrdEmployee()
            wp_AddtableStyles()
            wp_Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


#Region "Form Control Evevnts..."

    ''' <summary>
    ''' Trial licence (type 1) gets a message instead of the dialog, matching the dropdown hidden
    ''' for that type. The cursor is reset afterwards because the Catch swallows errors.
    ''' </summary>
    Private Sub tsmiActivateUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiActivateUsers.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If lg_LicenseType = 1 Then
                MsgBox("This options is not available in Trail.", MsgBoxStyle.Critical, "SalesTracker")
            Else
                wp_Active()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' Same licence guard as activation. wp_Deactivate also resets the cursor itself, so the arrow
    ''' is restored on both paths.
    ''' </summary>
    Private Sub tsmiDeactivateUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiDeactivateUsers.Click

        Me.Cursor = Cursors.WaitCursor

        Try
            If lg_LicenseType = 1 Then
                MsgBox("This options is not available in Trail.", MsgBoxStyle.Critical, "SalesTracker")
            Else
                wp_Deactivate()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

    Private Sub grdEmployee_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEmployee.CellContentClick

    End Sub
End Class

#End Region
