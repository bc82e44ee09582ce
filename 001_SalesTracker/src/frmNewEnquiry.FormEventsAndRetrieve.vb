Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Form events"
    ''' <summary>
    ''' Order matters here. The scope values are set before the lead grid is filled because
    ''' wp_grdEnquiryFill builds its WHERE clauses from wl_Title_empID and wl_Title_TeamID. The
    ''' cursor is reset after End Try, so it returns to the arrow even when one of the steps throws.
    ''' </summary>
    Private Sub frmNewEnquiry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Me.WindowState = FormWindowState.Maximized
            SearchBox.BringToFront()
            ' A right-click shows the case menus: Mono's text boxes would show their own edit menu first.
            txtName.ContextMenu = Nothing
            txtContactPerson.ContextMenu = Nothing
            wp_CP_Settings()
            ' This must run before wp_grdEnquiryFill. Until it has run, the list query has no
            ' scope values to filter on.
            wp_set_Title_onLoad()
            wp_TableFormat()
            wp_TableFormatLeadContact()
            wp_Fill()
            wp_grdEnquiryFill()
            wp_AddTableStyles()
            wp_AddTableStyleLeadContact()
            wp_FillSearch_Text()
            wp_FillSearch_Combo()
            wp_FillDateFilter_Combo()
            wp_SetCurrentMonth()
            wp_GetShowCustomer()
            wp_SetValues_CP()
            wp_SetReportTitle()
            ' Team report titles are read only on edition 5. This is the same edition check that
            ' wp_Fill_Team_Common and wp_Retrieve use for team lists and counts.
            If lg_Edition = 5 Then wp_Get_ReportTitle_Team()
            wp_SetIcon()
            wp_SetBackColor()
            wp_SetRemarkLength()
            ' wp_New(0) comes last, so the form opens on a blank lead numbered "auto" and not on a
            ' row of the grid that was just filled.
            wp_New(0)
            wp_GetProfileRights_AssignedTo()
            wp_GetProfileRights_Team()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The scope a Leads screen opens with, from CallingFrm (as in frmReports).
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Try
            ' The values set here feed the Select Case in wp_grdEnquiryFill. For "My", the
            ' employee is the logged-in user, and a team is picked only on edition 5; otherwise
            ' wl_Title_TeamID keeps the value it already had.
            Select Case CallingFrm
                Case "My"
                    wl_Title_empID = gl_EmpID
                    ws_Title_empName = gs_EmployeeName
                    wb_Title_Employee_ShowNoTeam = gb_Employee_ShowNoTeam
                    If lg_Edition = 5 Then wp_set_My_FirstTeam()
                Case "Coordinator"
                    wp_set_Coordinator_FirstEmployee()
                    wp_Set_Team_by_EmmployeeID()
                Case "Team"
                    wp_set_Team_FirstTeam()
                Case "Organization"
                    ' Both values at -1 mean no filter. On edition 5, wp_grdEnquiryFill takes its
                    ' whole-organisation branch. On other editions an employee of -1 skips the
                    ' WHERE clause.
                    wl_Title_empID = -1
                    wl_Title_TeamID = -1
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmNewEnquiry_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            ' The title is rebuilt on every resize from the scope name. For example, CallingFrm
            ' "Team" gives "Team Leads".
            BasCommon.gp_SetFormTitle(Me, CallingFrm & " Leads")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmNewEnquiry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Only the ObjectForm reference that matches this form's scope is set to Nothing, so
            ' the other scopes' forms keep theirs. A CallingFrm that matches no Case clears
            ' nothing.
            Select Case CallingFrm
                Case "My" : ObjectForm.ObjFrmNewEnquiry_My = Nothing
                Case "Coordinator" : ObjectForm.ObjFrmNewEnquiry_Coordinator = Nothing
                Case "Team" : ObjectForm.ObjFrmNewEnquiry_TeamManager = Nothing
                Case "Organization" : ObjectForm.ObjFrmNewEnquiry_Org = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Escape asks before closing; Ctrl+N, Ctrl+S, Ctrl+D and Ctrl+F do New, Save, Delete and
    ''' Search when their buttons are usable.
    ''' </summary>
    Private Sub frmNewEnquiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape is tested on KeyValue, but the shortcuts are tested on KeyData, which
            ' includes the modifiers. So Ctrl+N matches Keys.Control + Keys.N, while N alone
            ' matches nothing.
            If e.KeyValue = Keys.Escape Then
                If MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker") = MsgBoxResult.Yes Then Me.Close()
            End If
            Select Case e.KeyData
                Case Keys.Control + Keys.N : If btnNew.Enabled And btnNew.Visible Then btnNew.PerformClick()
                Case Keys.Control + Keys.S : If btnSave.Enabled And btnSave.Visible Then btnSave.PerformClick()
                Case Keys.Control + Keys.D : If btnDelete.Enabled And btnDelete.Visible Then btnDelete.PerformClick()
                ' Ctrl+F calls wp_ShowSearch directly, not through PerformClick. The wait cursor
                ' and error box of btnShowSearch_Click are therefore not used; errors land in this
                ' handler's Catch.
                Case Keys.Control + Keys.F : If btnShowSearch.Enabled And btnShowSearch.Visible Then wp_ShowSearch()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Toolbar"
    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' There is no Try here, so any error handling is left to wp_New itself.
        wp_New(0)
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' The wait cursor covers the whole save and is set back once wp_Save returns.
        Me.Cursor = Cursors.WaitCursor
        wp_Save()
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        ' The button does not delete anything itself; it hands the request to wp_CheckCanDelete.
        wp_CheckCanDelete()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub tsbFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFilter.Click
        ' A click on the button body opens the same filter drop-down as its arrow.
        tsbFilter.ShowDropDown()
    End Sub
#End Region

#Region "Lead list and number"
    Private Sub grdNewEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdNewEnquiry.CellClick
        Try
            wp_CheckRightsOnGridClick()
            ' e.RowIndex is -1 for a header click, so clicks on headers do not load a lead.
            If grdNewEnquiry.RowCount = 0 OrElse e.RowIndex < 0 Then Exit Sub
            wp_Clear()
            ' Column 0 holds enqID, which is the first column selected by every query in
            ' wp_grdEnquiryFill.
            wl_enqID = grdNewEnquiry.Item(0, e.RowIndex).Value
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtEnquiryNo_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEnquiryNo.Enter
        ' "auto" is the placeholder that wp_New puts in a new lead's number. It is removed on
        ' focus so that a real number can be typed and looked up.
        If txtEnquiryNo.Text = "auto" Then txtEnquiryNo.Text = ""
    End Sub

    ''' <summary>
    ''' Enter on a lead number loads that lead.
    ''' </summary>
    Private Sub txtEnquiryNo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEnquiryNo.KeyPress
        Try
            ' Only Enter acts here; every other key is typed into the box as normal.
            If e.KeyChar <> ChrW(Keys.Enter) Then Exit Sub
            If Not IsNumeric(txtEnquiryNo.Text) Then
                MsgBox("Invalid Lead No.", MsgBoxStyle.Information, "SalesTracker")
                Exit Sub
            End If
            ' CLng rounds a fractional number to the nearest whole one, with halves going to even.
            ' So "12.5" looks up lead 12, and "12.6" looks up lead 13. A value too large for Long
            ' throws and is caught below.
            Dim ll_No As Long = CLng(txtEnquiryNo.Text)
            ' The form is cleared before the existence check, so a number that is not found still
            ' leaves it empty. wl_enqID keeps its old value in that case.
            wp_Clear()
            ' This check must come first because wp_Retrieve reads Rows(0) and would throw on an
            ' empty result.
            If clsDataStore.Access.FillStatement_Param("SELECT enqID FROM Enquiry WHERE enqID = @p0", ll_No).Rows.Count = 0 Then
                MsgBox("Lead No. does not exits !", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            wl_enqID = ll_No
            wp_Retrieve()
            ' Selecting the text lets the next number be typed straight over this one.
            txtEnquiryNo.SelectAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the linked customer's details (picCustomer shows the link).
    ''' </summary>
    Private Sub btnCustOpen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustOpen.Click
        Try
            ' wl_cusID is 0 whenever the lead's cusID is null, because wp_Retrieve maps null to 0.
            ' The customer name shown in the else branch comes from picCustomer.Tag, which
            ' wp_Retrieve fills from the Customer join.
            If wl_cusID = 0 Then
                MsgBox("This lead is not linked to a customer.", MsgBoxStyle.Information, "SalesTracker")
            Else
                MsgBox("This Lead is linked to Customer: " & picCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "New / Retrieve"
    ''' <summary>
    ''' Starts a new lead: the fields are cleared, the number shows "auto" and the attending
    ''' employee is the user. A LeadID above 0 loads that lead instead.
    ''' </summary>
    Private Sub wp_New(ByVal LeadID As Long)
        Try
            wp_Clear()
            ' Clearing the selection stops a grid row from looking current while the form shows a
            ' new lead or one loaded by number.
            grdNewEnquiry.ClearSelection()
            If LeadID > 0 Then
                wl_enqID = LeadID
                wp_Retrieve()
            Else
                ' This placeholder is what txtEnquiryNo_Enter removes when the box gets focus.
                txtEnquiryNo.Text = "auto"
                wp_GetAttendedBy()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the lookup lists (region, customer type, source, priority, stage, lead type).
    ''' </summary>
    Private Sub wp_Fill_Load()
        wp_Fill_Refresh()
    End Sub

    ''' <summary>
    ''' Refills the team list of the scope, as wp_Fill does.
    ''' </summary>
    Private Sub wp_Fill_Team_Common()
        Try
            ' Team lists exist only on edition 5. On any other edition the method returns at once
            ' and changes nothing.
            If lg_Edition <> 5 Then Exit Sub
            Select Case CallingFrm
                Case "My" : wp_Fill_My_team()
                Case "Coordinator" : wp_Fill_Coordinator_team()
                Case "Team" : wp_Fill_Combo_Team_By_Employee()
                Case "Organization" : wp_Fill_Combo_Team()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads lead wl_enqID into the form for editing: its fields and lookups, status, and its
    ''' products, attachments, links, attachments(S) and contacts, each row carrying its database
    ''' id so wp_Edit updates it in place.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Rows(0) throws when wl_enqID matches no lead. The Catch then shows the error, and
            ' the fields stay as the callers left them after their wp_Clear.
            Dim lo_Row As DataRow = clsDataStore.Access.FillStatement_Param("SELECT e.*, c.cusName FROM Enquiry e LEFT JOIN Customer c ON c.cusID=e.cusID WHERE e.enqID = @p0", wl_enqID).Rows(0)
            ' V and N read columns that may be null: V returns "" and N returns 0 for DBNull. For
            ' example, a lead whose cusID is null gets wl_cusID 0, and picCustomer is hidden.
            Dim V As Func(Of String, String) = Function(c As String) If(IsDBNull(lo_Row(c)), "", CStr(lo_Row(c)))
            Dim N As Func(Of String, Long) = Function(c As String) If(IsDBNull(lo_Row(c)), 0, CLng(lo_Row(c)))
            txtEnquiryNo.Text = V("enqID")
            If Not IsDBNull(lo_Row("enqDate")) Then
                ' MaxDate is raised to the stored date first, because setting Value above MaxDate
                ' throws. Without this, a lead dated after the current limit would fail to load.
                If dtpEnqDate.MaxDate < CDate(lo_Row("enqDate")) Then dtpEnqDate.MaxDate = CDate(lo_Row("enqDate"))
                dtpEnqDate.Value = CDate(lo_Row("enqDate"))
            End If
            ' Only the time part of enqTime is used, placed on today's date, so "14:30" becomes
            ' today at 14:30. A value that is not a date leaves the picker unchanged.
            If IsDate(V("enqTime")) Then dtpEnqTime.Value = Today.Add(CDate(V("enqTime")).TimeOfDay)
            wl_cusID = N("cusID")
            picCustomer.Visible = wl_cusID <> 0
            picCustomer.Tag = V("cusName")
            txtName.Text = V("enqName")
            txtContactPerson.Text = V("enqContactPerson")
            txtAddress.Text = V("enqAddress")
            txtTelNo.Text = V("enqTelephone")
            txtMobileNo.Text = V("enqMoblie")
            txtEmailId.Text = V("enqEmail")
            txtWebsite.Text = V("enqWebsite")
            txtReferredBy.Text = V("enqRefferredBy")
            txtRemarks.Text = V("enqRemarks")
            txtAmount.Text = V("enqAmount")
            txtAttendedBy.Text = V("enqAttendedBy")
            txtStatus.Text = GetStatusAlias(CType(N("enqStatus_syscID"), eSysChild))
            wp_SetCboType(N("enqCustType_usrcID"))
            wp_SetCboRegion(N("enqRegion_usrcID"))
            wp_SetCboSource(N("enqSource_usrcID"))
            wp_SetCboPriority(N("enqPriority_usrcID"))
            wp_SetCboEnqStage(N("enqStage_usrcID"))
            wp_SetCboEnqType(N("enqType_usrcID"))
            ' The team combo is set only on edition 5, but wl_teamID is stored on every edition.
            If lg_Edition = 5 Then wp_SetCbo_Team(N("tID"))
            wl_teamID = N("tID")
            wp_SetCboAssignedTo(N("empID"))
            ' A null closure date leaves the picker unchecked, and Value is assigned only when a
            ' date is stored.
            dtpClosureDate.Checked = Not IsDBNull(lo_Row("enqClosureDate"))
            If dtpClosureDate.Checked Then dtpClosureDate.Value = CDate(lo_Row("enqClosureDate"))

            ' Each child table is cleared and refilled in place rather than replaced. This keeps
            ' the same table objects shared, such as odt_EnqLink, which is handed to frmEnqLink.
            dt_EnqProdDetail.Clear()
            clsDataStore.Access.FillTable_Param("SELECT ep.epID AS EPID, ep.prodID AS ProdID, p.prodName AS ProdName, ep.bndID, b.bndName, ep.epModel, ep.epQuantity AS Qty, ep.epRate AS Rate, ep.epAmount AS Amount, ep.epDescription " & _
                    "FROM (EnquiryProduct ep LEFT JOIN Product p ON p.prodID=ep.prodID) LEFT JOIN Brand b ON b.bndID=ep.bndID WHERE ep.enqID = @p0 ORDER BY ep.epID", dt_EnqProdDetail, wl_enqID)
            ' Only rows that are not soft-deleted are summed. When no rows match, Compute returns
            ' DBNull; appending "" turns it into an empty string and Val gives 0. For example,
            ' amounts of 100.256 and 50 show as 150.26.
            txtTotalAmount.Text = Math.Round(Val(CStr(dt_EnqProdDetail.Compute("SUM(Amount)", "IsDeleted = False") & "")), 2)
            odt_EnqAttachment.Clear()
            clsDataStore.Access.FillTable_Param("SELECT eaID, enqID, eaDate, eaFileName, eaType_usrcID, eaRemarks, eaFileSize FROM EnquiryAttachment WHERE enqID = @p0", odt_EnqAttachment, wl_enqID)
            odt_EnqLink.Clear()
            clsDataStore.Access.FillTable_Param("SELECT elID, enqID, elDate, elFilePath, elFileName, elType_usrcID, elRemarks FROM EnquiryLink WHERE enqID = @p0", odt_EnqLink, wl_enqID)
            odt_EnqFTP.Clear()
            clsDataStore.Access.FillTable_Param("SELECT efID, enqID, efDate, efFileName, efType_usrcID, efRemarks, efFileSize FROM EnquiryFTP WHERE enqID = @p0", odt_EnqFTP, wl_enqID)
            wodt_LeadContactDetail.Clear()
            clsDataStore.Access.FillTable_Param("SELECT enqID, lConID, lConName, lConDesignation, lConMobile, lConTelephone, lConEmailID, lConAddress FROM LeadContact WHERE enqID = @p0", wodt_LeadContactDetail, wl_enqID)
            wp_CheckRightsOnGridClick()
            If lg_Edition = 5 Then wp_TotalCount()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after End Try, so a failed load still returns it to the arrow.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
