' Partial form code that fills the quotation screen's lists and starts a new quotation from a
' lead. The customer and search-option combos are bound to DataTables, and the search options are
' trimmed according to lg_Edition. The quotation grid is filled from an Access query whose WHERE
' clause depends on lg_Edition, CallingMenu and the wl_Title_ team and employee values. Retrieving
' by lead flags the current lines in wodt_Qproducts as deleted and copies the lead's header and
' products into the form. It then recomputes totals through wp_Calculate_GrossAmount_DeleteAllTax,
' which also flags every wodt_Qtax row as deleted. The fill routines and wp_RetrieveBy_LeadID show
' the wait cursor, report any exception in a message box and then restore the arrow cursor.
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Variable declaration"

    'DataTables are used for sorting purpose

#End Region
#Region "Function"

    ''' <summary>
    ''' Binds cboCustomer to active customers sorted by name, with cusID as the value and cusName as
    ''' the text. The value returned by ClsValueParser.BooleanValue(True) is concatenated as the
    ''' cusIsActive match.
    ''' </summary>
    Private Sub wp_FillCbocustomer()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim str As String

            str = "SELECT cusID, cusName FROM Customer WHERE cusIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY cusName"

            cboCustomer.DataSource = clsDataStore.Access.FillStatement(str)
            cboCustomer.ValueMember = "cusID"
            cboCustomer.DisplayMember = "cusName"
            ' Binding a DataSource selects the first item, so the index is reset to -1 to leave no
            ' customer chosen until the user picks one.
            cboCustomer.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after the Try block so the arrow cursor comes back even when the query fails,
        ' because the Catch swallows the error.
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Builds the text fields the user can search by as an in-memory table of ID and caption, then
    ''' binds it to cboSearchText; ID 0 is the "(none)" entry.
    ''' </summary>
    Private Sub wp_FillSearchText()


        Me.Cursor = Cursors.WaitCursor

        Dim newDropDRow As DataRow
        Dim dt As New DataTable

        Try

            dt.Columns.Add().ColumnName = "ID"
            dt.Columns.Add().ColumnName = "SearchByText"

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 0
            newDropDRow("SearchByText") = "(none)"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 1
            newDropDRow("SearchByText") = "Contact Person"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 2
            newDropDRow("SearchByText") = "Address"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 3
            newDropDRow("SearchByText") = "Tax No"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 4
            newDropDRow("SearchByText") = "Note Header"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 5
            newDropDRow("SearchByText") = "Note Thank You"
            dt.Rows.Add(newDropDRow)

            newDropDRow = Nothing
            ' DefaultView.Sort only orders the view. ToTable copies the rows out in that order
            ' into a new table, and dt is repointed to it so the combo lists the captions
            ' alphabetically.
            dt.DefaultView.Sort = "SearchByText ASC"
            dt = dt.DefaultView.ToTable

            ' Options are trimmed per lg_Edition by passing ID values to gp_RemoveRow_SearchCombo.
            ' Editions 2 and 3 make identical calls for 1, 3, 4 and 5, editions 4 and 7 for 4 and
            ' 5 only, and any other edition keeps the full table.
            Select Case lg_Edition
                Case 2

                    Call gp_RemoveRow_SearchCombo(dt, 1)
                    Call gp_RemoveRow_SearchCombo(dt, 3)
                    Call gp_RemoveRow_SearchCombo(dt, 4)
                    Call gp_RemoveRow_SearchCombo(dt, 5)

                Case 3

                    Call gp_RemoveRow_SearchCombo(dt, 1)
                    Call gp_RemoveRow_SearchCombo(dt, 3)
                    Call gp_RemoveRow_SearchCombo(dt, 4)
                    Call gp_RemoveRow_SearchCombo(dt, 5)

                Case 4

                    Call gp_RemoveRow_SearchCombo(dt, 4)
                    Call gp_RemoveRow_SearchCombo(dt, 5)

                Case 7

                    Call gp_RemoveRow_SearchCombo(dt, 4)
                    Call gp_RemoveRow_SearchCombo(dt, 5)

            End Select

            cboSearchText.DataSource = dt
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            cboSearchText.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Same build, sort and bind pattern as wp_FillSearchText, here for the fields searched by a
    ''' picked value (Customer, Type, Created By), bound to cboSearchCombo.
    ''' </summary>
    Private Sub wp_FillSearchCombo()


        Me.Cursor = Cursors.WaitCursor

        Dim newDropDRow As DataRow
        Dim dt As New DataTable

        Try

            dt.Columns.Add().ColumnName = "ID"
            dt.Columns.Add().ColumnName = "SearchByCombo"

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 0
            newDropDRow("SearchByCombo") = "(none)"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 1
            newDropDRow("SearchByCombo") = "Customer"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 2
            newDropDRow("SearchByCombo") = "Type"
            dt.Rows.Add(newDropDRow)
            newDropDRow = Nothing

            newDropDRow = dt.NewRow
            newDropDRow("ID") = 3
            newDropDRow("SearchByCombo") = "Created By"
            dt.Rows.Add(newDropDRow)

            newDropDRow = Nothing
            dt.DefaultView.Sort = "SearchByCombo ASC"
            dt = dt.DefaultView.ToTable

            ' Editions 2 and 3 pass IDs 2 and 3, editions 4, 7 and 5 pass only 3, and every other
            ' edition keeps all options.
            Select Case lg_Edition
                Case 2

                    Call gp_RemoveRow_SearchCombo(dt, 2)
                    Call gp_RemoveRow_SearchCombo(dt, 3)


                Case 3

                    Call gp_RemoveRow_SearchCombo(dt, 2)
                    Call gp_RemoveRow_SearchCombo(dt, 3)


                Case 4

                    Call gp_RemoveRow_SearchCombo(dt, 3)

                Case 7
                    Call gp_RemoveRow_SearchCombo(dt, 3)

                Case 5
                    Call gp_RemoveRow_SearchCombo(dt, 3)


            End Select

            cboSearchCombo.DataSource = dt
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Fills grdQuotation with at most 100 quotations, highest qhID first, joined to customer,
    ''' lead, employee and team names, and sets the label above the grid.
    ''' </summary>
    Public Sub wp_Fill_QuotationGrid()

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim str As String = ""
            Dim sql As String = ""
            ' The cap of 100 is written again in the label text below, so the two must change
            ' together.
            sql = "SELECT Top " & 100
            ' Access SQL needs each extra join wrapped in parentheses, hence the nesting. The LEFT
            ' JOINs keep quotations whose customer, lead, employee or team is missing, with those
            ' columns null.
            str = sql & " qh.qhID, qh.qhNo, qh.qhdate, enq.enqID, Customer.cusName as [Customer],qh.qhName, " & _
                    " qh.qhnetamount, Team.tName, emp.empName AS [Created By]" & _
                    " FROM (((QuotationHeader qh " & _
                    " LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
                    " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
                    " LEFT JOIN Employee emp ON emp.empID=qh.empID) " & _
                    " LEFT JOIN Team ON Team.tID=qh.tID"

            ' For edition 5 the filter follows the menu that opened the form; a wl_Title_ value of
            ' -1 is tested as "no restriction" in the branches below.
            If lg_Edition = 5 Then
                Select Case CallingMenu
                    Case CallingMenuList.SalesLeadFunnel_Status
                        str = str & " WHERE qh.empID =" & Me.wl_Title_empID
                        If Me.wl_Title_TeamID <> -1 Then
                            str = str & " AND qh.tID =" & Me.wl_Title_TeamID & " "
                        End If
                    ' Like the status funnel, this filters by employee and adds the team only when
                    ' it is not -1; for example, employee 7 with team -1 gives " WHERE qh.empID
                    ' =7".
                    Case CallingMenuList.SalesLeadFunnel_Source
                        str = str & " WHERE qh.empID =" & Me.wl_Title_empID
                        If Me.wl_Title_TeamID <> -1 Then
                            str = str & " AND qh.tID =" & Me.wl_Title_TeamID & " "
                        End If
                    ' Employee 0 filters on the team alone; any other employee value adds an
                    ' employee condition to the team one.
                    Case CallingMenuList.SalesPerformance_ByQty
                        If Me.wl_Title_empID = 0 Then
                            str = str & " WHERE qh.tID =" & Me.wl_Title_TeamID
                        Else
                            str = str & " WHERE qh.tID =" & Me.wl_Title_TeamID
                            str = str & " AND qh.empID=" & Me.wl_Title_empID
                        End If
                    ' Both values at -1 leave the list unfiltered. Team 3 with employee 0 gives "
                    ' WHERE qh.tID =3", and team 3 with employee 12 adds " AND qh.empID=12". A
                    ' team of -1 with an employee set matches no branch and also stays unfiltered.
                    Case CallingMenuList.ChartStatus
                        If (Me.wl_Title_empID = -1 And Me.wl_Title_TeamID = -1) Then
                            str = str
                        ElseIf (Me.wl_Title_TeamID >= 0 And Me.wl_Title_empID = 0) Then
                            str = str & " WHERE qh.tID =" & Me.wl_Title_TeamID
                        ElseIf (Me.wl_Title_TeamID >= 0 And Me.wl_Title_empID >= 0) Then
                            str = str & " WHERE qh.tID =" & Me.wl_Title_TeamID
                            str = str & " AND qh.empID=" & Me.wl_Title_empID
                        End If
                End Select
            Else
                ' Other editions filter the status funnel by the logged-in employee in
                ' ObjectForm.gl_EmpID, and the chart by wl_Title_empID when it is 0 or more. Any
                ' other CallingMenu shows all quotations.
                Select Case CallingMenu
                    Case CallingMenuList.SalesLeadFunnel_Status
                        str = str & " WHERE qh.empID = " & ObjectForm.gl_EmpID
                    Case CallingMenuList.ChartStatus
                        If Me.wl_Title_empID >= 0 Then
                            str = str & " WHERE qh.empID=" & Me.wl_Title_empID
                        End If
                End Select
            End If
            ' Appended last so it follows whatever WHERE clause was built above.
            str = str & " ORDER BY qhID DESC"


            grdQuotation.DataSource = clsDataStore.Access.FillStatement(str)
            ' Binding again drops the captions and hidden columns, so the list is restyled as the
            ' search paths do. On load the product grid is bound only later, and the load styles
            ' both grids itself.
            If grdProducts.DataSource IsNot Nothing Then wp_AddTableStyles()

            ' License type 1 in any edition other than 1 shows a red trial notice; otherwise the
            ' label states the 100-row cap in black.
            If lg_LicenseType = 1 And lg_Edition <> 1 Then
                lblTrialentry.Visible = True
                lblTrialentry.Text = "25 Trial Entries"
                lblTrialentry.ForeColor = Color.Red
            Else
                lblTrialentry.Visible = True
                lblTrialentry.Text = "Last " & 100 & " Quotations"
                lblTrialentry.ForeColor = Color.Black
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Left empty; it exists to satisfy ITransaction, so calling it through the interface does
    ''' nothing.
    ''' </summary>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
    ''' <summary>
    ''' Starts a quotation from a lead. It clears the current lines, copies the lead's header, owner
    ''' and products into the form, and recalculates totals.
    ''' </summary>
    Public Sub wp_RetrieveBy_LeadID(ByVal LeadID As Long)

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim row As DataRow
            Dim temp_dt As New DataTable
            Dim str As String
            ' Existing lines are flagged IsDeleted and IsDirty rather than removed, so they stay
            ' in wodt_Qproducts but drop out of the gross total.
            For Each row In wodt_Qproducts.Rows
                row("IsDeleted") = True
                row("IsDirty") = True
            Next

            ' With every line flagged deleted, this sets the totals to 0 and flags all tax rows
            ' deleted before any lead lines are added.
            Call wp_Calculate_GrossAmount_DeleteAllTax()


            str = "SELECT enq.enqID, enq.enqName, enq.cusId, enq.enqContactPerson, enq.enqAddress, enq.tID, enq.empID, cus.cusTax " & _
                " FROM Enquiry enq LEFT JOIN Customer cus ON cus.cusID= enq.cusID " & _
                " WHERE enq.enqID=" & LeadID

            temp_dt = clsDataStore.Access.FillStatement(str)

            ' Stored before the row check, so even an unknown lead replaces wl_LeadID; the product
            ' query below reads this field.
            wl_LeadID = LeadID

            ' When no lead matches, the cleared lines and zero totals stay in place and the user
            ' is only warned.
            If temp_dt.Rows.Count > 0 Then

                If temp_dt.Rows(0).IsNull("enqID") Then
                    txtLead.Text = ""
                Else
                    txtLead.Text = temp_dt.Rows(0)("enqID")
                End If

                If temp_dt.Rows(0).IsNull("enqName") Then
                    txtCusName.Text = ""
                Else
                    txtCusName.Text = temp_dt.Rows(0)("enqName")
                End If

                If temp_dt.Rows(0).IsNull("enqContactPerson") Then
                    txtContactPerson.Text = ""
                Else
                    txtContactPerson.Text = temp_dt.Rows(0)("enqContactPerson")
                End If

                If temp_dt.Rows(0).IsNull("enqAddress") Then
                    txtAddress.Text = ""
                Else
                    txtAddress.Text = temp_dt.Rows(0)("enqAddress")
                End If

                If temp_dt.Rows(0).IsNull("cusTax") Then
                    txtTaxNumber.Text = ""
                Else
                    txtTaxNumber.Text = temp_dt.Rows(0)("cusTax")
                End If

                ' A lead without a customer gives wl_cusID 0.
                If temp_dt.Rows(0).IsNull("cusId") Then
                    wl_cusID = 0
                Else
                    wl_cusID = temp_dt.Rows(0)("cusId")
                End If

                ' Each combo is filled before its SelectedValue is set so the lead's IDs can be
                ' found. Only edition 5 fills and locks the team combo, while the employee combo
                ' is set and locked in every edition.
                If lg_Edition = 5 Then
                    wp_Fill_Combo_Team()
                    cboTeam.SelectedValue = temp_dt.Rows(0)("tID")
                    cboTeam.Enabled = False
                End If
                wp_fill_CboEmployee()
                cboCreatedBy.SelectedValue = temp_dt.Rows(0)("empID")
                cboCreatedBy.Enabled = False
                btnAddCustomer.Enabled = False
                Me.btnContract.Visible = True
                ' The lead number text is kept in the button's Tag.
                Me.btnContract.Tag = txtLead.Text
                Me.btnCustomer.Visible = False


                ' Loads the lead's product lines; the copy loop reads the quantity through the
                ' Qauntity alias exactly as spelled here.
                str = "SELECT ep.prodID, p.prodName,ep.bndID,b.bndName,epModel AS [Model],0 AS IsDeleted,0 AS IsDirty, " & _
                " epQuantity AS [Qauntity], epRate AS [Rate],epAmount as [Amount], epDescription AS [Description], p.prodUnit " & _
                " FROM (EnquiryProduct ep LEFT JOIN Product p ON ep.prodID =p.prodID) " & _
                " LEFT JOIN Brand b ON ep.bndID=b.bndID " & _
                " WHERE enqID =" & wl_LeadID

                Dim dt As DataTable = clsDataStore.Access.FillStatement(str)
                Dim tax_prodName As String = String.Empty
                Dim tax_prodID As String = String.Empty
                Dim tax_bndID As String = String.Empty

                For Each tempRow As DataRow In dt.Rows

                    Dim wodr As DataRow
                    wodr = wodt_Qproducts.NewRow()
                    wodr("prodID") = tempRow("prodID")
                    wodr("prodName") = tempRow("prodName")
                    wodr("bndID") = tempRow("bndID")
                    wodr("bndName") = tempRow("bndName")
                    wodr("qdModel") = tempRow("Model")
                    wodr("qdQty") = tempRow("Qauntity")
                    wodr("qdRate") = tempRow("Rate")
                    ' The amount is recomputed as quantity times rate instead of copying epAmount,
                    ' and both discounts start at 0; for example, quantity 3 at rate 12.5 gives
                    ' 37.5.
                    wodr("qdAmount") = tempRow("Qauntity") * tempRow("Rate")
                    wodr("qdDiscountPercentage") = 0
                    wodr("qdDiscountAmount") = 0
                    wodr("qdDescription") = tempRow("Description")
                    wodr("qdUnit") = tempRow("prodUnit")
                    wodr("IsDirty") = True

                    wodt_Qproducts.Rows.Add(wodr)
                    wodr = Nothing

                Next

                ' This second call totals the copied lines: lines of 37.5 and 20.25 give 57.75 for
                ' both gross and billed amount, with tax and rounding at 0.
                Call wp_Calculate_GrossAmount_DeleteAllTax()



            Else
                MsgBox("Please Select Lead No.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Sums qdAmount over lines not flagged IsDeleted and shows the sum as both gross and billed
    ''' amount, rounded to two places. It zeroes tax and rounding and flags every wodt_Qtax row
    ''' deleted and dirty, so no earlier tax survives a call. Unlike the fill routines, it leaves
    ''' the cursor alone.
    ''' </summary>
    Private Sub wp_Calculate_GrossAmount_DeleteAllTax()

        Try

            Dim rowGross As DataRow
            Dim flGrossAmt As Double = 0

            'calculate grossamount
            For Each rowGross In wodt_Qproducts.Rows
                If rowGross.Item("IsDeleted") = False Then
                    flGrossAmt = rowGross.Item("qdAmount") + flGrossAmt

                End If
            Next
            ' Rounding is applied only when displaying; flGrossAmt keeps full precision while
            ' summing.
            txtGrossTotal.Text = Math.Round(flGrossAmt, 2)
            txtBilledAmount.Text = Math.Round(flGrossAmt, 2)
            txtTaxAmount.Text = 0
            txtRounding.Text = 0

            For Each rowGross In wodt_Qtax.Rows

                rowGross.Item("IsDeleted") = True
                rowGross.Item("IsDirty") = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
#End Region

End Class
