Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new quotation: the form is cleared, the team and employee pickers are set for the
    ''' calling menu, and the default notes are put back. A QuotationID above 0 loads that
    ''' quotation instead.
    ''' </summary>
    Private Sub wp_New(ByVal QuotationID As Long)
        Try
            ' wp_Clear runs before the ID is checked, so the screen is reset on both paths;
            ' wp_RetrieveByID then clears the screen again before it fills it.
            wp_Clear()
            ' Zero or a negative ID falls through and starts a blank quotation; only a positive ID
            ' loads a saved one.
            If QuotationID > 0 Then
                wp_RetrieveByID(QuotationID)
                Exit Sub
            End If
            wp_Fill_OnLoad()
            wp_set_Quotation_OnLoad()
            ' The number box holds the text "auto" rather than a number. Typing over it is what
            ' wp_RetrieveByNumber reads.
            txtQuotno.Text = "auto"
            ' The list keeps its rows but shows none as picked, so nothing suggests a loaded
            ' quotation.
            grdQuotation.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A new quotation in edition 5 starts with the header and thank-you notes of the control
    ''' panel.
    ''' </summary>
    Private Sub wp_set_Quotation_OnLoad()
        Try
            ' The check looks only at the header note object. When it is Nothing, or the edition
            ' is not 5, both note boxes are left as they are.
            If lg_Edition = 5 AndAlso wo_cpQuotationHeaderNote IsNot Nothing Then
                txtHeaderNote.Text = wo_cpQuotationHeaderNote.pHeaderNote
                txtThankYouNote.Text = wo_cpQuotationThankyouNote.pThankYouNote
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the scope icon and the title "&lt;scope&gt; Quotation" with the employee or team picked.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            ' Organization and its icon are the defaults. The Select replaces them only for My,
            ' Team and Coordinator; any other menu value keeps Organization.
            Dim ls_Scope As String = "Organization"
            tspIcon.Image = My.Resources.OrgMenu2018a
            Select Case CallingMenu
                Case CallingMenuList.My : ls_Scope = "My" : tspIcon.Image = My.Resources.MyMenu2018
                Case CallingMenuList.Team : ls_Scope = "Team" : tspIcon.Image = My.Resources.Team2022
                Case CallingMenuList.Coordinator : ls_Scope = "Coordinator" : tspIcon.Image = My.Resources.Coordinator2022
            End Select
            tspIcon.ToolTipText = ls_Scope
            Dim ls_Who As String
            ' The first match wins. For example, edition 4 with employee -1 gives " - ALL - ", and
            ' edition 5 with team 3 and employee -1 also falls through to " - ALL - ". Edition 5
            ' with employee 0 gives "<team> (All Employees)", and edition 5 with employee 7 gives
            ' "<employee> (<team>)".
            If (wl_Title_TeamID = -1 And wl_Title_empID = -1) Or (lg_Edition <> 5 And wl_Title_empID = -1) Then
                ls_Who = " - ALL - "
            ElseIf lg_Edition <> 5 Then
                ls_Who = ws_Title_empName
            ElseIf wl_Title_empID = 0 Then
                ls_Who = ws_Title_TeamName & " (All Employees)"
            Else
                ls_Who = ws_Title_empName & " (" & ws_Title_TeamName & ")"
            End If
            ' The title is two lines, e.g. "Team Quotation" and then "<team> (All Employees)".
            tsptitle.Text = ls_Scope & " Quotation" & vbCrLf & ls_Who
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The teams of the coordinator's employee (wl_Title_empID), as in frmNewEnquiry.
    ''' </summary>
    Private Sub wp_Fill_Coordinator_team()
        Try
            ' Teams the employee belongs to are unioned with teams the employee owns, and both
            ' halves bind @p0 to wl_Title_empID. Owned teams get the suffix " (Owner)", so a team
            ' that is both joined and owned shows twice under different names.
            Dim lp_Sql As String = "SELECT t.tID,t.tName from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " _
                   & "WHERE temp.empID=@p0 AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " " _
                   & " UNION select t.tID, t.tName + ' (Owner)' FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID " _
                   & "where t.empID=@p0 AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "
            ' The optional "- NO TEAM -" row carries tID 0.
            If wb_Title_Employee_ShowNoTeam Then lp_Sql &= " UNION SELECT 0 AS tID, '- NO TEAM -' AS tName "
            ' ORDER BY is appended after the last UNION, so it sorts the combined list.
            cboTeam.DataSource = clsDataStore.Access.FillStatement_Param(lp_Sql & " ORDER BY t.tName ", wl_Title_empID)
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' No team starts picked, so the user must choose one.
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the quotation whose number is typed in txtQuotno.
    ''' </summary>
    Private Sub wp_RetrieveByNumber()
        Try
            ' CLng throws on text that is not a number, such as "auto". The Catch then shows that
            ' error instead of the "does not exist" box.
            Dim ldt As DataTable = clsDataStore.Access.FillStatement_Param("SELECT qhID FROM QuotationHeader WHERE qhNo = @p0", CLng(txtQuotno.Text))
            If ldt.Rows.Count = 0 Then
                MsgBox("Quotation No. does not exist !", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' If several headers share the number, the first row returned is loaded.
            wp_RetrieveByID(CLng(ldt.Rows(0)("qhID")))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads quotation QuotationID: the header fields, its lead and customer links, its products,
    ''' taxes and terms. The rows come in unchanged (IsDirty False), so Save writes only what is
    ''' edited afterwards.
    ''' </summary>
    Private Sub wp_RetrieveByID(ByVal QuotationID As Long)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Rows(0) throws when no header has this ID. Because this happens before wp_Clear, a
            ' missing quotation leaves the screen as it was and only shows the message.
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param("SELECT qh.*, cus.cusName FROM QuotationHeader qh LEFT JOIN Customer cus ON cus.cusID=qh.cusID WHERE qh.qhID = @p0", QuotationID).Rows(0)
            ' V and N turn DBNull into "" and 0, so a null column shows as blank text or as a zero
            ' ID.
            Dim V As Func(Of String, String) = Function(c As String) If(IsDBNull(lo_Row(c)), "", CStr(lo_Row(c)))
            Dim N As Func(Of String, Long) = Function(c As String) If(IsDBNull(lo_Row(c)), 0, CLng(lo_Row(c)))
            wp_Clear()
            ' A non-zero wl_qhID is what makes btnSave edit this quotation instead of adding a new
            ' one.
            wl_qhID = QuotationID
            txtQuotno.Text = V("qhNo")
            If Not IsDBNull(lo_Row("qhDate")) Then
                ' MaxDate is raised first because a DateTimePicker throws when Value is set beyond
                ' MaxDate.
                If dtpQuotDate.MaxDate < CDate(lo_Row("qhDate")) Then dtpQuotDate.MaxDate = CDate(lo_Row("qhDate"))
                dtpQuotDate.Value = CDate(lo_Row("qhDate"))
            End If
            txtCusName.Text = V("qhName")
            txtAddress.Text = V("qhAddress")
            txtTaxNumber.Text = V("qhTaxNo")
            txtContactPerson.Text = V("qhContactPerson")
            txtHeaderNote.Text = V("qhDescription")
            txtThankYouNote.Text = V("qhDescriptionThankyou")
            txtRounding.Text = V("qhRounding")
            txtGrossTotal.Text = V("qhGrossAmount")
            txtTaxAmount.Text = V("qhTaxAmount")
            txtBilledAmount.Text = V("qhNetAmount")
            wp_SetCboQuotationType(N("qhType_usrcID"))
            wp_SetCboQuotationTerms(N("tcID"))
            wl_cusID = N("cusID")
            ' The customer button shows only for a linked customer, and its Tag keeps that
            ' customer's name.
            btnCustomer.Visible = wl_cusID <> 0
            btnCustomer.Tag = V("cusName")
            wl_LeadID = N("enqID")
            ' A lead ID of 0 shows a blank lead box and hides the contract button. The button's
            ' Tag holds the same text as the box.
            txtLead.Text = If(wl_LeadID = 0, "", CStr(wl_LeadID))
            btnContract.Visible = wl_LeadID <> 0
            btnContract.Tag = txtLead.Text
            If lg_Edition = 5 Then
                ' A null team reads as 0, so team 0 is selected.
                cboTeam.SelectedValue = CInt(N("tID"))
                ' The Organization employee list is the team's, as a team pick fills it.
                If CallingMenu = CallingMenuList.Organization Then wp_Fill_Combo_Employee_By_TeamID_Org(N("tID"))
            End If
            ' The creator is picked by employee ID, and a null creator reads as 0.
            cboCreatedBy.SelectedValue = CInt(N("empID"))

            ' Product and brand names are joined in for display. Lines come in qdID order, and the
            ' tax and term rows are likewise ordered by their own IDs.
            clsDataStore.Access.FillTable_Param("SELECT qd.*, p.prodName, b.bndName FROM (QuotationDetails qd LEFT JOIN Product p ON p.prodID=qd.prodID) " & _
                                                 "LEFT JOIN Brand b ON b.bndID=qd.bndID WHERE qd.qhID = @p0 ORDER BY qd.qdID", wodt_Qproducts, QuotationID)
            ' Formatting runs after the fill so it applies to the loaded rows.
            wp_Grid_Products_Formating()
            clsDataStore.Access.FillTable_Param("SELECT qt.*, t.taxName FROM QuotationTax qt LEFT JOIN Tax t ON t.taxID=qt.taxID WHERE qt.qhID = @p0 ORDER BY qt.qtaxID", wodt_Qtax, QuotationID)
            clsDataStore.Access.FillTable_Param("SELECT qtID, qtTerms FROM QuotationTerms WHERE qhID = @p0 ORDER BY qtID", wodt_TermsDetails, QuotationID)
            ' Rights are checked only after all the rows are in place. Totals are recounted only
            ' in edition 5; other editions keep the stored amounts set above.
            wp_CheckRightsOnGridClick()
            If lg_Edition = 5 Then wp_TotalCount()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor reset sits after the Try, so it also runs after a caught error.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Links customer CustomerID: its name, address, contact person and tax number fill the
    ''' quotation, and the customer button shows the link.
    ''' </summary>
    Private Sub wp_RetrieveBy_Customer(ByVal CustomerID As Long)
        Try
            Dim ldt As DataTable = clsDataStore.Access.FillStatement_Param("SELECT cusName, cusAddress, cusContactPerson, cusTax FROM Customer WHERE cusID = @p0", CustomerID)
            ' An unknown customer exits quietly, and wl_cusID and the fields keep their old
            ' values.
            If ldt.Rows.Count = 0 Then Exit Sub
            Dim V As Func(Of String, String) = Function(c As String) If(IsDBNull(ldt.Rows(0)(c)), "", CStr(ldt.Rows(0)(c)))
            ' Only the customer fields change here; the lead link and the products are untouched.
            wl_cusID = CustomerID
            txtCusName.Text = V("cusName")
            txtAddress.Text = V("cusAddress")
            txtContactPerson.Text = V("cusContactPerson")
            txtTaxNumber.Text = V("cusTax")
            btnCustomer.Visible = True
            btnCustomer.Tag = V("cusName")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#Region "Form and toolbar events"
    Private Sub frmQuotation_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            ' The title is rebuilt on every client-size change.
            BasCommon.gp_SetFormTitle(Me, "Quotation")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmQuotation_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing the reference that matches the calling menu leaves ObjectForm no longer holding
        ' this closed form.
        Select Case CallingMenu
            Case CallingMenuList.My : ObjectForm.ObjfrmMy_Quotation = Nothing
            Case CallingMenuList.Organization : ObjectForm.ObjfrmOrg_Quotation = Nothing
            Case CallingMenuList.Coordinator : ObjectForm.go_FrmQuotation_Coordinator = Nothing
            Case CallingMenuList.Team : ObjectForm.go_FrmQuotation_Team = Nothing
        End Select
    End Sub

    ''' <summary>
    ''' Escape asks before closing; Ctrl+N, Ctrl+S, Ctrl+D and Ctrl+F do New, Save, Delete and
    ''' Search when their buttons are usable.
    ''' </summary>
    Private Sub frmQuotation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                ' After Escape, the Select below still runs, but no shortcut matches a bare
                ' Escape.
                If MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker") = MsgBoxResult.Yes Then Me.Close()
            End If
            ' KeyData includes modifiers, so Ctrl+N matches only with Ctrl alone; Ctrl+Shift+N
            ' does nothing.
            Select Case e.KeyData
                ' PerformClick runs the button's own Click handler, so a shortcut takes the same
                ' path as a mouse click. Each shortcut needs its button both enabled and visible.
                Case Keys.Control + Keys.N : If btnNew.Enabled And btnNew.Visible Then btnNew.PerformClick()
                Case Keys.Control + Keys.S : If btnSave.Enabled And btnSave.Visible Then btnSave.PerformClick()
                Case Keys.Control + Keys.D : If btnMainDelete.Enabled And btnMainDelete.Visible Then btnMainDelete.PerformClick()
                ' Search has no click to perform, so wp_ShowSearch is called directly.
                Case Keys.Control + Keys.F : If btnShowSearch.Enabled And btnShowSearch.Visible Then wp_ShowSearch()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_New(0)
    End Sub

    ''' <summary>
    ''' Saves the quotation on screen (a new one, or the one loaded), refreshes the list and starts
    ''' a new quotation.
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_Isvalid() Then
                ' wl_qhID 0 means the screen holds an unsaved quotation, so it is added. Any other
                ' value edits the loaded one.
                If wl_qhID = 0 Then wp_Add() Else wp_Edit()
                wp_Fill_QuotationGrid()
                ' When validation fails, none of this runs and the screen keeps the user's input
                ' for correction.
                wp_New(0)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnMainDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMainDelete.Click
        Try
            ' Deleting needs both a loaded quotation and a current row in the list.
            If wl_qhID = 0 OrElse grdQuotation.CurrentRow Is Nothing Then
                MsgBox("Please select quotation to delete", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdQuotation, "Please select quotation to delete")
            ElseIf MessageBox.Show("Do you wish to delete selected Quotation ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' wp_Delete runs only on Yes.
                wp_Delete()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnAddTax_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddTax.Click
        wp_AddTax()
    End Sub

    Private Sub btnSerach_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSerach.Click
        Me.Cursor = Cursors.WaitCursor
        ' False applies the typed and chosen filters; Show All passes True instead.
        wp_Search(False)
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboCustomer_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCustomer.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only on a user pick, not when code sets the value, so
        ' loading a quotation does not overwrite its saved customer fields.
        If cboCustomer.SelectedValue IsNot Nothing Then wp_RetrieveBy_Customer(CLng(cboCustomer.SelectedValue))
    End Sub

    Private Sub grdQuotation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdQuotation.CellClick
        ' A row index of -1 is a header click and loads nothing.
        If e.RowIndex >= 0 Then wp_RetrieveByID(CLng(grdQuotation.Rows(e.RowIndex).Cells("qhID").Value))
    End Sub
#End Region
End Class
