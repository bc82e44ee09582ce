' Lists enquiries (leads) in grdEnquiry, filters them, and reacts to the quotation, FTP and
' company-information controls on the same form. A search builds SQL in three layers. First comes
' a column list that depends on lg_Edition, then a WHERE scope taken from CallingFrm together with
' wl_Title_empID and wl_Title_TeamID, and last the user's text and combo filters, which
' ClsConditionBuilder merges before wp_FillSearchData runs the query. wp_Fill repeats the same
' scope rules to show only the newest 100 leads, and wp_ShowAll scopes by ObjectForm.gl_EmpID
' instead. Form-level state links the handlers: grdQuotation_CellClick sets wl_QhID for the
' quotation view, and wp_SetReportTitle fills the pRt fields. wp_FillSearch_Text must bind
' cboSearchText before a text search, because wp_Search maps that combo's IDs to columns.
Imports System.Data.SqlClient
Imports System.IO
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form


#Region "Company Information"

#End Region


    ''' <summary>
    ''' Runs wp_Clear and then removes any row selection in the enquiry grid, so no enquiry stays
    ''' highlighted; a failure in either call ends in a message box instead of propagating.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click

        Try
            Call wp_Clear()
            Call grdEnquiry.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


#Region "Search"

    ''' <summary>
    ''' Clears the form and then runs a filtered search, so the scope rules and every filter the
    ''' user has entered apply together.
    ''' </summary>
    Private Sub btnSearch_Click(sender As System.Object, e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Clear()
            Call wp_Search()
            lblLeadTotal.Text = "Filtered Leads"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor reset sits after the Try block, so it also runs after an error has been
        ' caught and shown.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds the lead query in three layers: the edition-specific column list, the scope WHERE
    ''' from CallingFrm and the wl_Title IDs, and then the user filters through ClsConditionBuilder.
    ''' With showAll True only the first two layers are used, so scoping still applies.
    ''' </summary>
    Private Sub wp_Search(Optional showAll As Boolean = False)


        Dim strSql As String = ""
        ' objSql holds the scoped base query and gathers each user condition, and GetQuery later
        ' returns the combined SQL.
        Dim objSql As New ClsConditionBuilder

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Edition 5 joins Team and returns tName. Other editions return an empty literal named
            ' Team, so both lists have twelve columns in the same positions.
            If lg_Edition = 5 Then
                strSql = "SELECT enqID,enqDate," + ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") + " as enqtime, " + _
                         "CusID,enqName,enqContactPerson,enqAmount,Team.tName, " + _
                         "Employee.empName, enqAddress, enqmoblie, enqemail " + _
                         " FROM (Enquiry " + _
                         "LEFT JOIN Employee " + _
                         "ON Employee.empID = Enquiry.empID)  " + _
                         "LEFT JOIN Team ON Team.tID=Enquiry.tID"
            Else
                strSql = "SELECT enqID,enqDate," + ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") + " as enqtime,  " + _
                         "CusID,enqName,enqContactPerson,enqAmount, '' AS Team, " + _
                         "Employee.empName,enqAddress,enqmoblie,enqemail  FROM Enquiry " + _
                         "LEFT JOIN Employee ON Employee.empID = Enquiry.empID "
            End If

            ' Scope filter. In edition 5 a CallingFrm value other than My, Team, Adhoc or
            ' Organization adds no WHERE at all.
            If lg_Edition = 5 Then

                Select Case CallingFrm
                    Case ("My")

                        ' For example, wl_Title_empID 12 with wl_Title_TeamID -1 yields " WHERE
                        ' Enquiry.empID =12". Any other team ID adds the team condition.
                        strSql = strSql & " WHERE Enquiry.empID =" & wl_Title_empID

                        If wl_Title_TeamID <> -1 Then
                            strSql = strSql & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"

                        ' An employee ID of 0 means the whole team. For example, team 4 with
                        ' employee 0 gives " WHERE Enquiry.tID =4", while employee 9 also appends
                        ' " AND Enquiry.empID=9".
                        If wl_Title_empID = 0 Then

                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID


                        Else '<> All
                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strSql = strSql & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                    Case "Adhoc"
                        ' When only the employee ID is nonzero, only that employee filters, for
                        ' example " WHERE Enquiry.empID=7". When only the team ID is nonzero, only
                        ' the team filters. Every other combination falls to the branch that uses
                        ' both IDs.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then

                            strSql = strSql & " WHERE Enquiry.empID=" & wl_Title_empID

                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then

                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID

                        Else '<> All
                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strSql = strSql & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                    Case "Organization"
                        ' Employee and team IDs of -1 leave strSql untouched, so the Organization
                        ' view lists every enquiry. Otherwise an employee ID of 0 filters by team
                        ' alone.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            strSql = strSql
                        ElseIf wl_Title_empID = 0 Then

                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID

                        Else '<> All
                            strSql = strSql & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strSql = strSql & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                End Select
            Else

                ' Outside edition 5, CallingFrm and the team ID are ignored. Only a positive
                ' employee ID narrows the list.
                If wl_Title_empID > 0 Then
                    strSql = strSql & " WHERE Enquiry.Empid = " & wl_Title_empID
                End If
            End If


            ' BaseQuery is set only after the scope WHERE is finished, so the builder's conditions
            ' are combined with the scoped query and never replace it.
            objSql.BaseQuery = strSql

            ' Show All skips every text and combo filter below but keeps the scope built above.
            If showAll = False Then
                If Not txtSName.Text = "" Then
                    ' Rejected input marks the textbox through ErrEnquiry and leaves the method,
                    ' so no query runs and wp_FillSearchData is not called. The Finally block
                    ' still resets the cursor.
                    If BasCommon.HasSpecialChr(txtSName.Text) = True Then
                        ErrEnquiry.SetError(txtSName, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                        Exit Sub
                    Else
                        ' Clearing the error here and in the empty branch removes a stale message
                        ' left by an earlier rejected search.
                        ErrEnquiry.SetError(txtSName, "")
                        ' Each single quote is doubled before the builder gets the text. For
                        ' example, O'Brien becomes O''Brien.
                        objSql.Add("enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSName.Text.Replace("'", "''"), Nothing, True)
                    End If
                Else
                    ErrEnquiry.SetError(txtSName, "")
                End If
                If Not txtSearchValue.Text = "" Then
                    If BasCommon.HasSpecialChr(txtSearchValue.Text) = True Then
                        ErrEnquiry.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & vbNewLine & "',*,[,]")
                        Exit Sub
                    Else
                        ErrEnquiry.SetError(txtSearchValue, "")

                        ' The IDs come from the table built in wp_FillSearch_Text. For example,
                        ' "Mobile" is ID 4 and searches enqMoblie, while "Notes" is ID 8 and
                        ' searches enqRemarks. ID 0 "(none)", or no selection, matches no Case, so
                        ' typed text is then ignored.
                        Select Case cboSearchText.SelectedValue
                            Case 1
                                objSql.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 2
                                objSql.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 3
                                objSql.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 4
                                objSql.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 5
                                objSql.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 6
                                objSql.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 7
                                objSql.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 8
                                objSql.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        End Select
                    End If
                End If

                ' A value picked in cboSearchValue adds a numeric equality on the column chosen by
                ' cboSearchCombo. For example, combo 7 with value 15 filters enqStage_usrcID equal
                ' to 15. Without a value, no combo filter is added.
                If Not IsNothing(cboSearchValue.SelectedValue) Then
                    Select Case cboSearchCombo.SelectedValue
                        Case 1
                            objSql.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 2
                            objSql.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 3
                            objSql.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 4
                            objSql.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 5
                            objSql.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 6
                            objSql.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 7
                            objSql.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 8
                            objSql.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    End Select
                End If

            End If

            ' From here on strSql holds the builder's combined query rather than the base text.
            strSql = objSql.GetQuery()


            ' ORDER BY is appended after GetQuery, so it follows every condition. The highest
            ' enqID, the newest lead, comes first.
            strSql = strSql + "  ORDER BY Enquiry.enqID DESC"
            Call wp_FillSearchData(strSql)

            Me.Cursor = Cursors.Arrow

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        Finally
            ' Finally resets the cursor on every exit, including the early Exit Sub taken after
            ' rejected input.
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Gives a separate unfiltered listing whose scope comes from ObjectForm.gl_EmpID rather than
    ''' the wl_Title IDs. Each query carries its own ORDER BY and is bound straight to the grid.
    ''' </summary>
    Private Sub wp_ShowAll()
        Dim strSql As String = ""

        Try

            Me.Cursor = Cursors.WaitCursor

            ' Only My, Organization and Team build a query here. The column lists differ between
            ' cases; for example, My returns no empName.
            Select Case CallingFrm
                Case "My"

                    strSql = "SELECT enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, CusID,enqName,enqContactPerson,enqAmount, enqAddress,enqmoblie,enqemail  FROM Enquiry  WHERE empID =" & ObjectForm.gl_EmpID & " ORDER BY enqID desc"

                Case "Organization"

                    strSql = "SELECT enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, CusID,enqName,enqContactPerson,enqAmount,Employee.empName, enqAddress,enqmoblie,enqemail  FROM Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID  ORDER BY enqID desc"
                Case "Team"
                    ' Reaches Team through TeamEmployee and keeps enquiries whose employee belongs
                    ' to a team with Team.empID equal to the current employee.
                    strSql = "SELECT enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime,CusID,enqName,enqContactPerson,enqAmount, Employee.empName,enqAddress,enqmoblie,enqemail  FROM ((Enquiry  LEFT JOIN Employee ON Employee.empID = Enquiry.empID)  LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID)  LEFT JOIN Team ON Team.tID = TeamEmployee.tID  WHERE Team.empID = " & ObjectForm.gl_EmpID & " ORDER BY EnqID DESC "

            End Select
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(strSql)


            Me.Cursor = Cursors.Arrow

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Uses wp_Search(True) rather than wp_ShowAll. CallingFrm and the wl_Title IDs therefore still
    ''' scope the result, but text and combo filters are ignored.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Clear()
            Call wp_Search(True)
            lblLeadTotal.Text = "All Leads"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "View FTP"

    Private Sub btnViewFTP_Click(sender As System.Object, e As System.EventArgs) Handles btnViewFTP.Click

        Try
            ' Only checks that grdFTP has at least one row. The choice of file is left to
            ' wp_ViewFTP_File.
            If grdFTP.Rows.Count > 0 Then
                wp_ViewFTP_File()
            Else
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Quotation"

    Private Sub btnViewQuotation_Click(sender As System.Object, e As System.EventArgs) Handles btnViewQuotation.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wl_QhID becomes positive only after grdQuotation_CellClick has stored an ID from a
            ' clicked quotation row.
            If wl_QhID > 0 Then

                wp_GetReport_Quotation_View()

            Else
                MsgBox("Please select the Quotation File to view", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grdQuotation_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdQuotation.CellClick
        Try
            If grdQuotation.RowCount > 0 Then
                ' Reads column 0 of the grid's current row rather than the clicked row index and
                ' keeps that value in wl_QhID until the next click.
                wl_QhID = grdQuotation.Item(0, grdQuotation.CurrentRow.Index).Value
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Shows the newest 100 leads under the same scope rules as wp_Search, without the user
    ''' filters, and then applies the grid styles.
    ''' </summary>
    Private Sub wp_Fill()

        Dim sSQL As String = ""

        Try
            ' "SELECT Top " & 100 becomes "SELECT Top 100", and the column list appended next
            ' begins with a space. The 100 also appears in the label text below, so a new limit
            ' has to change both.
            sSQL = "SELECT Top " & 100


            If lg_Edition = 5 Then
                sSQL = sSQL & " enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, " & _
                       " CusID,enqName,enqContactPerson,enqAmount, Team.tName, Employee.empName,enqAddress,enqmoblie,enqemail " & _
                       " FROM (Enquiry " & _
                       " LEFT JOIN Employee ON Employee.empID = Enquiry.empID)  " & _
                       "LEFT JOIN Team ON Team.tID=Enquiry.tID"

            Else
                sSQL = sSQL & "  enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime,  " & _
                       "CusID,enqName,enqContactPerson,enqAmount, '' AS Team, " & _
                       "Employee.empName,enqAddress,enqmoblie,enqemail  " & _
                       "FROM Enquiry " & _
                       "LEFT JOIN Employee ON Employee.empID = Enquiry.empID "
            End If

            ' These scope rules repeat wp_Search branch for branch. Keep the two in step, or the
            ' initial list and searched results would cover different leads.
            If lg_Edition = 5 Then

                Select Case CallingFrm
                    Case ("My")

                        sSQL = sSQL & " WHERE Enquiry.empID =" & wl_Title_empID

                        If wl_Title_TeamID <> -1 Then
                            sSQL = sSQL & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"

                        If wl_Title_empID = 0 Then

                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID


                        Else '<> All
                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            sSQL = sSQL & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then

                            sSQL = sSQL & " WHERE Enquiry.empID=" & wl_Title_empID

                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then

                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID

                        Else '<> All
                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            sSQL = sSQL & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            sSQL = sSQL
                        ElseIf wl_Title_empID = 0 Then

                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID

                        Else '<> All
                            sSQL = sSQL & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            sSQL = sSQL & " AND Enquiry.empID=" & wl_Title_empID

                        End If
                End Select
            Else

                ' As in wp_Search, only a positive employee ID filters. Zero or -1 lists every
                ' employee's leads.
                If wl_Title_empID > 0 Then
                    sSQL = sSQL & " WHERE Enquiry.empID=" & wl_Title_empID & " "
                End If
            End If

            ' Together with TOP 100, ordering by EnqID descending returns the 100 highest IDs,
            ' which are the latest leads.
            sSQL = sSQL & " ORDER BY EnqID DESC"

            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(sSQL)
            ' wp_AddTableStyles runs only after the new DataSource is bound.
            wp_AddTableStyles()

            lblLeadTotal.Text = "Last " & 100 & " Leads"


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Loads the report heading (name, address, contact and tax number) from one
    ''' SystemSettingsChild row into pRtName, pRtAddress, pRtContact and pRtTaxNo.
    ''' </summary>
    Private Sub wp_SetReportTitle()

        Me.Cursor = Cursors.WaitCursor
        Dim dtCoInfo As New DataTable
        Try
            ' The row is chosen by the enum value eSystemSettingsChild.Report_Title used as sscID.
            Dim strSql As String = "SELECT sscText1, sscText2, sscText3, sscText4 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsChild.Report_Title
            dtCoInfo = clsDataStore.Access.FillStatement(strSql)

            ' Rows(0) needs at least one row. Without one, the exception is caught and shown, and
            ' all four pRt fields keep their earlier values. A DBNull column becomes an empty
            ' string, so each field ends up holding a String.
            If IsDBNull(dtCoInfo.Rows(0)("sscText1")) Then
                pRtName = ""
            Else
                pRtName = dtCoInfo.Rows(0)("sscText1")
            End If

            If IsDBNull(dtCoInfo.Rows(0)("sscText2")) Then
                pRtAddress = ""
            Else
                pRtAddress = dtCoInfo.Rows(0)("sscText2")
            End If

            If IsDBNull(dtCoInfo.Rows(0)("sscText3")) Then
                pRtContact = ""
            Else
                pRtContact = dtCoInfo.Rows(0)("sscText3")
            End If

            If IsDBNull(dtCoInfo.Rows(0)("sscText4")) Then
                pRtTaxNo = ""
            Else
                pRtTaxNo = dtCoInfo.Rows(0)("sscText4")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Fills cboSearchText with the text-search choices. wp_Search maps each ID to a column, so IDs
    ''' 1 to 8 must stay in step with its Case values.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim dtSearchValue As New DataTable

            ' Columns.Add() without a type creates String columns, so the IDs are stored as text,
            ' for example "4".
            dtSearchValue.Columns.Add().ColumnName = "ID"
            dtSearchValue.Columns.Add().ColumnName = "SearchByText"

            Dim row As DataRow

            ' ID 0 "(none)" lets the user pick no search column. wp_Search has no Case for it.
            row = dtSearchValue.NewRow
            row("ID") = 0
            row("SearchByText") = "(none)"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 1
            row("SearchByText") = "Contact Person"
            dtSearchValue.Rows.Add(row)
            row = Nothing


            row = dtSearchValue.NewRow
            row("ID") = 2
            row("SearchByText") = "Address"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 3
            row("SearchByText") = "Telephone"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 4
            row("SearchByText") = "Mobile"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 5
            row("SearchByText") = "Email"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 6
            row("SearchByText") = "Website"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 7
            row("SearchByText") = "Reffered By"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            row = dtSearchValue.NewRow
            row("ID") = 8
            row("SearchByText") = "Notes"
            dtSearchValue.Rows.Add(row)
            row = Nothing

            ' Sorting the view and copying it with ToTable puts the rows in alphabetical display
            ' order, while each ID still refers to the same column.
            dtSearchValue.DefaultView.Sort = "SearchByText ASC"
            dtSearchValue = dtSearchValue.DefaultView.ToTable
            cboSearchText.DataSource = dtSearchValue
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' SelectedIndex -1 leaves the combo empty, so no text column is searched until the
            ' user picks one.
            cboSearchText.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
