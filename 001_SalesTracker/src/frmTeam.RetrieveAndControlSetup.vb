' Loads a selected team and its member, product and brand lists from the database into the team
' form, prepares the grids and lookup lists behind them, and enables or hides controls by edition
' and by the user's profile rights. wp_Retrieve takes the team id from the current row of grdTeam
' and fills odt_TeamMembers, which wp_DataTable must have built first with its key and flag
' columns. wp_FillSearchData binds the search results and then styles columns by position, so the
' search query's column order must match wp_AddTableStyles. The dropdown helpers select a stored
' id and, when it is not among the loaded items, append it from the database and set a reload
' flag. Every method here catches its own errors and shows them in a message box instead of
' rethrowing.
Imports System.Data.OleDb
Imports System.Windows.Forms.Form
Imports Microsoft.Office.Interop

Partial Public Class frmTeam
   Inherits System.Windows.Forms.Form
   Implements ITransaction 'Interface created to manage unload event.

   Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
      Dim ls_SQL As String
      Dim lo_Res As New DataTable

      Try
         Cursor = Cursors.WaitCursor

         ' The hidden tID cell of the highlighted search row drives the whole load; with no
         ' current row this throws and the message box is shown instead.
         wl_TeamID = grdTeam.CurrentRow.Cells.Item("tID").Value
         ls_SQL = "SELECT tName,empID,tCreatedDate,tRemarks,tIsActive, tType_usrcID, tShowAllProduct, " & _
                  "tShowAllBrand,  tReportName, tReportAddress, tReportContact, tReportTaxNo " & _
                  "FROM Team  " & _
                  "WHERE tID= " & wl_TeamID

         clsDataStore.Access.FillStatement(ls_SQL, lo_Res)
         ' When the team no longer exists, no control is touched and the child lists keep whatever
         ' the previous team loaded.
         If lo_Res.Rows.Count > 0 Then

            ' IIf evaluates both arms, but each arm is a plain value here, so a NULL tName simply
            ' becomes an empty string.
            txtTeamName.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tName")), "", lo_Res.Rows(0).Item("tName"))
            ' A NULL owner is passed as 0, which wp_SetCboOwnerAssignTo turns into SelectedValue 0
            ' rather than a database lookup.
            wp_SetCboOwnerAssignTo(IIf(IsDBNull(lo_Res.Rows(0).Item("empID")), 0, lo_Res.Rows(0).Item("empID")))
            ' A team saved without a creation date shows today's date rather than failing the
            ' DateTimePicker assignment.
            dtpCreatedOn.Value = IIf(IsDBNull(lo_Res.Rows(0).Item("tCreatedDate")), Today, lo_Res.Rows(0).Item("tCreatedDate"))
            txtRemarks.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tRemarks")), "", lo_Res.Rows(0).Item("tRemarks"))

            ' Only Enterprise shows the counter, matching wp_SetRemarkLength; a 42-character
            ' remark there reads "42/1000".
            If lg_Edition = enumEdition.Enterprise Then
               lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
            End If

            ' A NULL type becomes 0, which clears the type combo; any other id is selected or
            ' added to the list.
            wp_SetCboTeamType(IIf(IsDBNull(lo_Res.Rows(0).Item("tType_usrcID")), 0, lo_Res.Rows(0).Item("tType_usrcID")))

            ' Boolean flags are checked for NULL first because assigning DBNull to Checked would
            ' throw; a NULL flag reads as unchecked.
            If lo_Res.Rows(0).IsNull("tIsActive") Then
               chkIsActive.CheckState = CheckState.Unchecked
            Else
               chkIsActive.Checked = lo_Res.Rows(0).Item("tIsActive")
            End If

            If lo_Res.Rows(0).IsNull("tShowAllProduct") Then
               chkShowAllProducts.CheckState = CheckState.Unchecked
            Else
               chkShowAllProducts.Checked = lo_Res.Rows(0).Item("tShowAllProduct")
            End If

            If lo_Res.Rows(0).IsNull("tShowAllBrand") Then
               chkShowAllBrands.CheckState = CheckState.Unchecked
            Else
               chkShowAllBrands.Checked = lo_Res.Rows(0).Item("tShowAllBrand")
            End If


            txtReportName.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tReportName")), "", lo_Res.Rows(0).Item("tReportName"))
            txtReportAddress.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tReportAddress")), "", lo_Res.Rows(0).Item("tReportAddress"))
            txtReportContact.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tReportContact")), "", lo_Res.Rows(0).Item("tReportContact"))
            txtReportTaxNo.Text = IIf(IsDBNull(lo_Res.Rows(0).Item("tReportTaxNo")), "", lo_Res.Rows(0).Item("tReportTaxNo"))

            'a) Change wording to minimise course of action to indicate in-active
            If chkIsActive.Checked = True Then
               tsmiTeamActivate.Enabled = False
               tsmiTeamDeactivate.Enabled = True
            Else
               tsmiTeamActivate.Enabled = True
               tsmiTeamDeactivate.Enabled = False
            End If

            ' Rows come back with IsDeleted and IsDirty as 0, so every loaded member starts as
            ' unchanged and visible under the IsDeleted filter set in wp_FillTeamMember.
            ls_SQL = " SELECT TeamEmployee.tID,TeamEmployee.teID, TeamEmployee.empID, Employee.empName, 0 As IsDeleted, 0 AS IsDirty" & _
                        " FROM TeamEmployee LEFT JOIN Employee ON TeamEmployee.empID = Employee.empID " & _
                        " WHERE tID = " & wl_TeamID

            ' The rows go into the table whose schema wp_DataTable created, so that method must
            ' run before any retrieve.
            clsDataStore.Access.FillStatement(ls_SQL, odt_TeamMembers)

            ls_SQL = "SELECT tp.tpID,tp.tID,tp.prodID, p.prodName, 0 As IsDeleted, 0 AS IsDirty" & _
                        " FROM (TeamProducts tp LEFT JOIN Team ON tp.tID=Team.tID)" & _
                        " LEFT JOIN Product p ON tp.prodID =p.prodID " & _
                        " WHERE tp.tID =" & wl_TeamID

            ' Clearing first keeps the previous team's products from mixing with this team's; the
            ' LEFT JOIN keeps a link row even when its product row is missing, leaving prodName
            ' NULL.
            wo_TeamProducts.Clear()
            clsDataStore.Access.FillStatement(ls_SQL, wo_TeamProducts)
            grdProducts.DataSource = wo_TeamProducts

            ls_SQL = "SELECT tb.tbID,tb.tID,tb.bndID, b.bndName, 0 As IsDeleted, 0 AS IsDirty" & _
                        " FROM (TeamBrands tb LEFT JOIN Team ON tb.tID=Team.tID)" & _
                        " LEFT JOIN Brand b ON tb.bndID = b.bndID " & _
                        " WHERE tb.tID =" & wl_TeamID

            ' Same clear-then-fill pattern as the products, so the brand grid shows only the
            ' current team's links.
            wo_TeamBrands.Clear()
            clsDataStore.Access.FillStatement(ls_SQL, wo_TeamBrands)
            grdBrands.DataSource = wo_TeamBrands

            ' Validation marks left over from an earlier save attempt are removed once a stored
            ' team has been loaded.
            errProvider.SetError(txtTeamName, "")
            errProvider.SetError(cboOwner, "")

            If lg_Edition = enumEdition.Enterprise Then
               wp_TotalCount()
            End If
         End If
         ' Restored only on the normal path; the catch block shows the message without touching
         ' the cursor.
         Cursor = Cursors.Arrow
      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub


   Private Sub wp_AddTableStyles()

      Try
         ' Header fonts are set for both grids on each call, because wp_FillSearchData calls this
         ' after every rebind.
         grdTeam.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
         grdTeamMember.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

         'Master
         With grdTeam
            ' Styling is by column index, so grdTeam's source must return the id first and the
            ' owner id third, both hidden.
            .Columns.Item(0).Visible = False

            .Columns.Item(1).HeaderText = "Team Name"
            .Columns.Item(1).Width = 250
            .Columns.Item(1).Resizable = DataGridViewTriState.True
            .Columns.Item(1).ReadOnly = True
            .Columns.Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Item(2).Visible = False

            .Columns.Item(3).HeaderText = "Create On"
            .Columns.Item(3).Width = 150
            .Columns.Item(3).Resizable = DataGridViewTriState.True
            .Columns.Item(3).ReadOnly = True
            .Columns.Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Item(4).HeaderText = "Owner Name"
            .Columns.Item(4).Width = 250
            .Columns.Item(4).Resizable = DataGridViewTriState.True
            .Columns.Item(4).ReadOnly = True
            .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Item(5).HeaderText = "Is Active"
            .Columns.Item(5).Width = 250
            .Columns.Item(5).Resizable = DataGridViewTriState.True
            .Columns.Item(5).ReadOnly = True
            .Columns.Item(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
         End With

         'Child
         With grdTeamMember
            ' Indexes follow the order wp_DataTable creates: TMStaticId 0, tID 1, teID 2, empID 3,
            ' empName 4, IsDeleted 5, IsDirty 6, leaving only the employee name visible.
            .Columns.Item(0).Visible = False
            .Columns.Item(1).Visible = False
            .Columns.Item(2).Visible = False
            .Columns.Item(3).Visible = False

            .Columns.Item(4).HeaderText = "Employee Name"
            .Columns.Item(4).Width = 100
            .Columns.Item(4).Resizable = DataGridViewTriState.False
            .Columns.Item(4).ReadOnly = True
            .Columns.Item(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            .Columns.Item(5).Visible = False
            .Columns.Item(6).Visible = False
         End With

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub

   ''' <summary>
   ''' Builds the in-memory member table once, with typed columns and defaults, so new members can
   ''' be added and flagged before anything is written back.
   ''' </summary>
   Private Sub wp_DataTable()
      Dim lo_PK(0) As DataColumn

      Try
         odt_TeamMembers = New DataTable
         odt_TeamMembers.Columns.Add().ColumnName = "TMStaticId"
         odt_TeamMembers.Columns.Item("TMStaticId").DataType = Type.GetType("System.Int64")
         ' The auto-increment key numbers rows 1, 2, 3 as they are added, giving each row a unique
         ' key even when teID is still its default 0 for a member not yet saved.
         lo_PK(0) = odt_TeamMembers.Columns.Item("TMStaticId")
         odt_TeamMembers.PrimaryKey = lo_PK
         odt_TeamMembers.Columns.Item("TMStaticId").AutoIncrement = True
         odt_TeamMembers.Columns.Item("TMStaticId").AutoIncrementSeed = 1

         odt_TeamMembers.Columns.Add().ColumnName = "tID"
         odt_TeamMembers.Columns.Item("tID").DataType = Type.GetType("System.Int64")
         odt_TeamMembers.Columns.Item("tID").DefaultValue = 0

         odt_TeamMembers.Columns.Add().ColumnName = "teID"
         odt_TeamMembers.Columns.Item("teID").DataType = Type.GetType("System.Int64")
         odt_TeamMembers.Columns.Item("teID").DefaultValue = 0

         odt_TeamMembers.Columns.Add().ColumnName = "empID"
         odt_TeamMembers.Columns.Item("empID").DataType = Type.GetType("System.Int64")
         odt_TeamMembers.Columns.Item("empID").DefaultValue = 0

         odt_TeamMembers.Columns.Add().ColumnName = "empName"
         odt_TeamMembers.Columns.Item("empName").DataType = Type.GetType("System.String")
         odt_TeamMembers.Columns.Item("empName").DefaultValue = ""

         ' Removed members are flagged rather than deleted from the table, so the IsDeleted flag
         ' still exists for the row after it is hidden.
         odt_TeamMembers.Columns.Add().ColumnName = "IsDeleted"
         odt_TeamMembers.Columns.Item("IsDeleted").DataType = Type.GetType("System.Boolean")
         odt_TeamMembers.Columns.Item("IsDeleted").DefaultValue = False

         odt_TeamMembers.Columns.Add().ColumnName = "IsDirty"
         odt_TeamMembers.Columns.Item("IsDirty").DataType = Type.GetType("System.Boolean")
         odt_TeamMembers.Columns.Item("IsDirty").DefaultValue = False

         ' Binds the grid immediately so it has columns before wp_AddTableStyles styles them by
         ' index.
         wp_FillTeamMember()

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub

#Region "Form Member"

   Private Sub wp_FillTeamMember()

      Try
         ' A grid bound to a DataTable shows its DefaultView, so this filter hides every row whose
         ' IsDeleted is True while the row stays in odt_TeamMembers.
         odt_TeamMembers.DefaultView.RowFilter = "IsDeleted = FALSE"
         grdTeamMember.DataSource = odt_TeamMembers

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub

   ''' <summary>
   ''' The parameter has no declared type, so it arrives as Object and is passed on to FillStatement
   ''' unchanged.
   ''' </summary>
   Private Sub wp_FillSearchData(ByVal ls_SQL)
      Dim lo_Table As DataTable

      Try
         lo_Table = clsDataStore.Access.FillStatement(ls_SQL)

         grdTeam.DataSource = lo_Table
         wp_AddTableStyles()
         ' Clearing the selection after binding leaves no search row highlighted.
         grdTeam.ClearSelection()

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub
#End Region

   Private Sub wp_CheckRightsOnLoad()
      Dim lb_Yes As Boolean
      Dim ls_SQL As String

      Try

         ' A profile id of -1 skips every rights check, so all buttons keep their designed state.
         If ObjectForm.gl_ProfileID <> -1 Then
            ' The three rights flags are read straight after this call and drive every button
            ' below.
            Call wf_CheckModuleRights(g_enmModule.TEAM, bw_Add, bw_Modify, bw_Delete)

            If bw_Add = False Then
               btnNew.Enabled = False
               btnSave.Enabled = False
            Else
               If bw_Add = True Then
                  btnNew.Enabled = True
                  btnSave.Enabled = True
               End If
            End If

            ' Save combines both rights: with Add True and Modify False the first block has
            ' already enabled Save and neither branch here matches, so it stays enabled.
            If bw_Modify = False And bw_Add = False Then
               btnSave.Enabled = False
            ElseIf bw_Modify = True And bw_Add = True Then
               btnSave.Enabled = True
            End If

            If bw_Delete = False Then
               btnDelete.Enabled = False
            Else
               If bw_Delete = True Then
                  btnDelete.Enabled = True
               End If
            End If

            'Check current rights on mTeamAssign
            ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.TEAMLEAD_ASSIGNENQUIRY & " AND profID = " & ObjectForm.gl_ProfileID
            ' Add Employee follows the view right of the team-lead assignment module; the single
            ' value returned is used as a Boolean.
            lb_Yes = clsDataStore.Access.GetSingleValue(ls_SQL)

            If lb_Yes Then
               btnAddEmployee.Enabled = True
            Else
               btnAddEmployee.Enabled = False
            End If

            ' The Add Type button mirrors whether the main window's Parameter menu tool is
            ' enabled.
            btnAddType.Enabled = ow_Main.utmMenu.Tools("mnuParameter").SharedProps.Enabled
         End If

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub

   Private Sub wp_CheckRightsOnGridClick()

      Try

         ' After a team is picked, Save follows Modify alone; with Add True and Modify False, Save
         ' enabled at load becomes disabled here.
         If ObjectForm.gl_ProfileID <> -1 Then
            If bw_Modify = True Then
               btnSave.Enabled = True
            ElseIf bw_Modify = False Then
               btnSave.Enabled = False
            End If
         End If
      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try
   End Sub

#Region "Set Control Edition"
   'b) Set remark for international edition with 1000 number of characters
   Private Sub wp_SetRemarkLength()

      ' Only Enterprise raises the limit to 1000; other editions keep the designer MaxLength, yet
      ' all of them get the counter text.
      Cursor = Cursors.WaitCursor

      Try
         Select Case lg_Edition
            Case enumEdition.Enterprise
               txtRemarks.MaxLength = 1000
         End Select

         lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub

   'c) Base on the product level to show/hide components
   Private Sub wp_SetControlEdition()

      Cursor = Cursors.WaitCursor

      Try
         ' Each edition hides its own set of search and detail controls; any edition not listed
         ' keeps every control.
         Select Case lg_Edition
            Case enumEdition.Lite
               chkIsActive.Visible = False
               lblOwnerName.Visible = False
               cboSOwnerName.Visible = False
               lblScreatedon.Visible = False
               dtpSCreatedOn.Visible = False

               'Display Search Button
               btnSearch.Location = New Point(138, 50)
               ' The search box is expanded while its height is set and then collapsed again, so
               ' it starts closed; Lite uses 113 and Standard 150 to fit the controls it keeps.
               btnSearchAll.Location = New Point(220, 50)
               SearchBox.Expanded = True
               SearchBox.Height = 113
               SearchBox.Expanded = False

            Case enumEdition.Professional
               lblScreatedon.Visible = False
               dtpSCreatedOn.Visible = False

            Case enumEdition.Standard
               lblScreatedon.Visible = False
               dtpSCreatedOn.Visible = False

               'Display Search Button
               btnSearch.Location = New Point(138, 82)
               btnSearchAll.Location = New Point(220, 82)

               SearchBox.Expanded = True
               SearchBox.Height = 150
               SearchBox.Expanded = False

            ' Enterprise leaves the active box visible but disabled, so it still shows the stored
            ' value that wp_Retrieve uses to choose the enabled menu item.
            Case enumEdition.Enterprise
               lblScreatedon.Visible = False
               dtpSCreatedOn.Visible = False
               chkIsActive.Enabled = False
               lblOwnerName.Visible = False
               cboSOwnerName.Visible = False
         End Select

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub

#End Region

   'e) Populate the item based on user's entry
   Private Sub wp_FillSearch_Text()
      ' Builds the fixed "search by" list in memory; it holds two entries and needs no database
      ' call.
      Dim ldr_Row As DataRow
      Dim lo_Table As New DataTable

      Cursor = Cursors.WaitCursor


      Try
         'Fill datatable
         lo_Table.Columns.Add().ColumnName = "ID"
         lo_Table.Columns.Add().ColumnName = "SearchByText"

         ldr_Row = lo_Table.NewRow
         ldr_Row("ID") = 0
         ldr_Row("SearchByText") = "(none)"
         lo_Table.Rows.Add(ldr_Row)
         ldr_Row = Nothing

         ldr_Row = lo_Table.NewRow
         ldr_Row("ID") = 1
         ldr_Row("SearchByText") = "Notes"
         lo_Table.Rows.Add(ldr_Row)
         ldr_Row = Nothing

         ' ToTable copies the rows in view order, so "(none)" comes before "Notes" in the combo.
         lo_Table.DefaultView.Sort = "SearchByText ASC"
         lo_Table = lo_Table.DefaultView.ToTable

         cboSearchText.DataSource = lo_Table
         cboSearchText.ValueMember = "ID"
         cboSearchText.DisplayMember = "SearchByText"
         ' Index -1 leaves the combo blank until the user picks an entry.
         cboSearchText.SelectedIndex = -1

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub

#Region "Dropdown"
   Private Sub wp_SetCboTeamType(ByVal TypeID As Long)
      Dim ldr_Row As DataRow
      Dim lo_Table As DataTable
      Dim ls_SQL As String
      Dim ls_TypeType As String

      Cursor = Cursors.WaitCursor

      Try
         ' A type id of 0 maps to SelectedValue -1, which leaves no item selected.
         If TypeID = 0 Then
            cboType.SelectedValue = -1
         Else
            cboType.SelectedValue = CInt(TypeID)

            ' When the id is not among the loaded items, its name is fetched from usrChild and
            ' appended to the bound table so the stored value can still be shown.
            If cboType.SelectedIndex = -1 Then
               lo_Table = cboType.DataSource

               ldr_Row = lo_Table.NewRow()
               ls_SQL = "SELECT usrcName FROM usrChild WHERE usrcID=" & TypeID
               ls_TypeType = clsDataStore.Access.GetSingleValue(ls_SQL)
               ldr_Row("usrcID") = TypeID
               ldr_Row("usrcName") = ls_TypeType
               lo_Table.Rows.Add(ldr_Row)
               cboType.SelectedValue = CInt(TypeID)
               ' Set only when a row was appended, marking the type list as changed from what was
               ' originally loaded.
               wb_Reload_Type = True
            End If
         End If
      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub

   Private Sub wp_SetCboOwnerAssignTo(ByVal EmployeeID As Long)
      Dim ldr_Row As DataRow
      Dim lo_Table As DataTable
      Dim ls_SQL As String
      Dim ls_EmployeeType As String

      Cursor = Cursors.WaitCursor

      Try
         ' An owner id of 0 is passed to the combo as value 0, unlike the team type, which uses
         ' -1.
         If EmployeeID = 0 Then
            cboOwner.SelectedValue = 0
         Else
            cboOwner.SelectedValue = CInt(EmployeeID)

            ' Same append-and-reselect step as the type combo, with the name fetched from Employee
            ' for an owner not in the loaded list.
            If cboOwner.SelectedIndex = -1 Then
               lo_Table = cboOwner.DataSource

               ldr_Row = lo_Table.NewRow()
               ls_SQL = "SELECT empName FROM Employee WHERE empID=" & EmployeeID
               ls_EmployeeType = clsDataStore.Access.GetSingleValue(ls_SQL)
               ldr_Row("empID") = EmployeeID
               ldr_Row("empName") = ls_EmployeeType
               lo_Table.Rows.Add(ldr_Row)
               cboOwner.SelectedValue = CInt(EmployeeID)
               ' Set only when an employee row was appended, marking the owner list as changed.
               wb_Reload_AssignEmp = True
            End If
         End If

      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub
#End Region

   Private Sub wp_SetBackColor()

      Try
         ' The shared color is applied to the form and toolbar, and each search box area fades
         ' from it to white.
         BackColor = gc_BackColor
         TlStrip.BackColor = gc_BackColor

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


   Private Sub frmTeam_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

      Cursor = Cursors.WaitCursor

      Try
         ' The form title is re-applied every time the client area changes size, including
         ' minimise and restore.
         gp_SetFormTitle(Me, "Team")
      Catch ex As Exception
         MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
      End Try

      Cursor = Cursors.Arrow
   End Sub

End Class
