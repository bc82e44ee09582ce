Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the row count of each detail grid into its tab caption.
    ''' </summary>
    Private Sub wp_TotalCount()
        ' Each caption is rebuilt from a fixed prefix plus the grid's current row count, so
        ' calling this again replaces the old count instead of appending to it. The counts are
        ' only as current as the grids, so it belongs after the grids are filled.
        Try
            With utcEnquiryHistory
                .Tabs("EQLeadContacts").Text = "Lead Contacts (" & grdLeadContacts.RowCount & ")"
                .Tabs("EQProducts").Text = "Products (" & grdProductDetails.RowCount & ")"
                .Tabs("EQFollowupDetails").Text = "Follow Up (" & grdFollowUp.RowCount & ")"
                .Tabs("EQAttachment").Text = "Attachment (" & grdAttachment.RowCount & ")"
                .Tabs("EQLink").Text = "Link (" & grdFollowupLink.RowCount & ")"
                ' The "Attachment (S)" tab counts grdFTP, which is a separate grid from
                ' grdAttachment on the tab above.
                .Tabs("EQAttachments").Text = "Attachment (S) (" & grdFTP.RowCount & ")"
                .Tabs("EQQuotation").Text = "Quotation (" & grdQuotation.RowCount & ")"
                .Tabs("EQRe-Assign").Text = "Re-Assign (" & grdReAssign.RowCount & ")"
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Printing follows the print right of My History or History.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights lookup entirely, so tsddbPrint keeps whatever
            ' Enabled state it already had.
            If gl_ProfileID = -1 Then Exit Sub
            Dim lb_Print As Boolean
            ' A CallingFrm of "My" checks the my-enquiry history module, and every other value
            ' checks the organization one. Only the print result is applied here. The add, modify
            ' and delete arguments are form fields.
            wf_CheckModuleRights(If(CallingFrm = "My", g_enmModule.MYENQUIRYLEAD_ENQUIRYHISTORY, g_enmModule.ORGENQUIRYLED_ENQUIRYHISTORY), bw_Add, bw_Modify, lb_Print, bw_Delete)
            tsddbPrint.Enabled = lb_Print
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetCurrentMonth()
        Try
            Dim fd, td As Date
            clsApp.DatePeriod.Current.Month(fd, td)
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            ' Ticking both pickers makes wp_ShowDateFilter add both bounds and caption the list
            ' "for the period".
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The date the filter works on: 0 Lead Date (enqDate), 1 Closed Date (enqStatusDate).
    ''' </summary>
    Private Sub wp_FillDateFilter_Combo()
        Try
            Dim ldt As New DataTable
            ' ID is typed Integer so that SelectedValue can be compared with 1 in
            ' wp_ShowDateFilter. Any value other than 1 falls back to enqDate.
            ldt.Columns.Add("ID", GetType(Integer))
            ldt.Columns.Add("SearchByCombo")
            ldt.Rows.Add(0, "Lead Date")
            ldt.Rows.Add(1, "Closed Date")
            cboDateFilter.DataSource = ldt
            cboDateFilter.ValueMember = "ID"
            cboDateFilter.DisplayMember = "SearchByCombo"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_set_Adhoc_First_TeamOrEmployee()
        clsApp.TitleScope.FirstAdhoc(wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName)
    End Sub

    Private Sub wp_set_Team_FirstTeam()
        clsApp.TitleScope.FirstTeam(wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName)
    End Sub

    ''' <summary>
    ''' Lets the user pick another employee or team and reloads the lead list.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Try
            ' The icon, clear and refill run only when Pick returns True. Otherwise the current
            ' list stays. Clearing before filling keeps old rows from mixing with the new scope.
            If clsApp.TitleScope.Pick(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam) Then
                wp_SetIcon()
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#Region "Date filter"
    Private Sub tsmiCustom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCustom.Click
        Try
            ' The filter box toggles: a second click hides it again.
            uegbDateFilter.BringToFront()
            uegbDateFilter.Visible = Not uegbDateFilter.Visible
            If uegbDateFilter.Visible Then
                uegbDateFilter.Expanded = True
                ' The box is placed 900 pixels left of the toolstrip's right edge and 10 below its
                ' top. With TlStrip.Right at 1200, its left edge lands at x = 300.
                uegbDateFilter.Location = New Point(TlStrip.Right - 900, TlStrip.Top + 10)
                ' The search group box is hidden only when the filter box opens, so the two panels
                ' are not shown together. Closing the filter box does not bring it back.
                ultraSearchGrpBox.Visible = False
            End If
            cboDateFilter.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnCloseFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCloseFilter.Click
        ' Only hides the box. The picker values and name text stay, so reopening shows the last
        ' filter.
        uegbDateFilter.Visible = False
    End Sub

    Private Sub btnDateFilterSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDateFilterSearch.Click
        ' The quick-date menu opens 10 pixels right of and 15 below the button's top-left corner.
        cmsQuickDateQ.Show(btnDateFilterSearch, 10, 15)
    End Sub

    Private Sub uegbDateFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseDown
        ' Stores the press point in the box's own coordinates, which MouseMove uses as the drag
        ' anchor.
        If e.Button = MouseButtons.Left Then ll_mloc = e.Location
    End Sub

    Private Sub uegbDateFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseMove
        ' Shifts the box by how far the pointer moved from the anchor. Pressing at (20,5) and
        ' moving to (35,12) moves the box by (15,7), so the box follows the pointer while the
        ' button is held.
        If e.Button = MouseButtons.Left Then uegbDateFilter.Location += CType(e.Location - CType(ll_mloc, Size), Size)
    End Sub

    ''' <summary>
    ''' Runs the filter with the dates, date kind and name typed in the filter box.
    ''' </summary>
    Private Sub btnFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFilter.Click
        Try
            ' A SelectedIndex of -1 means no date kind is chosen. The error is cleared only once a
            ' selection passes.
            If cboDateFilter.SelectedIndex = -1 Then
                ErrEnquiry.SetError(cboDateFilter, "Please select date.")
                cboDateFilter.Focus()
                Exit Sub
            End If
            ErrEnquiry.SetError(cboDateFilter, "")
            wp_ShowDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The period items set both pickers to their range and list the leads of that period at
    ''' once; the name box is cleared. All lists every lead of the scope.
    ''' </summary>
    Private Sub tsmiPeriod_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click, tsmiPreMonth.Click, tsmiPreYear.Click, _
            tsmiCurToday.Click, tsmiCurWeek.Click, tsmiCurMonth.Click, tsmiCurYear.Click, tsmiNextWeek.Click, tsmiNextMonth.Click, tsmiNextYear.Click, _
            tsmiFinanPrevious.Click, tsmiFinanCurrent.Click, tsmiFinanNext.Click, tsmiAll.Click
        Try
            ' All skips the date pickers and the name box and searches the whole scope through
            ' wp_Search.
            If sender Is tsmiAll Then
                wp_Clear()
                wp_Search(True)
                lblLeadTotal.Text = "All Leads"
                Exit Sub
            End If
            ' Maps the main menu item's name onto its quick-date name, for example tsmiPreWeek to
            ' tsmiQPreviousWeek and tsmiFinanCurrent to tsmiQFinancialYearCurrent. Renaming either
            ' set of items breaks this mapping.
            Dim ls_Name As String = CType(sender, ToolStripItem).Name.Replace("tsmiPre", "tsmiQPrevious").Replace("tsmiCur", "tsmiQCurrent") _
                                    .Replace("tsmiNext", "tsmiQNext").Replace("tsmiFinan", "tsmiQFinancialYear")
            Dim fd, td As Date
            ' The Boolean result is ignored here, unlike in tsmiQ_Click, and both pickers are
            ' ticked regardless.
            clsApp.DatePeriod.QuickDate(ls_Name, fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            ' The name text is cleared so the period alone decides the list.
            txtDateFilterName.Text = ""
            wp_ShowDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick-date items only fill the pickers; Filter runs the query.
    ''' </summary>
    Private Sub tsmiQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click, tsmiQPreviousMonth.Click, tsmiQPreviousYear.Click, _
            tsmiQCurrentToday.Click, tsmiQCurrentWeek.Click, tsmiQCurrentMonth.Click, tsmiQCurrentYear.Click, tsmiQNextWeek.Click, tsmiQNextMonth.Click, tsmiQNextYear.Click, _
            tsmiQFinancialYearPrevious.Click, tsmiQFinancialYearCurrent.Click, tsmiQFinancialYearNext.Click, tsmiQAll.Click
        Try
            Dim fd, td As Date
            ' When QuickDate returns False, both pickers are unticked and keep their old values,
            ' so the next Filter adds no date bound.
            Dim lb_Range As Boolean = clsApp.DatePeriod.QuickDate(CType(sender, ToolStripItem).Name, fd, td)
            dtpFromDate.Checked = lb_Range
            dtpToDate.Checked = lb_Range
            If lb_Range Then
                dtpFromDate.Value = fd
                dtpToDate.Value = td
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the leads of the title scope whose lead date (or closed date) lies in the checked
    ''' picker bounds and whose name holds the filter text, newest first, and captions the list.
    ''' </summary>
    Private Sub wp_ShowDateFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim enq As New ClsConditionBuilder
            ' A SelectedValue of 1 filters on the closed date (enqStatusDate), and any other value
            ' filters on the lead date (enqDate).
            Dim ls_Column As String = If(cboDateFilter.SelectedValue = 1, "enqStatusDate", "enqDate")
            ' With lg_Edition at 5, the query joins Team and scopes by team and employee.
            ' Otherwise Team comes back as an empty column and only a positive employee ID narrows
            ' the list.
            If lg_Edition = 5 Then
                ' For the closed-date filter, the base query itself keeps only rows whose
                ' enqStatus_syscID is not 0.
                enq.BaseQuery = "SELECT enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, " & _
                                "CusID,enqName,enqContactPerson,enqAmount,Team.tName, Employee.empName, enqAddress, enqmoblie, enqemail " & _
                                " FROM (Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID" & _
                                If(ls_Column = "enqDate", "", " WHERE Enquiry.enqStatus_syscID<>0 ")
                Select Case CallingFrm
                    Case "My"
                        ' "My" always filters on the title employee. It adds the team only when
                        ' the title team is not -1.
                        enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                        If wl_Title_TeamID <> -1 Then enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                    Case "Team", "Adhoc", "Organization"
                        ' When both title IDs are -1, no scope condition is added and the whole
                        ' edition-5 query is searched.
                        If Not (wl_Title_TeamID = -1 And wl_Title_empID = -1) Then
                            ' The team condition is skipped only for Adhoc with team 0. Team and
                            ' Organization always add it. For example, Adhoc with team 0 and
                            ' employee 7 filters on empid = 7 alone.
                            If wl_Title_TeamID <> 0 Or CallingFrm <> "Adhoc" Then enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                            ' An employee ID of 0 adds no employee condition.
                            If wl_Title_empID <> 0 Then enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                        End If
                End Select
            Else
                enq.BaseQuery = "SELECT enqID,enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as enqtime, " & _
                                "CusID,enqName,enqContactPerson,enqAmount, '' AS Team, Employee.empName,enqAddress,enqmoblie,enqemail " & _
                                "FROM Enquiry LEFT JOIN Employee ON Employee.empID = Enquiry.empID "
                If wl_Title_empID > 0 Then enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
            End If
            If txtDateFilterName.Text <> "" Then
                If HasSpecialChr(txtDateFilterName.Text) Then
                    ErrEnquiry.SetError(txtDateFilterName, "Search Criteria does not allow following characters:" & vbCrLf & "',*,[,]")
                    ' Exit Try skips the clear and the refill, so the grid keeps its previous
                    ' results. The cursor is still reset because that line sits after the Try
                    ' block.
                    Exit Try
                End If
                ' Single quotes are doubled before the text goes into the Contains condition on
                ' enqName.
                enq.Add("Enquiry.enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtDateFilterName.Text.Replace("'", "''"), Nothing, True)
            End If
            ErrEnquiry.SetError(txtDateFilterName, "")
            ' Each bound is added only when its picker is ticked. Both bounds are inclusive, on
            ' the column chosen above.
            If dtpFromDate.Checked Then enq.Add(ls_Column, ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
            If dtpToDate.Checked Then enq.Add(ls_Column, ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
            ' Clearing first keeps rows and counts from the previous result from surviving the
            ' refill.
            wp_Clear()
            ' Sorting on enqID descending lists the newest leads first.
            wp_FillSearchData(enq.GetQuery() & " ORDER BY Enquiry.enqID Desc")
            wp_AddTableStyles()
            Dim ls_Date As String = If(ls_Column = "enqDate", "Lead", "Closed")
            ' The caption names the date kind and the bounds that were actually applied. The
            ' format dd-MMM-yy gives a two-digit day, a short month name and a two-digit year.
            ' With neither picker ticked, it reads "All Leads".
            If dtpFromDate.Checked And dtpToDate.Checked Then
                lblLeadTotal.Text = ls_Date & " date for the period " & Format(dtpFromDate.Value, "dd-MMM-yy") & " to " & Format(dtpToDate.Value, "dd-MMM-yy")
            ElseIf dtpFromDate.Checked Then
                lblLeadTotal.Text = ls_Date & " date from " & Format(dtpFromDate.Value, "dd-MMM-yy")
            ElseIf dtpToDate.Checked Then
                lblLeadTotal.Text = ls_Date & " date till " & Format(dtpToDate.Value, "dd-MMM-yy")
            Else
                lblLeadTotal.Text = "All Leads"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Print"
    Private Sub tsmiWon_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiWonPlainPaper.Click, tsmiWonLetterHead.Click
        ' The flag is True only for the plain-paper item.
        wp_GetReport("Won Lead", sender Is tsmiWonPlainPaper)
    End Sub

    Private Sub tsmiHistory_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiHistoryPlainPaper.Click, tsmiHistoryLetterHead.Click
        wp_GetReport("Lead History", sender Is tsmiHistoryPlainPaper)
    End Sub

    ''' <summary>
    ''' Prints the selected lead's Won Lead or Lead History report. Plain paper carries the
    ''' company (or team) title; letter head leaves it empty.
    ''' </summary>
    Private Sub wp_GetReport(ByVal ReportTitle As String, ByVal IsPlanePaper As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A wl_enqID of 0 means no lead is selected. Exit Try skips to the cursor reset.
            If wl_enqID = 0 Then
                MsgBox("Please select the Lead to print.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                Exit Try
            End If
            Dim frmObj As New frmReport
            frmObj.Title = ReportTitle
            ' Lead History sets a report name only for Enterprise, and the other editions set none
            ' here. Won Lead picks a file for each of three editions.
            If ReportTitle = "Lead History" Then
                If lg_Edition = EnumEdition.Enterprise Then frmObj.ReportName = "ST_Ent_Lead_History_SQL.rpt"
            Else
                Select Case lg_Edition
                    Case EnumEdition.Professional
                        ' Professional chooses between the SQL and Access report files by license
                        ' type, and only Online uses the SQL one.
                        frmObj.ReportName = If(lg_LicenseType = eLicenseType.Online, "ST_Pro_Won_Lead_SQL.rpt", "ST_Pro_Won_Lead_Access.rpt")
                    Case EnumEdition.Premium
                        frmObj.ReportName = "ST_Pre_Won_Lead_SQL.rpt"
                    Case EnumEdition.Enterprise
                        frmObj.ReportName = "ST_Ent_Won_Lead_SQL.rpt"
                End Select
            End If
            Dim lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo As String
            Dim lp_isCheckCp As Boolean
            ' Works on local copies so that the team override and the letter-head blanking below
            ' leave the form's own title values untouched.
            lp_rtName = pRtName : lp_rtAddress = pRtAddress : lp_rtContact = pRtContact : lp_rtTaxNo = pRtTaxNo
            ' For Enterprise with a nonzero team, the team's title details replace the company
            ' ones.
            If lg_Edition = EnumEdition.Enterprise And wl_TeamID <> 0 Then wp_Set_ReportTitle_Team(lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo, lp_isCheckCp)
            ' Letter head blanks all four values after any team override, so a team title only
            ' ever prints on plain paper.
            If Not IsPlanePaper Then
                lp_rtName = "" : lp_rtAddress = "" : lp_rtContact = "" : lp_rtTaxNo = ""
            End If
            frmObj.pRtName = lp_rtName
            frmObj.pRtAddress = lp_rtAddress
            frmObj.pRtContact = lp_rtContact
            frmObj.pRtTaxNo = lp_rtTaxNo
            ' The selection formula limits the report to the selected lead. A wl_enqID of 42 gives
            ' {Enquiry.enqID}=42.
            frmObj.SelectionFormula = "{Enquiry.enqID}=" & wl_enqID
            frmObj.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' This line sits after the Try block, so the cursor is restored after the modal report
        ' closes, after a missing selection and after an error.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
