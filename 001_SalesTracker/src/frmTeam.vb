' Checks the team entry form before saving and builds the in-memory tables behind the Products and
' Brands grids. wf_Isvalid stops at the first failing rule: it marks the control with errProvider,
' selects the tab holding it and returns False. The two format routines replace wo_TeamProducts
' and wo_TeamBrands with empty tables of seven columns in a fixed order and bind them to their
' grids. The two style routines hide or label grid columns by position, so each must run after its
' format routine has bound the table and must match that column order.
Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Class Method"

#Region "Validation"

    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

        Dim ValidIni As String = ""
        Try

            ' Validate Field 
            errProvider.SetError(grdTeamMember, "")

            ' Trim makes a name of only spaces count as empty.
            If Trim(txtTeamName.Text) = "" Then
                errProvider.SetError(txtTeamName, "Please enter Team Name")
                txtTeamName.Focus()
                utcTeam.Tabs(0).Selected = True
                Return False
            End If
            errProvider.SetError(txtTeamName, "")

            ' SelectedValue is Nothing when no list item is chosen, for example when text was
            ' typed that matches no entry.
            If IsNothing(cboOwner.SelectedValue) Then
                errProvider.SetError(cboOwner, "Please select a Owner Name")
                cboOwner.Focus()
                utcTeam.Tabs(0).Selected = True
                Return False
            End If

            errProvider.SetError(cboOwner, "")

            Dim wrEmpMem As DataRow = odt_TeamMembers.NewRow
            Dim wEmpID As Long = CLng(cboOwner.SelectedValue)
            Dim wEmpName As String = cboOwner.Text

            ' The owner may not also be an active team member. Rows flagged IsDeleted are skipped,
            ' so a member already removed from the grid does not block the owner.
            For Each wrEmpMem In odt_TeamMembers.Rows
                If wrEmpMem.Item("IsDeleted") = False And wrEmpMem.Item("empID") = wEmpID Then
                    errProvider.SetError(grdTeamMember, "The employee " & wEmpName & " is owner")
                    utcTeam.Tabs("TeamMember").Selected = True

                    Return False
                End If
                ' Clearing here, on each row that passes, keeps the grid free of an old owner
                ' error once the conflict is gone.
                errProvider.SetError(grdTeamMember, "")
            Next

            ' Only edition 5 gets these checks. Each of the four report title fields rejects a
            ' single quote, and the first one that contains it is reported.
            If lg_Edition = 5 Then
                If txtReportName.Text.Contains("'") Then
                    errProvider.SetError(txtReportName, "Single quote character is not permitted")
                    utcTeam.Tabs("TeamReportTitle").Selected = True
                    Return False
                Else
                    errProvider.SetError(txtReportName, "")
                End If

                If txtReportAddress.Text.Contains("'") Then
                    errProvider.SetError(txtReportAddress, "Single quote character is not permitted")
                    utcTeam.Tabs("TeamReportTitle").Selected = True
                    Return False
                Else
                    errProvider.SetError(txtReportAddress, "")
                End If

                If txtReportContact.Text.Contains("'") Then
                    errProvider.SetError(txtReportContact, "Single quote character is not permitted")
                    utcTeam.Tabs("TeamReportTitle").Selected = True
                    Return False
                Else
                    errProvider.SetError(txtReportContact, "")
                End If

                If txtReportTaxNo.Text.Contains("'") Then
                    errProvider.SetError(txtReportTaxNo, "Single quote character is not permitted")
                    utcTeam.Tabs("TeamReportTitle").Selected = True
                    Return False
                Else
                    errProvider.SetError(txtReportTaxNo, "")
                End If
            End If

            Return True

        Catch ex As Exception
            ' After the message box the function ends without a Return, so Visual Basic hands back
            ' False and the save is treated as invalid.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Function

#End Region


