''' <summary>
''' Imports brand records from an Excel sheet into the Brand table, in three user-driven stages:
''' pick a file, upload it for checking, then save it. Upload first opens the workbook through Excel
''' automation to check the nine header cells. It then loads Sheet1 into a DataSet through the Jet
''' OLE DB provider, binds that DataSet to grdBrand and marks rows that have no Name. Save starts
''' tmrUpload, and each tick inserts up to five rows in one transaction and removes them from the
''' bound table, until the table is empty. The bound DataSet is the only state these steps share,
''' apart from wl_totalCount, which holds the starting row count for the progress text.
''' </summary>
Public Class frmUploadBrand

    ''' <summary>
    ''' Row count taken from the grid when saving starts; each batch compares it with the rows still
    ''' left to show progress, so it must not change between ticks.
    ''' </summary>
    Private wl_totalCount As Long

    ''' <summary>
    ''' Sets the title through gp_SetFormTitle whenever the client area resizes, rather than in
    ''' Load, which blanks Text.
    ''' </summary>
    Private Sub frmUploadBrand_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Upload Brand")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmUploadBrand_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Clears the shared form reference so that it no longer points at a form that has been
            ' closed.
            go_frmUploadBrand = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmUploadBrand_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim wl_Msgresult As Long
        Try
            ' Escape asks for confirmation and closes only on Yes; any other answer leaves the
            ' form as it is.
            If e.KeyValue = Keys.Escape Then
                wl_Msgresult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If wl_Msgresult = vbYes Then
                    wp_Close()
                End If
            End If
            If e.Control = True Then
                ' Each shortcut runs the same routine as its button, but only while that button is
                ' both enabled and visible, so the keyboard cannot start a step the current UI
                ' state has blocked.
                Select Case e.KeyData
                    Case Keys.Control Or Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If
                    Case Keys.Control Or Keys.U
                        If btnuploadformat.Enabled = True And btnuploadformat.Visible = True Then
                            wp_UploadFormat_Brand()
                        End If
                    Case Keys.Control Or Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmUploadBrand_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            ' The caption is left blank here; the ClientSizeChanged handler fills it in.
            Me.Text = ""
            lbluploadingstatus.Text = ""
            lblWarning.Text = "Warning!!! Upload supports predefined format as prescribed by Contoso. For more details visit www.contoso.example OR contact support@contoso.example."
            txtSelectFileName.Text = ""
            btnImport.Focus()
            ' Save stays off until an upload has passed header and data validation.
            btnSave.Enabled = False
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Uses a fixed image and tooltip for the toolbar icon, whatever data is loaded.
            tspIcon.Image = My.Resources.OrgMenu2018a
            tspIcon.ToolTipText = "Organization"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' TlStrip exists only after InitializeComponent has run, so its custom renderer has to be
        ' assigned after that call.
        TlStrip.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Every close path comes through here, so FormClosed always runs and clears the shared form
    ''' reference.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Me.Cursor = Cursors.WaitCursor
        Dim wf_OpenFileDialog As New OpenFileDialog
        Dim wp_File As String
        Try
            wf_OpenFileDialog.Filter = "Excel Document (*.xls)|*.xls"
            ' If the dialog is cancelled, FileName is an empty string, so the text box is emptied
            ' and Upload will then ask for a file.
            wf_OpenFileDialog.ShowDialog()
            wp_File = wf_OpenFileDialog.FileName.ToString
            txtSelectFileName.Text = wp_File
            ' Clears any "select the file" error set earlier by Upload.
            errUpload.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Puts the form back to its starting state: empties the file path, unbinds the grid, and turns
    ''' Import and Upload back on while Save stays off. The status colour is set to red so that
    ''' later status text shows in red until a save completes.
    ''' </summary>
    Private Sub wp_New()
        Me.Cursor = Cursors.WaitCursor
        Try
            txtSelectFileName.Text = ""
            lbluploadingstatus.ForeColor = Color.Red
            grdBrand.DataSource = Nothing
            btnImport.Enabled = True
            btnSave.Enabled = False
            btnImport.Focus()
            lbluploadingstatus.Text = ""
            btnUpload.Enabled = True
            errUpload.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With no path, the error provider marks the Import button and the rest of the handler
            ' is skipped.
            If txtSelectFileName.Text = "" Then
                MsgBox("Please select the file", MsgBoxStyle.Exclamation, "SalesTracker")
                errUpload.SetError(btnImport, "Please select the file")
                Exit Try
            End If
            ' The steps must run in this order: a failed header check stops everything, and
            ' wf_ValidateData works on the table that wp_FillGrid binds.
            If wf_ValidateHeader() Then
                wp_FillGrid()
                ' This result overrides the Save enabling done inside wp_FillGrid, so Save ends up
                ' on only when every row has a Name.
                If wf_ValidateData() = True Then
                    btnSave.Enabled = True
                Else
                    btnSave.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads Sheet1 of the chosen file into a new DataSet, binds it to grdBrand and styles the
    ''' columns. Failures are shown in a message box rather than raised, so the caller still goes on
    ''' to wf_ValidateData.
    ''' </summary>
    Private Sub wp_FillGrid()
        Me.Cursor = Cursors.WaitCursor
        Dim wf_OpenFileDialog As New OpenFileDialog
        Dim wf_ds As New DataSet
        Dim wf_strConn As String
        Dim wf_oConn As OleDb.OleDbConnection
        Dim wf_adapter As OleDb.OleDbDataAdapter
        Dim wf_cmd As OleDb.OleDbCommand

        Try

            ' Jet 4.0 with Excel 8.0 properties reads the .xls format that the file dialog filters
            ' for.
            wf_strConn = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
                         "Data Source=" & txtSelectFileName.Text & ";" & _
                         "Extended Properties=Excel 8.0;"

            wf_oConn = New OleDb.OleDbConnection(wf_strConn)

            wf_adapter = New OleDb.OleDbDataAdapter

            wf_cmd = New OleDb.OleDbCommand

            wf_ds = New DataSet
            wf_cmd.Connection = wf_oConn
            ' Sheet1$ names the whole worksheet as a table; wf_ValidateHeader has already checked
            ' that a sheet with this name exists.
            wf_cmd.CommandText = "SELECT * FROM [Sheet1$]"

            wf_adapter.SelectCommand = wf_cmd

            Try
                ' Fill opens and closes the connection by itself. With the provider's default
                ' settings, the first sheet row becomes the column names that wp_SaveBatch later
                ' reads, such as ContactPerson.
                wf_adapter.Fill(wf_ds, "sheet1")
                grdBrand.DataSource = wf_ds
                grdBrand.DataMember = "sheet1"
                ' Styling must come after binding, because it adds the Error column to the bound
                ' table and addresses the grid columns by index.
                wp_AddTableStyles()
                btnImport.Enabled = False
                btnSave.Enabled = True
                ' An empty sheet only gets a warning. Save is already on, and wp_Save later stops
                ' on the zero row count.
                If wf_ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Try
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                wf_OpenFileDialog = Nothing
                wf_strConn = Nothing
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adds an Error column to the bound table and sets header text, widths and read-only state on
    ''' the grid. The header text shown here, such as "Contact Person", is only a display label; the
    ''' table column names stay as the sheet headers.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Dim wf_Ds As DataSet
        Try

            grdBrand.ColumnHeadersDefaultCellStyle.Font = _
               New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            wf_Ds = grdBrand.DataSource
            ' wf_ValidateData writes its messages into this column, so it must exist before
            ' validation runs.
            wf_Ds.Tables(0).Columns.Add("Error")
            ' AcceptChanges leaves every row Unchanged, so later Delete calls only mark rows and
            ' do not remove them in the middle of an enumeration.
            wf_Ds.AcceptChanges()

            ' The fixed indexes assume the sheet yields exactly the nine checked columns, which
            ' places the added Error column at index 9.
            With grdBrand
                .Columns(0).HeaderText = "Name"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 150
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Contact Person"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 150
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Address"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 180
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Telephone No"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 120
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Mobile No"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 150
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Fax No"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 100
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Email"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 100
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Website"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Notes"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 100
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(9).HeaderText = "Error"
                .Columns(9).Visible = True
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).Width = 450
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Walks every row of the bound table and writes a message into the Error column for each row
    ''' whose Name is empty. Returns True only if no row was flagged; an empty table returns True.
    ''' Any exception returns the default False.
    ''' </summary>
    Private Function wf_ValidateData() As Boolean
        Dim wl_key As Integer = 2
        Dim wf_dr As DataRow
        Dim wf_Ds As DataSet
        Dim wl_ValidData As Boolean = True
        Try
            wf_Ds = grdBrand.DataSource
            For Each wf_dr In wf_Ds.Tables(0).Rows
                '' Name
                If IsDBNull(wf_dr("Name")) = True Then
                    wf_dr("Error") = "Please enter Name"
                    wl_ValidData = False
                End If
                wl_key = wl_key + 1
            Next
            ' Every row is checked before the result is set, so the grid shows all failing rows,
            ' not only the first one.
            wf_ValidateData = wl_ValidData
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Exit Function
        End Try
    End Function

    ''' <summary>
    ''' Opens the file in an Excel instance and checks row 1, columns 1 to 9, against the exact
    ''' headers Name, ContactPerson, Address, TelephoneNo, MobileNo, FaxNo, Email, Website and
    ''' Notes. It stops at the first mismatch with a message that names the cell value found.
    ''' Returns True only when all nine match.
    ''' </summary>
    Private Function wf_ValidateHeader() As Boolean
        Dim wp_colname As Object
        Dim wf_workbook As Microsoft.Office.Interop.Excel.Workbook
        Dim wf_worksheet As Microsoft.Office.Interop.Excel.Worksheet
        Dim wf_Application As Microsoft.Office.Interop.Excel.Application
        Dim wp_strfileName As String
        Try

            wp_strfileName = txtSelectFileName.Text


            ' Automation is used only for this check; the data itself is read through OLE DB in
            ' wp_FillGrid.
            wf_Application = New Microsoft.Office.Interop.Excel.ApplicationClass
            wf_workbook = wf_Application.Workbooks.Open(wp_strfileName)
            Try
                ' A workbook with no sheet named Sheet1 fails here. The Return still passes
                ' through the outer Finally, so Excel is shut down.
                wf_worksheet = wf_workbook.Worksheets("Sheet1")
            Catch ex As Exception
                MsgBox("Please Check The Excel Sheet Name", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End Try

            ' The comparisons match case and spacing exactly, so a header such as "Contact Person"
            ' in cell (1,2) fails against "ContactPerson".
            wp_colname = wf_worksheet.Cells(1, 1).Value
            If wp_colname <> "Name" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To Name", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 2).Value
            If wp_colname <> "ContactPerson" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To ContactPerson", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 3).Value
            If wp_colname <> "Address" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To Address", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            wp_colname = wf_worksheet.Cells(1, 4).Value
            If wp_colname <> "TelephoneNo" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To TelephoneNo", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 5).Value
            If wp_colname <> "MobileNo" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To MobileNo", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 6).Value
            If wp_colname <> "FaxNo" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To FaxNo", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 7).Value
            If wp_colname <> "Email" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To Email", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 8).Value
            If wp_colname <> "Website" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To Website", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            wp_colname = wf_worksheet.Cells(1, 9).Value
            If wp_colname <> "Notes" Then
                MsgBox("Please correct the Header Name From  " & wp_colname & " To Notes", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If


            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Exit Function
        Finally
            wp_strfileName = Nothing
            wf_worksheet = Nothing
            If wf_workbook IsNot Nothing Then
                wf_workbook.Close()
            End If
            wf_workbook = Nothing
            If wf_Application IsNot Nothing Then
                wf_Application.Quit()
            End If
            wf_Application = Nothing
            ' Forcing a collection and waiting for finalizers lets the released COM objects free
            ' the Excel instance now, not at some later collection.
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Function

    Private Sub btnuploadformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadformat.Click
        Try
            wp_UploadFormat_Brand()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Copies the blank template from the Uploads folder under sl_ApplicationPath into a fixed temp
    ''' folder, creating the folder if needed, and then opens the copy for the user to fill in.
    ''' </summary>
    Private Sub wp_UploadFormat_Brand()
        Me.Cursor = Cursors.WaitCursor
        Dim wp_SourcePath As String
        Dim wp_DestPath As String
        Try
            wp_DestPath = "C:\Temp\SalesTracker"
            If IO.Directory.Exists(wp_DestPath) = False Then
                IO.Directory.CreateDirectory(wp_DestPath)
            End If
            ' Despite its name, this variable holds the destination copy, and that copy is the
            ' file opened at the end.
            wp_SourcePath = wp_DestPath & "\" & "ST-Brand.xls"
            ' An old copy is deleted first because File.Copy without the overwrite flag throws
            ' when the target already exists; each call therefore starts from a fresh template.
            If IO.File.Exists(wp_SourcePath) = True Then
                IO.File.Delete(wp_DestPath & "\" & "ST-Brand.xls")
                IO.File.Copy(sl_ApplicationPath & "\Uploads\ST-Brand.xls", wp_DestPath & "\" & "ST-Brand.xls")
            Else
                IO.File.Copy(sl_ApplicationPath & "\Uploads\ST-Brand.xls", wp_DestPath & "\" & "ST-Brand.xls")
            End If
            wp_OpenExcelDoc(wp_SourcePath)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opens the given file with the program that the shell associates with its type, in a
    ''' maximized window.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim p As Process = New Process()
            Dim psi As ProcessStartInfo = New ProcessStartInfo()
            psi.FileName = File
            ' UseShellExecute is needed to open a document rather than an executable.
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Maximized
            p.StartInfo = psi
            System.Diagnostics.Process.Start(psi)
            p.Dispose()
            psi = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Starts the upload but inserts nothing itself: it records the row count, shows "0/total"
    ''' progress, disables New, Save and Upload so the process cannot be restarted, and turns on the
    ''' timer that runs wp_SaveBatch.
    ''' </summary>
    Private Sub wp_Save()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' License type 1 is blocked with a message and the rest of the save is skipped.
            If lg_LicenseType = 1 Then
                MsgBox("Upload option is not available in Trial Edition." & vbCrLf & _
                       "Upload option would be enabled on purchase of license" & vbCrLf & _
                       "Contact Contoso or mail us at sales@contoso.example for more details", MsgBoxStyle.Critical, "SalesTracker")
                btnUpload.Enabled = True
                Exit Sub
            End If
            wl_totalCount = grdBrand.RowCount
            ' A grid with no rows ends here, before the timer is started.
            If wl_totalCount = 0 Then
                MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If
            lbluploadingstatus.Visible = True
            lbluploadingstatus.Text = "Uploading please wait :0/" & wl_totalCount
            btnNew.Enabled = False
            tmrUpload.Enabled = True
            btnSave.Enabled = False
            btnUpload.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each tick handles one batch; the timer is kept on only while rows remain.
    ''' </summary>
    Private Sub tmrUpload_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrUpload.Tick
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_SaveBatch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Inserts up to five rows from the start of the bound table in one transaction, marking each
    ''' one deleted. After commit, AcceptChanges removes those rows, so the next tick starts again
    ''' at index 0. Example: 12 rows give batches of 5, 5 and 2, with progress 5/12, then 10/12,
    ''' then success.
    ''' </summary>
    Private Sub wp_SaveBatch()
        Me.Cursor = Cursors.WaitCursor
        Dim wp_Trans As New clsDataStore.Access.Transaction
        Dim wf_dr As DataRow
        Dim wl_key As Integer = 0
        Dim wl_InsertId As Integer
        Dim wp_ds As DataSet
        Dim wp_Name As String
        Dim wp_ContactPerson As String
        Dim wp_Address As String
        Dim wp_TelephoneNo As String
        Dim wp_MobileNo As String
        Dim wp_FaxNo As String
        Dim wp_Email As String
        Dim wp_Notes As String
        Dim wp_Website As String

        Dim wp_dsCount As Long
        Dim wp_Successcount As Long
        Try
            wp_ds = grdBrand.DataSource
            ' The timer is stopped first so that no further tick starts a batch until this one has
            ' finished; it is turned back on below only if rows remain.
            tmrUpload.Enabled = False

            If grdBrand.RowCount > 0 Then
                wp_Trans.BeginTransaction()
                For Each wf_dr In wp_ds.Tables(0).Rows

                    ' Every field follows the same pattern: a null cell becomes an empty string,
                    ' otherwise the text goes through ReplaceSpecialChr and is then cut to the
                    ' column's length limit.
                    If IsDBNull(wf_dr("Name")) = True Then
                        wp_Name = ""
                    Else
                        wp_Name = wf_dr("Name")
                        wp_Name = ReplaceSpecialChr(wp_Name)
                        ' Mid keeps at most the first 100 characters: a 130-character name is
                        ' stored as characters 1 to 100, while a shorter one is kept unchanged.
                        wp_Name = Mid(wp_Name, 1, 100)
                    End If

                    If IsDBNull(wf_dr("ContactPerson")) = True Then
                        wp_ContactPerson = ""
                    Else
                        wp_ContactPerson = wf_dr("ContactPerson")
                        wp_ContactPerson = ReplaceSpecialChr(wp_ContactPerson)
                        wp_ContactPerson = Mid(wp_ContactPerson, 1, 100)
                    End If

                    If IsDBNull(wf_dr("Address")) = True Then
                        wp_Address = ""
                    Else
                        wp_Address = wf_dr("Address")
                        wp_Address = ReplaceSpecialChr(wp_Address)
                        wp_Address = Mid(wp_Address, 1, 250)
                    End If

                    If IsDBNull(wf_dr("TelephoneNo")) = True Then
                        wp_TelephoneNo = ""
                    Else
                        wp_TelephoneNo = wf_dr("TelephoneNo")
                        wp_TelephoneNo = ReplaceSpecialChr(wp_TelephoneNo)
                        wp_TelephoneNo = Mid(wp_TelephoneNo, 1, 250)
                    End If

                    If IsDBNull(wf_dr("MobileNo")) = True Then
                        wp_MobileNo = ""
                    Else
                        wp_MobileNo = wf_dr("MobileNo")
                        wp_MobileNo = ReplaceSpecialChr(wp_MobileNo)
                        wp_MobileNo = Mid(wp_MobileNo, 1, 250)
                    End If


                    If IsDBNull(wf_dr("FaxNo")) = True Then
                        wp_FaxNo = ""
                    Else
                        wp_FaxNo = wf_dr("FaxNo")
                        wp_FaxNo = ReplaceSpecialChr(wp_FaxNo)
                        wp_FaxNo = Mid(wp_FaxNo, 1, 25)
                    End If


                    If IsDBNull(wf_dr("Email")) = True Then
                        wp_Email = ""
                    Else
                        wp_Email = wf_dr("Email")
                        wp_Email = ReplaceSpecialChr(wp_Email)
                        wp_Email = Mid(wp_Email, 1, 250)
                    End If

                    If IsDBNull(wf_dr("Website")) = True Then
                        wp_Website = ""
                    Else
                        wp_Website = wf_dr("Website")
                        wp_Website = ReplaceSpecialChr(wp_Website)
                        wp_Website = Mid(wp_Website, 1, 50)
                    End If

                    If IsDBNull(wf_dr("Notes")) = True Then
                        wp_Notes = ""
                    Else
                        wp_Notes = wf_dr("Notes")
                        wp_Notes = ReplaceSpecialChr(wp_Notes)

                        ' The limit for Notes depends on lg_Edition: 4 gives 250, 5 gives 1000 and
                        ' 7 gives 500. Any other value leaves Notes untruncated.
                        Select Case lg_Edition
                            Case Is = 4
                                wp_Notes = Mid(wp_Notes, 1, 250)
                            Case Is = 5
                                wp_Notes = Mid(wp_Notes, 1, 1000)
                            Case Is = 7
                                wp_Notes = Mid(wp_Notes, 1, 500)
                        End Select
                    End If

                    ' Every row is inserted with its active flag set from
                    ' ClsValueParser.BooleanValue(True).
                    wl_InsertId = wp_Trans.InsertStatement("INSERT INTO Brand (bndName, bndContactPerson, bndAddress, bndTelephone, bndMobileNo, bndFaxNo, bndEmail, bndWebsite, bndNotes, bndIsActive) " & _
                           "VALUES ('" & wp_Name & "','" & wp_ContactPerson & "','" & wp_Address & "', " & "'" & wp_TelephoneNo & "','" & wp_MobileNo & "','" & wp_FaxNo & "'," & "'" & wp_Email & "','" & wp_Website & "','" & wp_Notes & "'," & ClsValueParser.BooleanValue(True) & ")")


                    ' Delete only marks the row, so the index stays valid and the For Each can go
                    ' on; rows are actually removed at AcceptChanges.
                    wp_ds.Tables(0).Rows(wl_key).Delete()
                    wl_key = wl_key + 1
                    ' Five rows per transaction keeps each tick short, so the UI can repaint the
                    ' progress text between batches.
                    If wl_key = 5 Then
                        Exit For
                    End If
                Next
                wp_Trans.CommitTransaction()
                ' Committing before AcceptChanges means rows leave the table only after the
                ' database has taken their inserts.
                wp_ds.AcceptChanges()

                wp_dsCount = wp_ds.Tables(0).Rows.Count
                ' Example: with a total of 12 and 7 rows left after the first batch, the status
                ' reads 5/12.
                wp_Successcount = (Val(wl_totalCount) - Val(wp_dsCount))

                If wp_dsCount = 0 Then
                    lbluploadingstatus.Text = "Brand uploaded sucessfully"
                Else
                    lbluploadingstatus.Text = "Uploading please wait :" & wp_Successcount & "/" & wl_totalCount
                End If

                ' When no rows are left, the grid is unbound and the form moves to its finished
                ' state; only New is left on to start another import.
                If wp_ds.Tables(0).Rows.Count > 0 Then
                    tmrUpload.Enabled = True
                Else
                    MsgBox("Brand uploaded sucessfully", MsgBoxStyle.Information, "SalesTracker")
                    grdBrand.DataSource = Nothing
                    btnSave.Enabled = False
                    btnImport.Enabled = False
                    lbluploadingstatus.Visible = True
                    lbluploadingstatus.ForeColor = Color.Black
                    btnNew.Enabled = True
                    btnUpload.Enabled = False
                    txtSelectFileName.Enabled = False
                End If
            End If
        Catch ex As Exception
            ' On failure, RejectChanges brings back the rows marked deleted in this batch and the
            ' transaction is rolled back, so those rows can be saved again. Save is turned back
            ' on, but the timer is not restarted.
            If wp_ds IsNot Nothing Then
                wp_ds.RejectChanges()
            End If
            btnNew.Enabled = True
            btnSave.Enabled = True
            btnUpload.Enabled = True
            wp_Trans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            wf_dr = Nothing
            wl_InsertId = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


End Class
