' Lets the user look up enquiries (leads) and reach the parameter and product-detail actions from
' the enquiry form. wp_Search first picks a base SELECT whose joins depend on lg_Edition and hands
' it to a ClsConditionBuilder. It then adds scoping conditions chosen by CallingFrm together with
' wl_Title_empID and wl_Title_TeamID. Unless showAll is set, it also adds conditions from the
' search boxes and combos, then passes the ordered query to wp_FillSearchData. wp_ShowAll builds a
' similar scoped query but binds the result to grdNewEnquiry itself. The parameter buttons share
' one frmParameter instance held in ObjFrmParameter, and every handler reports exceptions in a
' critical message box titled SalesTracker.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Event"
    ''' <summary>
    ''' The product buttons only wrap the wp_ product-detail routines in a message-box error
    ''' handler. The add and edit routines are also reached from the toolstrip items at the end of
    ''' the class, so behaviour changes belong in those routines rather than in the handlers.
    ''' </summary>
    Private Sub btnProdAdd_Click(sender As Object, e As EventArgs) Handles btnProdAdd.Click
        Try
            wp_AddProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnProdEdit_Click(sender As Object, e As EventArgs) Handles btnProdEdit.Click
        Try
            wp_EditProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnProdDelete_Click(sender As Object, e As EventArgs) Handles btnProdDelete.Click
        Try
            wp_DeleteProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    'Enquiry Search 
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        ' Builds and runs the enquiry search. With showAll True, only the edition and CallingFrm
        ' scoping is applied and the search fields are ignored. The outer Try catches failures
        ' raised before the inner Try starts, such as creating the condition builder.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The builder collects BaseQuery plus every condition added below. The finished SQL
            ' only exists once GetQuery is read near the end.
            Dim l_ConBuilder As New ClsConditionBuilder
            Dim l_Query As String
            Try
                Me.Cursor = Cursors.WaitCursor
                '--- Build Query 
                If lg_Edition = enumEdition.Enterprise Then
                    l_Query = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                                "Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " & _
                                " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " & _
                                " FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID "
                Else
                    l_Query = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                             "Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " & _
                             " Enquiry.enqMoblie, Enquiry.enqEmail, '' AS tName, Employee.empName " & _
                             " FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID "
                End If

                l_ConBuilder.BaseQuery = l_Query

                ' In Enterprise, "My" and "Coordinator" restrict the results to wl_Title_empID,
                ' and also to wl_Title_TeamID when that is not -1. "Team" always restricts to the
                ' team. A CallingFrm value other than the four listed adds no scoping condition.
                If lg_Edition = enumEdition.Enterprise Then
                    Select Case CallingFrm
                        Case "My"
                            l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                            If wl_Title_TeamID <> -1 Then
                                l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                              ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                            End If
                        Case "Coordinator"
                            l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, wl_Title_empID)

                            If wl_Title_TeamID <> -1 Then
                                l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                              ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                            End If
                        Case "Team"
                            ' An employee ID of 0 adds only the team condition. For example, team
                            ' 5 with employee 0 gives one condition, tid = 5, while team 5 with
                            ' employee 12 gives both tid = 5 and empid = 12.
                            If wl_Title_empID = 0 Then
                                l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                               ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                            Else
                                l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                             ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                                l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                             ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                            End If
                        Case "Organization"
                            ' When both IDs are -1 this branch adds no condition, so every team
                            ' and employee is listed. Otherwise it scopes exactly like the Team
                            ' case above.
                            If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                                l_Query = l_Query
                            Else
                                If wl_Title_empID = 0 Then
                                    l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                  ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                                Else
                                    l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                  ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                                    l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                  ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                                End If
                            End If
                    End Select
                    'SMB & Stand ALone
                Else
                    ' Outside Enterprise only the employee condition is used. "My" always filters
                    ' by wl_Title_empID, "Organization" filters only when that ID is above 0, and
                    ' any other CallingFrm adds nothing.
                    If CallingFrm = "My" Then
                        l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                      ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                    ElseIf CallingFrm = "Organization" Then
                        If wl_Title_empID > 0 Then
                            l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                        End If
                    End If
                End If

                ' showAll skips every user-entered criterion below, so Show All returns the full
                ' scoped list even while the boxes still hold text. The error markers on the boxes
                ' are left unchanged in that case.
                If Not showAll Then
                    If txtSName.Text <> "" Then
                        ' Text flagged by BasCommon.HasSpecialChr gets an error message on
                        ' txtSName and no query runs, so the grid keeps its previous rows. Exit
                        ' Try leaves the inner Try, so the Finally still restores the cursor.
                        If BasCommon.HasSpecialChr(txtSName.Text) Then
                            ErrNewEnquiry.SetError(txtSName, "Search Criteria does not allow following characters:" & _
                                                     vbCrLf & "',*,[,]")
                            Exit Try
                        Else
                            ' Setting an empty message removes any marker left by an earlier
                            ' rejected search.
                            ErrNewEnquiry.SetError(txtSName, "")
                            ' Single quotes are doubled before the text goes into the SQL string
                            ' literal, so O'Neil is passed as O''Neil. The name is compared with
                            ' the Contains operator.
                            l_ConBuilder.Add("Enquiry.enqName", ClsConditionBuilder.ComparisionOperator.Contains, _
                                             ClsConditionBuilder.datatype.StringType, txtSName.Text.Replace("'", "''"))
                        End If
                    Else
                        ErrNewEnquiry.SetError(txtSName, "")
                    End If

                    If Me.txtSearchValue.Text <> "" Then
                        If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                            ErrNewEnquiry.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" & _
                                                     vbCrLf & "',*,[,]")
                            ' A rejected value here uses Exit Sub instead of Exit Try. The Finally
                            ' still resets the cursor and no query runs, but the cursor line at
                            ' the end of the method is skipped. If the name box was already
                            ' rejected, this block is never reached.
                            Exit Sub
                        Else
                            ErrNewEnquiry.SetError(txtSearchValue, "")

                            ' The SelectedValue of cboSearchText picks the single Enquiry column
                            ' the typed value is matched against. A value with no matching Case
                            ' adds no condition, so the text is then ignored. Every branch applies
                            ' the same quote doubling as the name search.
                            Select Case cboSearchText.SelectedValue
                                Case eEnqSearchFields.ContactPerson
                                    l_ConBuilder.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.Address
                                    l_ConBuilder.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.Telephone
                                    l_ConBuilder.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.Mobile
                                    l_ConBuilder.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.EmailID
                                    l_ConBuilder.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.WebsiteURL
                                    l_ConBuilder.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.RefferedBy
                                    l_ConBuilder.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.Notes
                                    l_ConBuilder.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                                Case eEnqSearchFields.AttendedBy
                                    l_ConBuilder.Add("Enquiry.enqAttendedBy", ClsConditionBuilder.ComparisionOperator.Contains, _
                                                     ClsConditionBuilder.datatype.StringType, txtSearchValue.Text.Replace("'", "''"))
                            End Select
                        End If
                    End If

                    ' Runs only when cboSearchValue has a selection. cboSearchCombo then decides
                    ' which ID column must equal that value, compared as a numeric type, and an
                    ' unmatched choice adds no condition.
                    If Not IsNothing(cboSearchValue.SelectedValue) Then
                        Select Case cboSearchCombo.SelectedValue
                            Case eEnqSearchCombo.Customer
                                l_ConBuilder.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.CustomerType
                                l_ConBuilder.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.CustomerRegion
                                l_ConBuilder.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.LeadType
                                l_ConBuilder.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.LeadSource
                                l_ConBuilder.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.LeadPriority
                                l_ConBuilder.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                                 ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.LeadStage
                                l_ConBuilder.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                               ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.AssignedTo
                                l_ConBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                              ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                            Case eEnqSearchCombo.LeadClosure
                                l_ConBuilder.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, _
                                             ClsConditionBuilder.datatype.NumericType, cboSearchValue.SelectedValue)
                        End Select
                    End If
                End If

                ' GetQuery combines the base query with all conditions added above. ORDER BY is
                ' appended after it so that it follows those conditions, listing the highest enqID
                ' first.
                l_Query = l_ConBuilder.GetQuery
                l_Query = l_Query & "  ORDER BY Enquiry.enqID Desc"
                ' wp_FillSearchData receives the finished query, and wp_AddTableStyles is called
                ' only after it returns. An exception from either is shown by the Catch below, and
                ' the styling step is then skipped.
                wp_FillSearchData(l_Query)
                wp_AddTableStyles()
                Me.Cursor = Cursors.Arrow
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' Runs on success, on failure, and after both Exit Try and Exit Sub, so the arrow
                ' cursor is restored in every case.
                Me.Cursor = Cursors.Arrow
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' Reached after normal completion and after Exit Try, but not after the Exit Sub in the
        ' search-value check.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' wp_Search reports its own errors, so the label reads Filtered Leads after every call,
    ''' including one where validation stopped the search. The empty Catch keeps any failure in the
    ''' label updates silent.
    ''' </summary>
    Private Sub btnSerach_Click(sender As Object, e As EventArgs) Handles btnSerach.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
            lblEnqTotal.Visible = True
            lblEnqTotal.Text = "Filtered Leads"
            lblEnqTotal.ForeColor = Color.Black
        Catch ex As Exception
            'do not do anything 
        End Try

        ' wp_Search has normally restored the arrow already; this line also covers a return
        ' through the empty Catch.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds a scoped list of all enquiries with no search criteria and binds it straight to
    ''' grdNewEnquiry. Unlike wp_Search, its column list has no tName. It adds no team condition for
    ''' "My" or "Coordinator", and has no "Organization" case in Enterprise.
    ''' </summary>
    Private Sub wp_ShowAll()
        Dim l_ConBuilder As New ClsConditionBuilder
        Dim l_Query As String
        Try
            Me.Cursor = Cursors.WaitCursor
            '--- Build Query 
            l_Query = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", " & _
                            "Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " & _
                             " Enquiry.enqMoblie, Enquiry.enqEmail, Employee.empName " & _
                             " FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID"

            l_ConBuilder.BaseQuery = l_Query

            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    Case "My"
                        l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                      ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                    Case "Coordinator"
                        l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                      ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                           ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                        Else
                            l_ConBuilder.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID)
                            l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                        End If
                End Select
            Else
                ' Outside Enterprise, only "Organization" is left unscoped; "My" and any other
                ' CallingFrm value restrict to wl_Title_empID.
                If CallingFrm <> "Organization" Then
                    l_ConBuilder.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, _
                               ClsConditionBuilder.DataType.NumericType, wl_Title_empID)
                End If

            End If

            l_Query = l_ConBuilder.GetQuery
            l_Query = l_Query & "  ORDER BY Enquiry.enqID Desc"
            ' The result is kept in odt_enquiry and used as the grid's DataSource. ClearSelection
            ' then leaves no row selected after binding.
            odt_enquiry = clsDataStore.Access.FillStatement(l_Query)
            grdNewEnquiry.DataSource = odt_enquiry
            grdNewEnquiry.ClearSelection()
            lblEnqTotal.Visible = True
            lblEnqTotal.Text = "All Leads"
            lblEnqTotal.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Show All calls wp_Search(True), not wp_ShowAll, so the result includes tName and follows the
    ''' Enterprise team rules of wp_Search. Only the label text differs from the Search button.
    ''' </summary>
    Private Sub btnShowAll_Click(sender As Object, e As EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search(True)
            lblEnqTotal.Visible = True
            lblEnqTotal.Text = "All Leads"
            lblEnqTotal.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Typing in txtName removes any error marker set on it, so the warning clears as soon as the
    ''' user edits the field.
    ''' </summary>
    Private Sub txtName_TextChanged(sender As Object, e As EventArgs) Handles txtName.TextChanged
        Try
            ErrNewEnquiry.SetError(txtName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region "Parameters Tab Button code"
    ''' <summary>
    ''' Opens or reuses the one frmParameter held in ObjFrmParameter as an MDI child of ow_Main. It
    ''' preselects the customer type parameter and focuses the name box. The Region, Source and
    ''' Priority buttons below follow the same steps with their own eUsrParent value.
    ''' </summary>
    Private Sub btnAddCustomer_Click(sender As Object, e As EventArgs) Handles btnAddCustomerType.Click
        Try
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ' In the new-form branch the type is set after Show, so the form's Load has
                ' already run when the value is assigned.
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.CustomerType)
                ObjFrmParameter.TxtParameterName.Focus()
            Else
                ' An existing instance is brought forward and switched to this parameter type
                ' instead of opening a second window.
                ObjFrmParameter.Focus()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.CustomerType)
                ObjFrmParameter.TxtParameterName.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The number passed to wp_RefreshComboBox selects which list it reloads, so parameters added
    ''' in frmParameter can appear. The Region, Source and Priority refresh buttons pass 2, 3 and 4.
    ''' </summary>
    Private Sub btnCustomerRefresh_Click(sender As Object, e As EventArgs) Handles btnCustomerRefresh.Click
        Try
            wp_RefreshComboBox(1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddRegion_Click(sender As Object, e As EventArgs) Handles btnAddRegion.Click
        Try
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Region)
                ObjFrmParameter.TxtParameterName.Focus()
            Else
                ObjFrmParameter.Focus()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Region)
                ObjFrmParameter.TxtParameterName.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshRegion_Click(sender As Object, e As EventArgs) Handles btnRefreshRegion.Click
        Try
            wp_RefreshComboBox(2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddSource_Click(sender As Object, e As EventArgs) Handles btnAddSource.Click
        Try
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Source)
                ObjFrmParameter.TxtParameterName.Focus()
            Else
                ObjFrmParameter.Focus()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Source)
                ObjFrmParameter.TxtParameterName.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshSource_Click(sender As Object, e As EventArgs) Handles btnRefreshSource.Click
        Try
            wp_RefreshComboBox(3)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPriority_Click(sender As Object, e As EventArgs) Handles btnAddPriority.Click
        Try
            If IsNothing(ObjFrmParameter) Then
                ObjFrmParameter = New frmParameter
                ObjFrmParameter.MdiParent = ow_Main
                ObjFrmParameter.Show()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Priority)
                ObjFrmParameter.TxtParameterName.Focus()
            Else
                ObjFrmParameter.Focus()
                ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.Priority)
                ObjFrmParameter.TxtParameterName.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub bntRefreshPriority_Click(sender As Object, e As EventArgs) Handles bntRefreshPriority.Click
        Try
            wp_RefreshComboBox(4)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Product Detail ToolStrip"
    ''' <summary>
    ''' The toolstrip items call the same add and edit routines as btnProdAdd and btnProdEdit.
    ''' Deleting is reached through btnProdDelete, since there is no delete item in this toolstrip.
    ''' </summary>
    Private Sub tsmAdd_Click(sender As Object, e As EventArgs) Handles tsmAdd.Click
        Try
            wp_AddProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmEdit_Click(sender As Object, e As EventArgs) Handles tsmEdit.Click
        Try
            wp_EditProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
