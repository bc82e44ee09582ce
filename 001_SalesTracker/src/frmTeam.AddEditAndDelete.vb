' Adds, edits, deletes and lists teams for this form by building SQL text from the form's controls
' and running it through a clsDataStore.Access.Transaction. wp_Add and wp_Edit read the same
' fields and write the Team row. They then walk three in-memory tables (odt_TeamMembers,
' wo_TeamProducts, wo_TeamBrands) and apply only rows flagged IsDirty, all in one transaction that
' is rolled back on any exception. After a successful commit, each write path calls wp_Fill,
' wp_Clear and wp_AddTableStyles in that order. wl_TeamID is the shared state: wp_Add sets it from
' the insert, wp_Edit and wp_Delete use it as the target team, and wp_Clear resets it to 0.
Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' The Team insert must run before the child inserts, because its return value, stored in
    ''' wl_TeamID, becomes the tID of every TeamEmployee, TeamProducts and TeamBrands row written
    ''' below.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        ' The transaction object is created outside the Try so that the Catch block can still
        ' reach it to roll back.
        Dim lo_Trans As New clsDataStore.Access.Transaction
        Try
            ' Using .Date drops the time of day, and the quotes are added here, so the value can
            ' be spliced into the SQL as a complete literal in yyyy-MM-dd form.
            Dim ls_CreatedDate As String = "'" + Format(Me.dtpCreatedOn.Value.Date, "yyyy-MM-dd") + "'"
            Dim ls_TeamName As String
            If Me.txtTeamName.Text = "" Then
                ls_TeamName = ""
            Else
                ' Each single quote is doubled so the text stays inside its SQL string literal, so
                ' it's becomes it''s. Trim then removes leading and trailing spaces.
                ls_TeamName = Trim(Me.txtTeamName.Text.Replace("'", "''"))
            End If
            ' With no owner selected, 0 is stored. The value is held as a String and is later
            ' wrapped in quotes inside the SQL.
            Dim ll_OwnerID As String
            If IsNothing(Me.cboOwner.SelectedValue) Then
                ll_OwnerID = 0
            Else
                ll_OwnerID = Me.cboOwner.SelectedValue
            End If
            Dim ls_Remarks As String
            If Me.txtRemarks.Text = "" Then
                ls_Remarks = ""
            Else
                ls_Remarks = Trim(Me.txtRemarks.Text.Replace("'", "''"))
            End If
            Dim ll_tType_usrcID As Long
            ' With no type selected, 0 is used. Unlike the owner, this value goes into the SQL
            ' unquoted.
            If IsNothing(Me.cboType.SelectedValue) Then
                ll_tType_usrcID = 0
            Else
                ll_tType_usrcID = Me.cboType.SelectedValue
            End If
            ' Converting CheckState to Boolean gives False only for Unchecked. Checked and
            ' Indeterminate both give True.
            Dim lb_ShowAllProduct As Boolean = Me.chkShowAllProducts.CheckState
            Dim lb_ShowAllBrand As Boolean = Me.chkShowAllBrands.CheckState
            Dim ls_ReportName As String
            If Me.txtReportName.Text = "" Then
                ls_ReportName = ""
            Else
                ls_ReportName = Trim(Me.txtReportName.Text.Replace("'", "''"))
            End If
            Dim ls_ReportAddress As String
            If Me.txtReportAddress.Text = "" Then
                ls_ReportAddress = ""
            Else
                ls_ReportAddress = Trim(Me.txtReportAddress.Text.Replace("'", "''"))
            End If
            Dim ls_ReportContact As String
            If Me.txtReportContact.Text = "" Then
                ls_ReportContact = ""
            Else
                ls_ReportContact = Trim(Me.txtReportContact.Text.Replace("'", "''"))
            End If
            Dim ls_ReportTaxNo As String
            If Me.txtReportTaxNo.Text = "" Then
                ls_ReportTaxNo = ""
            Else
                ls_ReportTaxNo = Trim(Me.txtReportTaxNo.Text.Replace("'", "''"))
            End If
            ' Every statement from here up to CommitTransaction belongs to one transaction. The
            ' control values above are read before it begins.
            lo_Trans.BeginTransaction()
            ' tIsActive receives the numeric value of chkIsActive.CheckState inside quotes. The
            ' two show-all flags are formatted by ClsValueParser.BooleanValue and are not quoted.
            wl_TeamID = lo_Trans.InsertStatement(" INSERT INTO Team(tName, empID, tCreatedDate, tRemarks,tIsActive,tType_usrcID,tShowAllProduct,tShowAllBrand,tReportName,tReportAddress,tReportContact,tReportTaxNo)" & _
                                                        " VALUES('" & ls_TeamName & "', '" & ll_OwnerID & "'," & _
                                                        " " & ls_CreatedDate & ", '" & ls_Remarks & "','" & Me.chkIsActive.CheckState & "'," & ll_tType_usrcID & "," & _
                                                        " " & ClsValueParser.BooleanValue(lb_ShowAllProduct) & "," & ClsValueParser.BooleanValue(lb_ShowAllBrand) & "," & " '" & ls_ReportName & "','" & ls_ReportAddress & "','" & _
                                                        ls_ReportContact & "','" & ls_ReportTaxNo & "' )")
            Dim ll_empID As Long
            ' For a new team, a member row is inserted only if it is dirty and not deleted. A
            ' dirty row that is already marked deleted was never stored, so it is skipped. Rows
            ' that are not dirty are ignored.
            For Each ldr_Data As DataRow In odt_TeamMembers.Rows
                If ldr_Data("IsDirty") = True Then
                    If ldr_Data("IsDeleted") = False Then
                        ll_empID = lo_Trans.InsertStatement(" INSERT INTO TeamEmployee(tID,empID) VALUES('" & wl_TeamID & "','" & ldr_Data("empID") & "')")
                    End If
                End If
            Next
            Dim ldr_Data_Product As DataRow
            Dim ll_prodID As Long
            ' Products follow the same dirty and not-deleted rule as members, linking each prodID
            ' to the new wl_TeamID.
            For Each ldr_Data_Product In wo_TeamProducts.Rows
                If ldr_Data_Product("IsDirty") = True Then
                    ll_prodID = ldr_Data_Product("prodID")

                    If ldr_Data_Product("IsDeleted") = False Then
                        Dim ls_InsertProduct As String = "INSERT INTO TeamProducts(tID,prodID) " & _
                                                        "VALUES(" & wl_TeamID & "," & ll_prodID & ")"
                        Dim ll_tpID As Long = lo_Trans.InsertStatement(ls_InsertProduct)
                    End If
                End If
            Next

            Dim ldr_Data_Brand As DataRow
            Dim ll_bndID As Long
            ' Brands follow the same rule, linking each bndID to the new wl_TeamID.
            For Each ldr_Data_Brand In wo_TeamBrands.Rows
                If ldr_Data_Brand("IsDirty") = True Then
                    ll_bndID = ldr_Data_Brand("bndID")

                    If ldr_Data_Brand("IsDeleted") = False Then
                        Dim ls_InsertBrand As String = "INSERT INTO TeamBrands(tID,bndID) " & _
                                                        "VALUES(" & wl_TeamID & "," & ll_bndID & ")"
                        Dim ll_tbID As Long = lo_Trans.InsertStatement(ls_InsertBrand)
                    End If
                End If
            Next
            ' The form is refreshed only after the commit. wp_Fill reloads the grid and combos
            ' first, then wp_Clear resets the inputs and the child tables.
            lo_Trans.CommitTransaction()
            MsgBox("Team Saved.",  MsgBoxStyle.Information, "SalesTracker")
            Me.wp_Fill()
            Me.wp_Clear()
            wp_AddTableStyles()
        Catch ex As Exception
            ' If any statement fails, every insert made so far is undone, so a team is never left
            ' without its member, product or brand links.
            lo_Trans.RollbackTransaction()
            MsgBox(ex.Message,  MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the form back into new-team state. Setting wl_TeamID to 0 means no stored team is
    ''' selected.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            wl_TeamID = 0
            Me.odt_TeamMembers.Clear()
            Me.txtTeamName.Text = ""
            Me.txtRemarks.Text = ""
            Me.dtpCreatedOn.Value = Today
            If Me.cboOwner.Items.Count > 0 Then
                ' Selecting index 0 and then -1 leaves the owner combo with nothing chosen.
                ' SelectedValue is then Nothing, so a later save writes owner 0.
                Me.cboOwner.SelectedIndex = 0
                Me.cboOwner.SelectedIndex = -1
            End If
            Me.chkIsActive.CheckState = CheckState.Checked
            Me.txtTeamName.Focus()
            Me.cboType.SelectedIndex = -1
            Me.errProvider.SetError(Me.txtTeamName, "")
            Me.errProvider.SetError(Me.cboOwner, "")
            Me.errProvider.SetError(Me.grdTeamMember, "")
            Me.errProvider.SetError(Me.grdTeam, "")
            Me.errProvider.SetError(Me.grdProducts, "")
            Me.errProvider.SetError(Me.grdBrands, "")
            ' The full reload through wp_Fill happens only when wb_Reload_AssignEmp is set. The
            ' flag is then reset, so one request triggers one reload.
            If wb_Reload_AssignEmp = True Then
                wp_Fill()
                wb_Reload_AssignEmp = False
            End If
            ' The team-type combo is refilled only when wb_Reload_Type is set, and the flag is
            ' reset afterwards.
            If wb_Reload_Type = True Then
                wp_FillCombo_TeamType()
                wb_Reload_Type = False
            End If
            ' Clearing the product and brand tables discards any pending dirty rows, so they are
            ' not applied to the next saved team.
            wo_TeamProducts.Clear()
            wo_TeamBrands.Clear()
            Me.chkShowAllProducts.Checked = False
            Me.chkShowAllBrands.Checked = False
            Me.chkControlPanel.Checked = False
            Me.txtReportName.Text = ""
            Me.txtReportAddress.Text = ""
            Me.txtReportContact.Text = ""
            Me.txtReportTaxNo.Text = ""
            ' The total count is refreshed only when lg_Edition equals 5.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message,  MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the team identified by wl_TeamID, together with its member, product and brand links.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lo_Trans As New clsDataStore.Access.Transaction

        Try
            Dim li_Ret As Integer
            lo_Trans.BeginTransaction()
            ' Member, product and brand rows for the team are removed before the Team row, and all
            ' deletes share one transaction.
            li_Ret = lo_Trans.DeleteStatement(" DELETE FROM TeamEmployee WHERE tID=" & wl_TeamID)
            li_Ret = lo_Trans.DeleteStatement(" DELETE FROM TeamProducts WHERE tID=" & wl_TeamID)
            li_Ret = lo_Trans.DeleteStatement(" DELETE FROM TeamBrands WHERE tID=" & wl_TeamID)
            li_Ret = lo_Trans.DeleteStatement("DELETE FROM Team WHERE tID=" & wl_TeamID)
            lo_Trans.CommitTransaction()
            ' li_Ret holds only the count from the last statement, the Team delete. If wl_TeamID
            ' matches no Team row, the transaction still commits, but no message appears and the
            ' form is not reset.
            If li_Ret > 0 Then
                MsgBox("Team Deleted.", MsgBoxStyle.Information)
                wp_Fill()
                wp_Clear()
                wp_AddTableStyles()
            End If
        Catch ex As Exception
            ' A failure in any of the four deletes undoes all of them, so no team is left with
            ' only some of its links removed.
            lo_Trans.RollbackTransaction()
            MsgBox(ex.Message,  MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rewrites the Team row for wl_TeamID, then reconciles each dirty child row by its flags and
    ''' key: deleted rows are removed, new rows are inserted, and existing rows are updated.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lo_Trans As New clsDataStore.Access.Transaction
        Try
            Dim ls_CreatedDate As String = "'" + Format(Me.dtpCreatedOn.Value.Date, "yyyy-MM-dd") + "'"
            Dim ls_TeamName As String
            If Me.txtTeamName.Text = "" Then
                ls_TeamName = ""
            Else
                ls_TeamName = Trim(Me.txtTeamName.Text.Replace("'", "''"))
            End If
            Dim ll_OwnerID As String
            If IsNothing(Me.cboOwner.SelectedValue) Then
                ll_OwnerID = 0
            Else
                ll_OwnerID = Me.cboOwner.SelectedValue
            End If
            Dim ls_Remarks As String
            If Me.txtRemarks.Text = "" Then
                ls_Remarks = ""
            Else
                ls_Remarks = Trim(Me.txtRemarks.Text.Replace("'", "''"))
            End If
            Dim ll_tType_usrcID As Long
            If IsNothing(Me.cboType.SelectedValue) Then
                ll_tType_usrcID = 0
            Else
                ll_tType_usrcID = Me.cboType.SelectedValue
            End If
            Dim lb_ShowAllProduct As Boolean = Me.chkShowAllProducts.CheckState
            Dim lb_ShowAllBrand As Boolean = Me.chkShowAllBrands.CheckState
            Dim ls_ReportName As String
            If Me.txtReportName.Text = "" Then
                ls_ReportName = ""
            Else
                ls_ReportName = Trim(Me.txtReportName.Text.Replace("'", "''"))
            End If
            Dim ls_ReportAddress As String
            If Me.txtReportAddress.Text = "" Then
                ls_ReportAddress = ""
            Else
                ls_ReportAddress = Trim(Me.txtReportAddress.Text.Replace("'", "''"))
            End If
            Dim ls_ReportContact As String
            If Me.txtReportContact.Text = "" Then
                ls_ReportContact = ""
            Else
                ls_ReportContact = Trim(Me.txtReportContact.Text.Replace("'", "''"))
            End If
            Dim ls_ReportTaxNo As String
            If Me.txtReportTaxNo.Text = "" Then
                ls_ReportTaxNo = ""
            Else
                ls_ReportTaxNo = Trim(Me.txtReportTaxNo.Text.Replace("'", "''"))
            End If
            lo_Trans.BeginTransaction()
            ' Every Team column is overwritten with the current control values, formatted the same
            ' way as in wp_Add. Only the row whose tID equals wl_TeamID is affected.
            lo_Trans.UpdateStatement(" UPDATE Team SET tName='" & ls_TeamName & "'," & _
                                     " empID = '" & ll_OwnerID & "'," & _
                                     " tCreatedDate = " & ls_CreatedDate & "," & _
                                     " tRemarks ='" & ls_Remarks & "'," & _
                                     " tIsActive = '" & Me.chkIsActive.CheckState & "'," & _
                                     " tType_usrcID=" & ll_tType_usrcID & "," & _
                                     " tShowAllProduct= " & ClsValueParser.BooleanValue(lb_ShowAllProduct) & ", " & _
                                     " tShowAllBrand= " & ClsValueParser.BooleanValue(lb_ShowAllBrand) & ", " & _
                                     " tReportName= '" & ls_ReportName & "'," & _
                                     " tReportAddress= '" & ls_ReportAddress & "'," & _
                                     " tReportContact= '" & ls_ReportContact & "'," & _
                                     " tReportTaxNo= '" & ls_ReportTaxNo & "'" & _
                                     " WHERE tID = " & wl_TeamID)
            Dim ll_empID As Long
            ' Member rows are keyed on their tID value. For example, a dirty row with tID 0 and
            ' empID 7 is new and is inserted under wl_TeamID. A dirty row with tID above 0 is
            ' updated by teID, or deleted by teID if it is marked IsDeleted.
            For Each ldr_Data As DataRow In odt_TeamMembers.Rows
                If ldr_Data("IsDirty") = True Then
                    If ldr_Data("IsDeleted") = True Then
                        ' A deleted member row whose tID is 0 was never stored, so nothing is sent
                        ' to the database for it.
                        If ldr_Data("tID") > 0 Then
                            lo_Trans.DeleteStatement("DELETE FROM TeamEmployee WHERE teID = " & ldr_Data("teID"))
                        End If
                    Else
                        If ldr_Data("tID") = 0 Then
                            ll_empID = lo_Trans.InsertStatement(" INSERT INTO TeamEmployee(tID,empID) VALUES('" & wl_TeamID & "','" & ldr_Data("empID") & "')")
                        ElseIf ldr_Data("tID") > 0 Then
                            ' An existing member row is rewritten with its own stored tID and
                            ' empID, located by teID.
                            lo_Trans.UpdateStatement(" UPDATE TeamEmployee SET tID = '" & ldr_Data("tID") & "'," & _
                                                     " empID = '" & ldr_Data("empID") & "'" & _
                                                     " WHERE teID = " & ldr_Data("teID") & " ")
                        End If
                    End If
                End If
            Next

            Dim ldr_Data_Product As DataRow
            Dim ll_prodID As Long
            Dim ls_Query As String
            ' Product rows use tpID instead: 0 means not yet stored, so the row is inserted, and a
            ' positive value is updated or deleted by tpID. Updates also set tID to wl_TeamID.
            For Each ldr_Data_Product In wo_TeamProducts.Rows
                If ldr_Data_Product("IsDirty") = True Then
                    ll_prodID = ldr_Data_Product("prodID")

                    If ldr_Data_Product("IsDeleted") = True Then
                        If ldr_Data_Product("tpID") > 0 Then
                            ls_Query = "DELETE FROM TeamProducts WHERE tpID = " & ldr_Data_Product("tpID")
                            lo_Trans.DeleteStatement(ls_Query)
                        End If
                    Else

                        If ldr_Data_Product("tpID") = 0 Then
                            Dim ls_InsertProduct As String = "INSERT INTO TeamProducts(tID,prodID) " & _
                                                            "VALUES(" & wl_TeamID & "," & ll_prodID & ")"
                            Dim ll_tpID As Long = lo_Trans.InsertStatement(ls_InsertProduct)
                        ElseIf ldr_Data_Product("tpID") > 0 Then
                            ls_Query = "UPDATE TeamProducts SET tID = " & wl_TeamID & _
                                       ",prodID = " & ll_prodID & "" & _
                                       " WHERE tpID = " & ldr_Data_Product("tpID") & " "
                            lo_Trans.UpdateStatement(ls_Query)
                        End If
                    End If
                End If
            Next

            Dim ldr_Data_Brand As DataRow
            Dim ll_bndID As Long
            ' Brand rows follow the same pattern as products, keyed on tbID.
            For Each ldr_Data_Brand In wo_TeamBrands.Rows
                If ldr_Data_Brand("IsDirty") = True Then
                    ll_bndID = ldr_Data_Brand("bndID")

                    If ldr_Data_Brand("IsDeleted") = True Then
                        If ldr_Data_Brand("tbID") > 0 Then
                            ls_Query = "DELETE FROM TeamBrands WHERE tbID = " & ldr_Data_Brand("tbID")
                            lo_Trans.DeleteStatement(ls_Query)
                        End If
                    Else
                        If ldr_Data_Brand("tbID") = 0 Then
                            Dim ls_InsertBrand As String = "INSERT INTO TeamBrands(tID,bndID) " & _
                                                            "VALUES(" & wl_TeamID & "," & ll_bndID & ")"
                            Dim ll_tpID As Long = lo_Trans.InsertStatement(ls_InsertBrand)
                        ElseIf ldr_Data_Brand("tbID") > 0 Then
                            ls_Query = "UPDATE TeamBrands SET tID = " & wl_TeamID & _
                                       ",bndID = " & ll_bndID & "" & _
                                       " WHERE tbID = " & ldr_Data_Brand("tbID") & " "
                            lo_Trans.UpdateStatement(ls_Query)
                        End If
                    End If
                End If
            Next
            ' The commit comes after the Team update and all three child loops, so either every
            ' change is saved or none of them is.
            lo_Trans.CommitTransaction()
            MsgBox("Team Saved.",  MsgBoxStyle.Information, "SalesTracker")
            Me.wp_Fill()
            Me.wp_Clear()
            wp_AddTableStyles()
        Catch ex As Exception
            ' Rolling back discards the Team update and any child changes already sent in this
            ' transaction.
            lo_Trans.RollbackTransaction()
            MsgBox(ex.Message,  MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads only active teams into grdTeam, sorted by name. The LEFT JOIN keeps a team whose empID
    ''' has no matching Employee row, and its empName then comes back empty.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ls_sql As String
            ls_sql = " SELECT Team.tID,Team.tName, Team.empID, Team.tCreatedDate,Employee.empName, Team.tIsActive " & _
                     " FROM Team LEFT JOIN Employee ON Team.empID = Employee.empID " & _
                     " WHERE Team.tIsActive =" & ClsValueParser.BooleanValue(True) & _
                     " order by team.tname"
            Me.grdTeam.DataSource = clsDataStore.Access.FillStatement(ls_sql)

            ' The same active-employee query feeds both owner combos. FillStatement is called once
            ' for each combo, and each combo is bound to the result of its own call.
            ls_sql = " SELECT empID, empName FROM Employee" & _
                     " WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & _
                     " ORDER BY empName"
            Me.cboOwner.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboOwner.DisplayMember = "empName"
            ' With ValueMember set to empID, SelectedValue returns the employee ID that wp_Add and
            ' wp_Edit write into Team.empID.
            Me.cboOwner.ValueMember = "empID"
            If Me.cboOwner.Items.Count > 0 Then
                Me.cboOwner.SelectedIndex = 0
                Me.cboOwner.SelectedIndex = -1
            End If

            ' The second owner combo gets the same empName and empID binding, and is likewise left
            ' with no selection.
            Me.cboSOwnerName.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            Me.cboSOwnerName.DisplayMember = "empName"
            Me.cboSOwnerName.ValueMember = "empID"
            If Me.cboSOwnerName.Items.Count > 0 Then
                Me.cboSOwnerName.SelectedIndex = 0
                Me.cboSOwnerName.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message,  MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
