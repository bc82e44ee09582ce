' Formats the customer and contact grids, builds the in-memory contact table, sets button states
' from profile rights, and runs the customer search. A search builds SQL from the search boxes
' through ClsConditionBuilder. wp_FillSearchData binds the result to grdCustomer, and
' wp_AddTableStyles then styles those columns by position. wp_TableFormatCustomerContact creates
' wodt_CustomerContact and binds it to grdCustomerContact, and wp_AddTableStyleCustomerContact
' indexes the same columns by position, so it needs that binding first. The rights flags bw_Add,
' bw_Modify and bw_Delete are read on load and again after a grid click, and wp_Save picks insert
' or update from wl_CusID.
Imports System.Runtime.InteropServices
Imports System.text
Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction
#Region "Variables To Form"
#End Region

#Region "Controls"
#End Region

#Region "Form Related Procedures and Functions"
    ''' <summary>
    ''' Opens the customer's address as a mailto link through wp_ProcessInfo, with the wait cursor
    ''' shown while the call runs.
    ''' </summary>
    Private Sub btnEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmail.Click
        Try
            Dim ls_Email As String = "mailto:" & Trim(txtCusEmail.Text)
            Cursor = Cursors.WaitCursor
            wp_ProcessInfo(ls_Email)
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Upper-cases the customer name; the empty check skips the assignment when there is nothing to
    ''' convert.
    ''' </summary>
    Private Sub toolstripUpperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripUpperCase.Click
        Try
            If txtCusName.Text <> "" Then
                txtCusName.Text = txtCusName.Text.ToUpper
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub toolstripLowerCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripLowerCase.Click
        Try
            If txtCusName.Text <> "" Then
                txtCusName.Text = txtCusName.Text.ToLower
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' StrConv ProperCase capitalises the first letter of each word and lowers the rest, so "aCME
    ''' trading" becomes "Acme Trading".
    ''' </summary>
    Private Sub toolstripProperCase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripProperCase.Click
        Try
            If txtCusName.Text <> "" Then
                txtCusName.Text = StrConv(txtCusName.Text, VbStrConv.ProperCase)
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The same three case conversions, applied to the contact person box instead of the customer
    ''' name.
    ''' </summary>
    Private Sub toolstripCPuppercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCPuppercase.Click
        Try
            If txtContactPerson.Text <> "" Then
                txtContactPerson.Text = txtContactPerson.Text.ToUpper
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripCpLowercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCpLowercase.Click
        Try
            If txtContactPerson.Text <> "" Then
                txtContactPerson.Text = txtContactPerson.Text.ToLower
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub toolstripCpPropercase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolstripCpPropercase.Click
        Try
            If txtContactPerson.Text <> "" Then
                txtContactPerson.Text = StrConv(txtContactPerson.Text, VbStrConv.ProperCase)
            End If
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only if attached to the mobile box's TextChanged event
    ''' with AddHandler.
    ''' </summary>
    Private Sub txtCusMobileNo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Clearing first means the error icon disappears as soon as the text passes the check,
            ' and is set again only when wf_CheckSpecialChar reports a match.
            errProvider.SetError(txtCusMobileNo, "")
            If BasCommon.wf_CheckSpecialChar(txtCusMobileNo.Text, False) Then
                errProvider.SetError(txtCusMobileNo, "Mobile number should be sperated by , and ;")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
