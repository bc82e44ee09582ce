' Reshapes the follow-up form for the edition number held in lg_Edition. For each edition value it
' hides fields, tabs and context-menu items, and moves the remaining controls into set positions.
' All the work is in wp_SetControlEdition, which runs two Select Case blocks on the same value.
' The first arranges the enquiry, remarks, follow-up, product and search areas. The second settles
' the attachment, quotation and link tabs and their menu items, so where both blocks touch the
' same control, the second block's setting is the one that stays. A last unconditional step hides
' the link tab, and any exception is shown to the user and leaves the layout partly applied.
#Region " Imports "
Imports Infragistics.Win.UltraWinTabControl
Imports Microsoft.Office.Interop
Imports SalesTracker.clsApp
Imports SalesTracker.clsApp.DatePeriod
Imports System.Drawing.Printing
Imports Infragistics.Win.UltraWinGrid
#End Region
Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " GUI Functions & Code for Defult Fixed Tabs Control "

#Region " wp_SetControlEdition... "

    ''' <summary>
    ''' Applies the edition layout by giving each edition value one branch in each Select Case. A
    ''' value matched by neither block, such as 0 or 8, only gets the final hiding of the link tab.
    ''' The method reads lg_Edition, CallingFrm, wb_EnableAttachment and wb_EnableAttachment_S. It
    ''' changes only visibility, enabled state, position and size of controls the form already
    ''' holds. Apart from the financial-year check, every assignment is a fixed value, so calling it
    ''' again reapplies the same layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        ' Every step shares this one Try, so the first exception stops all later steps, including
        ' the final link-tab hiding. One cause is a tab key or menu item name that does not
        ' resolve in its collection.
        Try
            ' First pass, layout per edition. Values 1 and 6 share one branch. Values 4 and 7 have
            ' separate branches that repeat nearly the same assignments, so keeping them alike
            ' means editing both.
            Select Case lg_Edition

                ' Values 1 and 6 hide the attachment, quotation, link and contact tabs, the mobile
                ' and region fields, most enquiry detail fields, the search criteria combos and
                ' the pending-follow-up check box. The remaining controls are then packed closer
                ' together.
                Case 1, 6
                    'Small Business - Disable Attachment & Quotation Tabs in Followup
                    Me.utcFollowup.VisibleTabs("FUAttachment").Visible = False
                    ' For values 1 and 6 the second pass hides the attachment and quotation tabs
                    ' again, so their final state for these values is settled there.
                    Me.utcFollowup.VisibleTabs("FUAttachments").Visible = False
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False

                    ' These menu items are looked up by name, and ToolStripItemCollection gives
                    ' Nothing for an unknown name. A renamed item would therefore make the Visible
                    ' assignment fail and send control straight to the Catch.
                    Me.contextFollowupMenu.Items("ChangeEnquiryTypeToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("ChangeClosureTypeToolStripMenuItem").Visible = False
                    '---Unused Controles---'
                    Me.Label21.Visible = False
                    Me.lblMobile.Visible = False
                    Me.txtMobile.Visible = False
                    Me.txtMobileNo.Visible = False

                    Me.chkShowNextDetail.Visible = False
                    ' Clearing the grid's ContextMenuStrip means a right-click on grdEnquiry opens
                    ' no menu for these editions.
                    Me.grdEnquiry.ContextMenuStrip = Nothing
                    Me.txtNextFollowupTime.Visible = False
                    Me.tsdbOptions.Visible = False
                    '---------------------------------------------------Enquiry Tab SL No 2: For Small Business----------------------------------------
                    Me.lblRegion.Location = New System.Drawing.Point(17, 112)
                    Me.txtRegion.Location = New System.Drawing.Point(118, 110)

                    ' The email and product-enquiry pairs use the right-hand column: label near x
                    ' 602, input at x 704. The two rows are 32 pixels apart (y 116 and y 148).
                    Me.lblEmailId.Location = New System.Drawing.Point(602, 116)
                    Me.txtEnqEmailid.Location = New System.Drawing.Point(704, 115)

                    Me.lblProEnquiryFor.Location = New System.Drawing.Point(602, 148)
                    Me.lstProdEnquiry.Location = New System.Drawing.Point(704, 144)


                    ' Following code change for Small Business Followup
                    '"Next followup remarks" and its text box shifted with "Next followup date" and its date box.

                    Me.Label17.Location = New System.Drawing.Point(166, 27)

                    ' The next-follow-up remarks pair is placed beside the date row here, but the
                    ' same branch hides it below. The position only matters if that hiding
                    ' changes.
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(230, 24)

                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False

                    Me.Label12.Visible = False
                    Me.txtSEnquiryNo.Visible = False

                    ' For these values the follow-up grid is 558 by 325 pixels. Editions 4, 5 and
                    ' 7 keep the width and use 304 for the height.
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 325)
                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(603, 255)
                    Me.Label9.Location = New System.Drawing.Point(601, 285)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 282)
                    ' With txtNextFollowupTime hidden above, the date box is widened to 135 pixels
                    ' and spans x 704 to 839.
                    Me.txtNextFollowupDate.Width = 135

                    ' Following code change for Small Business Followup
                    '"Next followup remarks" and its text box hide under "Next followup detail" group.

                    Me.Label17.Visible = False
                    Me.txtNextFollowupRemarks.Visible = False


                    '------------------------------------------Search Box SL_No---------------------------------------------------------\
                    Me.lblSearchCombo.Visible = False
                    Me.cboSearchCombo.Visible = False
                    Me.cboSearchValue.Visible = False

                    Me.lblSearchText.Visible = False
                    Me.cboSearchText.Visible = False
                    Me.txtSearchValue.Visible = False

                    'Pending Followup for only Open Followups
                    Me.chkPendingFup.Visible = False

                    '------------------------------Modify Search Box For Small Business-------------------------
                    Me.Label16.Location = New System.Drawing.Point(20, 11)
                    ' With name search alone, its label and box move to the top of the box (label
                    ' at 20,11, input at 88,8). The box is 192 wide, so it ends at x 280.
                    Me.txtSName.Location = New System.Drawing.Point(88, 8)

                    Me.txtSName.Size = New System.Drawing.Size(192, 23)

                    ' Search and show-all share one row at y 46. The close button at x 298 sits 18
                    ' pixels to the right of where txtSName ends (x 280).
                    Me.btnSerach.Location = New System.Drawing.Point(205, 46)
                    Me.btnShowAll.Location = New System.Drawing.Point(19, 46)

                    Me.btnSearchClose.Location = New System.Drawing.Point(298, 5)

                    ' The height is assigned while the box is expanded, and the box is collapsed
                    ' straight afterwards. The new height is therefore set for its expanded state
                    ' and the form still starts with the box collapsed. Width 350 leaves 52 pixels
                    ' to the right of the close button at x 298.
                    Me.SearchBox.Width = 350
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 120
                    Me.SearchBox.Expanded = False
                    '------------------------------------ Contact Tab SL No 21 -------------------------------------
                    Me.utcFollowup.Tabs("FupContact").Visible = False

                    'Enquiry Tab SL_No 22
                    Me.lblWebsite.Visible = False
                    Me.txtWebsite.Visible = False
                    Me.lblCustType.Visible = False
                    Me.txtCustomerType.Visible = False
                    Me.lblEnqTime.Visible = False
                    Me.txtEnqTime.Visible = False
                    Me.lblPriority.Visible = False
                    Me.txtPriority.Visible = False
                    Me.lblReferredby.Visible = False
                    Me.txtReferredBy.Visible = False
                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False
                    Me.Label12.Visible = False
                    Me.txtSEnquiryNo.Visible = False
                    Me.btnPriority.Visible = False
                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False

                    Me.lblEnqRegion.Visible = False
                    Me.txtEnqRegion.Visible = False

                    ' With the enquiry type, stage and region rows hidden, email is placed at y
                    ' 203 in the left column of this tab: label at x 7, input at x 103.
                    Me.Label1.Location = New System.Drawing.Point(7, 206)
                    Me.txtEmailId.Location = New System.Drawing.Point(103, 203)
                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False

                    '--------------------------------------------------------Remark tab sl No 24 for Small Business----------------------------------------------------
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblSource.Visible = False
                    Me.txtSource.Visible = False

                    ' Remarks and assigned-to use the same left column. Assigned-to sits at y 303,
                    ' 71 pixels below the remarks box at y 232.
                    Me.lblRemarks.Location = New System.Drawing.Point(7, 236)
                    Me.txtRemarks.Location = New System.Drawing.Point(103, 232)

                    Me.lblAssignedTo.Location = New System.Drawing.Point(7, 307)
                    Me.txtAssignedTo.Location = New System.Drawing.Point(103, 303)


                    ' Every branch except the one for value 5 hides btnDateQ and moves btnFilter
                    ' to (295,81). For value 5 both keep their existing state.
                    Me.btnDateQ.Visible = False
                    '-----------------------------------------------------------------------------------

                    Me.btnFilter.Location = New System.Drawing.Point(295, 81)

                ' In this pass, values 2 and 3 hide the same tabs, menu items and enquiry fields
                ' and place them the same way. They differ only in the search box: value 3 spreads
                ' its rows further apart, puts the buttons at y 130 instead of 110, and uses an
                ' expanded height of 210 instead of 185.
                Case 2
                    'Medium Business
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                    Me.contextFollowupMenu.Items("ChangeEnquiryTypeToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("ChangeClosureTypeToolStripMenuItem").Visible = False
                    ' The link item is hidden again in the second pass for this value.
                    Me.contextFollowupMenu.Items("AddLinkToolStripMenuItem").Visible = False

                    ' The time box is hidden here too, which is why the date box below is widened
                    ' to 135 pixels.
                    Me.chkShowNextDetail.Visible = False
                    Me.Label21.Visible = False
                    Me.txtMobile.Visible = False
                    Me.txtNextFollowupTime.Visible = False
                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False
                    Me.tsdbOptions.Visible = False
                    '---Total remove-------'
                    Me.lblMobile.Visible = False
                    Me.txtMobileNo.Visible = False
                    '---Enquiry Tab---'
                    Me.lblWebsite.Visible = False
                    Me.txtWebsite.Visible = False

                    Me.lblCustType.Visible = False
                    Me.txtCustomerType.Visible = False

                    Me.lblEnqTime.Visible = False
                    Me.txtEnqTime.Visible = False
                    Me.lblPriority.Visible = False
                    Me.txtPriority.Visible = False
                    Me.lblReferredby.Visible = False
                    Me.txtReferredBy.Visible = False
                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False

                    Me.Label12.Visible = False
                    Me.txtSEnquiryNo.Visible = False
                    Me.btnPriority.Visible = False

                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False
                    Me.lblEnqRegion.Visible = False

                    Me.txtEnqRegion.Visible = False


                    '----------------------------------------------------------------------
                    Me.Label17.Location = New System.Drawing.Point(170, 27)
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(235, 24)

                    Me.lblEmailId.Location = New System.Drawing.Point(605, 116)
                    Me.txtEnqEmailid.Location = New System.Drawing.Point(704, 114)
                    Me.lblProEnquiryFor.Location = New System.Drawing.Point(605, 145)
                    Me.lstProdEnquiry.Location = New System.Drawing.Point(704, 142)

                    Me.Label1.Location = New System.Drawing.Point(7, 204)
                    Me.txtEmailId.Location = New System.Drawing.Point(103, 203)
                    ' lblRemarks and txtRemarks are also placed twice. The later positions on the
                    ' remarks tab, (7,260) and (103,259), replace these.
                    Me.lblRemarks.Location = New System.Drawing.Point(336, 77)
                    Me.txtRemarks.Location = New System.Drawing.Point(411, 74)

                    Me.Label12.Location = New System.Drawing.Point(17, 12)
                    Me.txtSEnquiryNo.Location = New System.Drawing.Point(118, 8)
                    ' Same grid size as values 1 and 6: 558 by 325 pixels.
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 325)
                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(605, 235)
                    Me.Label9.Location = New System.Drawing.Point(601, 265)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 262)


                    ' The date box spans x 704 to 839, as for values 1 and 6, because the time box
                    ' is hidden in this branch.
                    Me.txtNextFollowupDate.Width = 135

                    '----RemarkTab------'

                    Me.Label17.Location = New System.Drawing.Point(605, 293)

                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(704, 291)

                    Me.lblSource.Location = New System.Drawing.Point(7, 232)
                    Me.txtSource.Location = New System.Drawing.Point(103, 231)
                    ' Source and remarks share a width of 301, so both end at x 404 (103 + 301).
                    ' The remarks box starts at y 259 and is 92 pixels tall, so it reaches y 351.
                    Me.txtSource.Width = 301
                    Me.lblRemarks.Location = New System.Drawing.Point(7, 260)
                    Me.txtRemarks.Location = New System.Drawing.Point(103, 259)
                    Me.txtRemarks.Size = New System.Drawing.Size(301, 92)
                    '=============Produc Tab Sl no 10====================
                    Me.Label19.Location = New System.Drawing.Point(13, 9)
                    Me.grdProductDetails.Location = New System.Drawing.Point(13, 32)

                    '--------------Search Box Sl no---------------
                    Me.lblSearchText.Location = New System.Drawing.Point(17, 38)
                    Me.cboSearchText.Location = New System.Drawing.Point(99, 36)
                    Me.txtSearchValue.Location = New System.Drawing.Point(240, 36)

                    Me.lblSearchCombo.Location = New System.Drawing.Point(17, 66)
                    Me.cboSearchCombo.Location = New System.Drawing.Point(99, 63)
                    Me.cboSearchValue.Location = New System.Drawing.Point(240, 63)

                    Me.Label16.Location = New System.Drawing.Point(17, 10)
                    Me.txtSName.Location = New System.Drawing.Point(99, 9)


                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False

                    '-----------------Assigned to label is visible false------------------
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False

                    Me.lblAssignedTo.Visible = False
                    Me.txtAssignedTo.Visible = False


                    Me.chkPendingFup.Visible = False

                    ' The buttons at y 110 sit below the combo row at y 63. The expanded height of
                    ' 185 leaves room beneath them.
                    Me.btnSerach.Location = New System.Drawing.Point(328, 110)
                    Me.btnShowAll.Location = New System.Drawing.Point(20, 110)
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 185
                    Me.SearchBox.Expanded = False
                    '------------------------------------- Contact tab sl no 21------------------------------------
                    Me.utcFollowup.Tabs("FupContact").Visible = False

                    Me.btnDateQ.Visible = False
                    Me.btnFilter.Location = New System.Drawing.Point(295, 81)

                ' Value 3 repeats the value 2 assignments apart from the search-box rows further
                ' down. In the second pass, however, value 3 ends with the quotation tab visible.
                Case 3
                    'Large Business
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                    Me.contextFollowupMenu.Items("ChangeEnquiryTypeToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("ChangeClosureTypeToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("AddLinkToolStripMenuItem").Visible = False

                    Me.chkShowNextDetail.Visible = False
                    Me.Label21.Visible = False
                    Me.txtMobile.Visible = False
                    Me.txtNextFollowupTime.Visible = False
                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False
                    Me.tsdbOptions.Visible = False
                    '---Total remove-------'
                    Me.lblMobile.Visible = False
                    Me.txtMobileNo.Visible = False
                    '---Enquiry Tab---'
                    Me.lblWebsite.Visible = False
                    Me.txtWebsite.Visible = False

                    Me.lblCustType.Visible = False
                    Me.txtCustomerType.Visible = False

                    Me.lblEnqTime.Visible = False
                    Me.txtEnqTime.Visible = False
                    Me.lblPriority.Visible = False
                    Me.txtPriority.Visible = False
                    Me.lblReferredby.Visible = False
                    Me.txtReferredBy.Visible = False
                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False

                    Me.Label12.Visible = False
                    Me.txtSEnquiryNo.Visible = False
                    Me.btnPriority.Visible = False

                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False
                    Me.lblEnqRegion.Visible = False

                    Me.txtEnqRegion.Visible = False


                    '----------------------------------------------------------------------
                    Me.Label17.Location = New System.Drawing.Point(170, 27)
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(235, 24)

                    Me.lblEmailId.Location = New System.Drawing.Point(605, 116)
                    Me.txtEnqEmailid.Location = New System.Drawing.Point(704, 114)
                    Me.lblProEnquiryFor.Location = New System.Drawing.Point(605, 145)
                    Me.lstProdEnquiry.Location = New System.Drawing.Point(704, 142)

                    Me.Label1.Location = New System.Drawing.Point(7, 204)
                    Me.txtEmailId.Location = New System.Drawing.Point(103, 203)
                    ' Replaced later in this branch by (7,260) and (103,259) on the remarks tab.
                    Me.lblRemarks.Location = New System.Drawing.Point(336, 77)
                    Me.txtRemarks.Location = New System.Drawing.Point(411, 74)

                    Me.Label12.Location = New System.Drawing.Point(17, 12)
                    Me.txtSEnquiryNo.Location = New System.Drawing.Point(118, 8)
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 325)
                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(605, 235)
                    Me.Label9.Location = New System.Drawing.Point(601, 265)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 262)


                    Me.txtNextFollowupDate.Width = 135

                    '----RemarkTab------'

                    Me.Label17.Location = New System.Drawing.Point(605, 293)

                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(704, 291)

                    Me.lblSource.Location = New System.Drawing.Point(7, 232)
                    Me.txtSource.Location = New System.Drawing.Point(103, 231)
                    Me.txtSource.Width = 301
                    Me.lblRemarks.Location = New System.Drawing.Point(7, 260)
                    Me.txtRemarks.Location = New System.Drawing.Point(103, 259)
                    ' Source and remarks both end at x 404 and remarks reaches y 351, the same as
                    ' for value 2.
                    Me.txtRemarks.Size = New System.Drawing.Size(301, 92)
                    '=============Produc Tab Sl no 10====================
                    Me.Label19.Location = New System.Drawing.Point(13, 9)
                    Me.grdProductDetails.Location = New System.Drawing.Point(13, 32)


                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False

                    '-----------------Assigned to label is visible false------------------
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False

                    Me.lblAssignedTo.Visible = False
                    Me.txtAssignedTo.Visible = False


                    Me.chkPendingFup.Visible = False

                    '--------------Search Box Sl no---------------

                    Me.Label16.Location = New System.Drawing.Point(17, 23)
                    Me.txtSName.Location = New System.Drawing.Point(99, 23)


                    Me.lblSearchText.Location = New System.Drawing.Point(17, 56)
                    Me.cboSearchText.Location = New System.Drawing.Point(99, 52)
                    Me.txtSearchValue.Location = New System.Drawing.Point(240, 52)


                    Me.lblSearchCombo.Location = New System.Drawing.Point(17, 86)
                    Me.cboSearchCombo.Location = New System.Drawing.Point(99, 82)
                    Me.cboSearchValue.Location = New System.Drawing.Point(240, 82)

                    ' The buttons at y 130 are 48 pixels below the combo row at y 82. The expanded
                    ' height of 210 is 25 more than for value 2.
                    Me.btnSerach.Location = New System.Drawing.Point(328, 130)
                    Me.btnShowAll.Location = New System.Drawing.Point(22, 130)
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 210
                    Me.SearchBox.Expanded = False
                    '------------------------------------- Contact tab sl no 21------------------------------------
                    Me.utcFollowup.Tabs("FupContact").Visible = False

                    Me.btnDateQ.Visible = False
                    Me.btnFilter.Location = New System.Drawing.Point(295, 81)

                ' Values 4 and 7 keep the quotation tab and show the attachment menu item in this
                ' pass while hiding both attachment tabs. They also move source, priority, stage,
                ' referred-by and remarks into a second column (label x 438, input x 575), about
                ' 29 pixels apart from y 50 to y 166.
                Case 4
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = True
                    ' The second pass hides this menu item again for value 4. Value 7 has no
                    ' branch there, so for value 7 it stays visible.
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = True

                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False

                    Me.tsdbOptions.Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    ' Next-follow-up rows start at y 210 and step 30 pixels (240, 270). The time
                    ' box stays visible at x 825, which leaves 121 pixels for the date box
                    ' starting at x 704.
                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(603, 210)
                    Me.Label9.Location = New System.Drawing.Point(602, 240)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 240)
                    Me.txtNextFollowupTime.Location = New System.Drawing.Point(825, 240)

                    Me.Label17.Location = New System.Drawing.Point(606, 270)
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(704, 268)

                    ' 21 pixels shorter than the 325 used for values 1, 2, 3 and 6.
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 304)


                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False


                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblAssignedTo.Visible = False
                    Me.txtAssignedTo.Visible = False
                    Me.lblSource.Location = New System.Drawing.Point(438, 50)
                    Me.txtSource.Location = New System.Drawing.Point(575, 46)

                    Me.lblPriority.Location = New System.Drawing.Point(438, 79)
                    Me.txtPriority.Location = New System.Drawing.Point(575, 75)
                    ' The priority and stage buttons sit at x 840 on the right of their inputs at
                    ' x 575.
                    Me.btnPriority.Location = New System.Drawing.Point(840, 78)
                    Me.lblLeadStage.Location = New System.Drawing.Point(438, 107)

                    Me.txtEnqStage.Location = New System.Drawing.Point(575, 104)
                    Me.btnEnqStage.Location = New System.Drawing.Point(840, 109)

                    Me.lblReferredby.Location = New System.Drawing.Point(438, 136)
                    Me.txtReferredBy.Location = New System.Drawing.Point(575, 133)

                    Me.lblRemarks.Location = New System.Drawing.Point(438, 166)
                    Me.txtRemarks.Location = New System.Drawing.Point(575, 162)

                    Me.chkPendingFup.Visible = False

                    ' The buttons use y 130, the same as value 3, but here the box is given its
                    ' own width.
                    Me.btnSerach.Location = New System.Drawing.Point(328, 130)
                    Me.btnShowAll.Location = New System.Drawing.Point(22, 130)


                    ' With width 436, the close button at x 393 sits 43 pixels from the right
                    ' edge. As in the other branches, the height is set while expanded and the box
                    ' is then collapsed.
                    Me.SearchBox.Width = 436
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 201
                    Me.SearchBox.Expanded = False
                    Me.btnDateQ.Visible = False

                    Me.btnFilter.Location = New System.Drawing.Point(295, 81)
                    Me.btnSearchClose.Location = New System.Drawing.Point(393, 2)

                ' Same layout as value 4, with the btnDateQ and btnFilter steps moved to the top.
                ' The second pass has no branch for 7, so its tabs and menu items are left as set
                ' here, until the final link-tab hiding.
                Case 7
                    '-Entreprise Business-'
                    Me.btnDateQ.Visible = False
                    Me.btnFilter.Location = New System.Drawing.Point(295, 81)
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    ' The quotation tab is shown through VisibleTabs, as for value 4, and the
                    ' second pass does not change it for value 7.
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = True
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = True

                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False

                    Me.tsdbOptions.Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(603, 210)
                    Me.Label9.Location = New System.Drawing.Point(602, 240)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 240)
                    Me.txtNextFollowupTime.Location = New System.Drawing.Point(825, 240)

                    Me.Label17.Location = New System.Drawing.Point(606, 270)
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(704, 268)
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 304)


                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False

                    '--tentative closuredate not in entrprise business--'
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblAssignedTo.Visible = False
                    Me.txtAssignedTo.Visible = False
                    ' Second column: labels at x 438, inputs at x 575, matching value 4.
                    Me.lblSource.Location = New System.Drawing.Point(438, 50)
                    Me.txtSource.Location = New System.Drawing.Point(575, 46)

                    Me.lblPriority.Location = New System.Drawing.Point(438, 79)
                    Me.txtPriority.Location = New System.Drawing.Point(575, 75)
                    Me.btnPriority.Location = New System.Drawing.Point(840, 78)
                    Me.lblLeadStage.Location = New System.Drawing.Point(438, 107)

                    Me.txtEnqStage.Location = New System.Drawing.Point(575, 104)
                    Me.btnEnqStage.Location = New System.Drawing.Point(840, 109)

                    Me.lblReferredby.Location = New System.Drawing.Point(438, 136)
                    Me.txtReferredBy.Location = New System.Drawing.Point(575, 133)

                    Me.lblRemarks.Location = New System.Drawing.Point(438, 166)
                    Me.txtRemarks.Location = New System.Drawing.Point(575, 162)
                    '-------------Tabs Sl no(23)------'

                    Me.chkPendingFup.Visible = False

                    Me.btnSerach.Location = New System.Drawing.Point(328, 130)
                    Me.btnShowAll.Location = New System.Drawing.Point(22, 130)

                    ' Width 436 and expanded height 201 match value 4, as does the close button 43
                    ' pixels from the right edge.
                    Me.SearchBox.Width = 436
                    Me.SearchBox.Expanded = True
                    Me.SearchBox.Height = 201
                    Me.SearchBox.Expanded = False
                    Me.btnSearchClose.Location = New System.Drawing.Point(393, 2)

                ' In this pass value 5 hides only the options drop-down, the link tab and the
                ' product-enquiry pair, plus assigned-to when CallingFrm is "My". Quotation and
                ' contact tabs are left alone, and the attachment tabs are decided by flags in the
                ' second pass.
                Case 5
                    ' Enterprise Business
                    Me.tsdbOptions.Visible = False
                    Me.utcFollowup.VisibleTabs("FULink").Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    ' small change in Followuptab layout

                    Me.lblNextFollowupDetails.Location = New System.Drawing.Point(603, 210)
                    Me.Label9.Location = New System.Drawing.Point(602, 240)
                    Me.txtNextFollowupDate.Location = New System.Drawing.Point(704, 240)
                    Me.txtNextFollowupTime.Location = New System.Drawing.Point(825, 240)

                    Me.Label17.Location = New System.Drawing.Point(606, 270)
                    Me.txtNextFollowupRemarks.Location = New System.Drawing.Point(704, 268)

                    ' Uses the 304 height of values 4 and 7.
                    Me.grdFollowUp.Size = New System.Drawing.Size(558, 304)

                    ' Only when CallingFrm equals "My" are the assigned-to label and box hidden.
                    ' For any other caller they keep whatever visibility they already had.
                    If CallingFrm = "My" Then
                        Me.lblAssignedTo.Visible = False
                        Me.txtAssignedTo.Visible = False
                    End If


                    ' A FinancialYear object is created only to read IsEnable, and the reference
                    ' is dropped straight after. That one Boolean then sets the same Enabled value
                    ' on all four financial-year menu items, so they are either all usable or all
                    ' greyed out.
                    Dim objfinancialyear As New clsApp.DatePeriod.FinancialYear
                    Dim IsEnable As Boolean = objfinancialyear.IsEnable
                    objfinancialyear = Nothing
                    If IsEnable Then
                        Me.tsmiQFinancialYear.Enabled = True
                        Me.tsmiQFinancialYearCurrent.Enabled = True
                        Me.tsmiQFinancialYearNext.Enabled = True
                        Me.tsmiQFinancialYearPrevious.Enabled = True
                    Else
                        Me.tsmiQFinancialYear.Enabled = False
                        Me.tsmiQFinancialYearCurrent.Enabled = False
                        Me.tsmiQFinancialYearNext.Enabled = False
                        Me.tsmiQFinancialYearPrevious.Enabled = False
                    End If
            End Select

            ' Second pass over the same value. Because it runs after the first, its settings win
            ' where both touch a control. For example, value 3 ends with the quotation tab visible
            ' although the first pass hid it, and value 4 ends with the attachment menu item
            ' hidden although the first pass showed it. Value 7 has no branch here.
            Select Case lg_Edition
                Case 1, 6
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                    ' The attachment and FTP-file menu items are hidden for values 1 to 4 and 6.
                    ' Only the branch for value 5 can show an attachment item again.
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = False
                    'newly added attachment button for FTP
                    Me.contextFollowupMenu.Items("tsmAddFTPFile_contextmenu").Visible = False

                Case 2
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = False
                    ' The link menu item is hidden for values 2, 3 and 4. For value 1, 6 and 7 no
                    ' branch in either pass touches it.
                    Me.contextFollowupMenu.Items("AddLinkToolStripMenuItem").Visible = False
                    'newly added attachment button for FTP
                    Me.contextFollowupMenu.Items("tsmAddFTPFile_contextmenu").Visible = False

                Case 3
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    ' For value 3 the quotation tab is shown here, after the first pass hid it.
                    Me.utcFollowup.Tabs("FUQuotation").Visible = True
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("AddLinkToolStripMenuItem").Visible = False
                    'newly added attachment button for FTP
                    Me.contextFollowupMenu.Items("tsmAddFTPFile_contextmenu").Visible = False

                Case 4
                    Me.utcFollowup.VisibleTabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    ' Shows the quotation tab for value 4, matching what the first pass already
                    ' set.
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = True
                    Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = False
                    Me.contextFollowupMenu.Items("AddLinkToolStripMenuItem").Visible = False
                    'newly added attachment button for FTP
                    Me.contextFollowupMenu.Items("tsmAddFTPFile_contextmenu").Visible = False

                ' For value 5, two flags choose the attachment features separately. The FTP menu
                ' item is not touched in this branch.
                Case 5
                    ' wb_EnableAttachment drives the FUAttachment tab and its menu item together,
                    ' so both are shown or both are hidden.
                    If wb_EnableAttachment Then
                        Me.utcFollowup.VisibleTabs("FUAttachment").Visible = True
                        Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = True
                    Else
                        Me.utcFollowup.VisibleTabs("FUAttachment").Visible = False
                        Me.contextFollowupMenu.Items("AddAttachmentToolStripMenuItem").Visible = False
                    End If
                    ' wb_EnableAttachment_S does the same for FUAttachments, but its menu item is
                    ' reached by index 5, the sixth entry since the index is zero-based. Adding or
                    ' removing a menu item ahead of it changes which item this toggles.
                    If wb_EnableAttachment_S Then
                        Me.utcFollowup.VisibleTabs("FUAttachments").Visible = True
                        Me.contextFollowupMenu.Items(5).Visible = True

                    Else
                        Me.utcFollowup.VisibleTabs("FUAttachments").Visible = False
                        Me.contextFollowupMenu.Items(5).Visible = False

                    End If

            End Select

            ' Runs after both passes for every edition value, including values no branch matches,
            ' so the link tab always ends hidden. It is skipped only when an earlier line threw.
            Me.utcFollowup.Tabs("FULink").Visible = False
        Catch ex As Exception
            ' The exception text is shown in a critical message box and not rethrown. The caller
            ' then carries on with only the part of the layout applied before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#End Region

End Class
