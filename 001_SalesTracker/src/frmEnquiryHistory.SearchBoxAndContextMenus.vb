' Partial form code for the enquiry history screen, covering grid column layouts, the floating
' search panel, the right-click and button context menus, and the window title's employee and team
' values. Right-clicking a grid or pressing a menu button opens the matching context menu. Each
' menu item checks the grid or the selected quotation ID, then calls a view routine or flags the
' grid through ErrEnquiry. The search group box is toggled by a button and dragged by the mouse,
' using ll_mloc as the grab point. The search combos enable their value controls and fill value
' lists according to the chosen SelectedValue.
Imports Microsoft.VisualBasic
Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    Dim dt_ProductDetail As New DataTable
    Dim dt_FollowUpAttachment As New DataTable
    Dim dt_FollowupLink As New DataTable
    Dim dt_OrderProductDetail As New DataTable
    Dim dt_FollowupDetails As New DataTable
    Dim dt_FollowupFTP As New DataTable
    Dim odt_Quotation As New DataTable
    Dim odt_ReAssign As New DataTable
    Dim wodt_LeadContacts As New DataTable

    ''' <summary>
    ''' Point inside ultraSearchGrpBox where the last left-button press began; the MouseMove handler
    ''' uses it as the fixed grab offset while the box is dragged.
    ''' </summary>
    Dim ll_mloc As New Point

    ''' <summary>
    ''' Lays out grdReAssign by column position, so the grid must already have at least seven
    ''' columns when this runs; otherwise the indexer throws and the exception is shown in a message
    ''' box. Edition 5 shows the team columns, and editions 4, 5 and 7 show Reason. For example,
    ''' lg_Edition = 4 hides columns 4 and 5 but shows Reason at width 700, while lg_Edition = 3
    ''' leaves only the first four columns visible.
    ''' </summary>
    Private Sub wp_AddTableStyleReassign()
        Try

            Me.grdReAssign.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdReAssign

                .Columns(0).HeaderText = "Lead No"
                .Columns(0).Width = 120
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 120
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "From Employee"
                .Columns(2).Width = 150
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "To Employee"
                .Columns(3).Width = 150
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The team columns are hidden rather than removed, so column indexes stay the same
                ' for every edition.
                If lg_Edition = 5 Then
                    .Columns(4).HeaderText = "From Team"
                    .Columns(4).Width = 150
                    .Columns(4).ReadOnly = True
                    .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                    .Columns(5).HeaderText = "To Team"
                    .Columns(5).Width = 150
                    .Columns(5).ReadOnly = True
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                End If

                If lg_Edition = 5 Or lg_Edition = 4 Or lg_Edition = 7 Then
                    .Columns(6).HeaderText = "Reason"
                    .Columns(6).Width = 700
                    .Columns(6).ReadOnly = True
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(6).Visible = False
                End If


            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies headers and widths to grdOrderProduct by position and needs at least seven columns.
    ''' Quantity, Rate and Amount are right-aligned so their digits line up, while the text columns
    ''' are left-aligned.
    ''' </summary>
    Private Sub wp_AddTableStyleStatus()
        Try

            Me.grdOrderProduct.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdOrderProduct

                .Columns(0).HeaderText = "Product Name"
                .Columns(0).Width = 150
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Brand"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 150
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Model"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 130
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Quantity"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(4).HeaderText = "Rate"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 120
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(5).HeaderText = "Amount"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 100
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(6).HeaderText = "Description"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 100
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shows or hides follow-up columns 4 to 7 and resizes column 3 to fill the freed space. It
    ''' needs grdFollowUp to have at least eight columns.
    ''' </summary>
    Private Sub chkShowNextDetail_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShowNextDetail.CheckedChanged
        Try
            If chkShowNextDetail.Checked = True Then
                With Me.grdFollowUp
                    .Columns(4).Visible = True
                    .Columns(5).Visible = True
                    .Columns(6).Visible = True
                    .Columns(7).Visible = True

                    ' With the extra columns visible, column 3 shrinks to 250 and column 7 gets
                    ' 350.
                    .Columns(3).Width = 250
                    .Columns(7).Width = 350
                End With
            Else
                With Me.grdFollowUp
                    .Columns(4).Visible = False
                    .Columns(5).Visible = False
                    .Columns(6).Visible = False
                    .Columns(7).Visible = False

                    ' With the extra columns hidden, column 3 alone is widened to 547.
                    .Columns(3).Width = 547
                End With

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent must run first because it creates the toolstrip and context menus that
    ''' the following lines give a custom renderer.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer()
        Me.cmsAttachment.Renderer = New ClsToolbarRenderer()
        Me.cmsQuotation.Renderer = New ClsToolbarRenderer()
        Me.cmsAttachmentSFtp.Renderer = New ClsToolbarRenderer()
        Me.cmsQuickDateQ.Renderer = New ClsToolbarRenderer()
        Me.Cmsquickdates.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Toggles the search panel. When the panel opens, it is expanded, placed relative to the
    ''' toolstrip and given keyboard focus, and the date filter group is hidden so the two do not
    ''' show together. When the panel closes, focus returns to txtName.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try

            If Not ultraSearchGrpBox.Visible = True Then
                ultraSearchGrpBox.Visible = True
                ultraSearchGrpBox.Expanded = True
                ' The panel is placed 750 pixels left of the toolstrip's right edge and 10 pixels
                ' below its top.
                ultraSearchGrpBox.Location = New Point(TlStrip.Right - 750, TlStrip.Top + 10)
                txtSName.Focus()

                uegbDateFilter.Visible = False

            Else
                ultraSearchGrpBox.Visible = False
                txtName.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub ultraSearchGrpBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraSearchGrpBox.MouseDown
        Try

            ' Only a left-button press starts a drag, so a right click does not move the grab
            ' point.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' e.Location is relative to the box itself, so adding its offset from the grab point moves the
    ''' box by exactly the cursor's travel. For example, grabbed at (20,5) with the cursor now at
    ''' (30,8), the box shifts by (10,3). After the shift the cursor is back at (20,5) in box
    ''' coordinates, which is why ll_mloc is not updated here.
    ''' </summary>
    Private Sub ultraSearchGrpBox_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ultraSearchGrpBox.MouseMove
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ultraSearchGrpBox.Location += e.Location - ll_mloc
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnmnuAttachViewfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmnuAttachViewfile.Click
        ' Opens the attachment menu below and to the right of the button, 10 pixels across and 15
        ' down in the button's own coordinates.
        cmsAttachment.Show(Me.btnmnuAttachViewfile, 10, 15)
    End Sub
    Private Sub tsmViewFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmViewFile.Click
        Try
            ' The only test is that the grid holds at least one row. With an empty grid, the user
            ' gets a message and an error icon on the grid instead.
            If Me.grdAttachment.Rows.Count > 0 Then
                Call wp_ViewAttachFile()
            Else
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrEnquiry.SetError(Me.grdAttachment, "Please Select File to View.")
            End If
        Catch EX As Exception
            MsgBox(EX.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub btnmnuQuoView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmnuQuoView.Click
        cmsQuotation.Show(Me.btnmnuQuoView, 10, 15)
    End Sub
    Private Sub tsmQuoView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmQuoView.Click
        ' The wait cursor is set before the Try and restored after End Try, so it is reset both on
        ' success and after a caught exception. The other handlers in this form follow the same
        ' pattern.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wl_QhID is the form-level quotation ID. A value of 0 shows the message, flags the
            ' grid and leaves through Exit Try to the cursor reset.
            If wl_QhID = 0 Then
                MsgBox("Please select the Quotation File to view", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrEnquiry.SetError(Me.grdQuotation, "Please select the Quotation File to view")
                Exit Try
            End If


            ' Only a positive ID reaches the report. Any remaining value, such as a negative ID,
            ' falls to the Else branch and gets the same message.
            If wl_QhID > 0 Then

                Call wp_GetReport_Quotation_View()
                ' Setting an empty error string clears any icon left by an earlier failed attempt.
                ErrEnquiry.SetError(Me.grdQuotation, "")
            Else
                MsgBox("Please select the Quotation File to view", MsgBoxStyle.Exclamation, "SalesTracker")

                ErrEnquiry.SetError(Me.grdQuotation, "Please select the Quotation File to view")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' A right click opens the attachment menu at the click point. e.X and e.Y are already in
    ''' grdAttachment's client coordinates, which is the frame Show expects for that control.
    ''' </summary>
    Private Sub grdAttachment_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdAttachment.MouseDown
        Dim pnt As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                pnt.X = e.X
                pnt.Y = e.Y

                Me.cmsAttachment.Show(Me.grdAttachment, pnt)
                pnt = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same right-click behaviour as the attachment grid, but for grdQuotation and cmsQuotation.
    ''' </summary>
    Private Sub grdQuotation_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdQuotation.MouseDown
        Dim pnt As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                pnt.X = e.X
                pnt.Y = e.Y

                Me.cmsQuotation.Show(Me.grdQuotation, pnt)
                pnt = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub utpcTeam_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles utpcTeam.Paint
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmViewFileAttachS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmViewFileAttachS.Click
        Try
            ' Same guard as the attachment view: it only checks that grdFTP has at least one row
            ' before calling wp_ViewFTP_File.
            If Me.grdFTP.Rows.Count > 0 Then
                Call wp_ViewFTP_File()
            Else
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrEnquiry.SetError(Me.grdFTP, "Please Select File to View.")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    Private Sub btnmnuCmsFtp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnmnuCmsFtp.Click
        ' Opens the FTP attachment menu at the same 10,15 offset used by the other menu buttons.
        Me.cmsAttachmentSFtp.Show(Me.btnmnuCmsFtp, 10, 15)
    End Sub
    ''' <summary>
    ''' A right click on grdFTP opens cmsAttachmentSFtp at the click point in the grid's
    ''' coordinates.
    ''' </summary>
    Private Sub grdFTP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdFTP.MouseDown
        Dim pnt As New Point
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                pnt.X = e.X
                pnt.Y = e.Y

                Me.cmsAttachmentSFtp.Show(Me.grdFTP, pnt)
                pnt = Nothing
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub picCustomer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picCustomer.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Shows whatever is stored in picCustomer.Tag on its own line beneath the fixed
            ' sentence.
            MsgBox("This lead is linked to customer" & vbCrLf & Me.picCustomer.Tag, MsgBoxStyle.Information, "SalesTracker")

        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmEnquiryHistory_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Runs after the form is first displayed and scrolls the form back to its top.
            Me.VerticalScroll.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A SelectedValue of 0 disables the free-text box and empties it, so no stale text
            ' stays behind a disabled field. Any other value re-enables the box with a white
            ' background.
            Select Case Me.cboSearchText.SelectedValue
                Case 0
                    Me.txtSearchValue.Enabled = False
                    Me.txtSearchValue.BackColor = Color.WhiteSmoke
                    Me.txtSearchValue.Text = ""
                    Exit Select
                Case Else
                    Me.txtSearchValue.Enabled = True
                    Me.txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub cboSearchCombo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectedIndexChanged

    End Sub

    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The first Select only enables or disables cboSearchValue. The second one fills its
            ' list according to the chosen category. For example, value 3 enables the combo and
            ' then calls wp_FillSearch_Region.
            Select Case Me.cboSearchCombo.SelectedValue
                Case 0
                    Me.cboSearchValue.Enabled = False
                    ' SelectedIndex -1 leaves the disabled combo with nothing selected.
                    Me.cboSearchValue.SelectedIndex = -1
                Case Else
                    Me.cboSearchValue.Enabled = True
            End Select
            ' Values outside 1 to 8, including 0, call no fill routine, so the list keeps whatever
            ' items it held before.
            Select Case Me.cboSearchCombo.SelectedValue
                Case 1
                    Call wp_FillSearch_CustomerName()
                Case 2
                    Call wp_FillSearch_CustomerType()
                Case 3
                    Call wp_FillSearch_Region()
                Case 4
                    Call wp_FillSearch_LeadType()
                Case 5
                    Call wp_FillSearch_Source()
                Case 6
                    Call wp_FillSearch_Priority()
                Case 7
                    Call wp_FillSearch_LeadStage()
                Case 8
                    Call wp_FillSearch_Closure()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The close button turns Firebrick while hovered, and MouseLeave returns it to black.
            Me.btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Closing only hides the panel. The search fields keep their values, and wp_ShowSearch
            ' shows them again the next time the panel opens.
            ultraSearchGrpBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sets the employee and team values used for the title, based on lg_Edition and CallingFrm.
    ''' Edition 5 branches on four CallingFrm values, and any other value leaves the title fields
    ''' unchanged. In other editions, only "Organization" changes anything, setting the employee ID
    ''' to -1.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor
        Try

            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ' "My" copies the logged-in employee's ID, name and team-display flag from
                        ' the globals and pairs team ID -1 with the " - ALL - " label.
                        wl_Title_empID = gl_EmpID
                        ws_Title_empName = gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = gb_Employee_ShowNoTeam

                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "
                    Case "Adhoc"
                        ' "Adhoc" and "Team" hand the choice to wp_set_Adhoc_First_TeamOrEmployee
                        ' and wp_set_Team_FirstTeam, which set the title fields themselves.
                        Call wp_set_Adhoc_First_TeamOrEmployee()
                    Case "Team"
                        Call wp_set_Team_FirstTeam()
                    Case "Organization"
                        ' "Organization" sets both the team and employee IDs to -1 and leaves the
                        ' name fields as they were.
                        wl_Title_TeamID = -1
                        wl_Title_empID = -1

                End Select
            Else
                If CallingFrm = "Organization" Then
                    wl_Title_empID = -1
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