#Region "Table Style Procedures"
    ''' <summary>
    ''' Styles grdCustomer by column position, which must match the SELECT order in wp_Search: 0
    ''' cusID, 1 cusName, 2 cusContactPerson, 3 cusAddress, 4 cusEmail, 5 cusWebsite, 6 cusTelNo, 7
    ''' cusMobileNo, 8 Customer Type, 9 Region, 10 cusFaxNo, 11 cusRemarks, 12 cusIsActive, 13 team
    ''' name. Reordering or removing a selected column would style the wrong field or fail on a
    ''' missing index.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' Only the header font is set here; row cells keep the grid's default font.
            grdCustomer.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdCustomer
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 120
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Contact Person"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 150
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).Visible = False
                .Columns(4).Visible = False
                .Columns(5).Visible = False

                .Columns(6).HeaderText = "Telephone"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 120
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Lite and Basic editions hide the mobile column; every other edition shows it as
                ' a read-only column.
                If (lg_Edition = enumEdition.Lite Or lg_Edition = enumEdition.Basic) Then
                    .Columns(7).Visible = False
                Else
                    .Columns(7).HeaderText = "Mobile"
                    .Columns(7).ReadOnly = True
                    .Columns(7).Resizable = DataGridViewTriState.True
                    .Columns(7).Width = 120
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(8).Visible = False
                ' Region follows the same edition rule as mobile.
                If (lg_Edition = enumEdition.Lite Or lg_Edition = enumEdition.Basic) Then
                    .Columns(9).Visible = False
                Else
                    .Columns(9).HeaderText = "Region"
                    .Columns(9).ReadOnly = True
                    .Columns(9).Resizable = DataGridViewTriState.True
                    .Columns(9).Width = 180
                    .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                ' Only Enterprise shows the team column. Other editions still get a column 13
                ' because their query selects an empty Team value, so this index always exists.
                If lg_Edition = enumEdition.Enterprise Then
                    .Columns(13).HeaderText = "Team"
                    .Columns(13).ReadOnly = True
                    .Columns(13).Resizable = DataGridViewTriState.True
                    .Columns(13).Width = 180
                    .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(13).Visible = False
                End If
            End With
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles grdCustomerContact by the column order created in wp_TableFormatCustomerContact: the
    ''' three ID columns and IsDeleted are hidden, and the six contact fields are shown read-only at
    ''' 150 wide.
    ''' </summary>
    Private Sub wp_AddTableStyleCustomerContact()
        Cursor = Cursors.WaitCursor
        Try
            ' The contact grid uses a regular header font, unlike the bold header on the customer
            ' grid.
            grdCustomerContact.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            With grdCustomerContact
                .Columns(0).Visible = False
                .Columns(0).HeaderText = "CContactStaticID"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).Visible = False
                .Columns(1).HeaderText = "cusID"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Visible = False
                .Columns(2).HeaderText = "cConID"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Name"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Designation"
                .Columns(4).Width = 150
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Mobile"
                .Columns(5).Width = 150
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Telephone No"
                .Columns(6).Width = 150
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).ReadOnly = True
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Email ID"
                .Columns(7).Width = 150
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).ReadOnly = True
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Address"
                .Columns(8).Width = 150
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).ReadOnly = True
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).Visible = False
                .Columns(9).HeaderText = "IsDeleted"
                .Columns(9).Width = 150
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after the Try block, so the arrow cursor is restored whether or not styling
        ' raised an error.
        Cursor = Cursors.Arrow
    End Sub
#End Region
#Region "Table Format Procedures"

    ''' <summary>
    ''' Creates an empty contact table with a fixed schema and binds it to the contact grid. The
    ''' column order here sets the indexes used by wp_AddTableStyleCustomerContact.
    ''' </summary>
    Private Sub wp_TableFormatCustomerContact()
        Try
            ' A new DataTable replaces any previous one, so contact rows held before this call are
            ' no longer bound to the grid.
            wodt_CustomerContact = New DataTable
            wodt_CustomerContact.Columns.Add.ColumnName = "CContactStaticID"
            wodt_CustomerContact.Columns("CContactStaticID").DataType = GetType(System.Int64)
            ' CContactStaticID is the key and auto-increments from 1, so each added row gets a
            ' local key 1, 2, 3 and so on without the caller supplying one.
            wodt_CustomerContact.PrimaryKey = New DataColumn() {wodt_CustomerContact.Columns("CContactStaticID")}
            wodt_CustomerContact.Columns("CContactStaticID").AutoIncrement = True
            wodt_CustomerContact.Columns("CContactStaticID").AutoIncrementSeed = 1

            wodt_CustomerContact.Columns.Add.ColumnName = "cusID"
            wodt_CustomerContact.Columns("cusID").DataType = GetType(System.Int64)
            ' Both ID columns default to 0, so a row added without them carries 0 until a value is
            ' assigned.
            wodt_CustomerContact.Columns("cusID").DefaultValue = 0

            wodt_CustomerContact.Columns.Add.ColumnName = "cConID"
            wodt_CustomerContact.Columns("cConID").DataType = GetType(System.Int64)
            wodt_CustomerContact.Columns("cConID").DefaultValue = 0

            wodt_CustomerContact.Columns.Add.ColumnName = "cConName"
            wodt_CustomerContact.Columns("cConName").DataType = GetType(System.String)
            ' String columns default to empty text rather than DBNull, so reading a field the user
            ' left blank gives "".
            wodt_CustomerContact.Columns("cConName").DefaultValue = ""

            wodt_CustomerContact.Columns.Add.ColumnName = "cConDesignation"
            wodt_CustomerContact.Columns("cConDesignation").DataType = GetType(System.String)
            wodt_CustomerContact.Columns("cConDesignation").DefaultValue = ""

            wodt_CustomerContact.Columns.Add.ColumnName = "cConMobile"
            wodt_CustomerContact.Columns("cConMobile").DataType = GetType(System.String)
            wodt_CustomerContact.Columns("cConMobile").DefaultValue = ""

            wodt_CustomerContact.Columns.Add.ColumnName = "cConTelephone"
            wodt_CustomerContact.Columns("cConTelephone").DataType = GetType(System.String)
            wodt_CustomerContact.Columns("cConTelephone").DefaultValue = ""

            wodt_CustomerContact.Columns.Add.ColumnName = "cConEmailID"
            wodt_CustomerContact.Columns("cConEmailID").DataType = GetType(System.String)
            wodt_CustomerContact.Columns("cConEmailID").DefaultValue = ""

            wodt_CustomerContact.Columns.Add.ColumnName = "cConAddress"
            wodt_CustomerContact.Columns("cConAddress").DataType = GetType(System.String)
            wodt_CustomerContact.Columns("cConAddress").DefaultValue = ""

            ' IsDeleted lets a row be flagged without being removed from the table.
            wodt_CustomerContact.Columns.Add.ColumnName = "IsDeleted"
            wodt_CustomerContact.Columns("IsDeleted").DataType = GetType(System.Boolean)
            wodt_CustomerContact.Columns("IsDeleted").DefaultValue = False

            ' Grid binding to a DataTable goes through its DefaultView, so this filter hides any
            ' row with IsDeleted set to True while the row stays in wodt_CustomerContact.
            wodt_CustomerContact.DefaultView.RowFilter = "IsDeleted=false"
            grdCustomerContact.DataSource = wodt_CustomerContact
        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Resets the cursor even though this method never sets the wait cursor.
        Cursor = Cursors.Arrow
    End Sub

#End Region
#Region "Common Procedures and Functions - ITransaction"
#Region "Form Level"
#Region "Button Procedures"
#End Region
#Region "Rights Related Procedures"
    ''' <summary>
    ''' A profile ID of -1 skips the module rights check and leaves New, Save and Delete as they
    ''' were. For other profiles, wf_CheckModuleRights is passed bw_Add, bw_Modify and bw_Delete,
    ''' and those flags are read right after the call.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            Dim lb_View As Boolean
            Dim ls_SQL As String
            If ObjectForm.gl_ProfileID <> -1 Then
                Call wf_CheckModuleRights(g_enmModule.CUSTOMER, bw_Add, bw_Modify, bw_Delete)
                ' New and Save first follow bw_Add.
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                End If
                ' This second test only repeats what the first block already set. Save therefore
                ' ends up tracking bw_Add alone: Add True with Modify False leaves Save enabled,
                ' and Add False with Modify True leaves it disabled.
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify And bw_Add Then
                    btnSave.Enabled = True
                End If
                If bw_Delete = False Then
                    btnDelete.Enabled = False
                ElseIf bw_Delete Then
                    btnDelete.Enabled = True
                End If
            End If
            ' The view right of the TEAM module, not the customer module, controls the customer
            ' type and region buttons. This query runs for every profile, including -1.
            ls_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.TEAM & " AND profID = " & ObjectForm.gl_ProfileID
            ' The single value from the query is converted with CBool, so a True value enables
            ' both add buttons and anything else disables them.
            lb_View = CBool(clsDataStore.Access.GetSingleValue(ls_SQL))
            If lb_View Then
                btnAddCustomerType.Enabled = True
                btnAddRegion.Enabled = True
            Else
                btnAddCustomerType.Enabled = False
                btnAddRegion.Enabled = False
            End If

            ' The add-team button copies the enabled state of the main form's team menu tool, so
            ' it stays in step with that menu.
            btnAddTeam.Enabled = BasCommon.ow_Main.utmMenu.Tools("mnuTeam").SharedProps.Enabled

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
#Region "Data Handling - Procedures "
    ''' <summary>
    ''' Picks a base query by edition, adds filters from the search boxes unless showAll is True,
    ''' then sorts, binds and restyles the grid. A rejected search string stops the method before
    ''' the grid is touched.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        Cursor = Cursors.WaitCursor
        ' The builder holds the base query plus each condition added below, and GetQuery returns
        ' the combined SQL.
        Dim lo_Builder As New ClsConditionBuilder
        Dim ls_SQL As String
        Try
            ' Enterprise joins Team for the team name. Other editions select '' AS Team instead,
            ' so both queries return the same fourteen columns for wp_AddTableStyles.
            If lg_Edition = enumEdition.Enterprise Then
                ls_SQL = " SELECT cusID,cusName,cusContactPerson,cusAddress,cusEmail,cusWebsite,cusTelNo, " &
                         "cusMobileNo,usrType.usrcName AS [Customer Type],usr.usrcName AS [Region],cusFaxNo," &
                         "cusRemarks,cusIsActive, Team.tName " &
                         " FROM ((Customer LEFT JOIN usrChild AS usr ON Customer.cusRegion_usrcID = usr.usrcID) LEFT JOIN usrChild AS usrType ON Customer.cusType_usrcID = usrType.usrcID) LEFT JOIN " &
                         "Team ON Team.tID=Customer.tID"
            Else
                ls_SQL = " SELECT cusID,cusName,cusContactPerson,cusAddress,cusEmail,cusWebsite,cusTelNo, " &
                         "cusMobileNo,usrType.usrcName AS [Customer Type],usr.usrcName AS [Region],cusFaxNo," &
                         "cusRemarks,cusIsActive, '' AS Team " &
                         " FROM (Customer LEFT JOIN usrChild AS usr ON Customer.cusRegion_usrcID = usr.usrcID) LEFT JOIN usrChild AS usrType ON Customer.cusType_usrcID = usrType.usrcID"
            End If
            lo_Builder.BaseQuery = ls_SQL
            ' When showAll is True, no condition is added and every customer is listed.
            If Not showAll Then
                If txtSCustName.Text <> "" Then
                    ' On a rejected string, Exit Sub leaves the Try block, so the Finally block
                    ' still restores the cursor and the grid keeps its previous rows.
                    If HasSpecialChr(txtSCustName.Text) Then
                        errProvider.SetError(txtSCustName, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                        Exit Sub
                    Else
                        errProvider.SetError(txtSCustName, "")
                    End If
                    ' Single quotes are doubled before the value goes into the SQL text, and the
                    ' name is matched with a Contains comparison.
                    lo_Builder.Add("cusName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSCustName.Text.Replace("'", "''"), Nothing, True)
                Else
                    errProvider.SetError(txtSCustName, "")
                End If

                If txtSearchValue.Text <> "" Then
                    If HasSpecialChr(txtSearchValue.Text) Then
                        errProvider.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                        Exit Sub
                    Else
                        errProvider.SetError(txtSearchValue, "")
                    End If
                    ' The selected code picks the column to search: 1 contact person, 2 address, 3
                    ' telephone, 4 mobile, 5 fax, 6 email, 7 website, 8 tax, 9 remarks. Any other
                    ' value adds no condition.
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            lo_Builder.Add("Customer.cusContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 2
                            lo_Builder.Add("Customer.cusAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 3
                            lo_Builder.Add("Customer.cusTelNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 4
                            lo_Builder.Add("Customer.cusMobileNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 5
                            lo_Builder.Add("Customer.cusFaxNo", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 6
                            lo_Builder.Add("Customer.cusEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 7
                            lo_Builder.Add("Customer.cusWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 8
                            ' cusTax can be used as a filter even though it is not in the selected
                            ' column list.
                            lo_Builder.Add("Customer.cusTax", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 9
                            lo_Builder.Add("Customer.cusRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End Select
                End If

                ' This filter applies only when a value is chosen in cboSearchValue.
                ' cboSearchCombo then decides which ID it is compared with as a number: 1 customer
                ' type, 2 region, 3 team.
                If Not IsNothing(cboSearchValue.SelectedValue) Then
                    Select Case cboSearchCombo.SelectedValue
                        Case 1
                            lo_Builder.Add("cusType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 2
                            lo_Builder.Add("cusRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 3
                            lo_Builder.Add("Customer.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    End Select
                End If
            End If
            ' ORDER BY is added after GetQuery so that it comes after any WHERE conditions built
            ' into the query.
            ls_SQL = lo_Builder.GetQuery
            ls_SQL &= " ORDER BY CusName"
            wp_FillSearchData(ls_SQL)
            ' Styling must follow the binding, because setting DataSource again rebuilds the
            ' grid's columns and drops earlier column settings.
            wp_AddTableStyles()
            Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The Finally block runs on success, on error and on an early Exit Sub, so the cursor
            ' always ends as the arrow.
            ls_SQL = Nothing
            lo_Builder = Nothing
            Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing unless wf_Isvalid passes. A wl_CusID of 0 means no customer is loaded, so the
    ''' record is added; otherwise the loaded customer is edited.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_Isvalid Then
                If wl_CusID = 0 Then
                    'New record
                    wp_Add()
                Else
                    'Existing record
                    wp_Edit()
                End If
                ' The confirmation and refresh run only if wp_Add or wp_Edit did not throw. On an
                ' error, the catch shows the message and the form keeps its entries.
                MsgBox("Customer Saved.", MsgBoxStyle.Information, "SalesTracker")
                wp_Fill()
                wp_Clear()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' After a grid row is picked, Save follows bw_Modify alone, since the user is now editing an
    ''' existing customer. A profile of -1 leaves Save unchanged.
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
    ''' The parameter has no declared type, so it takes the SQL text as an Object.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            grdCustomer.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            ' Clears the default first-row selection, so no customer looks selected until the user
            ' clicks one.
            grdCustomer.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
#End Region
#End Region

End Class
