Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Private Variables"

#End Region

#Region "Transactions"

    ''' <summary>
    ''' Saves the form as a new customer plus its contact rows in one transaction. Either the master
    ''' row and all contacts are stored, or on any exception the rollback undoes them all. The error
    ''' is shown in a message box and is not rethrown.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        ' This single Transaction object carries every statement below. BeginTransaction must run
        ' before the first statement, and the work ends with CommitTransaction on success or
        ' RollbackTransaction in the Catch.
        Dim _TX As New clsDataStore.Access.Transaction
        Dim lngCreatedCusConId As Long
        Dim lngRegionID As Long
        Dim lngType As Long
        Dim lngTeamID As Long
        Dim strName As String
        Dim strRemarks As String
        Dim strTax As String
        Dim strFaxNo As String
        Dim strAddress As String
        Dim strTelephone As String
        Dim strMobile As String
        Dim strEmailID As String
        Dim strWebsite As String
        Dim strContactPerson As String

        Try
            '-----------------------------------------------------------------------------------
            ' Begin the transaction (Insert in Master and Child - All or Nothing concept)
            '-----------------------------------------------------------------------------------
            _TX.BeginTransaction()

            ' Each text value is trimmed and has every single quote doubled so it can sit between
            ' the quotes of the SQL literal; for example it's becomes it''s. A blank box gives an
            ' empty string, which is written as '' rather than NULL.
            If txtCusName.Text = "" Then strName = "" Else strName = Trim(txtCusName.Text.Replace("'", "''"))
            If txtContactPerson.Text = "" Then strContactPerson = "" Else strContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            If txtCusAddress.Text = "" Then strAddress = "" Else strAddress = Trim(txtCusAddress.Text.Replace("'", "''"))
            If txtCusTelephone.Text = "" Then strTelephone = "" Else strTelephone = Trim(txtCusTelephone.Text.Replace("'", "''"))
            If txtCusMobileNo.Text = "" Then strMobile = "" Else strMobile = Trim(txtCusMobileNo.Text.Replace("'", "''"))
            If txtCusEmail.Text = "" Then strEmailID = "" Else strEmailID = Trim(txtCusEmail.Text.Replace("'", "''"))
            If txtCusWebsite.Text = "" Then strWebsite = "" Else strWebsite = Trim(txtCusWebsite.Text.Replace("'", "''"))

            ' A combo with no selection yields 0, which is written as the ID. Otherwise the bound
            ' usrcID value is converted to Long.
            If IsNothing(cboCustomerType.SelectedValue) = True Then lngType = 0 Else lngType = cboCustomerType.SelectedValue
            If IsNothing(cboRegion.SelectedValue) = True Then lngRegionID = 0 Else lngRegionID = cboRegion.SelectedValue

            If txtFaxNo.Text = "" Then strFaxNo = "" Else strFaxNo = Trim(txtFaxNo.Text.Replace("'", "''"))
            ' The team combo is read in every edition, not only edition 5, and an unselected team
            ' stores 0.
            If IsNothing(cboTeam.SelectedValue) = True Then lngTeamID = 0 Else lngTeamID = cboTeam.SelectedValue
            If txtRemarks.Text = "" Then strRemarks = "" Else strRemarks = Trim(txtRemarks.Text.Replace("'", "''"))
            ' Unlike the other boxes, tax is tested after trimming. The result is the same either
            ' way: a box holding only spaces becomes an empty string.
            If Trim(txtTax.Text) = "" Then strTax = "" Else strTax = Trim(txtTax.Text.Replace("'", "''"))

            '-------------------------------
            ' Insert in Master
            '-------------------------------
            wl_CusID = _TX.InsertStatement("INSERT INTO Customer " & _
                                     "(cusname,cusaddress,custelno,cusmobileno,cusemail,cuswebsite," & _
                                     "custype_usrcid,cusRegion_usrcID,cusContactPerson,cusFaxNo,cusRemarks,cusIsActive,cusTax,tID) " & _
                                     "VALUES('" & strName & "','" & strAddress & "','" & strTelephone & "','" & strMobile & "','" & strEmailID & "','" & _
                                     strWebsite & "'," & lngType & "," & lngRegionID & ",'" & strContactPerson & "','" & strFaxNo & "','" & strRemarks & "','" & chkIsActive.CheckState & "','" & strTax & "'," & lngTeamID & ")")

            '-------------------------
            ' Insert in child
            '------------------------
            Dim strCustomerCon As String
            ' The value InsertStatement returned into wl_CusID becomes the cusID of every contact
            ' row, so the master insert must run first. wl_CusID also stays set on the form after
            ' the save.
            Dim dCC As DataRow
            ' Rows flagged IsDeleted are skipped, and each remaining row becomes one INSERT. A
            ' DBNull in any of the six text columns cannot be assigned to a String. It throws, and
            ' the whole save is rolled back, customer row included.
            For Each dCC In wodt_CustomerContact.Rows
                Dim _ConName As String = dCC.Item("cConName")
                _ConName = Trim(_ConName.Replace("'", "''"))

                Dim _ConDesignation As String = dCC.Item("cConDesignation")
                _ConDesignation = Trim(_ConDesignation.Replace("'", "''"))

                Dim _ConMobile As String = dCC.Item("cConMobile")
                _ConMobile = Trim(_ConMobile.Replace("'", "''"))

                Dim _ConTelephone As String = dCC.Item("cConTelephone")
                _ConTelephone = Trim(_ConTelephone.Replace("'", "''"))

                Dim _ConEmailID As String = dCC.Item("cConEmailID")
                _ConEmailID = Trim(_ConEmailID.Replace("'", "''"))

                Dim _ConAddress As String = dCC.Item("cConAddress")
                _ConAddress = Trim(_ConAddress.Replace("'", "''"))

                If dCC.Item("IsDeleted") = False Then
                    strCustomerCon = " INSERT INTO CustomerContact(cusID,cConName,cConDesignation,cConMobile,cConTelephone, cConEmailID,cConAddress) VALUES(" & _
                                     wl_CusID & ",'" & _ConName & "','" & _ConDesignation & "','" & _ConMobile & "', '" & _ConTelephone & "','" & _
                                     _ConEmailID & "','" & _ConAddress & "')"

                    lngCreatedCusConId = _TX.InsertStatement(strCustomerCon)
                End If
            Next

            '----------------------------------------
            ' No Errors - Clear the rollback flag
            '----------------------------------------
            _TX.CommitTransaction()

        Catch ex As Exception
            '----------------------------------------------
            ' Errors in Transactions - Roll Back
            '----------------------------------------------
            _TX.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Resets the form to a blank new-customer state and reloads any lists whose reload flags were
    ''' raised. Setting wl_CusID to 0 marks the form as holding no saved customer, because wp_Edit
    ''' and wp_Delete target cusID = wl_CusID.
    ''' </summary>
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try

            txtCusName.Text = ""
            txtCusAddress.Text = ""
            txtCusEmail.Text = ""
            txtCusWebsite.Text = ""
            txtCusTelephone.Text = ""
            txtCusMobileNo.Text = ""
            txtContactPerson.Text = ""
            txtFaxNo.Text = ""
            txtRemarks.Text = ""
            txtTax.Text = ""

            ' New entries default to active.
            chkIsActive.CheckState = CheckState.Checked

            wl_CusID = 0
            ' SelectedIndex -1 leaves the combo empty, so SelectedValue is Nothing and a later
            ' save writes 0. The Items check skips a combo that has nothing bound.
            If cboRegion.Items.Count > 0 Then cboRegion.SelectedIndex = -1
            If cboCustomerType.Items.Count > 0 Then cboCustomerType.SelectedIndex = -1

            ' Team is reset only in edition 5, matching wp_Fill, which binds cboTeam only in that
            ' edition.
            If lg_Edition = 5 Then
                cboTeam.SelectedIndex = -1
            End If

            txtCusName.Focus()
            ' Empties wodt_CustomerContact, the table that wp_Add and wp_Edit loop over, so the
            ' next save sends no leftover contacts.
            wodt_CustomerContact.Clear()
            wp_CheckRightsOnLoad()

            ' Clears the markers wf_Isvalid sets on name, mobile and email, plus those on the two
            ' combos and both grids. A newly validated control needs its own line here.
            errProvider.SetError(txtCusName, "")
            errProvider.SetError(cboCustomerType, "")
            errProvider.SetError(cboRegion, "")
            errProvider.SetError(txtCusEmail, "")
            errProvider.SetError(grdCustomerContact, "")
            errProvider.SetError(grdCustomer, "")
            errProvider.SetError(txtCusMobileNo, "")

            ' Both the region and the type flag call the full wp_Fill, which also rebinds the
            ' customer grid and both combos. When both flags are set, wp_Fill runs twice. Each
            ' flag is cleared after its reload so the next clear skips it.
            If wb_Reload_Region = True Then
                wp_Fill()
                wb_Reload_Region = False
            End If

            If wb_Reload_Type = True Then
                wp_Fill()
                wb_Reload_Type = False
            End If

            ' The team list reloads on its own flag, and only in edition 5, through
            ' wp_Fill_Combo_Team rather than the full wp_Fill.
            If lg_Edition = 5 Then
                If wb_Reload_Team = True Then
                    wp_Fill_Combo_Team()
                    wb_Reload_Team = False
                End If
            End If

            If lg_Edition = 5 Then wp_TotalCount()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the customer held in wl_CusID together with all its contacts in one transaction. The
    ''' grid refresh and form clear run only after the commit. On an error, both deletes are rolled
    ''' back and the form keeps its current values.
    ''' </summary>
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim strDelSQL As String
        Dim _TX As New clsDataStore.Access.Transaction

        Try
            _TX.BeginTransaction()

            ' Both deletes key on wl_CusID, so it must hold the loaded customer. After wp_Clear it
            ' is 0.
            strDelSQL = " DELETE FROM Customer WHERE cusID=" & wl_CusID
            _TX.DeleteStatement(strDelSQL)

            strDelSQL = " DELETE FROM CustomerContact WHERE cusID=" & wl_CusID
            _TX.DeleteStatement(strDelSQL)

            _TX.CommitTransaction()

            ' wp_Fill runs before wp_Clear so the grid no longer lists the deleted customer.
            ' wp_Clear then resets wl_CusID to 0, and it may call wp_Fill again if a reload flag
            ' is set.
            wp_Fill()
            wp_Clear()

            MsgBox("Customer Deleted.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")

        Catch ex As Exception
            _TX.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the form back over customer wl_CusID and reconciles its contact rows in one
    ''' transaction, so a failure in any contact statement also undoes the customer update. Field
    ''' values are prepared exactly as in wp_Add, before the transaction begins.
    ''' </summary>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim _TX As New clsDataStore.Access.Transaction
        Dim strStatement As String
        Dim dCC As DataRow

        Try

            Dim strName As String
            Dim strAddress As String
            Dim strTelephone As String
            Dim strMobile As String
            Dim strEmail As String
            Dim strWebsite As String
            Dim strContactPerson As String
            Dim strFaxNo As String
            Dim strTax As String
            Dim strRemarks As String
            Dim lngTeamID As Long
            Dim lngCusId As Long
            Dim lngRegionID As Long
            Dim lngType As Long
            Dim lngReturn As Long

            If txtCusName.Text = "" Then strName = "" Else strName = Trim(txtCusName.Text.Replace("'", "''"))
            If txtContactPerson.Text = "" Then strContactPerson = "" Else strContactPerson = Trim(txtContactPerson.Text.Replace("'", "''"))
            If txtCusAddress.Text = "" Then strAddress = "" Else strAddress = Trim(txtCusAddress.Text.Replace("'", "''"))
            If txtCusTelephone.Text = "" Then strTelephone = "" Else strTelephone = Trim(txtCusTelephone.Text.Replace("'", "''"))
            If txtCusMobileNo.Text = "" Then strMobile = "" Else strMobile = Trim(txtCusMobileNo.Text.Replace("'", "''"))
            If txtCusEmail.Text = "" Then strEmail = "" Else strEmail = Trim(txtCusEmail.Text.Replace("'", "''"))
            If txtCusWebsite.Text = "" Then strWebsite = "" Else strWebsite = Trim(txtCusWebsite.Text.Replace("'", "''"))

            If IsNothing(cboCustomerType.SelectedValue) = True Then lngType = 0 Else lngType = cboCustomerType.SelectedValue
            If IsNothing(cboRegion.SelectedValue) = True Then lngRegionID = 0 Else lngRegionID = cboRegion.SelectedValue

            If txtFaxNo.Text = "" Then strFaxNo = "" Else strFaxNo = Trim(txtFaxNo.Text.Replace("'", "''"))
            If IsNothing(cboTeam.SelectedValue) = True Then lngTeamID = 0 Else lngTeamID = cboTeam.SelectedValue
            If txtRemarks.Text = "" Then strRemarks = "" Else strRemarks = Trim(txtRemarks.Text.Replace("'", "''"))
            If Trim(txtTax.Text) = "" Then strTax = "" Else strTax = Trim(txtTax.Text.Replace("'", "''"))

            _TX.BeginTransaction()
            '---------------------------------------
            ' Update Customer 
            '--------------------------------------
            strStatement = "Update Customer " & _
                            "Set cusName='" & strName & "'," & _
                            "cusAddress='" & strAddress & "'," & _
                            "cusTelno='" & strTelephone & "'," & _
                            "cusMobileno='" & strMobile & "'," & _
                            "cusEmail='" & strEmail & "'," & _
                            "cusWebsite='" & strWebsite & "'," & _
                            "cusType_usrcID=" & lngType & "," & _
                            "cusRegion_usrcID=" & lngRegionID & "," & _
                            "cusContactPerson='" & strContactPerson & "'," & _
                            "cusFaxNo='" & strFaxNo & "'," & _
                            "cusRemarks='" & strRemarks & "', " & _
                            "cusIsActive = '" & chkIsActive.CheckState & "', " & _
                            "cusTax='" & strTax & "', " & _
                            "tID=" & lngTeamID & " " & _
                            "Where cusID=" & wl_CusID

            ' cusIsActive receives the check state's numeric value as text, 1 when checked and 0
            ' when unchecked, the same encoding wp_Add writes.
            lngReturn = _TX.UpdateStatement(strStatement)


            ' Each row's action depends on IsDeleted and cConID, where 0 marks a contact not yet
            ' stored. For example: (12, deleted) gives a DELETE of contact 12; (0, deleted) gives
            ' nothing; (0, not deleted) gives an INSERT under wl_CusID; (7, not deleted) gives an
            ' UPDATE of contact 7. All six text columns are read before the branch, so deleted
            ' rows also need non-null values.
            For Each dCC In wodt_CustomerContact.Rows

                Dim _ConName As String = dCC.Item("cConName")
                _ConName = Trim(_ConName.Replace("'", "''"))

                Dim _ConDesignation As String = dCC.Item("cConDesignation")
                _ConDesignation = Trim(_ConDesignation.Replace("'", "''"))

                Dim _ConMobile As String = dCC.Item("cConMobile")
                _ConMobile = Trim(_ConMobile.Replace("'", "''"))

                Dim _ConTelephone As String = dCC.Item("cConTelephone")
                _ConTelephone = Trim(_ConTelephone.Replace("'", "''"))

                Dim _ConEmailID As String = dCC.Item("cConEmailID")
                _ConEmailID = Trim(_ConEmailID.Replace("'", "''"))

                Dim _ConAddress As String = dCC.Item("cConAddress")
                _ConAddress = Trim(_ConAddress.Replace("'", "''"))

                '----------------------------------------------------------------------------
                ' If the row was deleted from grid, delete from the database
                '-----------------------------------------------------------------------------
                If dCC.Item("IsDeleted") = True Then

                    ' A contact added and then removed before any save has cConID 0, so it is
                    ' dropped without any statement.
                    If dCC.Item("cConID") > 0 Then

                        strStatement = "DELETE FROM CustomerContact WHERE cConID = " & dCC.Item("cConID")
                        _TX.DeleteStatement(strStatement)
                    End If

                ElseIf dCC.Item("cConID") = 0 Then

                    strStatement = "INSERT INTO CustomerContact(cusID,cConName,cConDesignation,cConMobile,cConTelephone,cConEmailID,cConAddress) VALUES(" & _
                                    wl_CusID & ",'" & _ConName & "','" & _ConDesignation & "','" & _ConMobile & "' ,'" & _ConTelephone & "','" & _
                                     _ConEmailID & "','" & _ConAddress & "')"
                    strStatement = _TX.InsertStatement(strStatement)
                ElseIf dCC.Item("cConID") > 0 Then

                    ' The update also rewrites cusID to wl_CusID, keeping the contact tied to the
                    ' customer being saved. A negative cConID matches none of the three branches,
                    ' and its row is left untouched.
                    strStatement = "UPDATE CustomerContact " & _
                                    "SET cusID = " & wl_CusID & "," & _
                                    " cConName = '" & _ConName & "', cConDesignation='" & _ConDesignation & "'," & _
                                    " cConMobile='" & _ConMobile & "',cConTelephone ='" & _ConTelephone & "'," & _
                                    " cConEmailID='" & _ConEmailID & "',cConAddress ='" & _ConAddress & "' " & _
                                    " WHERE cConID = " & dCC.Item("cConID") & " "
                    _TX.UpdateStatement(strStatement)
                End If

            Next


            '------------------------------
            ' No Problems. Commit
            '-------------------------
            _TX.CommitTransaction()

        Catch ex As Exception
            ' This undoes the customer update and every contact change the loop made before the
            ' failure.
            _TX.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Rebinds the customer grid, the type and region lists and, in edition 5, the team list from
    ''' the database. wp_Clear and wp_Delete call it to refresh after changes. Errors are shown, not
    ''' rethrown, so a failure partway leaves the earlier controls already rebound.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim strSQLQuery As String

        Try
            ' Edition 5 adds a third LEFT JOIN for the team name. Other editions select '' AS
            ' Team, so the grid gets a team column either way. The LEFT JOINs keep customers whose
            ' region, type or team ID, including 0, has no matching row; the joined name is then
            ' null.
            If lg_Edition = 5 Then
                strSQLQuery = " SELECT cusID,cusName,cusContactPerson,cusAddress,cusEmail,cusWebsite,cusTelNo, cusMobileNo,typ.usrcName AS [Customer Type],usr.usrcName AS [Region],cusFaxNo,cusRemarks,cusIsActive,Team.tName  " & _
                        "FROM ((Customer LEFT JOIN usrChild AS usr ON Customer.cusRegion_usrcID = usr.usrcID) LEFT JOIN usrChild AS typ ON Customer.cusType_usrcID = typ.usrcID) LEFT JOIN Team ON Team.tID=Customer.tID " & _
                        "ORDER BY CusName asc"
            Else
                strSQLQuery = " SELECT cusID,cusName,cusContactPerson,cusAddress,cusEmail,cusWebsite,cusTelNo, cusMobileNo,typ.usrcName AS [Customer Type],usr.usrcName AS [Region],cusFaxNo,cusRemarks,cusIsActive,'' AS Team  " & _
                        "FROM (Customer LEFT JOIN usrChild AS usr ON Customer.cusRegion_usrcID = usr.usrcID) LEFT JOIN usrChild AS typ ON Customer.cusType_usrcID = typ.usrcID " & _
                        "ORDER BY CusName asc"
            End If

            grdCustomer.DataSource = clsDataStore.Access.FillStatement(strSQLQuery)
            wp_AddTableStyles()

            '------------
            ' Fill Type
            '-----------
            strSQLQuery = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & eUsrParent.CustomerType & "" & _
                        " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                        " ORDER BY usrcName"

            ' Only active child rows under the CustomerType parent are offered, sorted by name. A
            ' stored type that is no longer active therefore has no matching item in the list.
            cboCustomerType.DataSource = clsDataStore.Access.FillStatement(strSQLQuery)
            cboCustomerType.DisplayMember = "usrcName"
            cboCustomerType.ValueMember = "usrcID"
            ' Selecting index 0 and then -1 leaves the freshly bound combo showing no choice, so
            ' SelectedValue is Nothing and a save without a pick stores 0. Keep both assignments.
            ' Region below uses the same pair.
            If cboCustomerType.Items.Count > 0 Then
                cboCustomerType.SelectedIndex = 0
                cboCustomerType.SelectedIndex = -1
            End If

            '-------------
            ' Fill Region
            '-------------
            strSQLQuery = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & eUsrParent.Region & "" & _
                         " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                         " ORDER BY usrcName"

            cboRegion.DataSource = clsDataStore.Access.FillStatement(strSQLQuery)
            cboRegion.DisplayMember = "usrcName"
            cboRegion.ValueMember = "usrcID"
            If cboRegion.Items.Count > 0 Then
                cboRegion.SelectedIndex = 0
                cboRegion.SelectedIndex = -1
            End If

            ' The team list is filled only in edition 5, so in other editions cboTeam keeps
            ' whatever it already held.
            If lg_Edition = 5 Then
                '-------------
                ' Fill Team
                '-------------
                wp_Fill_Combo_Team()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region
    ''' <summary>
    ''' Builds the fixed list of fields the search can use in an in-memory table rather than from
    ''' the database. It then drops the fields the current edition lacks and binds the list to
    ''' cboSearchText with nothing selected.
    ''' </summary>
    Private Sub wp_FillSearchText()
        Dim _Row As DataRow
        Dim _Tbl As DataTable

        ' The wait cursor is set before the Try, and its reset after the Try runs even when an
        ' error is caught.
        Cursor = Cursors.WaitCursor

        _Tbl = New DataTable

        Try
            ' Columns.Add with no arguments creates String columns. The IDs are therefore stored
            ' as text, and SelectedValue returns, for example, "3" rather than 3.
            _Tbl.Columns.Add().ColumnName = "ID"
            _Tbl.Columns.Add().ColumnName = "SearchByText"

            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            ' Each row pairs a fixed ID with its label. The ID, not the list position, identifies
            ' the field, because the table is re-sorted by label below.
            _Row.Item("ID") = 0
            _Row.Item("SearchByText") = "(none)"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing


            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 1
            _Row.Item("SearchByText") = "Contact Person"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 2
            _Row.Item("SearchByText") = "Address"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 3
            _Row.Item("SearchByText") = "Telephone"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 4
            _Row.Item("SearchByText") = "Mobile"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 5
            _Row.Item("SearchByText") = "Fax"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 6
            _Row.Item("SearchByText") = "Email"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 7
            _Row.Item("SearchByText") = "Website"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 8
            _Row.Item("SearchByText") = "Tax No."

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Row = _Tbl.NewRow()

            _Row.Item("ID") = 9
            _Row.Item("SearchByText") = "Notes"

            _Tbl.Rows.Add(_Row)

            _Row = Nothing
            '------------------------------
            '------------------------------
            _Tbl.DefaultView.Sort = "SearchByText ASC"
            ' ToTable copies the rows in the view's sort order. The combo therefore lists them
            ' alphabetically by label while each row keeps its ID.
            _Tbl = _Tbl.DefaultView.ToTable()

            ' The numbers passed match the IDs given above: 4 Mobile, 5 Fax, 7 Website, 8 Tax No.
            ' Lite and Basic drop all four, while Enterprise, Standard and Professional drop only
            ' Fax. Any other edition keeps all ten entries.
            Select Case lg_Edition
                Case enumEdition.Lite, enumEdition.Basic
                    gp_RemoveRow_SearchCombo(_Tbl, 4)
                    gp_RemoveRow_SearchCombo(_Tbl, 5)
                    gp_RemoveRow_SearchCombo(_Tbl, 7)
                    gp_RemoveRow_SearchCombo(_Tbl, 8)

                Case enumEdition.Enterprise
                    gp_RemoveRow_SearchCombo(_Tbl, 5)

                Case enumEdition.Standard
                    gp_RemoveRow_SearchCombo(_Tbl, 5)

                Case enumEdition.Professional
                    gp_RemoveRow_SearchCombo(_Tbl, 5)

            End Select

            ' The data source is assigned before the value and display members, and the selection
            ' is cleared last so no search field starts preselected.
            With cboSearchText
                .DataSource = _Tbl
                .ValueMember = "ID"
                .DisplayMember = "SearchByText"
                .SelectedIndex = -1
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' The cursor is restored outside the Try, so it returns to the arrow whether or not an
        ' error message was shown.
        Cursor = Cursors.Arrow
    End Sub

End Class
