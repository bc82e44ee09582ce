' Adapts the enquiry history form to the running edition and the calling context, opens a single
' quotation in the report form, and sets up the columns of three grids. wp_SetControlEdition
' switches on modLogin.lg_Edition to hide tabs and controls and to move others to fixed
' coordinates. It then hides the link tab for every edition, and hides the re-assign tab when
' CallingFrm is "My". wp_GetReport_Quotation_View picks a report file by edition and fills the
' report header. For edition 5 the header comes from wp_Set_ReportTitle_Team; otherwise, or when
' that lookup flags failure, it comes from the form's own pRt fields. The grid-style procedures
' address columns by position, so they must run only after each grid's columns exist, and each
' procedure shows exceptions from its main work in a message box instead of rethrowing them.
Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

#Region "Subs"
    ''' <summary>
    ''' Only edition values 1, 3, 4, 5, 6 and 7 have a branch here. Any other value leaves the
    ''' designer layout untouched, apart from the two adjustments made after the Select.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case modLogin.lg_Edition 'Set Control Visible repective of Different Application
                ' Editions 1 and 6 share one branch. It hides seven tabs, including quotation,
                ' re-assign and status, and removes the region, enquiry type, tentative closure
                ' and next-detail controls.
                Case 1, 6
                    With Me
                        .utcEnquiryHistory.VisibleTabs("EQMoreDetails").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQLink").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQQuotation").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQRe-Assign").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQStatus").Visible = False

                        .lblRegion.Visible = False
                        .txtRegion.Visible = False
                        ' The search buttons are placed at y 175, inside the 230-pixel expanded
                        ' height given to the search group box here. If the box height changes,
                        ' the buttons must move with it or they will be clipped.
                        .ultraSearchGrpBox.ExpandedSize = New System.Drawing.Size(295, 230)
                        .btnSearch.Location = New System.Drawing.Point(100, 175)
                        .btnShowAll.Location = New System.Drawing.Point(186, 175)

                        ' With the region row hidden, the email and product-enquiry rows are
                        ' placed at y 124–127 and y 151–154, above the buttons at y 175.
                        .lblEmailId.Location = New System.Drawing.Point(9, 127)
                        .txtEnqEmailid.Location = New System.Drawing.Point(111, 124)
                        .lblProEnquiryFor.Location = New System.Drawing.Point(9, 154)
                        .lstProdEnquiry.Location = New System.Drawing.Point(111, 151)
                        .chkShowNextDetail.Visible = False
                        .lblEnqType.Visible = False
                        .txtEnqType.Visible = False
                        .lblTentClosureDate.Visible = False
                        .txtTentClosureDate.Visible = False
                    End With
                ' Edition 3 hides only the attachment and link tabs. The quotation, re-assign and
                ' status tabs keep whatever visibility they already had.
                Case 3
                    With Me
                        .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQLink").Visible = False
                        .chkShowNextDetail.Visible = False
                        .lblWebsite.Visible = False
                        .txtWebsite.Visible = False
                        .lblReferredby.Visible = False
                        .txtReferredBy.Visible = False
                        .lblAttendedBy.Visible = False
                        .txtAttendedBy.Visible = False
                        .lblPriority.Visible = False
                        .txtPriority.Visible = False
                        .grpPayment.Visible = False
                        ' Customer type is moved to y 272–273, level with the search buttons at y
                        ' 267. The group box is then given a 325-pixel height, which is enough to
                        ' hold both rows.
                        .lblCustType.Location = New System.Drawing.Point(18, 273)
                        .txtCustomerType.Location = New System.Drawing.Point(105, 272)
                        .lblRemarks.Location = New System.Drawing.Point(346, 87)
                        .txtRemarks.Location = New System.Drawing.Point(417, 84)
                        .btnSearch.Location = New System.Drawing.Point(100, 267)
                        .btnShowAll.Location = New System.Drawing.Point(186, 267)
                        .ultraSearchGrpBox.ExpandedSize = New System.Drawing.Size(295, 325)
                        .lblEnqType.Visible = False
                        .txtEnqType.Visible = False
                        .lblTentClosureDate.Visible = False
                        .txtTentClosureDate.Visible = False
                    End With
                ' Edition 4 explicitly shows the quotation and re-assign tabs. A CallingFrm of
                ' "My" can still hide re-assign afterwards, because that check runs later.
                Case 4
                    With Me
                        .utcEnquiryHistory.VisibleTabs("EQQuotation").Visible = True
                        .utcEnquiryHistory.VisibleTabs("EQRe-Assign").Visible = True
                        .tsmiHistory.Visible = False
                        ' Each attachment tab follows its own flag. wb_EnableAttachment_S drives
                        ' the tab keyed "EQAttachments", and wb_EnableAttachment drives
                        ' "EQAttachment"; the two keys differ only by the trailing s.
                        If wb_EnableAttachment_S = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = False
                        End If

                        If wb_EnableAttachment = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = False
                        End If

                        ' All contact-detail controls are hidden in this edition, from name and
                        ' contact person down to the product enquiry list.
                        .Label42.Visible = False
                        .txtIncentive.Visible = False
                        .lblAttendedBy.Visible = False
                        .txtAttendedBy.Visible = False

                        .lblName.Visible = False
                        .txtEnqName.Visible = False
                        .lblContactPerson.Visible = False
                        .txtEnqContact.Visible = False
                        .lblTelephone.Visible = False
                        .txtEnqTeleNo.Visible = False
                        .Label25.Visible = False
                        .txtMobile.Visible = False
                        .lblRegion.Visible = False
                        .txtRegion.Visible = False

                        .lblEmailId.Visible = False
                        .txtEnqEmailid.Visible = False
                        .lblProEnquiryFor.Visible = False
                        .lstProdEnquiry.Visible = False
                        .lblEnqType.Visible = False
                        .txtEnqType.Visible = False
                        .lblTentClosureDate.Visible = False
                        .txtTentClosureDate.Visible = False

                        ' The next-followup block is placed in a right-hand column at x 545–765.
                        ' Referred-by, remarks and assigned-to use x 472–473 for labels and x 596
                        ' for text boxes, stacked at y 150–258.
                        .lblNextFollowupDetails.Location = New System.Drawing.Point(547, 44)
                        .lblNextDate.Location = New System.Drawing.Point(545, 70)
                        .txtNextFollowupDate.Location = New System.Drawing.Point(642, 68)
                        .txtNextFollowupTime.Location = New System.Drawing.Point(765, 68)
                        .Label7.Location = New System.Drawing.Point(549, 98)
                        .txtNextFollowupRemarks.Location = New System.Drawing.Point(642, 97)

                        .lblReferredby.Location = New System.Drawing.Point(472, 153)
                        .txtReferredBy.Location = New System.Drawing.Point(596, 150)

                        .lblRemarks.Location = New System.Drawing.Point(472, 189)
                        .txtRemarks.Location = New System.Drawing.Point(596, 180)

                        .lblAssignedTo.Location = New System.Drawing.Point(473, 258)
                        .txtAssignedTo.Location = New System.Drawing.Point(596, 255)

                        ' The team field, financial-year menu and date-filter combo are hidden.
                        ' The from/to pickers and filter name are then moved to the top of
                        ' uegbDateFilter, at y 14–47.
                        .lblTeam.Visible = False
                        .txtTeam.Visible = False
                        .tsmiFinancialYear.Visible = False
                        .lblDate.Visible = False
                        .cboDateFilter.Visible = False
                        .btnDateFilterSearch.Visible = False

                        .lblFromDate.Location = New System.Drawing.Point(17, 18)
                        .dtpFromDate.Location = New System.Drawing.Point(88, 14)
                        .lblToDate.Location = New System.Drawing.Point(218, 18)
                        .dtpToDate.Location = New System.Drawing.Point(243, 14)
                        ' The filter button sits at y 84, below the filter-name row at y 44, and
                        ' both fit within the 165-pixel group height set just after.
                        .btnFilter.Location = New System.Drawing.Point(316, 84)
                        .lblDateFilterName.Location = New System.Drawing.Point(17, 47)
                        .txtDateFilterName.Location = New System.Drawing.Point(88, 44)

                        .uegbDateFilter.Height = 165
                    End With
                ' Edition 7 applies exactly the same settings as edition 4, only in a different
                ' order. Any layout change for one of these editions must be repeated in the other
                ' branch.
                Case 7

                    With Me
                        .lblTeam.Visible = False
                        .txtTeam.Visible = False
                        .utcEnquiryHistory.VisibleTabs("EQQuotation").Visible = True
                        .utcEnquiryHistory.VisibleTabs("EQRe-Assign").Visible = True
                        If wb_EnableAttachment_S = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = False
                        End If

                        If wb_EnableAttachment = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = False
                        End If

                        .Label42.Visible = False
                        .txtIncentive.Visible = False

                        .lblAttendedBy.Visible = False
                        .txtAttendedBy.Visible = False

                        .lblName.Visible = False
                        .txtEnqName.Visible = False
                        .lblContactPerson.Visible = False
                        .txtEnqContact.Visible = False
                        .lblTelephone.Visible = False
                        .txtEnqTeleNo.Visible = False
                        .Label25.Visible = False
                        .txtMobile.Visible = False
                        .lblRegion.Visible = False
                        .txtRegion.Visible = False

                        .lblEmailId.Visible = False
                        .txtEnqEmailid.Visible = False
                        .lblProEnquiryFor.Visible = False
                        .lstProdEnquiry.Visible = False
                        .lblEnqType.Visible = False
                        .txtEnqType.Visible = False
                        .lblTentClosureDate.Visible = False
                        .txtTentClosureDate.Visible = False

                        .lblNextFollowupDetails.Location = New System.Drawing.Point(547, 44)
                        .lblNextDate.Location = New System.Drawing.Point(545, 70)
                        .txtNextFollowupDate.Location = New System.Drawing.Point(642, 68)
                        .txtNextFollowupTime.Location = New System.Drawing.Point(765, 68)
                        .Label7.Location = New System.Drawing.Point(549, 98)
                        .txtNextFollowupRemarks.Location = New System.Drawing.Point(642, 97)

                        .lblReferredby.Location = New System.Drawing.Point(472, 153)
                        .txtReferredBy.Location = New System.Drawing.Point(596, 150)

                        .lblRemarks.Location = New System.Drawing.Point(472, 189)
                        .txtRemarks.Location = New System.Drawing.Point(596, 180)

                        .lblAssignedTo.Location = New System.Drawing.Point(473, 258)
                        .txtAssignedTo.Location = New System.Drawing.Point(596, 255)

                        .tsmiFinancialYear.Visible = False
                        .lblDate.Visible = False
                        .cboDateFilter.Visible = False
                        .btnDateFilterSearch.Visible = False

                        .lblFromDate.Location = New System.Drawing.Point(17, 18)
                        .dtpFromDate.Location = New System.Drawing.Point(88, 14)
                        .lblToDate.Location = New System.Drawing.Point(218, 18)
                        .dtpToDate.Location = New System.Drawing.Point(243, 14)
                        .btnFilter.Location = New System.Drawing.Point(316, 84)
                        .lblDateFilterName.Location = New System.Drawing.Point(17, 47)
                        .txtDateFilterName.Location = New System.Drawing.Point(88, 44)
                        .uegbDateFilter.Height = 165
                        .tsmiHistory.Visible = False
                    End With

                ' Edition 5 keeps the designer state of the quotation and re-assign tabs. It hides
                ' the link tab and contact fields and places the next-followup block at x
                ' 555/660/780. It is also the only branch that enables or disables the
                ' financial-year menus.
                Case 5
                    ' These locals are declared inside the Case block, so they exist only for
                    ' edition 5.
                    Dim mXFinYear As clsApp.DatePeriod.FinancialYear
                    Dim mEnb As Boolean
                    With Me

                        .utcEnquiryHistory.VisibleTabs("EQLink").Visible = False
                        If wb_EnableAttachment_S = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachments").Visible = False
                        End If

                        If wb_EnableAttachment = True Then
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = True
                        Else
                            .utcEnquiryHistory.VisibleTabs("EQAttachment").Visible = False
                        End If
                        .lblName.Visible = False
                        .txtEnqName.Visible = False
                        .lblContactPerson.Visible = False
                        .txtEnqContact.Visible = False
                        .lblTelephone.Visible = False
                        .txtEnqTeleNo.Visible = False
                        .Label25.Visible = False
                        .txtMobile.Visible = False
                        .lblRegion.Visible = False
                        .txtRegion.Visible = False
                        .lblEmailId.Visible = False
                        .txtEnqEmailid.Visible = False
                        .lblProEnquiryFor.Visible = False
                        .lstProdEnquiry.Visible = False
                        .lblNextFollowupDetails.Location = New System.Drawing.Point(555, 44)
                        .lblNextDate.Location = New System.Drawing.Point(555, 75)
                        .txtNextFollowupDate.Location = New System.Drawing.Point(660, 73)
                        .txtNextFollowupTime.Location = New System.Drawing.Point(780, 73)
                        .Label7.Location = New System.Drawing.Point(555, 105)
                        .txtNextFollowupRemarks.Location = New System.Drawing.Point(660, 105)
                        ' A FinancialYear instance is created only to read IsEnable once. Setting
                        ' the variable to Nothing just drops the local reference; no disposal is
                        ' shown.
                        mXFinYear = New clsApp.DatePeriod.FinancialYear
                        mEnb = mXFinYear.IsEnable
                        mXFinYear = CType(Nothing, clsApp.DatePeriod.FinancialYear)
                        ' One flag drives all eight items together, covering both the tsmiFinan*
                        ' group and the tsmiQFinancialYear* group, so the two menus always share
                        ' the same enabled state.
                        If mEnb = True Then
                            .tsmiFinancialYear.Enabled = True
                            .tsmiFinanCurrent.Enabled = True
                            .tsmiFinanNext.Enabled = True
                            .tsmiFinanPrevious.Enabled = True
                            .tsmiQFinancialYear.Enabled = True
                            .tsmiQFinancialYearCurrent.Enabled = True
                            .tsmiQFinancialYearNext.Enabled = True
                            .tsmiQFinancialYearPrevious.Enabled = True
                        Else
                            .tsmiFinancialYear.Enabled = False
                            .tsmiFinanCurrent.Enabled = False
                            .tsmiFinanNext.Enabled = False
                            .tsmiFinanPrevious.Enabled = False
                            .tsmiQFinancialYear.Enabled = False
                            .tsmiQFinancialYearCurrent.Enabled = False
                            .tsmiQFinancialYearNext.Enabled = False
                            .tsmiQFinancialYearPrevious.Enabled = False
                        End If
                    End With
            End Select
            Me.utcEnquiryHistory.VisibleTabs("EQLink").Visible = False  'Link tab invisible irrespective of Edition
            'Set Visibility of Tab Based on Form Calling in CallingFrm Variable
            Select Case CallingFrm
                ' This runs after the edition switch, so "My" hides the re-assign tab even where
                ' edition 4 or 7 has just shown it. "Team", "Organization" and any other value
                ' keep the edition's setting.
                Case "My"
                    Me.utcEnquiryHistory.VisibleTabs("EQRe-Assign").Visible = False
                Case "Team"
                Case "Organization"
            End Select
        Catch ex As Exception
            ' An exception stops the remaining steps, including the link-tab and CallingFrm
            ' adjustments, so the form can be left partly adjusted.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Work Procedures -Quotation Report"
    ''' <summary>
    ''' Opens a modal report for the quotation in wl_QhID. If the edition is not 4, 7 or 5, no
    ''' report name is assigned here.
    ''' </summary>
    Private Sub wp_GetReport_Quotation_View()
        ' The cursor is restored after the Using block. Errors inside are caught, so the restore
        ' is reached unless creating frmReport itself throws.
        Me.Cursor = Cursors.WaitCursor
        ' Starts as False. Only wp_Set_ReportTitle_Team sets it to True, when the team has no
        ' title row or the title lookup fails.
        Dim misCheckCpReportTitle As Boolean
        ' A form shown with ShowDialog is not disposed when it closes, so the Using block disposes
        ' the report form once the dialog returns.
        Using mXRpt As New frmReport
            With mXRpt
                Try
                    .Title = "Quotation"
                    Select Case lg_Edition 'Select EDITION Report Name
                        Case 4
                            ' Edition 4 is the only edition with two report files. The choice
                            ' between them depends on lg_LicenseType.
                            If lg_LicenseType = 3 Then ' SQL
                                .ReportName = "ST_Pro_Quote_SQL.rpt"
                            Else
                                .ReportName = "ST_Pro_Quote_Access.rpt"
                            End If
                        Case 7
                            .ReportName = "ST_Pre_Quote_SQL.rpt"
                        Case 5
                            .ReportName = "ST_Ent_Quote_SQL.rpt"
                    End Select

                    ' The locals start as "" and the flag starts as False, which is what
                    ' wp_Set_ReportTitle_Team requires. If no team row is found, the flag turns
                    ' True and the form's own pRt values are used. If a row is found with a null
                    ' address, "" is passed to the report rather than the fallback.
                    If lg_Edition = 5 Then
                        Dim varRtName, varRtAddress, varRtContact, varRtTaxNo As String
                        varRtName = "" : varRtAddress = "" : varRtContact = "" : varRtTaxNo = ""
                        wp_Set_ReportTitle_Team(varRtName, varRtAddress, varRtContact, varRtTaxNo, misCheckCpReportTitle)
                        If misCheckCpReportTitle <> True Then
                            .pRtName = varRtName
                            .pRtAddress = varRtAddress
                            .pRtContact = varRtContact
                            .pRtTaxNo = varRtTaxNo
                        Else
                            .pRtName = pRtName
                            .pRtAddress = pRtAddress
                            .pRtContact = pRtContact
                            .pRtTaxNo = pRtTaxNo
                        End If
                    Else
                        .pRtName = pRtName
                        .pRtAddress = pRtAddress
                        .pRtContact = pRtContact
                        .pRtTaxNo = pRtTaxNo
                    End If

                    ' The selection formula limits the report to one quotation header. For
                    ' example, wl_QhID = 42 gives "{QuotationHeader.qhId}=42". The value is
                    ' concatenated unquoted, so it must be numeric text.
                    .SelectionFormula = "{QuotationHeader.qhId}=" & CStr(wl_QhID)
                    .ShowDialog()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                End Try
            End With
        End Using
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Looks up wl_TeamID in wodt_ReportTitle_Team and returns that team's report header through
    ''' the four ByRef strings. A DBNull field comes back as "". When the team has no row, only
    ''' isCheckCpReportTitle is set (to True) and the strings keep whatever the caller passed. The
    ''' caller must therefore pre-set the strings to "" and the flag to False. If an exception is
    ''' caught, the flag is also set to True.
    ''' </summary>
    Private Sub wp_Set_ReportTitle_Team(ByRef rtName As String, ByRef rtAddress As String, ByRef rtContact As String, ByRef rtTaxNo As String, ByRef isCheckCpReportTitle As Boolean)
        ' Holds the row found by the tID key, or Nothing when no row matches.
        Dim mvDRow As DataRow
        Dim ml_Value As Long
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The primary key is set on every call because Rows.Find needs one. Setting it throws
            ' if tID holds duplicates or nulls, and that exception lands in the Catch below.
            wodt_ReportTitle_Team.PrimaryKey = New DataColumn() {wodt_ReportTitle_Team.Columns("tID")}
            mvDRow = wodt_ReportTitle_Team.Rows.Find(wl_TeamID)
            ' Rows.Find returns Nothing on a miss, and IndexOf(Nothing) returns -1, so -1 here
            ' means wl_TeamID has no row.
            ml_Value = wodt_ReportTitle_Team.Rows.IndexOf(mvDRow)
            If ml_Value = -1 Then
                isCheckCpReportTitle = True
            Else
                If wodt_ReportTitle_Team.Rows.Count > 0 Then
                    ' Each field is copied separately, so one null column only blanks that one
                    ' string. For example, a null tReportTaxNo gives rtTaxNo = "" while the other
                    ' three keep their values.
                    If IsDBNull(mvDRow("tReportName")) = True Then rtName = "" Else rtName = CStr(mvDRow("tReportName"))
                    If IsDBNull(mvDRow("tReportAddress")) = True Then rtAddress = "" Else rtAddress = CStr(mvDRow("tReportAddress"))
                    If IsDBNull(mvDRow("tReportContact")) = True Then rtContact = "" Else rtContact = CStr(mvDRow("tReportContact"))
                    If IsDBNull(mvDRow("tReportTaxNo")) = True Then rtTaxNo = "" Else rtTaxNo = CStr(mvDRow("tReportTaxNo"))
                End If
            End If
        Catch ex As Exception
            ' The strings may already be partly filled when a later field throws. The caller
            ' ignores them because the flag is now True.
            isCheckCpReportTitle = True
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Restoring Arrow here also ends the caller's wait cursor before the report dialog opens.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Work Procedures -DataGridView Style"
    ''' <summary>
    ''' The followup grid shows four columns totalling 887 pixels (120 + 100 + 120 + 547) and hides
    ''' columns 4 to 7. It needs at least eight columns; with fewer, the out-of-range error is
    ''' caught after the earlier columns are already styled.
    ''' </summary>
    Private Sub wp_AddTblStyleFollowup()
        Try
            With Me.grdFollowUp
                ' The bold Tahoma font applies to every header through the grid's default header
                ' style, so individual columns do not need their own font.
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                With .Columns
                    .Item(0).HeaderText = "Date" : .Item(0).Width = 120
                    .Item(1).HeaderText = "Time" : .Item(1).Width = 100
                    .Item(2).HeaderText = "Type" : .Item(2).Width = 120
                    .Item(3).HeaderText = "Notes" : .Item(3).Width = 547
                    .Item(4).Visible = False : .Item(5).Visible = False
                    .Item(6).Visible = False : .Item(7).Visible = False
                End With
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the first four attachment columns as read-only and left-aligned; any further columns
    ''' keep their defaults.
    ''' </summary>
    Private Sub wp_AddTableStyleAttachment()
        Try
            With Me.grdAttachment
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                With .Columns
                    .Item(0).HeaderText = "Date" : .Item(0).Width = 90
                    .Item(0).ReadOnly = True
                    .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Item(1).HeaderText = "File Name" : .Item(1).Width = 300
                    .Item(1).ReadOnly = True
                    .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    ' Only edition 5 shows column 2, as a 250-pixel "Document Type" column. The
                    ' four widths then total 1310 pixels, against 1060 when column 2 is hidden.
                    If lg_Edition = 5 Then
                        .Item(2).HeaderText = "Document Type" : .Item(2).Width = 250
                        .Item(2).ReadOnly = True
                        .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    Else
                        .Item(2).Visible = False
                    End If
                    .Item(3).HeaderText = "Notes" : .Item(3).Width = 670
                    .Item(3).ReadOnly = True
                    .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                End With
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the first four quotation columns as read-only and left-aligned.
    ''' </summary>
    Private Sub wp_AddTableStyleQuotation()
        Try
            With Me.grdQuotation
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                With .Columns
                    .Item(0).HeaderText = "QID" : .Item(0).Width = 120
                    .Item(0).ReadOnly = True
                    .Item(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    ' The QID column is styled but then hidden. A hidden column still keeps its
                    ' cell values in each row, so only the last three columns (360 pixels in
                    ' total) are visible.
                    .Item(0).Visible = False
                    .Item(1).HeaderText = "Quotation No" : .Item(1).Width = 120
                    .Item(1).ReadOnly = True
                    .Item(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Item(2).HeaderText = "Date" : .Item(2).Width = 120
                    .Item(2).ReadOnly = True
                    .Item(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                    .Item(3).HeaderText = "Amount" : .Item(3).Width = 120
                    .Item(3).ReadOnly = True
                    .Item(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                End With
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
