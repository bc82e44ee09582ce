Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Title-scope fields, holding the team and employee names plus the show-no-team flag, are
    ''' handed both to clsApp.TitleScope.OnLoad at load and to clsApp.TitleScope.Pick when the user
    ''' changes scope.
    ''' </summary>
    Private ls_callingfrm As String
    Private ws_Title_empName As String
    Private ws_Title_TeamName As String
    Private wb_Title_Employee_ShowNoTeam As Boolean
    ''' <summary>
    ''' Read by wp_Fill: when False, the "15" group and its "1501" report are left out of the tree.
    ''' </summary>
    Private wb_EnableAttachmentS As Boolean

    ''' <summary>
    ''' Setup runs in a fixed order, and wp_Fill comes last, after the attachment retrieval calls,
    ''' because it reads wb_EnableAttachment and wb_EnableAttachmentS to decide which groups to
    ''' build. Any exception stops the remaining steps and is shown in a message box.
    ''' </summary>
    Private Sub frmMyMIS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.WindowState = FormWindowState.Maximized
            Me.Text = ""
            lblFilteredBy.Text = ""
            lblCustomTitle.Text = ""
            uegbCustomSearch.Visible = False
            wp_SetBackColor()
            ' The calling context and the title-scope fields are passed together, so the scope is
            ' settled before icons, grid and tree are prepared.
            clsApp.TitleScope.OnLoad(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam)
            wp_Retrieve_Attachment()
            wp_Retrieve_AttachmentS()
            wp_SetIcon()
            wp_SetGirdInterface()
            wp_SetControlEdition()
            wp_SetCurrentMonth()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits outside the Try, so the wait cursor is cleared even when a setup step fails
        ' and the Catch has shown the error.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the MIS tree. A node's Name is its report code (wp_Query); group nodes are "0" and
    ''' "10" to "15"; the root's Tag is "M0" and every other Tag repeats the Name.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            ' Clearing first lets the tree be rebuilt without duplicating nodes.
            tvMIS.Nodes.Clear()
            Dim lo_Root As TreeNode = tvMIS.Nodes.Add("0", "MIS")
            lo_Root.Tag = "M0"
            Dim lo_Group As TreeNode = Nothing
            ' Each entry is "code|caption". A two-digit code opens a group, and each longer code
            ' is added under the most recent group, so a child must follow its own group in this
            ' array.
            For Each ls_Item As String In New String() {"10|Lead", "1004|Product Wise (Count)", "1005|Product Wise (Value)", _
                    "11|Follow Up", "1101|Type Wise", "12|Status", "1201|Status Wise", "1202|Won", "1203|Lost", "1204|Cancel", _
                    "13|Attachment", "1301|Type Wise", "15|Attachment(S)", "1501|Type Wise"}
                Dim la_Item() As String = ls_Item.Split("|"c)
                ' The prefix test skips a group and its children together. For example, with
                ' wb_EnableAttachment False, both "13" and "1301" are skipped, so "1301" is never
                ' attached to the preceding "12" group.
                If (la_Item(0).StartsWith("13") And Not wb_EnableAttachment) Or (la_Item(0).StartsWith("15") And Not wb_EnableAttachmentS) Then Continue For
                If la_Item(0).Length = 2 Then
                    lo_Group = lo_Root.Nodes.Add(la_Item(0), la_Item(1))
                    lo_Group.Tag = la_Item(0)
                    lo_Group.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                Else
                    ' The Add(key, text) overload sets the node's Name to the code, which is what
                    ' wp_Query switches on.
                    lo_Group.Nodes.Add(la_Item(0), la_Item(1)).Tag = la_Item(0)
                End If
            Next
            lo_Root.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            lo_Root.ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        'Not Applicable
    End Sub

    ''' <summary>
    ''' Runs the selected report's query into odt_Table and shows it in the grid and the chart.
    ''' Group nodes run nothing.
    ''' </summary>
    Private Sub wp_Query()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQL As String
            ' Only the nine report codes build SQL. The root "0" and the group codes fall to Case
            ' Else, and Exit Try leaves the grid and chart holding their previous data. With no
            ' node selected, the property access throws and the error is shown.
            Select Case tvMIS.SelectedNode.Name
                Case "1004" : ls_SQL = wf_Query_1004()
                Case "1005" : ls_SQL = wf_Query_1005()
                Case "1101" : ls_SQL = wf_Query_1101()
                Case "1201" : ls_SQL = wf_Query_1201()
                Case "1202" : ls_SQL = wf_Query_1202()
                Case "1203" : ls_SQL = wf_Query_1203()
                Case "1204" : ls_SQL = wf_Query_1204()
                Case "1301" : ls_SQL = wf_Query_1301()
                Case "1501" : ls_SQL = wf_Query_1501()
                Case Else : Exit Try
            End Select
            ' The same table instance is bound to both the grid and the chart, so both always show
            ' one result set. DataBind is needed for the chart to redraw.
            odt_Table = clsDataStore.Access.FillStatement(ls_SQL)
            grdMIS.DataSource = odt_Table
            ucMIS.DataSource = odt_Table
            ucMIS.DataBind()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached on every path, including the Exit Try and the Catch, so the cursor is always
        ' restored.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetTitle()
        Try
            ' The root shows only "MIS". Any other node is prefixed by its parent, so "1202" gives
            ' "Status - Won" and group "10" gives "MIS - Lead".
            If tvMIS.SelectedNode.Parent Is Nothing Then
                lblHeading.Text = tvMIS.SelectedNode.Text
            Else
                lblHeading.Text = tvMIS.SelectedNode.Parent.Text & " - " & tvMIS.SelectedNode.Text
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Describes the date bounds in use, naming the date by lblCustomTitle (wp_SetCustomTitle).
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        Try
            Dim ls_Date As String = lblCustomTitle.Text
            ' The wording depends on which pickers are checked. With both checked, the text reads
            ' "<title> for the period <from> To <to>"; with only one checked, it uses "from" or
            ' "till"; with neither checked, it reads "All". Unchecked picker values are ignored.
            If dtpFromDate.Checked And dtpToDate.Checked Then
                lblFilteredBy.Text = ls_Date & " for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
            ElseIf dtpFromDate.Checked Then
                lblFilteredBy.Text = ls_Date & " from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
            ElseIf dtpToDate.Checked Then
                lblFilteredBy.Text = ls_Date & " till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
            Else
                lblFilteredBy.Text = "All"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The form title is reapplied on every client-size change, including the maximise done in
    ''' Load.
    ''' </summary>
    Private Sub frmMyMIS_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            BasCommon.gp_SetFormTitle(Me, CallingFrm & " MIS")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMyMIS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared reference that matches the calling context. An unrecognised
            ' CallingFrm leaves every reference untouched.
            Select Case CallingFrm
                Case "My" : ObjectForm.objfrmMyMIS_My = Nothing
                Case "Team" : ObjectForm.objfrmMyMIS_Team = Nothing
                Case "Coordinator" : ObjectForm.go_frmMIS_Coordinator = Nothing
                Case "Adhoc" : ObjectForm.go_frmMyMIS_Adhoc = Nothing
                Case "Organization" : ObjectForm.objfrmMyMIS_Org = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMyMIS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape is tested by KeyValue, so it matches even with modifiers held. The shortcuts
            ' below compare the whole KeyData, so Ctrl+Shift+D does not match Ctrl+D.
            If e.KeyValue = Keys.Escape Then
                If MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker") = MsgBoxResult.Yes Then wp_Close()
            End If
            Select Case e.KeyData
                Case Keys.Control + Keys.D
                    ' Shortcuts act only when the toolbar item is both enabled and visible,
                    ' matching what the mouse could reach.
                    If tsddbFilter.Enabled And tsddbFilter.Visible Then tsddbFilter.ShowDropDown()
                Case Keys.Control + Keys.E
                    If tsbExportToExcel.Enabled And tsbExportToExcel.Visible Then wp_ExportToExcel()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsddbFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsddbFilter.Click
        tsddbFilter.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Shows or hides the custom date box under the toolbar.
    ''' </summary>
    Private Sub tsmiAdvanceFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAdvanceFilter.Click
        Try
            ' Each click flips visibility. Positioning and the title refresh happen only when the
            ' box is being shown.
            uegbCustomSearch.Visible = Not uegbCustomSearch.Visible
            If uegbCustomSearch.Visible Then
                uegbCustomSearch.Expanded = True
                ' Places the box 600 pixels left of the toolbar's right edge and 10 pixels below
                ' its top. BringToFront keeps it above the grid and chart.
                uegbCustomSearch.Location = New Point(tsMIS.Right - 600, tsMIS.Top + 10)
                uegbCustomSearch.BringToFront()
                wp_AdvanceFilterTitle()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btncusClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncusClose.Click
        uegbCustomSearch.Visible = False
    End Sub

    Private Sub btncusClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncusClose.MouseHover
        btncusClose.ForeColor = Color.Firebrick
    End Sub

    Private Sub btncusClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btncusClose.MouseLeave
        btncusClose.ForeColor = Color.Black
    End Sub

    Private Sub uegbCustomSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseMove
        Try
            ' This drags the box with the left button. ll_mloc is taken as the press point in the
            ' box's own coordinates, and the box shifts by the pointer's offset from it. For
            ' example, pressing at (20,5) and moving to (30,8) moves the box by (10,3), which
            ' keeps the pointer over the same spot.
            If e.Button = MouseButtons.Left Then uegbCustomSearch.Location += CType(e.Location - CType(ll_mloc, Size), Size)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick-date items only fill the pickers; Show runs the report.
    ''' </summary>
    Private Sub tsmiQ_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click, tsmiQPreviousMonth.Click, tsmiQPreviousYear.Click, _
            tsmiQCurrentToday.Click, tsmiQCurrentWeek.Click, tsmiQCurrentMonth.Click, tsmiQCurrentYear.Click, tsmiQNextWeek.Click, tsmiQNextMonth.Click, tsmiQNextYear.Click, _
            tsmiQFinancialYearPrevious.Click, tsmiQFinancialYearCurrent.Click, tsmiQFinancialYearNext.Click, tsmiQAll.Click
        Try
            Dim ld_From, ld_To As Date
            ' The clicked item's Name selects the period. When QuickDate returns False, both
            ' pickers are unchecked, which wp_SetFilterTitle reports as "All", and their values
            ' are left as they were.
            Dim lb_Range As Boolean = clsApp.DatePeriod.QuickDate(CType(sender, ToolStripItem).Name, ld_From, ld_To)
            dtpFromDate.Checked = lb_Range
            dtpToDate.Checked = lb_Range
            If lb_Range Then
                dtpFromDate.Value = ld_From
                dtpToDate.Value = ld_To
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick another employee or team for the MIS and reruns the selected report.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Try
            ' Nothing changes unless Pick returns True. The icon is refreshed on every successful
            ' pick, but the report reruns only when a tree node is selected.
            If clsApp.TitleScope.Pick(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam) Then
                wp_SetIcon()
                If tvMIS.SelectedNode IsNot Nothing Then
                    ' Order matters: the query replaces odt_Table first, then the table style and
                    ' percentages are applied to the new data.
                    wp_Query()
                    wp_AddTableStyle()
                    wp_CalculatePercentage()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Saves the chart as a PNG with white made transparent, then opens it.
    ''' </summary>
    Private Sub tsbExportToPng_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExportToPng.Click
        Try
            sfd_MIS.Filter = "PNG (*.png)|*.png"
            If sfd_MIS.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                ' Cloning leaves the chart's own image untouched by MakeTransparent. Using
                ' disposes the copy once it is written, before the file is opened.
                Using lo_Bitmap As Bitmap = CType(ucMIS.Image.Clone, Bitmap)
                lo_Bitmap.MakeTransparent(Color.White)
                lo_Bitmap.Save(sfd_MIS.FileName, System.Drawing.Imaging.ImageFormat.Png)
                End Using
                MsgBox("MIS Save Sucessfully! FileName : - " & sfd_MIS.FileName, MsgBoxStyle.Information, "SalesTracker")
                wp_OpenExcelDoc(sfd_MIS.FileName)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
