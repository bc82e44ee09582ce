Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Lead list"
    ''' <summary>
    ''' Shows the picked lead (wl_enqID, set by the grid click) in the detail panes.
    ''' </summary>
    Private Sub wp_ViewLead()
        ' A wl_enqID of 0 means no lead is picked. The grid handlers set it from the "Lead No"
        ' column before calling here, and the due-date filter resets it to 0. The error provider
        ' marks the grid next to the message box.
        If wl_enqID = 0 Then
            MsgBox(" Please select an Lead ! ", MsgBoxStyle.Exclamation, "SalesTracker")
            ErrFollowUp.SetError(grdEnquiry, "Please select an Lead !")
            Exit Sub
        End If
        ' Empty error text removes the mark left on the grid by an earlier call made with no lead
        ' picked.
        ErrFollowUp.SetError(grdEnquiry, "")
        ' The panes are cleared first and then loaded for wl_enqID, so each view starts from the
        ' cleared state.
        wp_Clear()
        wp_Retrieve()
    End Sub

    Private Sub tsbView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbView.Click
        wp_ViewLead()
    End Sub

    Private Sub grdEnquiry_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellContentClick
        ' A click on the column header row gives RowIndex -1, which has no lead to read.
        If e.RowIndex < 0 Then Exit Sub
        ' The lead id is read by column name, so it does not depend on the column's position in
        ' the grid.
        wl_enqID = CLng(grdEnquiry.Item("Lead No", e.RowIndex).Value)
        wp_ViewLead()
    End Sub

    ''' <summary>
    ''' Enter on the list shows the current lead.
    ''' </summary>
    Private Sub grdEnquiry_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles grdEnquiry.KeyPress
        ' ChrW(Keys.Enter) is character 13, the carriage return that Enter sends. An empty grid
        ' has no current row, so the key is ignored.
        If e.KeyChar <> ChrW(Keys.Enter) OrElse grdEnquiry.CurrentRow Is Nothing Then Exit Sub
        wl_enqID = CLng(grdEnquiry.Item("Lead No", grdEnquiry.CurrentRow.Index).Value)
        wp_ViewLead()
    End Sub

    ''' <summary>
    ''' A right click on a lead picks it and opens the Add FollowUp / More Details menu.
    ''' </summary>
    Private Sub grdEnquiry_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdEnquiry.MouseDown
        ' Only the right button is handled here; a left click on a cell reaches CellContentClick
        ' instead.
        If e.Button <> MouseButtons.Right Then Exit Sub
        Dim lo_Hit As DataGridView.HitTestInfo = grdEnquiry.HitTest(e.X, e.Y)
        ' A hit on a header or on the blank area below the last row gives RowIndex -1, and no menu
        ' is shown.
        If lo_Hit.RowIndex < 0 Then Exit Sub
        ' Making the clicked row current matters because the closure-date change reads "Lead Date"
        ' from CurrentRow. The first displayed column is used so the new current cell is a visible
        ' one.
        grdEnquiry.CurrentCell = grdEnquiry.Rows(lo_Hit.RowIndex).Cells(grdEnquiry.FirstDisplayedCell.ColumnIndex)
        ' The lead is picked for the menu commands but not loaded into the detail panes; that
        ' happens only through wp_ViewLead.
        wl_enqID = CLng(grdEnquiry.Item("Lead No", lo_Hit.RowIndex).Value)
        ' e.Location is in grid coordinates, which is what Show(control, point) expects.
        cmsShowFupDetails.Show(grdEnquiry, e.Location)
    End Sub

    Private Sub tsmiAddFollowup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAddFollowup.Click, tsmiAddFollowUpDetails.Click
        ' Both menu items run the Add button's own click handler, so they behave exactly like
        ' pressing the button.
        btnFollowupAdd.PerformClick()
    End Sub

    ''' <summary>
    ''' Opens the picked lead in frmLeadDetails.
    ''' </summary>
    Private Sub tsmiMoreDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiMoreDetails.Click
        Try
            ' With no lead picked, the command does nothing and shows no message.
            If wl_enqID = 0 Then Exit Sub
            ' Only one details form is held in go_frmLeadDetails. An open one is closed before a
            ' new one is built for the current lead.
            If go_frmLeadDetails IsNot Nothing Then go_frmLeadDetails.Close()
            go_frmLeadDetails = New frmLeadDetails
            go_frmLeadDetails.pEnquiyID = wl_enqID
            ' CallingFrm is passed on so the details form works in the same scope as this list.
            go_frmLeadDetails.pCallingFrm = CallingFrm
            go_frmLeadDetails.MdiParent = ow_Main
            go_frmLeadDetails.WindowState = FormWindowState.Maximized
            go_frmLeadDetails.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshFUP_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshFUP.Click
        ' A refresh reloads the full list. It also empties lblFiltered, which holds the caption of
        ' the last due-date filter.
        wp_Clear()
        wp_Fill()
        lblFiltered.Text = ""
    End Sub

    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Try
            ' The icon and list are rebuilt only when Pick returns True. Otherwise the current
            ' list stays as it is.
            If clsApp.TitleScope.Pick(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam) Then
                wp_SetIcon()
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Due-date filter"
    ''' <summary>
    ''' Lists the open leads of the scope whose next follow-up falls from FromDate up to (not
    ''' including) ToDate.
    ''' </summary>
    Private Sub wp_FilterByDueDate(ByVal FromDate As Date, ByVal ToDate As Date, ByVal Caption As String)
        Try
            ' The pick is reset because the list is about to change. The detail commands then ask
            ' for a new pick.
            wl_enqID = 0
            wp_Clear()
            ' The RowFilter is set after wp_Search, so it applies to the rows dt_followup holds
            ' once the search is done.
            wp_Search(True)
            ' DataView filter expressions read #...# date literals as month/day/year whatever the
            ' user's culture is. The invariant culture with "MM/dd/yyyy" keeps the text in that
            ' form.
            Dim ci As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
            ' The time part is dropped, so both bounds are midnights. A day D gives D <= due <
            ' D+1, which takes in every time on D.
            dt_followup.DefaultView.RowFilter = "[Followup Due Date] >= #" & FromDate.ToString("MM/dd/yyyy", ci) & "# AND [Followup Due Date] < #" & ToDate.ToString("MM/dd/yyyy", ci) & "#"
            lblFiltered.Text = Caption
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiYesterday.Click, tsmiToday.Click, tsmiTomorrow.Click, tsmiUnattanded.Click
        ' Yesterday gives -1 and Tomorrow gives +1. Today and Unattended both give 0.
        Dim ld_Day As Date = Today.AddDays(If(sender Is tsmiYesterday, -1, If(sender Is tsmiTomorrow, 1, 0)))
        If sender Is tsmiUnattanded Then
            ' Date.MinValue.AddYears(1900) is 1 January 1901. The range therefore lists every due
            ' date before today, meaning overdue follow-ups.
            wp_FilterByDueDate(Date.MinValue.AddYears(1900), Today, "Unattended Follow Ups")
        Else
            ' The caption comes from the menu text; an item with the text "Today" gives "Today's
            ' Follow Ups".
            wp_FilterByDueDate(ld_Day, ld_Day.AddDays(1), CType(sender, ToolStripItem).Text & "'s Follow Ups")
        End If
    End Sub

    Private Sub tsmiCustom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        ' Each click toggles the panel. When shown, it is placed 600 pixels left of the
        ' toolstrip's right edge and 10 below its top.
        uegbCustomSearch.Visible = Not uegbCustomSearch.Visible
        If uegbCustomSearch.Visible Then
            uegbCustomSearch.Expanded = True
            uegbCustomSearch.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
            uegbCustomSearch.BringToFront()
        End If
    End Sub

    Private Sub btncusClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncusClose.Click
        uegbCustomSearch.Visible = False
    End Sub

    Private Sub btnDateQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDateQ.Click
        ' The quick-date menu opens at offset (2, 2) inside the button.
        cmsQuickDateQ.Show(btnDateQ, 2, 2)
    End Sub

    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        ' An unchecked From picker becomes the 1901 lower bound, and an unchecked To picker
        ' becomes Date.MaxValue less one year. A checked To gets one day added because the
        ' filter's upper bound is exclusive, so the whole picked day is included.
        Dim ld_From As Date = If(dtpFromDate.Checked, dtpFromDate.Value.Date, Date.MinValue.AddYears(1900))
        Dim ld_To As Date = If(dtpToDate.Checked, dtpToDate.Value.Date.AddDays(1), Date.MaxValue.AddYears(-1))
        wp_FilterByDueDate(ld_From, ld_To, "Filtered Follow Ups")
    End Sub

    Private Sub tsmiQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click, tsmiQPreviousMonth.Click, tsmiQPreviousYear.Click, _
            tsmiQCurrentToday.Click, tsmiQCurrentWeek.Click, tsmiQCurrentMonth.Click, tsmiQCurrentYear.Click, tsmiQNextWeek.Click, tsmiQNextMonth.Click, tsmiQNextYear.Click, _
            tsmiQFinancialYearPrevious.Click, tsmiQFinancialYearCurrent.Click, tsmiQFinancialYearNext.Click, tsmiQAll.Click
        Dim fd, td As Date
        ' QuickDate fills fd and td for the clicked item's name and returns whether a range
        ' applies. On False, both pickers are unchecked, which btnFilter treats as open ends.
        Dim lb_Range As Boolean = clsApp.DatePeriod.QuickDate(CType(sender, ToolStripItem).Name, fd, td)
        dtpFromDate.Checked = lb_Range
        dtpToDate.Checked = lb_Range
        ' Only the pickers are set here; the list is filtered when btnFilter is clicked.
        If lb_Range Then
            dtpFromDate.Value = fd
            dtpToDate.Value = td
        End If
    End Sub
#End Region

#Region "Search box"
    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        ' The search panel uses the same toggle and placement as the custom date panel, and focus
        ' goes to the name box.
        SearchBox.Visible = Not SearchBox.Visible
        If SearchBox.Visible Then
            SearchBox.Expanded = True
            SearchBox.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
            SearchBox.BringToFront()
            txtSName.Focus()
        End If
    End Sub

    Private Sub SearchBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseDown, uegbCustomSearch.MouseDown
        ' ll_mloc keeps the press point in panel coordinates. It is shared by both draggable
        ' panels.
        If e.Button = MouseButtons.Left Then ll_mloc = e.Location
    End Sub

    Private Sub SearchBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SearchBox.MouseMove, uegbCustomSearch.MouseMove
        ' The panel moves by the mouse's offset from the press point. Pressing at (20,5) and
        ' moving to (25,8) shifts it by (5,3); since the panel then moves under the cursor, the
        ' press point stays under it.
        If e.Button = MouseButtons.Left Then CType(sender, Control).Location += CType(e.Location - CType(ll_mloc, Size), Size)
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        SearchBox.Visible = False
    End Sub

    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        ' The close button turns red while hovered, and MouseLeave sets it back to black.
        btnSearchClose.ForeColor = Color.Firebrick
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        btnSearchClose.ForeColor = Color.Black
    End Sub
#End Region

#Region "Lead changes"
    ''' <summary>
    ''' The lead's type, priority, stage and tentative closure date are changed in their own
    ''' dialogs (as in frmLeadDetails), and the new value is shown.
    ''' </summary>
    Private Sub btnLeadChange_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEnquiryType.Click, btnPriority.Click, btnEnqStage.Click, btnTentClosureDate.Click, _
            tsmiChangeEnquiryType.Click, tsmiChangeTentativeClosureDate.Click
        Try
            ' wl_enqID is also set by a right click, so these changes work on a right-clicked lead
            ' that has not been viewed.
            If wl_enqID = 0 Then
                MsgBox(" Please select an Lead ! ", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' The sender chooses the dialog. Type and closure date have both a button and a menu
            ' item, while priority and stage have only a button. The Else branch covers both
            ' closure-date senders.
            If sender Is btnEnquiryType OrElse sender Is tsmiChangeEnquiryType Then
                Using obj As New frmChangeEnquiryType()
                obj.EnquiryID = wl_enqID
                obj.ShowDialog()
                ' The new value is read before End Using disposes the dialog, however the dialog
                ' was closed.
                txtEnqType.Text = obj.TypeName
                End Using
            ElseIf sender Is btnPriority Then
                Using obj As New frmPriority()
                obj.EnquiryID = wl_enqID
                obj.ShowDialog()
                txtPriority.Text = obj.PriorityName
                End Using
            ElseIf sender Is btnEnqStage Then
                Using obj As New frmLeadStage()
                obj.EnquiryID = wl_enqID
                obj.ShowDialog()
                txtEnqStage.Text = obj.StageName
                End Using
            Else
                Using obj As New frmChangeClosureDate()
                obj.EnquiryID = wl_enqID
                ' The lead date comes from the grid's current row. With no current row, the
                ' exception is caught below and shown as a message.
                obj.pLeadDate = CDate(grdEnquiry.Item("Lead Date", grdEnquiry.CurrentRow.Index).Value)
                obj.ShowDialog()
                TxtTentClosureDate.Text = obj.ClosureDate
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub picCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCustomer.Click
        ' The customer text shown comes from the picture box's Tag.
        MsgBox("This lead is linked to customer" & vbCrLf & picCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")
    End Sub
#End Region

#Region "Detail menus"
    Private Sub btnmnu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmnuFupDetails.Click, btnmnuFupAttachment.Click, btnmnuCmsAttachemntS.Click, btnmnuQuotation.Click
        ' Each button maps to its menu. Any sender other than the first three gets cmsQuotation.
        Dim lo_Menu As ContextMenuStrip = If(sender Is btnmnuFupDetails, ContextMenuFollowupDetail, If(sender Is btnmnuFupAttachment, ContextMenuAttachment, If(sender Is btnmnuCmsAttachemntS, cmsFTP, cmsQuotation)))
        ' The menu opens at (10, 15) inside the clicked button.
        lo_Menu.Show(CType(sender, Control), 10, 15)
    End Sub

    Private Sub grdDetail_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFollowUp.MouseDown, grdAttachment.MouseDown, grdFTP.MouseDown, grdQuotation.MouseDown
        If e.Button <> MouseButtons.Right Then Exit Sub
        ' Each grid maps to its menu the same way, and the menu opens at the mouse point.
        Dim lo_Menu As ContextMenuStrip = If(sender Is grdFollowUp, ContextMenuFollowupDetail, If(sender Is grdAttachment, ContextMenuAttachment, If(sender Is grdFTP, cmsFTP, cmsQuotation)))
        lo_Menu.Show(CType(sender, Control), e.Location)
    End Sub

    Private Sub tsmiAddAttachment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAddAttachment.Click
        ' This item runs the other menu item's click handler, so both add an attachment the same
        ' way.
        AddAttachmentToolStripMenuItem.PerformClick()
    End Sub

    ''' <summary>
    ''' Adds an attachment(S) (FTP) file to the lead.
    ''' </summary>
    Private Sub tsmiAddFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAddFile.Click, tsmAddFTPFile_contextmenu.Click
        Try
            ' The flag is set before wp_AddAttachFile runs, so that call already sees the FTP
            ' case.
            wb_IsFTP = True
            wp_AddAttachFile()
            ' The lead is reloaded only when one is picked.
            If wl_enqID > 0 Then wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub grdQuotation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdQuotation.CellClick
        ' Column 0 is the quotation id; the refresh query puts qhID first, aliased as "Quotation
        ' No". tsmQuoView uses wl_QhID.
        If e.RowIndex >= 0 Then wl_QhID = CLng(grdQuotation.Item(0, e.RowIndex).Value)
    End Sub

    Private Sub tsmQuoRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmQuoRefresh.Click
        Try
            ' The table is cleared before refilling so rows are not added twice. @p0 is bound to
            ' wl_enqID.
            odt_Quotation.Clear()
            clsDataStore.Access.FillTable_Param("SELECT QuotationHeader.qhID AS [Quotation No],QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount] FROM QuotationHeader WHERE QuotationHeader.enqID = @p0", odt_Quotation, wl_enqID)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the quotation screen of this scope (one per scope, as frmLeadDetails does).
    ''' </summary>
    Private Sub tsmQuoAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmQuoAdd.Click
        Try
            Dim lo_Form As frmQuotation
            ' CallingFrm picks one of four shared slots in ObjectForm, and each form is built once
            ' and then reused. Any value other than the three named ones falls to the Organization
            ' slot.
            Select Case CallingFrm
                Case "My" : If ObjectForm.ObjfrmMy_Quotation Is Nothing Then ObjectForm.ObjfrmMy_Quotation = New frmQuotation With {.CallingMenu = frmQuotation.CallingMenuList.My}
                    lo_Form = ObjectForm.ObjfrmMy_Quotation
                Case "Coordinator" : If ObjectForm.go_FrmQuotation_Coordinator Is Nothing Then ObjectForm.go_FrmQuotation_Coordinator = New frmQuotation With {.CallingMenu = frmQuotation.CallingMenuList.Coordinator}
                    lo_Form = ObjectForm.go_FrmQuotation_Coordinator
                Case "Team" : If ObjectForm.go_FrmQuotation_Team Is Nothing Then ObjectForm.go_FrmQuotation_Team = New frmQuotation With {.CallingMenu = frmQuotation.CallingMenuList.Team}
                    lo_Form = ObjectForm.go_FrmQuotation_Team
                Case Else : If ObjectForm.ObjfrmOrg_Quotation Is Nothing Then ObjectForm.ObjfrmOrg_Quotation = New frmQuotation With {.CallingMenu = frmQuotation.CallingMenuList.Organization}
                    lo_Form = ObjectForm.ObjfrmOrg_Quotation
            End Select
            ' Activate brings an already open form to the front before it is maximized.
            lo_Form.MdiParent = ow_Main
            lo_Form.Show()
            lo_Form.Activate()
            lo_Form.WindowState = FormWindowState.Maximized
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Prints the picked quotation (the Quotation report of the edition, as in frmLeadDetails).
    ''' </summary>
    Private Sub tsmQuoView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmQuoView.Click
        Try
            ' A wl_QhID of 0 means no quotation row has been clicked.
            If wl_QhID = 0 Then
                MsgBox("Please select quotation", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim lo_Report As New frmReport
            lo_Report.Title = "Quotation"
            ' Only editions 3, 4, 5 and 7 set a report name. For 3 and 4, a licence type of 3
            ' picks the SQL report and any other value picks the Access one.
            Select Case lg_Edition
                Case 3 : lo_Report.ReportName = If(lg_LicenseType = 3, "ST_Std_Quote_SQL.rpt", "ST_Std_Quote_Access.rpt")
                Case 4 : lo_Report.ReportName = If(lg_LicenseType = 3, "ST_Pro_Quote_SQL.rpt", "ST_Pro_Quote_Access.rpt")
                Case 7 : lo_Report.ReportName = "ST_Pre_Quote_SQL.rpt"
                Case 5 : lo_Report.ReportName = "ST_Ent_Quote_SQL.rpt"
            End Select
            ' wp_SetReportTitle runs before the four ws_rt fields are copied into the report.
            wp_SetReportTitle()
            lo_Report.pRtName = ws_rtName
            lo_Report.pRtAddress = ws_rtAddress
            lo_Report.pRtContact = ws_rtContact
            lo_Report.pRtTaxNo = ws_rtTaxNo
            ' The selection formula limits the report to the picked quotation's header id.
            lo_Report.SelectionFormula = "{QuotationHeader.qhId}=" & wl_QhID
            lo_Report.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
#Region "Attachment view / delete"
    ''' <summary>
    ''' Views or deletes the picked attachment (shared folder) or attachment(S) (FTP) file of the
    ''' lead; a delete asks first, removes the row and the stored file, and reloads the lead.
    ''' </summary>
    Private Sub tsmAttachment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmViewAttachFile.Click, tsmDeleteAttachFile.Click, tsmiViewFile.Click, tsmiDeleteFile.Click
        Try
            ' Only the view and delete items for attachment(S) use grdFTP. The other two items use
            ' grdAttachment.
            Dim lb_FTP As Boolean = sender Is tsmiViewFile OrElse sender Is tsmiDeleteFile
            Dim lo_Grid As DataGridView = If(lb_FTP, grdFTP, grdAttachment)
            If lo_Grid.CurrentRow Is Nothing Then
                MsgBox(" Please Select File.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' The file-name column is efFileName in the FTP grid and eaFileName in the
            ' shared-folder grid.
            Dim ls_File As String = CStr(lo_Grid.CurrentRow.Cells(If(lb_FTP, "efFileName", "eaFileName")).Value)
            If sender Is tsmViewAttachFile Then
                Call New clsControlPanel.Attachment().ViewFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, ls_File)
            ElseIf sender Is tsmiViewFile Then
                Call New clsControlPanel.AttachmentS().ViewFile(ls_File, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
            ElseIf MsgBox("Do you wish to delete the selected file ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker") = MsgBoxResult.Yes Then
                If lb_FTP Then
                    ' The table row is removed before the stored file. If the file delete throws,
                    ' the row is already gone and the catch shows the message.
                    clsDataStore.Access.FillStatement_Param("DELETE FROM EnquiryFTP WHERE efID = @p0", CLng(lo_Grid.CurrentRow.Cells("efID").Value))
                    Call New clsControlPanel.AttachmentS().DeleteFile(ls_File, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
                Else
                    clsDataStore.Access.FillStatement_Param("DELETE FROM EnquiryAttachment WHERE eaID = @p0", CLng(lo_Grid.CurrentRow.Cells("eaID").Value))
                    Call New clsControlPanel.Attachment().DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, ls_File)
                End If
                ' The lead is reloaded so the attachment grids show the removal.
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
