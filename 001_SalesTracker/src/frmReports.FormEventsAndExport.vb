' Drives a report window that lists reports in a tree, shows the chosen one in an Infragistics
' grid, and exports that grid to an Excel file. CallingFrm is set before the form is used and
' picks two things: the window title built on resize, and which shared ObjectForm slot is cleared
' on close. Load builds the tree and selects its root node, which fires AfterSelect to set up
' controls and fill the grid. Three export routines share one file-name pattern and differ in
' their gates and their destination. Menu toggles switch grid features on and off, and keyboard
' shortcuts reach the same actions.
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinTabControl
Imports SalesTracker.BasCommon
Imports System.ComponentModel

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

    ''' <summary>
    ''' Tells the form which caller opened it. Only the literals "My", "Coordinator", "Team",
    ''' "Adhoc" and "Organization" have an effect here, both on the title and on which ObjectForm
    ''' slot is cleared on close.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes ws_FormatTimecolumns directly, with no checks on the value.
    ''' </summary>
    Public Property pFormatTimeColumns() As String
        Get
            Return ws_FormatTimecolumns
        End Get
        Set(ByVal Value As String)
            ws_FormatTimecolumns = Value
        End Set
    End Property
#End Region

#Region "Load Form"
    ''' <summary>
    ''' Rebuilds the window title from CallingFrm every time the client area changes size. An
    ''' unmatched caller leaves ls_Report empty, and the empty name is still passed to
    ''' gp_SetFormTitle.
    ''' </summary>
    Private Sub frmReports_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

#Disable Warning IDE0079 ' Remove unnecessary suppression
#Disable Warning CA1303 ' Do not pass literals as localized parameters
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Report As String = ""
        Try
            Select Case CallingFrm
                Case "My"
                    ls_Report = "My Report"
                Case "Coordinator"
                    ls_Report = "Coordinator Report"
                Case "Team"
                    ls_Report = "Team Report"
                Case "Adhoc"
                    ls_Report = "Adhoc Report"

                Case "Organization"
                    ls_Report = "Organization Report"
            End Select

            ' Title formatting is left to the shared helper, which receives the form and the
            ' report label chosen above.
            BasCommon.gp_SetFormTitle(Me, ls_Report)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
#Enable Warning CA1303 ' Do not pass literals as localized parameters
#Enable Warning IDE0079 ' Remove unnecessary suppression
    End Sub
#End Region

