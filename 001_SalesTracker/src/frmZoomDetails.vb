' Shows a maximized grid of details under a title label, loaded either from a DataTable the caller
' supplies or by running a query string. The caller sets the public properties before the form
' loads. Load then applies the export permission, fills the grid and styles it. Toolbar buttons,
' the Options menu items and Ctrl shortcuts all lead to the same private wp_ routines. These
' toggle filtering, group-by and summaries, change the font size, open a column chooser, or export
' the grid to an .xls file in a fixed folder and open it. Each event handler and routine except
' the constructor catches its own exceptions and shows the message in a box.
Imports Infragistics.Win.UltraWinGrid
Public Class frmZoomDetails
    Private ws_Title As String
    ''' <summary>
    ''' Chooses the data source in wp_Fill. A Nothing or empty value means the grid binds to pData,
    ''' and any other value is passed on to be run.
    ''' </summary>
    Private ws_Query As String
    Private wodt_Data As DataTable
    Private wb_CanExportToExcel As Boolean
    Private ws_FormatTimecolumns As String

    Public Property pTitle() As String
        Get
            Return ws_Title
        End Get
        Set(ByVal value As String)
            ws_Title = value
        End Set
    End Property
    Public Property pQuery() As String
        Get
            Return ws_Query
        End Get
        Set(ByVal value As String)
            ws_Query = value
        End Set
    End Property
    ''' <summary>
    ''' Read only when ws_Query is empty. The form shows this table as given and does not copy it.
    ''' </summary>
    Public Property pData() As DataTable
        Get
            Return wodt_Data
        End Get
        Set(ByVal value As DataTable)
            wodt_Data = value
        End Set
    End Property
    ''' <summary>
    ''' Read once in Load, so it must be set before the form is shown. Changing it later has no
    ''' effect on the button.
    ''' </summary>
    Public Property pCanExportToExcel() As Boolean
        Get
            Return wb_CanExportToExcel
        End Get
        Set(ByVal value As Boolean)
            wb_CanExportToExcel = value
        End Set
    End Property
    Public Property pFormatTimeColumns() As String
        Get
            Return ws_FormatTimecolumns
        End Get
        Set(ByVal value As String)
            ws_FormatTimecolumns = value
        End Set
    End Property
    Private Sub frmZoomDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim lo_MsgBox As Long
        Try
            ' The form has KeyPreview on, so keys reach it before the grid. Esc closes only after
            ' Yes, while the toolbar close button closes without asking.
            If e.KeyValue = Keys.Escape Then
                lo_MsgBox = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If lo_MsgBox = MsgBoxResult.Yes Then wp_Close()
            End If
            ' KeyData carries every modifier held, so Ctrl+Shift+S and the like match no case.
            ' Each shortcut does nothing unless its toolbar item is both enabled and visible, so
            ' Ctrl+E is blocked when pCanExportToExcel was False.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.S
                        If tsddbOptions.Enabled = True And tsddbOptions.Visible = True Then tsddbOptions.ShowDropDown()
                    Case Keys.Control + Keys.F
                        If tsbFieldChooser.Enabled = True And tsbFieldChooser.Visible = True Then Call wp_FieldChooser()
                    Case Keys.Control + Keys.E
                        If tsbExportToExcel.Enabled = True And tsbExportToExcel.Visible = True Then Call wp_ExportToExcel()
                    Case Else
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmZoomDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
            ' Set before wp_Fill so that the export button and the Ctrl+E check agree from the
            ' first keystroke.
            tsbExportToExcel.Enabled = pCanExportToExcel
            wp_Fill()
            wp_SetGridInterface()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Fill()
        Try
            lblTitle.Text = ws_Title
            ' In VB a string that is Nothing compares equal to "", so leaving pQuery unset also
            ' selects pData.
            If ws_Query = "" Then
                ultragrdZoomDetails.DataSource = pData
            Else
                ' Any exception from running the query is caught below and shown. The label is
                ' already set, but the grid then keeps no data source.
                ultragrdZoomDetails.DataSource = clsDataStore.Access.FillStatement(ws_Query)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsbFieldChooser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbFieldChooser.Click
        Try
            wp_FieldChooser()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_FieldChooser()
        Try
            ' With no rows the chooser is not opened at all, and no message is shown.
            If Me.ultragrdZoomDetails.Rows.Count > 0 Then
                ' Shown modeless with the form as Owner, so the chooser stays above the form while
                ' the user works in the grid. Bands(0) is the root band, the one holding the
                ' top-level rows.
                Dim colChooserDlg As New ColumnChooserDialog
                colChooserDlg.Owner = Me
                With colChooserDlg.ColumnChooserControl
                    .SourceGrid = Me.ultragrdZoomDetails
                    .CurrentBand = Me.ultragrdZoomDetails.DisplayLayout.Bands(0)
                    .Style = Infragistics.Win.UltraWinGrid.ColumnChooserStyle.AllColumnsWithCheckBoxes
                    .MultipleBandSupport = Infragistics.Win.UltraWinGrid.MultipleBandSupport.SingleTree
                End With
                colChooserDlg.Show()
                ' The caption is set after Show, which only changes the text of the already
                ' visible dialog.
                colChooserDlg.Text = "Field Chooser"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click
        Try
            Call wp_ExportToExcel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_ExportToExcel()
        Dim ls_Date As String
        Dim ls_File As String
        Dim ls_Folder As String
        Dim ls_Title As String
        Dim ls_Hours As String
        ' The wait cursor is reset on every path. The empty-grid exit resets it itself. Exit Try
        ' and any caught exception fall through to the reset after End Try.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Exit Try skips the whole export but still reaches the cursor reset at the end.
            If lg_Edition = 1 Then
                MsgBox("This Option is available in higher editions." & vbCrLf & _
                         "Contact sales@salesvendor.example for more details.", MsgBoxStyle.Information, "SalesTracker")
                Exit Try
            End If
            If Me.ultragrdZoomDetails.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If
            ' Only "/" in the date and ":" in the time are replaced. Other characters of the
            ' current culture's formats, such as spaces or " PM", stay in the name. For example, a
            ' time of 10:05:30 becomes 10_05_30.
            ls_Date = DateTime.Now.ToShortDateString()
            ls_Hours = DateTime.Now.ToLongTimeString()
            ls_Title = lblTitle.Text
            ls_Date = ls_Date.Replace("/", "_")
            ls_Hours = ls_Hours.Replace(":", "_")
            ' CreateDirectory also creates any missing parent folder, so a machine without the
            ' parent folder still gets the whole path.
            ls_Folder = "C:\Temp\SalesTracker"
            If System.IO.Directory.Exists(ls_Folder) = False Then
                System.IO.Directory.CreateDirectory(ls_Folder)
            End If
            ' The file name is built from the title text exactly as it appears on the label, plus
            ' the date and the time to the second. Two exports of the same title within one second
            ' get the same path.
            ls_File = ls_Folder & "\ST_" & ls_Title & "_" & ls_Date & "_" & ls_Hours & ".xls"
            ' Exports the grid's current layout, so the filtering, grouping and column choices
            ' made on screen shape the file.
            excelExportsDash.Export(ultragrdZoomDetails, ls_File)
            MsgBox("Data exported to Excel ! Filename: " & ls_File, MsgBoxStyle.Information, "Export Report")
            ' Runs only after the user dismisses the message box, because MsgBox is modal.
            wp_OpenExcelDoc(ls_File)
            ls_Date = Nothing
            ls_Hours = Nothing
            ls_File = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim myProcess As New Process
            Dim myProcessStartInfo As New System.Diagnostics.ProcessStartInfo
            myProcessStartInfo.FileName = File
            ' With UseShellExecute the operating system opens the file in whatever program is
            ' associated with .xls, instead of running the file itself.
            myProcessStartInfo.UseShellExecute = True
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            myProcess.StartInfo = myProcessStartInfo
            Process.Start(myProcessStartInfo)
            myProcess.Dispose()
            myProcessStartInfo = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applied after wp_Fill in Load. Header text starts at 10 points and row text at 9, while cell
    ''' font size stays unset (0). The font buttons rely on that unset value.
    ''' </summary>
    Private Sub wp_SetGridInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Every setting below is on DisplayLayout or its Override, so it applies to all bands
            ' and is not tied to the bound columns.
            ultragrdZoomDetails.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
            ultragrdZoomDetails.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            '-----group by box prompt-----
            ultragrdZoomDetails.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            ultragrdZoomDetails.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
            ultragrdZoomDetails.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
            ultragrdZoomDetails.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
            ultragrdZoomDetails.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
            ultragrdZoomDetails.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdZoomDetails.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            '-----selected row
            ultragrdZoomDetails.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            '-----selected cell
            ultragrdZoomDetails.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
            '-----active row
            ultragrdZoomDetails.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            ultragrdZoomDetails.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black
            '-----Band row
            ultragrdZoomDetails.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            ultragrdZoomDetails.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            ultragrdZoomDetails.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
            ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)

            '-----group row 
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Default
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
            ultragrdZoomDetails.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            '-----header row
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ultragrdZoomDetails.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
            '-----rows
            ultragrdZoomDetails.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            ultragrdZoomDetails.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
            ultragrdZoomDetails.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            ' Both close paths end here. The Esc key asks for confirmation first, and the toolbar
            ' button does not.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub tsmiFilter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFilter.Click
        Try
            wp_Filter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiGroup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiGroup.Click
        Try
            wp_Group()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiAggregate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAggregate.Click
        Try
            wp_Aggreagate()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Filter()
        Try
            ' The menu item's own CheckState holds the toggle state. An Indeterminate state
            ' matches neither branch, and then nothing changes.
            If tsmiFilter.CheckState = CheckState.Checked Then
                tsmiFilter.CheckState = CheckState.Unchecked
                Me.ultragrdZoomDetails.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf tsmiFilter.CheckState = CheckState.Unchecked Then
                tsmiFilter.CheckState = CheckState.Checked
                Me.ultragrdZoomDetails.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Unchecked gives the plain horizontal band view. Checked switches to OutlookGroupBy, which
    ''' shows the group-by box for dragging columns into.
    ''' </summary>
    Private Sub wp_Group()
        Try
            If tsmiGroup.CheckState = CheckState.Checked Then
                tsmiGroup.CheckState = CheckState.Unchecked
                Me.ultragrdZoomDetails.DisplayLayout.ViewStyleBand = ViewStyleBand.Horizontal
            ElseIf tsmiGroup.CheckState = CheckState.Unchecked Then
                tsmiGroup.CheckState = CheckState.Checked
                Me.ultragrdZoomDetails.DisplayLayout.ViewStyleBand = ViewStyleBand.OutlookGroupBy
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Summaries turned on here become available to the user on each column. Turning them off
    ''' removes that choice.
    ''' </summary>
    Private Sub wp_Aggreagate()
        Try
            If tsmiAggregate.CheckState = CheckState.Checked Then
                tsmiAggregate.CheckState = CheckState.Unchecked
                Me.ultragrdZoomDetails.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
            ElseIf tsmiAggregate.CheckState = CheckState.Unchecked Then
                tsmiAggregate.CheckState = CheckState.Checked
                Me.ultragrdZoomDetails.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsbFontPlus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFontPlus.Click
        Try
            ' A cell size of 0 means no size has been set yet. The first click sets both header
            ' and cell to 9.5, which moves the header down from its initial 10. After that, both
            ' rise by 0.5 together: 9.5, then 10, then 10.5, and so on.
            If Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 0 Then
                Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 9.5
                Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 9.5
            Else
                Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints + 0.5
                Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints + 0.5
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsbFontMinus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbFontMinus.Click
        Try
            ' The first click from the unset state sets both sizes to 8.5. Later clicks lower both
            ' by 0.5. At 0.5 one more click gives 0, which the next click reads as unset and
            ' resets to 8.5, so the size never goes negative.
            If Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 0 Then
                Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = 8.5
                Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 8.5
            Else
                Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = Me.ultragrdZoomDetails.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints - 0.5
                Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints = Me.ultragrdZoomDetails.DisplayLayout.Override.CellAppearance.FontData.SizeInPoints - 0.5
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
