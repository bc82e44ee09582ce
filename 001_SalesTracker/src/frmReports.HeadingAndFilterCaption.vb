' Sets the report form's heading and filter-caption labels from the numeric Tag of the node
' selected in tvReports. It also applies the shared background colour gc_BackColor to the form,
' toolbar and grid, and reads two attachment flags for certain values of lg_Edition. wp_SetTitle
' and wp_SetFilterTitle key on the same Tag codes: the first picks a fixed heading, the second
' builds a description of the date range from the Checked state and values of dtpFromDate and
' dtpToDate. Every routine catches its own exceptions and reports them in a "SalesTracker" message
' box, so none of them raises errors to its caller. Three of the four show a wait cursor while
' they run and always return it to the arrow afterwards.
Option Strict Off
Option Explicit On
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports

Imports PririLio

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form


#Region "User defined Subs"

    ''' <summary>
    ''' Sets lblHeading from the selected node's Tag code. A code with no Case here leaves the
    ''' previous heading in place, for example 100701 and 100702, which wp_SetFilterTitle does
    ''' handle. Six-digit codes such as 100601 and 150301 fill the slots where 1006 and 1503 would
    ''' fall, so those four-digit values get no heading.
    ''' </summary>
    Private Sub wp_SetTitle()
        ' The cursor is set before the Try and reset after End Try, so it returns to the arrow
        ' even when the body throws and the Catch handles it.
        Me.Cursor = Cursors.WaitCursor
        Dim ln_nodeCount As Long

        Try


            ' Tag is an Object, and the assignment to a Long depends on the implicit conversion
            ' that Option Strict Off allows. With no node selected, SelectedNode is Nothing and
            ' the NullReferenceException goes to the Catch. A non-numeric Tag fails the conversion
            ' and also lands in the Catch. A Tag of Nothing converts to 0, which matches no Case.
            ln_nodeCount = tvReports.SelectedNode.Tag

            Select Case ln_nodeCount
                Case 1001
                    lblHeading.Text = "Employee (Users)"

                Case 1002
                    lblHeading.Text = "Customer"

                Case 1003
                    lblHeading.Text = "Product"

                Case 1004
                    lblHeading.Text = "Parameter"

                Case 1005
                    lblHeading.Text = "Tax"

                Case 100601
                    lblHeading.Text = "Team List"

                Case 100602
                    lblHeading.Text = "Team Employee"

                Case 1008
                    lblHeading.Text = "Brand"

                Case 1101
                    lblHeading.Text = "Lead List"

                Case 1102
                    lblHeading.Text = "Open Leads"

                Case 1103
                    lblHeading.Text = "Lead Products"

                Case 1104
                    lblHeading.Text = "Unassigned Leads"

                Case 1105
                    lblHeading.Text = "Re-Assigned Leads"

                Case 1201
                    lblHeading.Text = "Follow Up List"

                Case 1202
                    lblHeading.Text = "Follow Up Pending"

                Case 1203
                    lblHeading.Text = "Follow Up Unattended"

                Case 1204
                    lblHeading.Text = "Follow Up Attachment"

                Case 1205
                    lblHeading.Text = "Follow Up Attachment(s)"

                Case 1301
                    lblHeading.Text = "Quotation List"

                Case 1302
                    lblHeading.Text = "Quotation Products"

                Case 1303
                    lblHeading.Text = "Quotation Tax"

                Case 1304
                    lblHeading.Text = "Quotation Terms"

                Case 1401
                    lblHeading.Text = "Tentative Closure List"

                Case 1402
                    lblHeading.Text = "Tentative Closure UnTagged"

                Case 1501
                    lblHeading.Text = "Closure List"

                Case 1502
                    lblHeading.Text = "Closure Products (Lead)"

                Case 150301
                    lblHeading.Text = "Won List"

                Case 150302
                    lblHeading.Text = "Won Products"

                Case 1601
                    lblHeading.Text = "Others - Last Login"

                Case 1701
                    lblHeading.Text = "More - Lead Products"

            End Select
        Catch exp As Exception
            ' Only the exception message is shown. The heading stays at whatever it held before
            ' the failing step.
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This runs whether or not an exception was caught, because it sits outside the Try block.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds lblFilteredBy from the Tag code and the two date pickers. Each date-filtered code has
    ''' four branches, one for each combination of the pickers' Checked flags. For example, code
    ''' 1201 with only dtpToDate checked gives "Follow Up date till " plus dtpToDate.Value in the
    ''' short date form. With neither picker checked, it shows a fixed "All ..." text for that
    ''' report.
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Dim ln_nodeCount As Long

        Try


            ' The conversion and failure cases are the same as in wp_SetTitle: a missing node or a
            ' non-numeric Tag ends up in the Catch below, and the caption is left unchanged.
            ln_nodeCount = tvReports.SelectedNode.Tag

            Select Case ln_nodeCount
                ' These codes blank the caption, so their reports show no filter text whatever the
                ' pickers hold. Codes found in neither this list nor any later Case, such as 1006
                ' or 1503, leave the previous caption on screen.
                Case 1001, 1002, 1003, 1004, 1005, _
                        100601, 100602, _
                        100701, 100702, _
                        1008, 1102, 1104, 1202, 1203, 1402, 1601
                    lblFilteredBy.Text = ""
                Case 1101
                    ' Only the Checked flag of each picker decides whether its bound appears in
                    ' the text; Value is read only in the branches that print it. FormatDateTime
                    ' with ShortDate follows the current culture's short date pattern. The branch
                    ' for both pickers checked prints them in From-To order and does not compare
                    ' them.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Lead date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        ' Neither picker is checked, so the caption states that the report is
                        ' unfiltered.
                        lblFilteredBy.Text = "All Leads"
                    End If
                ' The dated captions are word for word the same as those of 1101. Only the
                ' unfiltered text tells the two reports apart.
                Case 1103
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Lead date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Leads, Product wise"
                    End If
                ' Same four-branch shape, worded around the re-assign date instead of the lead
                ' date.
                Case 1105
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Re-Assign date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Re-Assign date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Ressign date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Re-Assigned Leads"
                    End If

                ' The dated wording refers to the follow-up date. The unfiltered case reads "All
                ' Follow Up Lists".
                Case 1201
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Follow Up date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Follow Up date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Follow Up date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Follow Up Lists"
                    End If

                ' 1204 and 1205 build the same sentences. 1205 adds a capital S ("AttachmentS"),
                ' which is the only textual difference between their captions.
                Case 1204
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead Attachment date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Lead Attachment date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead Attachment date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Lead Attachment"
                    End If
                ' The capital-S wording marks this report apart from 1204, whose text is otherwise
                ' the same.
                Case 1205
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead AttachmentS date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Lead AttachmentS date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead AttachmentS date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Lead AttachmentS"
                    End If

                ' Codes 1301 to 1304 all produce the same dated captions built on the quotation
                ' date. Only their fallback text with no date checked differs between them.
                Case 1301
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Quotation date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Quotation List"
                    End If
                ' Same dated text as 1301; the fallback is "All Product Wise Quotation".
                Case 1302
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Quotation date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Product Wise Quotation"
                    End If
                ' Same dated text as 1301; the fallback is "All Quotation Tax".
                Case 1303
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Quotation date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Quotation Tax"
                    End If
                ' Same dated text as 1301; the fallback is "All Quotation Terms".
                Case 1304
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Quotation date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Quotation date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Quotation Terms"
                    End If
                ' 1501 and 1502 share the closure-date wording and differ only in the text shown
                ' when neither picker is checked.
                Case 1501
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Closure date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Closure date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Closure date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Closure List"
                    End If
                Case 1502
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Closure date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Closure date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Closure date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Closure Products(Lead)"
                    End If
                ' 150301 and 150302 share the won-date wording and differ only in their fallback
                ' text.
                Case 150301
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Won date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Won date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Won date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Won List"
                    End If
                Case 150302
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Won date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Won date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Won date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Won Product wise"
                    End If
                ' 1401 comes after the won codes here. Case order has no effect, because each code
                ' matches at most one Case in this Select.
                Case 1401
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Tentative Closure date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Tentative Closure date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Tentative Closure date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Tentative Closure List"
                    End If
                ' Uses the same lead-date wording as 1101 and 1103. Its fallback text is "All Lead
                ' Product wise".
                Case 1701
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Lead date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Lead date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Lead Product wise"
                    End If
            End Select
        Catch exp As Exception
            ' A failure partway through leaves lblFilteredBy with its earlier text, because the
            ' label is only assigned as the last step of each branch.
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached after both normal completion and a handled exception, since it sits after End
        ' Try.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Applies the global gc_BackColor to the form, the toolbar and the grid's layout appearance.
    ''' Unlike the other routines here, it does not change the cursor. An exception part way through
    ''' leaves the earlier assignments in effect and skips the later ones.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor
            ' BackColor and BackColor2 are set as a pair on the appearance, with white as the
            ' second colour. Changing only one of them alters how the grid background looks
            ' against the form colour.
            Me.ultragrdReports.DisplayLayout.Appearance.BackColor = gc_BackColor
            Me.ultragrdReports.DisplayLayout.Appearance.BackColor2 = System.Drawing.Color.White
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the attachment settings only when lg_Edition is 5 or 7. It creates the two
    ''' clsControlPanel objects, keeps them in wo_cpAttachment and wo_cpAttachmentS, and copies
    ''' their pIsAttachment and pIsAttachmentS values into the form's flags. For any other edition,
    ''' the objects and flags keep whatever values they already had.
    ''' </summary>
    Private Sub wp_CP_Settings()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Or evaluates both comparisons, but both are plain reads of lg_Edition and have no
            ' side effects.
            If lg_Edition = 5 Or lg_Edition = 7 Then
                Me.wo_cpAttachment = New clsControlPanel.Attachment
                Me.wb_EnableAttachment = Me.wo_cpAttachment.pIsAttachment
                ' If creating the first object or reading its property throws, this line and the
                ' next are skipped, so wb_EnableAttachment_S keeps its earlier value.
                wo_cpAttachmentS = New clsControlPanel.AttachmentS
                wb_EnableAttachment_S = wo_cpAttachmentS.pIsAttachmentS
            End If
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' The cursor is reset outside the Try, so it returns to the arrow after a handled error as
        ' well as after normal completion.
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
