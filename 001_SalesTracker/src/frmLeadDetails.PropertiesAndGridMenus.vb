' Partial lead-details form that holds the lead's enquiry ID, the name of the calling form and a
' closure-view flag, and wires buttons and grids to modal dialogs and context menus. Each dialog
' button passes wl_enqID into its dialog, waits for it to close, then copies the dialog's result
' into the matching text box. Right-clicking a grid pops up that grid's context menu, except when
' pClosureViewDetails is True, in which case the menu is hidden instead. The flag is read on every
' mouse press, so a change takes effect on the next click. Every handler catches its exceptions
' and reports them in a SalesTracker message box, and most show a wait cursor while they run.
Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backed by wl_enqID, the key that the enquiry-type, priority, stage and closure-date dialogs
    ''' and the attachment viewer all receive, so it must be set before any of those handlers run.
    ''' </summary>
    Public Property pEnquiyID() As Long
        Get
            Return wl_enqID
        End Get
        Set(ByVal Value As Long)
            wl_enqID = Value
        End Set
    End Property
    ''' <summary>
    ''' Private wrapper over ws_rtName. The address, contact and tax-number properties below follow
    ''' the same pattern, storing the value straight into their fields with no checks.
    ''' </summary>
    Private Property pRtName() As String
        Get
            Return ws_rtName
        End Get
        Set(ByVal value As String)
            ws_rtName = value
        End Set

    End Property
    ''' <summary>
    ''' Name of the form that opened this one, held in ls_callingfrm exactly as given.
    ''' </summary>
    Public Property pCallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal Value As String)
            ls_callingfrm = Value
        End Set
    End Property
    Private Property pRtAddress() As String
        Get
            Return ws_rtAddress
        End Get
        Set(ByVal value As String)
            ws_rtAddress = value
        End Set
    End Property

    Private Property pRtContact() As String
        Get
            Return ws_rtContact
        End Get
        Set(ByVal value As String)
            ws_rtContact = value
        End Set
    End Property

    Private Property pRtTaxNo() As String
        Get
            Return ws_rtTaxNo
        End Get
        Set(ByVal value As String)
            ws_rtTaxNo = value
        End Set
    End Property

    ''' <summary>
    ''' When True, the four grid MouseDown handlers hide their context menus instead of showing
    ''' them, which makes the grids read-only from the mouse.
    ''' </summary>
    Public Property pClosureViewDetails() As Boolean
        Get
            Return wb_ClosureViewDetails
        End Get
        Set(ByVal Value As Boolean)
            wb_ClosureViewDetails = Value
        End Set
    End Property

    ''' <summary>
    ''' Shows or hides the next-follow-up date, time, remarks and employee columns. Columns are
    ''' looked up by name, so a renamed column throws and is reported by the Catch.
    ''' </summary>
    Private Sub chkShowNextDetail_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowNextDetail.CheckedChanged
        Try
            If chkShowNextDetail.Checked Then
                With Me.grdFollowUp
                    .Columns.Item("fupNextDate").Visible = True
                    .Columns.Item("fupNextTime").Visible = True
                    .Columns.Item("fupNextRemarks").Visible = False
                    .Columns.Item("empName").Visible = True
                    .Columns.Item("fupNextRemarks").Visible = True
                    ' Column 7 is addressed by position and shrinks to 425 when the four extra
                    ' columns appear, then widens to 1025 when they hide so it fills the freed
                    ' space. Reordering the grid's columns changes which column gets resized.
                    .Columns.Item(7).Width = 425
                End With
            Else
                With Me.grdFollowUp
                    .Columns.Item("fupNextDate").Visible = False
                    .Columns.Item("fupNextTime").Visible = False
                    .Columns.Item("fupNextRemarks").Visible = False
                    .Columns.Item("empName").Visible = False
                    .Columns.Item("fupNextRemarks").Visible = False
                    .Columns.Item(7).Width = 1025
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the linked customer text kept in the picture box's Tag, placed after a line break.
    ''' </summary>
    Private Sub picCustomer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            MsgBox("This lead is linked to customer" & vbCrLf & Me.picCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The dialog is read after ShowDialog returns but before End Using disposes it. The text box
    ''' takes TypeName however the dialog was closed. The cursor reset sits after the Catch, so it
    ''' runs even when the dialog fails.
    ''' </summary>
    Private Sub btnEnquiryType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiryType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using obj As New frmChangeEnquiryType()
            obj.EnquiryID = wl_enqID
            obj.ShowDialog()
            Me.txtEnqType.Text = obj.TypeName
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same modal pattern as the enquiry-type button: pass the ID, show the dialog, then copy
    ''' PriorityName into the text box.
    ''' </summary>
    Private Sub btnPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPriority.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using obj As New frmPriority()
            obj.EnquiryID = wl_enqID
            obj.ShowDialog()
            Me.txtPriority.Text = obj.PriorityName
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same modal pattern: the text box takes StageName once the dialog closes.
    ''' </summary>
    Private Sub btnEnqStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnqStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using obj As New frmLeadStage()
            obj.EnquiryID = wl_enqID
            obj.ShowDialog()
            Me.txtEnqStage.Text = obj.StageName
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnTentClosureDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTentClosureDate.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Using obj As New frmChangeClosureDate()
            obj.EnquiryID = wl_enqID
            ' CDate throws if the lead date text cannot be parsed. The Catch then reports it, and
            ' the dialog never opens.
            obj.pLeadDate = CDate(Me.txtEnqDate.Text)
            obj.ShowDialog()
            Me.TxtTentClosureDate.Text = obj.ClosureDate
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the follow-up menu at offset (10, 15) from the button's top-left corner. This is the
    ''' same menu the follow-up grid shows on right-click.
    ''' </summary>
    Private Sub btnmnuFupDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuFupDetails.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.ContextMenuFollowupDetail.Show(btnmnuFupDetails, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Keyboard and mouse alternative to right-clicking the attachment grid, using the same menu.
    ''' </summary>
    Private Sub btnmnuFupAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuFupAttachment.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.ContextMenuAttachment.Show(btnmnuFupAttachment, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens cmsFTP, the menu grdFTP shows on right-click, at the same offset as the other menu
    ''' buttons.
    ''' </summary>
    Private Sub btnmnuCmsAttachemntS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuCmsAttachemntS.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.cmsFTP.Show(btnmnuCmsAttachemntS, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the quotation menu used by grdQuotation, at offset (10, 15) from the button.
    ''' </summary>
    Private Sub btnmnuQuotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnmnuQuotation.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.cmsQuotation.Show(btnmnuQuotation, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the grid, so passing them with the grid as the owner control
    ''' puts the menu under the pointer. For example, a click at (40, 12) opens the menu 40 pixels
    ''' right of and 12 pixels below the grid's corner.
    ''' </summary>
    Private Sub grdFollowUp_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFollowUp.MouseDown
        Dim pt As New Point()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.pClosureViewDetails = True Then
                ' In closure view, any open menu is hidden and right-clicks show nothing.
                Me.ContextMenuFollowupDetail.Visible = False
            Else
                If e.Button = MouseButtons.Right Then
                    pt.X = e.X
                    pt.Y = e.Y
                    Me.ContextMenuFollowupDetail.Show(Me.grdFollowUp, pt)
                    pt = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same right-click logic as the follow-up grid, applied to the attachment grid and its menu.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim pt As New Point()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.pClosureViewDetails = True Then
                Me.ContextMenuAttachment.Visible = False
            Else
                If e.Button = MouseButtons.Right Then
                    pt.X = e.X
                    pt.Y = e.Y
                    Me.ContextMenuAttachment.Show(Me.grdAttachment, pt)
                    pt = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same right-click logic for the FTP grid and cmsFTP.
    ''' </summary>
    Private Sub grdFTP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim pt As New Point()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.pClosureViewDetails = True Then
                Me.cmsFTP.Visible = False
            Else
                If e.Button = MouseButtons.Right Then
                    pt.X = e.X
                    pt.Y = e.Y
                    Me.cmsFTP.Show(Me.grdFTP, pt)
                    pt = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same right-click logic for the quotation grid and cmsQuotation.
    ''' </summary>
    Private Sub grdQuotation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdQuotation.MouseDown
        Dim pt As New Point()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.pClosureViewDetails = True Then
                Me.cmsQuotation.Visible = False
            Else
                If e.Button = MouseButtons.Right Then
                    pt.X = e.X
                    pt.Y = e.Y
                    Me.cmsQuotation.Show(Me.grdQuotation, pt)
                    pt = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Skips empty grids, so a double-click on an empty grid does nothing silently instead of
    ''' raising the "select file" prompt.
    ''' </summary>
    Private Sub grdAttachment_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdAttachment.DoubleClick
        Try
            If Me.grdAttachment.Rows.Count > 0 Then
                wp_ViewAttachFile()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Records the quotation header ID from column 0 of the current row. Other quotation code may
    ''' rely on wl_QhID. A header click leaves CurrentRow unchanged, so it simply re-reads the same
    ''' ID, and a non-numeric cell makes CLng throw into the Catch.
    ''' </summary>
    Private Sub grdQuotation_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdQuotation.CellClick
        Try
            If Me.grdQuotation.RowCount > 0 Then
                wl_QhID = CLng(Me.grdQuotation.Item(0, Me.grdQuotation.CurrentRow.Index).Value)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the attachment on the grid's current row through the control-panel attachment helper,
    ''' filed under the Lead module and this enquiry ID.
    ''' </summary>
    Private Sub wp_ViewAttachFile()
        Dim fn As String
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.grdAttachment.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                ' Exit Try jumps past the Catch to the cursor reset, so the wait cursor never
                ' sticks after the prompt.
                Exit Try
            End If
            ' The stored file name is read from the eaFileName column of the current row, not from
            ' the clicked cell. CStr turns an empty (Nothing) cell into an empty string.
            fn = CStr(Me.grdAttachment.CurrentRow.Cells("eaFileName").Value)
            wo_cpAttachment.ViewFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, fn)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region " Buttons(Close) "
    ''' <summary>
    ''' Delegates to wp_Close, which has its own handler, so this outer Catch rarely fires.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Call wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region " User Defined Function (Close) "
    ''' <summary>
    ''' Me.Close raises the form's closing events. Any exception they throw is shown here and the
    ''' form stays open.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