#Region "Table Format"
    Private Sub wp_TableFormatProduct()

        Try
            ' Each call builds a new table, so any earlier product rows are dropped and the grid
            ' is bound again from empty.
            wo_TeamProducts = New DataTable

            ' This local key is separate from tpID. It auto-increments from 1, so new rows get 1,
            ' 2, 3 and stay unique even while tpID is still 0.
            wo_TeamProducts.Columns.Add().ColumnName = "TeamProductStaticID"
            wo_TeamProducts.Columns("TeamProductStaticID").DataType = GetType(Long)
            wo_TeamProducts.PrimaryKey = New DataColumn() {wo_TeamProducts.Columns("TeamProductStaticID")}
            wo_TeamProducts.Columns("TeamProductStaticID").AutoIncrement = True
            wo_TeamProducts.Columns("TeamProductStaticID").AutoIncrementSeed = 1

            wo_TeamProducts.Columns.Add().ColumnName = "tpID"
            wo_TeamProducts.Columns("tpID").DataType = GetType(Long)
            ' A default of 0 means rows not given an ID by the caller are left at 0.
            wo_TeamProducts.Columns("tpID").DefaultValue = 0

            wo_TeamProducts.Columns.Add().ColumnName = "tID"
            wo_TeamProducts.Columns("tID").DataType = GetType(Long)
            wo_TeamProducts.Columns("tID").DefaultValue = 0

            wo_TeamProducts.Columns.Add().ColumnName = "prodID"
            wo_TeamProducts.Columns("prodID").DataType = GetType(Long)
            wo_TeamProducts.Columns("prodID").DefaultValue = 0

            wo_TeamProducts.Columns.Add().ColumnName = "ProdName"
            wo_TeamProducts.Columns("ProdName").DataType = GetType(String)
            wo_TeamProducts.Columns("ProdName").DefaultValue = ""

            ' IsDeleted and IsDirty are bookkeeping flags with no visible grid column; removing a
            ' row means setting IsDeleted to True.
            wo_TeamProducts.Columns.Add().ColumnName = "IsDeleted"
            wo_TeamProducts.Columns("IsDeleted").DataType = GetType(Boolean)
            wo_TeamProducts.Columns("IsDeleted").DefaultValue = False

            wo_TeamProducts.Columns.Add().ColumnName = "IsDirty"
            wo_TeamProducts.Columns("IsDirty").DataType = GetType(Boolean)
            wo_TeamProducts.Columns("IsDirty").DefaultValue = False

            ' The grid shows the table through its DefaultView, so this filter hides rows flagged
            ' IsDeleted while they stay in wo_TeamProducts.
            wo_TeamProducts.DefaultView.RowFilter = "IsDeleted=false"

            grdProducts.DataSource = wo_TeamProducts

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_AddTableStyleProduct()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The header font is built here, separate from the column settings below.
            grdProducts.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdProducts

                ' The indexes follow the add order in wp_TableFormatProduct: 0
                ' TeamProductStaticID, 1 tpID, 2 tID, 3 prodID, 4 ProdName, 5 IsDeleted, 6
                ' IsDirty. Adding or reordering columns there would hide or label the wrong ones.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Product"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                ' ProdName is read-only in the grid, so a product name cannot be typed here.
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(6).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ' ------------------------------------------------------------------------ Brand

    Private Sub wp_TableFormatBrand()

        Try
            ' Same layout as the product table, with tbID, bndID and bndName in place of tpID,
            ' prodID and ProdName. Each call again replaces the whole table.
            wo_TeamBrands = New DataTable

            wo_TeamBrands.Columns.Add().ColumnName = "TeamBrandStaticID"
            wo_TeamBrands.Columns("TeamBrandStaticID").DataType = GetType(Long)
            wo_TeamBrands.PrimaryKey = New DataColumn() {wo_TeamBrands.Columns("TeamBrandStaticID")}
            ' Starting from 1, the local key numbers rows 1, 2, 3 as they are added.
            wo_TeamBrands.Columns("TeamBrandStaticID").AutoIncrement = True
            wo_TeamBrands.Columns("TeamBrandStaticID").AutoIncrementSeed = 1

            wo_TeamBrands.Columns.Add().ColumnName = "tbID"
            wo_TeamBrands.Columns("tbID").DataType = GetType(Long)
            wo_TeamBrands.Columns("tbID").DefaultValue = 0

            wo_TeamBrands.Columns.Add().ColumnName = "tID"
            wo_TeamBrands.Columns("tID").DataType = GetType(Long)
            wo_TeamBrands.Columns("tID").DefaultValue = 0

            wo_TeamBrands.Columns.Add().ColumnName = "bndID"
            wo_TeamBrands.Columns("bndID").DataType = GetType(Long)
            wo_TeamBrands.Columns("bndID").DefaultValue = 0

            wo_TeamBrands.Columns.Add().ColumnName = "bndName"
            wo_TeamBrands.Columns("bndName").DataType = GetType(String)
            wo_TeamBrands.Columns("bndName").DefaultValue = ""

            wo_TeamBrands.Columns.Add().ColumnName = "IsDeleted"
            wo_TeamBrands.Columns("IsDeleted").DataType = GetType(Boolean)
            wo_TeamBrands.Columns("IsDeleted").DefaultValue = False

            wo_TeamBrands.Columns.Add().ColumnName = "IsDirty"
            wo_TeamBrands.Columns("IsDirty").DataType = GetType(Boolean)
            wo_TeamBrands.Columns("IsDirty").DefaultValue = False

            ' Brand rows flagged IsDeleted are hidden from grdBrands but kept in wo_TeamBrands.
            wo_TeamBrands.DefaultView.RowFilter = "IsDeleted=false"

            grdBrands.DataSource = wo_TeamBrands

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_AddTableStyleBrand()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdBrands.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            With grdBrands

                ' The indexes match the brand table's add order: 0 TeamBrandStaticID, 1 tbID, 2
                ' tID, 3 bndID, 4 bndName, 5 IsDeleted, 6 IsDirty. Only bndName is shown.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Brand"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                ' bndName is read-only in the grid, so a brand name cannot be typed here.
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).Visible = False
                .Columns(6).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#End Region

End Class
