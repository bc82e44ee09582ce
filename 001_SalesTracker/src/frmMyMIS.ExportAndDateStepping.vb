' Builds the MIS report tree, exports the displayed report grid to an Excel file and opens it,
' adapts toolbar items to the licensed edition, and moves the date filter by week, month or year.
' The numeric node keys created in the tree are what the date-stepping handlers check to refuse
' group nodes. Each stepping handler follows the same sequence: compute a period, write it into
' both date pickers, validate the selected report node, then run the query and rebuild titles and
' styling. Export reads the grid's current data source and uses the selected node's text in the
' file name.
Imports ST = SalesTracker

Partial Public Class frmMyMIS
    Inherits Form
    Implements IMaster

    ''' <summary>
    ''' Fields are set before InitializeComponent, and the custom renderers only after it, because
    ''' the toolbar and context menus exist only once InitializeComponent has created them.
    ''' </summary>
    Public Sub New()
        odt_Table = New DataTable
        ll_mloc = New Point
        InitializeComponent()
        tsMIS.Renderer = New ClsToolbarRenderer
        cmsQuickDates.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
    End Sub

#Region " MIS tree view WorkArea "
    ''' <summary>
    ''' Shows gs_DeleteProcdureMSG as a critical message on every call before building anything.
    ''' Node keys are strings and Tags hold the same value as integers: two-digit keys are category
    ''' groups, four-digit keys are reports whose first two digits name their group. For example,
    ''' "Won" is 1202 under group 12 "Closure".
    ''' </summary>
    Private Sub wp_FillOrgTV()
        MsgBox(gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            'main node
            Dim trnode As TreeNode
            trnode = tvMIS.Nodes.Add("0", "MIS")
            trnode.Tag = 0
            trnode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            'MIS report - Lead status
            Dim trLead As TreeNode
            ' Group nodes get the bold font; report leaves keep the tree's default font.
            trLead = trnode.Nodes.Add("10", "Lead")
            trLead.Tag = 10
            trLead.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            'MIS report - Lead status - Source wise
            Dim trLeadSourceWise As TreeNode
            trLeadSourceWise = trLead.Nodes.Add("1001", "Source Wise")
            trLeadSourceWise.Tag = 1001
            'MIS report - Lead status - Region wise
            Dim trLeadRegionWise As TreeNode
            trLeadRegionWise = trLead.Nodes.Add("1002", "Region Wise")
            trLeadRegionWise.Text = "Region Wise"
            trLeadRegionWise.Tag = 1002

            'MIS report - Lead status - Customer Type wise
            Dim trLeadCustomerTypeWise As TreeNode
            trLeadCustomerTypeWise = trLead.Nodes.Add("1003", "Customer Type Wise")
            trLeadCustomerTypeWise.Tag = 1003
            'MIS report - Lead status - Product wise (Count)
            Dim trLeadProductWiseCount As TreeNode
            trLeadProductWiseCount = trLead.Nodes.Add("1004", "Product Wise (Count)")
            trLeadProductWiseCount.Tag = 1004
            'MIS report - Lead status - Product wise (Value)
            Dim trLeadProductWiseValue As TreeNode
            trLeadProductWiseValue = trLead.Nodes.Add("1005", "Product Wise (Value)")
            trLeadProductWiseValue.Tag = 1005
            'MIS report - Followup status
            Dim trFollowup As TreeNode
            trFollowup = trnode.Nodes.Add("11", "Followup")
            trFollowup.Tag = 11
            trFollowup.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            'MIS report - Followup status - Type wise
            Dim trFollowupTypeWise As TreeNode
            trFollowupTypeWise = trFollowup.Nodes.Add("1101", "Type Wise")
            trFollowupTypeWise.Tag = 1101
            'MIS report - Closure status
            Dim trClose As TreeNode
            trClose = trnode.Nodes.Add("12", "Closure")
            trClose.Tag = 12
            trClose.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            'MIS report - Closure status - All
            Dim trCloseAll As TreeNode
            trCloseAll = trClose.Nodes.Add("1201", "All")
            trCloseAll.Tag = 1201
            'MIS report - Closure status - Won
            Dim trCloseWon As TreeNode
            trCloseWon = trClose.Nodes.Add("1202", "Won")
            trCloseWon.Tag = 1202

            'MIS report - Closure status - lost / drop
            Dim trCloseLost As TreeNode
            trCloseLost = trClose.Nodes.Add("1203", "Lost")
            trCloseLost.Tag = 1203

            'MIS report - Closure status - Cancel
            Dim trCloseCancel As TreeNode
            trCloseCancel = trClose.Nodes.Add("1204", "Cancel")
            trCloseCancel.Tag = 1204
            'ATTACHMENT feature: only visible in edition 5 when attachments are enabled
            If lg_Edition = 5 Then
                If wb_EnableAttachment = True Then
                    'MIS report - Customer Attachment status
                    Dim trAttachment As TreeNode
                    trAttachment = trnode.Nodes.Add("13", "Attachment")
                    trAttachment.Tag = 13
                    trAttachment.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
                    'MIS report - Customer Attachment status - groupped on Type
                    Dim trAttachmentType As TreeNode
                    ' The node is added with the text "OrgDocType" and then relabelled, so its key
                    ' stays "1301" while the tree displays "Type Wise".
                    trAttachmentType = trAttachment.Nodes.Add("1301", "OrgDocType")
                    trAttachmentType.Text = "Type Wise"
                    trAttachmentType.Tag = 1301
                End If
            End If
            ' Expands the first root node, which is the "MIS" node built above when the tree
            ' started empty.
            tvMIS.Nodes(0).ExpandAll()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Toolbar button Click events in MIS Panel"
    ''' <summary>
    ''' Any exception that escapes the export is shown here, and the cursor is restored whatever the
    ''' outcome.
    ''' </summary>
    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_ExportToExcel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds the export grid to the same data source as grdMIS, so the file holds whatever report
    ''' the user is currently looking at.
    ''' </summary>
    Private Sub wp_ExportToExcel()
        Cursor = Cursors.WaitCursor
        Dim lstrDate, lstrFileName, lstrFolder, lstrReportName, lstrTime As String
        Try
            uegbExport.DataSource = grdMIS.DataSource
            ' With no rows the method leaves quietly: no file is written and no message is shown.
            If uegbExport.Rows.Count = 0 Then
                Cursor = Cursors.Arrow
                Exit Try
            End If
            lstrDate = Date.Now.ToShortDateString
            lstrTime = Date.Now.ToLongTimeString
            ' The report name comes from the selected node's display text. If no node is selected
            ' this throws, and the Catch below shows the error.
            lstrReportName = tvMIS.SelectedNode.Text
            ' Slashes from the short date and colons from the long time become underscores because
            ' Windows file names cannot contain those characters. Selecting "Won" produces a name
            ' of the form ST_Won_<date>_<time>.xls.
            lstrDate = lstrDate.Replace("/", "_")
            lstrTime = lstrTime.Replace(":", "_")
            lstrFolder = "C:\Temp\SalesTracker"
            ' The fixed export folder is created on demand, so the first export on a machine does
            ' not fail on a missing directory.
            If Not System.IO.Directory.Exists(lstrFolder) Then System.IO.Directory.CreateDirectory(lstrFolder)
            lstrFileName = lstrFolder & "\ST_" & lstrReportName & "_" & lstrDate & "_" & lstrTime & ".xls"
            ExcelExportReports.Export(uegbExport, lstrFileName)
            MsgBox("Data exported to Excel ! Filename: " & lstrFileName, MsgBoxStyle.Information, "SalesTracker")
            ' Opening happens only after the success message is dismissed, because MsgBox blocks
            ' until the user closes it.
            wp_OpenExcelDoc(lstrFileName)
            lstrDate = Nothing
            lstrTime = Nothing
            lstrFileName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Toolbar button Enable / Disable in MIS Panel based on selected licence"
    ''' <summary>
    ''' Editions not listed here leave every menu item as the designer set it. Editions 1 and 3 hide
    ''' only the financial-year filter item. Editions 4 and 7 also hide the quick financial-year
    ''' item, Excel export and zoom.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                ' Logic to hide toolbar buttons based on the lg_edition 
                Case 1
                    tsmiFinancialYear.Visible = False
                    ' Logic to hide toolbar buttons based on the lg_edition 
                Case 3
                    tsmiFinancialYear.Visible = False
                    ' Logic to hide toolbar buttons based on the lg_edition 
                Case 4
                    tsmiFinancialYear.Visible = False
                    tsmiQFinancialYear.Visible = False
                    tsbExportToExcel.Visible = False
                    tsbZoom.Visible = False
                    ' Logic to hide toolbar buttons based on the lg_edition 
                Case 7
                    tsmiFinancialYear.Visible = False
                    tsmiQFinancialYear.Visible = False
                    tsbExportToExcel.Visible = False
                    tsbZoom.Visible = False
                Case 5
                    'Enable / disable "Fiscal year" menu items based on the configuration

                    tsddbFilter.Visible = True
                    Dim lockButtons As Boolean
                    With New ST.clsApp.DatePeriod.FinancialYear
                        ' Despite its name, True here means the buttons are enabled, not locked.
                        lockButtons = .IsEnable
                    End With
                    If lockButtons = True Then
                        tsmiFinancialYear.Enabled = True
                        tsmiFinanPrevious.Enabled = True
                        tsmiFinanNext.Enabled = True
                        tsmiFinanCurrent.Enabled = True

                        tsmiQFinancialYear.Enabled = True
                        tsmiQFinancialYearPrevious.Enabled = True
                        tsmiQFinancialYearNext.Enabled = True
                        tsmiQFinancialYearCurrent.Enabled = True
                    Else
                        tsmiFinancialYear.Enabled = False
                        tsmiFinanPrevious.Enabled = False
                        tsmiFinanNext.Enabled = False
                        tsmiFinanCurrent.Enabled = False

                        tsmiQFinancialYear.Enabled = False
                        tsmiQFinancialYearPrevious.Enabled = False
                        tsmiQFinancialYearNext.Enabled = False
                        tsmiQFinancialYearCurrent.Enabled = False

                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Filter by Date logic "
    ''' <summary>
    ''' The helper fills both out parameters with the current month's bounds. Both pickers are then
    ''' checked so that the range counts as an active filter.
    ''' </summary>
    Private Sub wp_SetCurrentMonth()
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try

            clsApp.DatePeriod.Current.Month(ldt_fromDate, ldt_toDate)
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' UseShellExecute lets the operating system open the .xls file in whatever application is
    ''' associated with that extension.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim fil As New Process
            Dim Parameter As New System.Diagnostics.ProcessStartInfo
            Parameter.FileName = File
            Parameter.UseShellExecute = True
            Parameter.WindowStyle = ProcessWindowStyle.Maximized

            fil.StartInfo = Parameter
            Dim started As Process = Process.Start(Parameter)
            ' Process.Start can return Nothing when no new process is started, for example when an
            ' already running application takes the file. Disposing only releases this process
            ' handle; it does not close the opened document.
            If started IsNot Nothing Then started.Dispose()
            fil.Dispose()
            Parameter = Nothing

            System.GC.Collect()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' All six stepping handlers share this shape and differ only in the DatePeriod call. The
    ''' pickers are updated before the node check, so the new range stays in the pickers even when
    ''' the refresh is refused.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try
            clsApp.DatePeriod.Previous.Week(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            ' Without a selected report there is nothing to query. Exit Try skips the refresh but
            ' still restores the cursor below.
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                ' These values match the keys of the root and category group nodes, which hold no
                ' data of their own. Only four-digit report keys reach the query.
                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            ' The refresh runs in a fixed order: custom title, query, table style, percentages,
            ' main title, filter title. The same order is repeated in every stepping handler.
            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as the previous-week handler, with the range set to the previous month.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try
            clsApp.DatePeriod.Previous.Month(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Same flow, with the range set to the previous year.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try

            clsApp.DatePeriod.Previous.Year(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Same flow, with the range set to the next week.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try

            clsApp.DatePeriod.Next.Week(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow, with the range set to the next month.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try

            clsApp.DatePeriod.Next.Month(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow, with the range set to the next year. The group-node check and the refresh order
    ''' match the other five handlers.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Cursor = Cursors.WaitCursor
        Dim ldt_fromDate, ldt_toDate As Date
        Try

            clsApp.DatePeriod.Next.Year(ldt_fromDate, ldt_toDate)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate

            Dim lstrOption As String
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lstrOption = tvMIS.SelectedNode.Name

            Select Case lstrOption

                Case 0, 10, 11, 12, 13, 14, 15
                    'group nodes have no date filter
                    MsgBox("Date Filter option is not available for selected report", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
            End Select

            wp_SetCustomTitle()

            wp_Query()

            wp_AddTableStyle()
            wp_CalculatePercentage()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