#Region "Form Double Clicked"
    Private Sub frmReports_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Keyboard Shortcuts with Controls"
    ''' <summary>
    ''' The Escape check and the Ctrl check are separate, so one key press is tested against both.
    ''' Each Ctrl shortcut runs only when its toolbar item is both enabled and visible, so edition
    ''' and rights settings that hide an item also block its shortcut.
    ''' </summary>
    Private Sub frmReports_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try

            If e.KeyValue = Keys.Escape Then
                ' MsgBox returns a MsgBoxResult, and its Yes value matches DialogResult.Yes
                ' numerically, which is why the comparison below works after conversion.
                Dim li_Check As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")

                If li_Check = CInt(DialogResult.Yes) Then
                    ' Goes through wp_Close, so the Closing handler still clears the ObjectForm
                    ' slot.
                    wp_Close()
                End If
            End If
            If e.Control Then
                ' KeyData holds the full key combination, so only plain Ctrl+letter matches;
                ' Ctrl+Shift+D, for example, falls to Case Else and does nothing.
                Select Case e.KeyData

                    Case Keys.Control + Keys.D
                        If tsbFilter.Enabled And tsbFilter.Visible Then tsbFilter.ShowDropDown()
                    Case Keys.Control + Keys.S
                        If tsddbOptions.Enabled And tsddbOptions.Visible Then tsddbOptions.ShowDropDown()
                    Case Keys.Control + Keys.F
                        If tsbFieldChooser.Enabled And tsbFieldChooser.Visible Then wp_FieldChooser()
                    Case Keys.Control + Keys.E
                        ' Ctrl+E calls wp_ExportToExcel, which has the trial row-count gate, while
                        ' the toolbar button goes through wp_ExportToExcel_Open instead.
                        If tsbExportToExcel.Enabled = True And tsbExportToExcel.Visible Then wp_ExportToExcel()
                    Case Else
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Form Load"
    Private Sub frmReports_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        ' The inner Try reports any setup error in a message box, and the outer Finally restores
        ' the cursor even if that message box itself throws.
        Try
            Try

                Me.Icon = My.Resources.ST_Bg_Icon
                Me.WindowState = FormWindowState.Maximized

                Me.Text = ""
                lblFilteredBy.Text = ""
                uegbSearchBox.BringToFront()

                ' The tree is built and pruned before Nodes(0) is used, so the tree must have a
                ' root node by then or the next lines raise an exception.
                wp_CP_Settings()

                wp_set_Title_onLoad()
                wp_CreateOrgReport()
                wp_RemoveNodes()
                tvReports.Nodes(0).ExpandAll()
                ' Selecting the root fires tvReports_AfterSelect, which sets up the controls and
                ' loads the first report.
                tvReports.SelectedNode = tvReports.Nodes(0)

                Select Case lg_Edition
                    Case 5
                        tsbFieldChooser.Visible = True
                    Case 1, 6
                        tsbFieldChooser.Visible = False
                        tsddbOptions.Visible = False
                    Case 2
                        tsbFieldChooser.Visible = False
                        tsddbOptions.Visible = True
                    Case 3, 4
                        tsbFieldChooser.Visible = False
                        tsddbOptions.Visible = True
                    Case 7
                        tsbFieldChooser.Visible = False
                        tsddbOptions.Visible = True
                    Case Else
                        tsbFieldChooser.Visible = False
                End Select

                ' The date-range inputs and the Show button start disabled when the form loads.
                lblFromDate.Enabled = False
                dtpFromDate.Enabled = False
                lblToDate.Enabled = False
                dtpToDate.Enabled = False
                btnDates.Enabled = False
                btnShow.Enabled = False

                wp_SetIcon()
                wp_SetGridInterface()
                wp_CheckRightsOnLoad()
                ' Set after wp_CheckRightsOnLoad, so the options dropdown ends up visible whatever
                ' the edition switch chose for it.
                tsddbOptions.Visible = True
                wp_SetEdition()
                wp_SetCurrentMonth()
                lblHeading.Text = "Report"
                lblCustomTitle.Text = ""
#Disable Warning CA1303 ' Do not pass literals as localized parameters
                Me.Text = ""
#Enable Warning CA1303 ' Do not pass literals as localized parameters

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Form Closing"
    ''' <summary>
    ''' Clears the shared ObjectForm slot that matches CallingFrm, so that slot no longer points at
    ''' this closing form. "Organization" maps to ObjFrmReports, not to a slot named after the
    ''' caller. An unmatched caller clears nothing.
    ''' </summary>
    Private Sub frmReports_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Select Case CallingFrm
                Case "My"
                    ObjectForm.ObjFrmReport_My = Nothing
                Case "Team"
                    ObjectForm.ObjFrmReport_Team = Nothing
                Case "Coordinator"
                    ObjectForm.ObjFrmReport_Coordinator = Nothing
                Case "Adhoc"
                    ObjectForm.ObjFrmReport_Adhoc = Nothing
                Case "Organization"
                    ObjectForm.ObjFrmReports = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Export to Excel"
    Private Sub btnExportToExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExportToExcel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Skips export when the selected node's Tag equals 0 or the grid has no rows. A
            ' missing selected node throws here, and the Catch below reports it.
            If tvReports.SelectedNode.Tag = 0 Or ultragrdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub

            End If

            Dim ldt_datetime As DateTime
            ldt_datetime = DateTime.Now
            Dim ls_date As String = ldt_datetime.ToShortDateString
            ldt_datetime = DateTime.Now
            Dim ls_currentTime As String = ldt_datetime.ToLongTimeString
            Dim ls_ReportName As String = tvReports.SelectedNode.Text
            ' Slashes and colons are replaced because they cannot appear in Windows file names; a
            ' time shown as 10:05:30 becomes 10_05_30.
            ls_date = ls_date.Replace("/", "_")
            ls_currentTime = ls_currentTime.Replace(":", "_")
            Dim ls_SaveLocation As String = "C:\Temp\SalesTracker"
            ' CreateDirectory also creates any missing parent folders, so the fixed export folder
            ' exists before the file is written.
            If Not System.IO.Directory.Exists(ls_SaveLocation) Then
                System.IO.Directory.CreateDirectory(ls_SaveLocation)
            End If
            ' The file is named ST_<node text>_<date>_<time>.xls. The node text goes in as it
            ' stands, so characters in it become part of the path.
            Dim ls_ExportFile As String = ls_SaveLocation & "\ST_" & ls_ReportName & "_" & ls_date & "_" & ls_currentTime & ".xls"
            ' The Infragistics exporter writes the grid's current layout to the file. Wait for it
            ' to finish before showing the message and opening the file.
            excelExportsReports.Export(ultragrdReports, (ls_ExportFile))
            MsgBox("Data exported to Excel ! Filename: " & ls_ExportFile, MsgBoxStyle.Information, "Export Report")
            wp_OpenExcelDoc(ls_ExportFile)

            ls_date = Nothing
            ls_currentTime = Nothing
            ls_ExportFile = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region "tvReports After Select"
    ''' <summary>
    ''' Controls are adjusted for the newly selected node before the report is loaded into the grid.
    ''' </summary>
    Private Sub tvReports_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvReports.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_SetControl()
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Close Button"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Me.Close raises the Closing event, which clears this form's ObjectForm slot.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Export to Excel Dropdown Button"
    '-------------------------------------------------------------------------
    Private Sub tsbExportToExcel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only editions 1, 2 and 3 react to the toolbar export, and wp_ExportToExcel_Open then
            ' turns edition 1 away with a message. Any other edition does nothing on click.
            Select Case lg_Edition
                Case 1, 2, 3
                    wp_ExportToExcel_Open()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Export used by the Ctrl+E shortcut. It writes to the fixed temp folder, confirms the file
    ''' name in a message box, and then opens the file.
    ''' </summary>
    Private Sub wp_ExportToExcel()
        Dim ll_Check_Trial As Long
        Dim ls_SQL As String
        Dim ls_date As String
        Dim ls_currentTime As String
        Dim ls_SaveLocation As String
        Dim ls_ExportFile As String
        Dim ls_ReportName As String
        Try
            ' Edition 1 is refused outright. For licence type 1, the export is allowed only while
            ' the Enquiry table holds fewer rows than log_DataLock.
            If lg_Edition = 1 Then 'Check condition for Trial Product
                MsgBox("This Option is available in higher editions." & vbNewLine &
                                "Contact sales@galbetia.com for more details.", MsgBoxStyle.Information, "SalesTracker")
                Exit Sub
            ElseIf lg_LicenseType = 1 Then 'Check lg_LicenseType = Trial or not
                ls_SQL = "SELECT COUNT(*) FROM Enquiry"
                ll_Check_Trial = clsDataStore.Access.GetSingleValue(ls_SQL)
                ' Refuses when the row count equals or exceeds the limit. For example, with a
                ' limit of 100, a count of 99 continues and a count of 100 stops.
                If ll_Check_Trial >= log_DataLock Then 'Check if Enquiry entries exceed Trial limit
                    MsgBox("You have reached the maximum limit of " & log_DataLock & " trial entries." & vbNewLine &
                                "Contact Galbetia or mail us at sales@galbetia.com for more details", MsgBoxStyle.Critical, "SalesTracker")
                    Exit Sub
                End If
            End If
            ' An empty grid exits quietly, without creating a folder or a file.
            If ultragrdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            Dim ldt_datetime As DateTime
            ldt_datetime = DateTime.Now
            ls_date = ldt_datetime.ToShortDateString
            ldt_datetime = DateTime.Now
            ls_currentTime = ldt_datetime.ToLongTimeString
            ls_ReportName = tvReports.SelectedNode.Text
            ls_date = ls_date.Replace("/", "_")
            ls_currentTime = ls_currentTime.Replace(":", "_")
            ls_SaveLocation = "C:\Temp\SalesTracker"
            If Not System.IO.Directory.Exists(ls_SaveLocation) Then
                System.IO.Directory.CreateDirectory(ls_SaveLocation)
            End If
            ls_ExportFile = ls_SaveLocation & "\ST_" & ls_ReportName & "_" & ls_date & "_" & ls_currentTime & ".xls"
            excelExportsReports.Export(ultragrdReports, (ls_ExportFile))
            MsgBox("Data exported to Excel ! Filename: " & ls_ExportFile, MsgBoxStyle.Information, "Export Report")
            wp_OpenExcelDoc(ls_ExportFile)

            ls_date = Nothing
            ls_currentTime = Nothing
            ls_ExportFile = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
prgend:
    End Sub
    ''' <summary>
    ''' Export behind the toolbar button. It has the same file-name pattern as wp_ExportToExcel but
    ''' no licence row-count check and no confirmation message; the file opens straight away.
    ''' </summary>
    Private Sub wp_ExportToExcel_Open()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_date As String
        Dim ls_currentTime As String
        Dim ls_SaveLocation As String
        Dim ls_ExportFile As String
        Dim ls_ReportName As String
        Try
            If lg_Edition = 1 Then 'Check condition for Trial Product
                MsgBox("This Option is available in higher editions." & vbNewLine &
                                "Contact sales@galbetia.com for more details.", MsgBoxStyle.Information, "SalesTracker")
                ' Jumps to prgend so the cursor is reset on the way out.
                GoTo prgend
            End If
            If ultragrdReports.Rows.Count = 0 Then
                ' The cursor is reset here because Exit Sub skips the prgend line.
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            Dim ldt_datetime As DateTime
            ldt_datetime = DateTime.Now
            ls_date = ldt_datetime.ToShortDateString
            ldt_datetime = DateTime.Now
            ls_currentTime = ldt_datetime.ToLongTimeString
            ls_ReportName = tvReports.SelectedNode.Text
            ls_date = ls_date.Replace("/", "_")
            ls_currentTime = ls_currentTime.Replace(":", "_")
            ls_SaveLocation = "C:\Temp\SalesTracker"
            If Not System.IO.Directory.Exists(ls_SaveLocation) Then
                System.IO.Directory.CreateDirectory(ls_SaveLocation)
            End If
            ls_ExportFile = ls_SaveLocation & "\ST_" & ls_ReportName & "_" & ls_date & "_" & ls_currentTime & ".xls"
            excelExportsReports.Export(ultragrdReports, (ls_ExportFile))
            wp_OpenExcelDoc(ls_ExportFile)

            ls_date = Nothing
            ls_currentTime = Nothing
            ls_ExportFile = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
prgend:
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Export that lets the user pick the destination in a save dialog, which is pre-filled with
    ''' the same ST_&lt;node&gt;_&lt;date&gt;_&lt;time&gt;.xls name. Cancelling jumps to prgend
    ''' without writing anything.
    ''' </summary>
    Private Sub wp_ExportToExcel_SaveAs()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Folder As String
        Dim ls_path As String
        Dim ls_date As String
        Dim ls_currentTime As String
        Dim ls_SaveLocation As String
        Dim ls_ReportName As String
        Try
            If lg_Edition = 1 Then 'Check condition for Trial Product
                MsgBox("This Option is available in higher editions." & vbNewLine &
                                "Contact sales@galbetia.com for more details.", MsgBoxStyle.Information, "SalesTracker")
                GoTo prgend
            End If
            If ultragrdReports.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            Dim ldt_datetime As DateTime
            ldt_datetime = DateTime.Now
            ls_date = ldt_datetime.ToShortDateString
            ldt_datetime = DateTime.Now
            ls_currentTime = ldt_datetime.ToLongTimeString
            ls_ReportName = tvReports.SelectedNode.Text
            ls_date = ls_date.Replace("/", "_")
            ls_currentTime = ls_currentTime.Replace(":", "_")
            ' The filter matches both .xls and .xlsx names, but the default extension appended to
            ' a bare name is xls.
            sfdExcelFile.Filter = "Excel Workbook(*.xls*)|*.xls*"
            sfdExcelFile.DefaultExt = "xls"
            sfdExcelFile.FileName = "ST_" & ls_ReportName & "_" & ls_date & "_" & ls_currentTime & ".xls"
            sfdExcelFile.Title = "Save Your File"
            If sfdExcelFile.ShowDialog() = DialogResult.OK Then
                ls_SaveLocation = sfdExcelFile.FileName
            Else
                GoTo prgend
            End If
            ' Exports to the full path chosen in the dialog, not to the fixed temp folder.
            excelExportsReports.Export(ultragrdReports, (ls_SaveLocation))
            ls_Folder = System.IO.Path.GetDirectoryName(ls_SaveLocation)
            ls_path = System.IO.Path.GetFileName(ls_SaveLocation)
            ' A folder path longer than 5 characters is shown with the folder and the file name on
            ' separate lines. A short one such as C:\ (3 characters) falls to the Else, which
            ' shows the full path on one line.
            If ls_Folder.Length > 5 Then
                MsgBox("Data has been successfully exported to Excel." & vbNewLine & "File location:" & vbNewLine & ls_Folder & vbNewLine & ls_path, MsgBoxStyle.Information, "Export Report")
            Else
                MsgBox("Data has been successfully exported to Excel." & vbNewLine & "File location:" & vbNewLine & ls_SaveLocation, MsgBoxStyle.Information, "Export Report")
            End If

            ls_date = Nothing
            ls_currentTime = Nothing
            ls_SaveLocation = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
