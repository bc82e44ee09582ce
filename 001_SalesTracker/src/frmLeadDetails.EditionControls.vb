' Adapts the lead details form to the edition number in lg_Edition and handles its form-level
' events. wp_SetControlEdition works in two passes: first it hides, moves or resizes lead fields
' and action buttons, choosing the buttons from pClosureViewDetails, and then it sets follow-up
' tab visibility, reading the attachment flags for editions 5 and 7. Those flags,
' wb_EnableAttachment and wb_EnableAttachment_S, are filled by wp_CP_Settings only for editions 4,
' 5 and 7, so it has to run before wp_SetControlEdition for them to take effect. The event
' handlers refresh the title on resize, clear the global form reference on closing, ask before
' closing on Escape, and open the current tab's context menu on Ctrl+Plus.
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

#Region "wp_SetEdition"

    ''' <summary>
    ''' The first Select places fields and buttons, and the second sets tab visibility, so a tab
    ''' rule in the second pass wins over the first. An edition value matching no Case keeps the
    ''' designer layout, apart from the FULink tab hidden at the end. Any exception jumps straight
    ''' to the Catch, so an error in the first pass also skips the tab pass and the final FULink
    ''' line.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            '**Edition Wise Control Setting**'
            Select Case lg_Edition
                ' Editions 1 and 6 hide all extended lead fields, such as mobile, region, website,
                ' priority, stage, type and source, and move email, remarks and assigned-to up
                ' into the freed rows.
                Case 1, 6
                    Me.utcFollowup.VisibleTabs("FUAttachment").Visible = False
                    Me.utcFollowup.VisibleTabs("FUAttachments").Visible = False
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.Label21.Visible = False


                    Me.lblMobile.Visible = False
                    Me.txtMobile.Visible = False
                    Me.txtMobileNo.Visible = False
                    Me.chkShowNextDetail.Visible = False
                    Me.txtNextFollowupTime.Visible = False
                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False
                    Me.Label17.Visible = False
                    Me.txtNextFollowupRemarks.Visible = False
                    Me.utcFollowup.Tabs("FupContact").Visible = False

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
                    Me.btnPriority.Visible = False
                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False
                    Me.lblEnqRegion.Visible = False
                    Me.txtEnqRegion.Visible = False
                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblSource.Visible = False
                    Me.txtSource.Visible = False
                    ' Labels sit at x=22 and inputs at x=118, with each label a few pixels lower
                    ' than its input so the text lines up. For example, email is at y=225 with its
                    ' label at y=228, remarks at 254/258, and assigned-to at 325/328.
                    Me.Label1.Location = New Point(22, 228)
                    Me.txtEmailId.Location = New Point(118, 225)
                    Me.lblRemarks.Location = New Point(22, 258)
                    Me.txtRemarks.Location = New Point(118, 254)
                    Me.lblAssignedTo.Location = New Point(22, 328)
                    Me.txtAssignedTo.Location = New Point(118, 325)
                    ' In these editions the product menu button and its context menu stay hidden
                    ' whatever pClosureViewDetails is. Only the follow-up details button depends
                    ' on it.
                    Me.btnmnuPro.Visible = False
                    Me.cmsProduct.Visible = False
                    ' Both branches set visibility explicitly, so the result depends only on
                    ' pClosureViewDetails and not on the designer default or an earlier call.
                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                    Else
                        Me.btnmnuFupDetails.Visible = True
                    End If
                ' Edition 2 hides the same extended fields as editions 1 and 6, plus assigned-to
                ' and the contact tab. It keeps Source and places it between email and remarks.
                Case 2
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                    Me.chkShowNextDetail.Visible = False
                    Me.Label21.Visible = False

                    Me.txtMobile.Visible = False
                    Me.txtNextFollowupTime.Visible = False
                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False
                    Me.lblMobile.Visible = False
                    Me.txtMobileNo.Visible = False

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
                    Me.btnPriority.Visible = False
                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False
                    Me.lblEnqRegion.Visible = False
                    Me.txtEnqRegion.Visible = False
                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblAssignedTo.Visible = False
                    Me.txtAssignedTo.Visible = False
                    Me.utcFollowup.Tabs("FupContact").Visible = False
                    ' The rows step down by about 29 pixels: email input at y=225, source at 254,
                    ' remarks at 283.
                    Me.Label1.Location = New Point(22, 228)
                    Me.txtEmailId.Location = New Point(118, 225)
                    Me.lblSource.Location = New Point(22, 258)
                    Me.txtSource.Location = New Point(118, 254)
                    Me.lblRemarks.Location = New Point(22, 284)
                    Me.txtRemarks.Location = New Point(118, 283)
                    Me.lblAssignedTo.Location = New Point(22, 358)
                    Me.txtAssignedTo.Location = New Point(118, 355)

                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                        Me.btnmnuPro.Visible = False
                    Else
                        Me.btnmnuFupDetails.Visible = True
                        Me.btnmnuPro.Visible = True
                    End If

                ' Edition 3 follows the edition 2 layout but keeps assigned-to visible and does
                ' not hide the quotation tab here. It also adds the quotation menu button to the
                ' closure-dependent set.
                Case 3
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FupContact").Visible = False
                    Me.chkShowNextDetail.Visible = False

                    Me.Label21.Visible = False

                    Me.txtMobile.Visible = False
                    Me.txtNextFollowupTime.Visible = False
                    Me.lblRegion.Visible = False
                    Me.txtRegion.Visible = False
                    Me.lblMobile.Visible = False
                    Me.txtMobileNo.Visible = False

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
                    Me.btnPriority.Visible = False
                    Me.lblLeadStage.Visible = False
                    Me.txtEnqStage.Visible = False
                    Me.btnEnqStage.Visible = False
                    Me.lblEnqRegion.Visible = False
                    Me.txtEnqRegion.Visible = False
                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.Label1.Location = New Point(22, 228)
                    Me.txtEmailId.Location = New Point(118, 225)
                    Me.lblSource.Location = New Point(22, 258)
                    Me.txtSource.Location = New Point(118, 254)
                    Me.lblRemarks.Location = New Point(22, 284)
                    Me.txtRemarks.Location = New Point(118, 283)
                    Me.lblAssignedTo.Location = New Point(22, 358)
                    Me.txtAssignedTo.Location = New Point(118, 355)

                    ' Closure view hides the three menu buttons; otherwise all three are shown.
                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                        Me.btnmnuPro.Visible = False
                        Me.btnmnuQuotation.Visible = False
                    Else
                        Me.btnmnuFupDetails.Visible = True
                        Me.btnmnuPro.Visible = True
                        Me.btnmnuQuotation.Visible = True
                    End If

                ' Edition 4 keeps most lead fields and uses a two-column layout. The source,
                ' priority, stage, referred-by, remarks and assigned-to rows move to a right
                ' column with labels at x=487, inputs at x=624 and picker buttons at x=889. The
                ' next follow-up block moves below them, starting at y=210.
                Case 4
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = True
                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    ' The next follow-up label, date, time and remarks move to x≈603–825,
                    ' y=210–270, which fills the space left by the hidden product enquiry list.
                    Me.lblNextFollowupDetails.Location = New Point(603, 210)
                    Me.Label9.Location = New Point(602, 240)
                    Me.txtNextFollowupDate.Location = New Point(704, 240)
                    Me.txtNextFollowupTime.Location = New Point(825, 240)
                    Me.Label17.Location = New Point(606, 270)
                    Me.txtNextFollowupRemarks.Location = New Point(704, 268)

                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblSource.Location = New Point(487, 72)
                    Me.txtSource.Location = New Point(624, 69)

                    Me.lblPriority.Location = New Point(487, 101)
                    Me.txtPriority.Location = New Point(624, 97)
                    Me.btnPriority.Location = New Point(889, 101)

                    Me.lblLeadStage.Location = New Point(487, 129)
                    Me.txtEnqStage.Location = New Point(624, 126)
                    Me.btnEnqStage.Location = New Point(889, 131)

                    Me.lblReferredby.Location = New Point(487, 158)
                    Me.txtReferredBy.Location = New Point(624, 155)
                    Me.lblRemarks.Location = New Point(487, 198)
                    Me.txtRemarks.Location = New Point(624, 184)
                    Me.lblAssignedTo.Location = New Point(487, 260)
                    Me.txtAssignedTo.Location = New Point(624, 256)

                    ' In closure view the priority and stage picker buttons are hidden and their
                    ' text boxes widened to 301 to use the freed width. The show-next-detail
                    ' checkbox moves to (825, 24). The other branch sets the buttons visible but
                    ' does not change widths or positions.
                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                        Me.btnPriority.Visible = False
                        Me.btnEnqStage.Visible = False
                        Me.btnMnuContacts.Visible = False
                        Me.btnmnuPro.Visible = False
                        Me.btnmnuQuotation.Visible = False
                        Me.chkShowNextDetail.Location = New Point(825, 24)
                        Me.txtPriority.Width = 301
                        Me.txtEnqStage.Width = 301
                    Else
                        Me.btnmnuFupDetails.Visible = True
                        Me.btnPriority.Visible = True
                        Me.btnEnqStage.Visible = True
                        Me.btnMnuContacts.Visible = True
                        Me.btnmnuPro.Visible = True
                        Me.btnmnuQuotation.Visible = True
                    End If

                ' Edition 7 uses the same layout as edition 4, but it does not hide the two
                ' attachment tabs here. Their visibility is decided in the second Select from the
                ' control panel flags.
                Case 7
                    Me.utcFollowup.VisibleTabs("FUQuotation").Visible = True
                    Me.lblAttendedBy.Visible = False
                    Me.txtAttendedBy.Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    Me.lblNextFollowupDetails.Location = New Point(603, 210)
                    Me.Label9.Location = New Point(602, 240)
                    Me.txtNextFollowupDate.Location = New Point(704, 240)
                    Me.txtNextFollowupTime.Location = New Point(825, 240)
                    Me.Label17.Location = New Point(606, 270)
                    Me.txtNextFollowupRemarks.Location = New Point(704, 268)

                    Me.lblEnqType.Visible = False
                    Me.txtEnqType.Visible = False
                    Me.btnEnquiryType.Visible = False
                    Me.lblTentClosureDate.Visible = False
                    Me.TxtTentClosureDate.Visible = False
                    Me.btnTentClosureDate.Visible = False
                    Me.lblSource.Location = New Point(487, 72)
                    Me.txtSource.Location = New Point(624, 69)

                    Me.lblPriority.Location = New Point(487, 101)
                    Me.txtPriority.Location = New Point(624, 97)
                    Me.btnPriority.Location = New Point(889, 101)

                    Me.lblLeadStage.Location = New Point(487, 129)
                    Me.txtEnqStage.Location = New Point(624, 126)
                    Me.btnEnqStage.Location = New Point(889, 131)

                    Me.lblReferredby.Location = New Point(487, 158)
                    Me.txtReferredBy.Location = New Point(624, 155)
                    Me.lblRemarks.Location = New Point(487, 198)
                    Me.txtRemarks.Location = New Point(624, 184)
                    Me.lblAssignedTo.Location = New Point(487, 260)
                    Me.txtAssignedTo.Location = New Point(624, 256)

                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                        Me.btnPriority.Visible = False
                        Me.btnEnqStage.Visible = False
                        Me.btnMnuContacts.Visible = False
                        Me.btnmnuPro.Visible = False
                        Me.btnmnuQuotation.Visible = False
                        Me.chkShowNextDetail.Location = New Point(825, 24)
                        Me.txtPriority.Width = 301
                        Me.txtEnqStage.Width = 301
                    Else
                        Me.btnmnuFupDetails.Visible = True
                        Me.btnPriority.Visible = True
                        Me.btnEnqStage.Visible = True
                        Me.btnMnuContacts.Visible = True
                        Me.btnmnuPro.Visible = True
                        Me.btnmnuQuotation.Visible = True

                    End If

                ' Edition 5 keeps the designer layout for lead fields and only hides the link tab
                ' and the product enquiry list.
                Case 5
                    Me.utcFollowup.VisibleTabs("FULink").Visible = False
                    Me.lblProEnquiryFor.Visible = False
                    Me.lstProdEnquiry.Visible = False

                    ' Closure view hides ten action buttons and widens the four text boxes that
                    ' had picker buttons (type, priority, stage, tentative closure date) to 301.
                    ' The open view shows all ten buttons again.
                    If pClosureViewDetails = True Then
                        Me.btnmnuFupDetails.Visible = False
                        Me.btnEnquiryType.Visible = False
                        Me.btnPriority.Visible = False
                        Me.btnEnqStage.Visible = False
                        Me.btnTentClosureDate.Visible = False
                        Me.btnMnuContacts.Visible = False
                        Me.btnmnuPro.Visible = False
                        Me.btnmnuFupAttachment.Visible = False
                        Me.btnmnuCmsAttachemntS.Visible = False
                        Me.btnmnuQuotation.Visible = False
                        Me.chkShowNextDetail.Location = New Point(825, 24)
                        Me.txtEnqType.Width = 301
                        Me.txtPriority.Width = 301
                        Me.txtEnqStage.Width = 301
                        Me.TxtTentClosureDate.Width = 301
                    Else
                        Me.btnmnuFupDetails.Visible = True
                        Me.btnEnquiryType.Visible = True
                        Me.btnPriority.Visible = True
                        Me.btnEnqStage.Visible = True
                        Me.btnTentClosureDate.Visible = True
                        Me.btnMnuContacts.Visible = True
                        Me.btnmnuPro.Visible = True
                        Me.btnmnuFupAttachment.Visible = True
                        Me.btnmnuCmsAttachemntS.Visible = True
                        Me.btnmnuQuotation.Visible = True
                    End If

            End Select

            '**Edition Wise Menu setting**'
            Select Case lg_Edition
                ' The second pass sets tab visibility. For editions 1 and 6 it repeats the hiding
                ' already done in the first pass.
                Case 1, 6
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                Case 2
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = False
                ' For editions 3 and 4 the quotation tab is shown and both attachment tabs are
                ' hidden. Edition 4 therefore ignores the attachment flags that wp_CP_Settings
                ' loads for it.
                Case 3, 4
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    Me.utcFollowup.Tabs("FUQuotation").Visible = True
                ' Edition 7 shows each attachment tab only when its control panel flag is True.
                ' For example, wb_EnableAttachment True with wb_EnableAttachment_S False shows
                ' FUAttachment and hides FUAttachments.
                Case 7
                    Me.utcFollowup.Tabs("FULink").Visible = False
                    If wb_EnableAttachment = True Then
                        Me.utcFollowup.Tabs("FUAttachment").Visible = True
                    Else
                        Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    End If

                    If wb_EnableAttachment_S = True Then
                        Me.utcFollowup.Tabs("FUAttachments").Visible = True
                    Else
                        Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    End If
                ' Edition 5 uses the same flag rules as edition 7 but does not touch FULink here;
                ' the line after the Select hides it.
                Case 5
                    If wb_EnableAttachment = True Then
                        Me.utcFollowup.Tabs("FUAttachment").Visible = True
                    Else
                        Me.utcFollowup.Tabs("FUAttachment").Visible = False
                    End If

                    If wb_EnableAttachment_S = True Then
                        Me.utcFollowup.Tabs("FUAttachments").Visible = True
                    Else
                        Me.utcFollowup.Tabs("FUAttachments").Visible = False
                    End If
            End Select
            ' This runs after the Select with no condition, so FULink ends up hidden for every
            ' edition, including unmatched values, whenever no exception occurred earlier.
            Me.utcFollowup.Tabs("FULink").Visible = False

        Catch ex As Exception
            ' The error is shown and not rethrown, so the caller carries on with whatever layout
            ' was applied before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Refreshes the caption through gp_SetFormTitle each time the client area changes size. The
    ''' wait cursor shows during the call.
    ''' </summary>
    Private Sub frmLeadDetails_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Lead Details")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits after the Try block, so the arrow cursor comes back even when gp_SetFormTitle
        ' failed and the Catch handled the error.
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Form Closing Events"
    ''' <summary>
    ''' Sets the shared go_frmLeadDetails variable to Nothing as the form closes, so that global no
    ''' longer points at this instance.
    ''' </summary>
    Private Sub frmLeadDetails_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            go_frmLeadDetails = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "frmLeadDetails_KeyDown"
    ''' <summary>
    ''' A form-level KeyDown gets keys typed into child controls only when the form's KeyPreview is
    ''' True. Escape and Ctrl+Plus are handled separately, one after the other.
    ''' </summary>
    Private Sub frmLeadDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.KeyValue = Keys.Escape Then
                ' The MsgBoxResult is stored as Long and compared with vbYes. Choosing No leaves
                ' the form open.
                Dim lF As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If lF = vbYes Then
                    wp_Close()
                End If
            End If
            ' e.KeyData carries the modifiers, so the cases combine Keys.Control with either the
            ' numeric keypad Add key or the main-keyboard plus key. If Shift is also held, KeyData
            ' no longer matches and nothing opens.
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Add Or Keys.Control, Keys.Control Or Keys.Oemplus
                        ' The menu opens only when the matching button is both enabled and
                        ' visible, so the edition and closure rules from wp_SetControlEdition also
                        ' block the shortcut. Each menu opens 10 pixels right of and 15 pixels
                        ' below its button's top-left corner. If no tab is selected, reading
                        ' SelectedTab.Key raises an exception, which the Catch reports.
                        If Me.utcFollowup.SelectedTab.Key = "FUFupDetails" Then
                            If btnmnuFupDetails.Enabled = True And btnmnuFupDetails.Visible = True Then
                                Me.ContextMenuFollowupDetail.Show(Me.btnmnuFupDetails, 10, 15)
                            End If
                        ElseIf utcFollowup.SelectedTab.Key = "FupContact" Then
                            If btnMnuContacts.Enabled = True And btnMnuContacts.Visible = True Then
                                Me.cmsContacts.Show(Me.btnMnuContacts, 10, 15)
                            End If
                        ElseIf utcFollowup.SelectedTab.Key = "FUProducts" Then
                            If btnmnuPro.Enabled = True And btnmnuPro.Visible = True Then
                                Me.cmsProduct.Show(Me.btnmnuPro, 10, 15)
                            End If
                        ElseIf utcFollowup.SelectedTab.Key = "FUAttachment" Then
                            If btnmnuFupAttachment.Enabled = True And btnmnuFupAttachment.Visible = True Then
                                Me.ContextMenuAttachment.Show(Me.btnmnuFupAttachment, 10, 15)
                            End If
                        ElseIf utcFollowup.SelectedTab.Key = "FUAttachments" Then
                            ' The FUAttachments tab opens the cmsFTP menu, anchored on
                            ' btnmnuCmsAttachemntS.
                            If btnmnuCmsAttachemntS.Enabled = True And btnmnuCmsAttachemntS.Visible = True Then
                                Me.cmsFTP.Show(Me.btnmnuCmsAttachemntS, 10, 15)
                            End If
                        ElseIf utcFollowup.SelectedTab.Key = "FUQuotation" Then
                            If btnmnuQuotation.Enabled = True And btnmnuQuotation.Visible = True Then
                                Me.cmsQuotation.Show(Me.btnmnuQuotation, 10, 15)
                            End If
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Runs after the Catch, so the cursor goes back to the arrow even if showing a menu
        ' failed.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "wp_CP_Settings"
    ''' <summary>
    ''' Sets and Gets Control Panel Settings
    ''' </summary>
    Private Sub wp_CP_Settings()
        ' Loads attachment settings only for editions 4, 5 and 7. For any other edition
        ' wb_EnableAttachment, wb_EnableAttachment_S and ws_AttachmentPath keep their current
        ' values. The results feed the tab pass of wp_SetControlEdition, so this method must be
        ' called first.
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Or lg_Edition = 7 Or lg_Edition = 4 Then
                ' Each call builds new control panel objects and replaces those held in
                ' wo_cpAttachment and wo_cpAttachmentS before their values are copied into the
                ' flags.
                wo_cpAttachment = New clsControlPanel.Attachment
                wb_EnableAttachment = wo_cpAttachment.pIsAttachment
                ws_AttachmentPath = wo_cpAttachment.pAttachmentFilePath
                wo_cpAttachmentS = New clsControlPanel.AttachmentS
                ' For the second attachment kind only the enable flag is read; no path is stored
                ' for it.
                wb_EnableAttachment_S = wo_cpAttachmentS.pIsAttachmentS
            End If
        Catch ex As Exception
            ' On failure the message is shown, and any flags assigned before the error keep their
            ' new values.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