prgend:
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Filter Button"
    '----------------------------------------------------------------------------
    Private Sub tsmiFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFilter.Click
        Try
            ' Toggles the menu check and grid row filtering together, so the check mark always
            ' matches the grid. An Indeterminate state matches neither branch and leaves both
            ' unchanged.
            If tsmiFilter.CheckState = CheckState.Checked Then
                tsmiFilter.CheckState = CheckState.Unchecked
                ultragrdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf tsmiFilter.CheckState = CheckState.Unchecked Then
                tsmiFilter.CheckState = CheckState.Checked
                ultragrdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Group By"
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub tsmiGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGroup.Click
        Try
            ' Checked switches the grid to OutlookGroupBy, which gives the user a group-by area.
            ' Unchecked returns it to a plain horizontal band layout.
            If tsmiGroup.CheckState = CheckState.Checked Then
                tsmiGroup.CheckState = CheckState.Unchecked
                ultragrdReports.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
            ElseIf tsmiGroup.CheckState = CheckState.Unchecked Then
                tsmiGroup.CheckState = CheckState.Checked
                ultragrdReports.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Aggregate"
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub tsmiAggregate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAggregate.Click
        Try
            ' Switches whether the user can add row summaries such as sums and counts to columns,
            ' kept in step with the menu check mark.
            If tsmiAggregate.CheckState = CheckState.Checked Then
                tsmiAggregate.CheckState = CheckState.Unchecked
                ultragrdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            ElseIf tsmiAggregate.CheckState = CheckState.Unchecked Then
                tsmiAggregate.CheckState = CheckState.Checked
                ultragrdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Field Chooser"
    '-----------------------------------------------------------------------------------------------------------------
    Private Sub tsbFieldChooser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFieldChooser.Click
        Try
            wp_FieldChooser()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing when the grid has no rows. Otherwise it opens a modeless column chooser tied to
    ''' the grid's first band that lists the hidden columns and child bands; changes made in it
    ''' update the grid directly.
    ''' </summary>
    Private Sub wp_FieldChooser()
        Try
            If ultragrdReports.Rows.Count > 0 Then
                Dim dlg As New Infragistics.Win.UltraWinGrid.ColumnChooserDialog
                ' Setting the owner keeps the dialog above this form, and it closes when the form
                ' closes.
                dlg.Owner = Me

                With dlg.ColumnChooserControl
                    .SourceGrid = ultragrdReports
                    .CurrentBand = ultragrdReports.DisplayLayout.Bands(0)
                    .Style = Infragistics.Win.UltraWinGrid.ColumnChooserStyle.HiddenColumnsAndChildBands
                    .MultipleBandSupport = Infragistics.Win.UltraWinGrid.MultipleBandSupport.DisplayColumnsFromAllBands
                End With
                ' Show is modeless, so the caption set on the next line applies to a window that
                ' is already visible. Each call creates a new dialog.
                dlg.Show()
                dlg.Text = "Field Chooser"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region


End Class
