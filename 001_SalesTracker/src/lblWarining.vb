Imports System.IO
Imports System.IO.Path
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Public Class lblWarining
    Inherits System.Windows.Forms.Form
    Dim bw_Add As Boolean
    Dim bw_Modify As Boolean
    Dim bw_Delete As Boolean
    Dim Wl_totalCount As Long

#Region "User Defined"

    ''' <summary>
    ''' Runs only when gl_ProfileID is not -1; otherwise the buttons keep the states set by the
    ''' designer and frmUpload_Load. The three flags are read after wf_CheckModuleRights is called
    ''' for the product upload module. Only bw_Add is consulted here, so bw_Modify and bw_Delete
    ''' have no effect on this form.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        'description	:	Check rights on load
        Try
            If gl_ProfileID <> -1 Then
                wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_UPLOADPRODUCT, bw_Add, bw_Modify, bw_Delete)
                ' Without add rights, New, Import and Save are all disabled, so the form can only
                ' view and close. With add rights, Save is not enabled here: it stays disabled
                ' until a file has been loaded and validated.
                If bw_Add = False Then
                    Me.btnNew.Enabled = False
                    Me.btnImport.Enabled = False
                    Me.btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    Me.btnNew.Enabled = True
                    Me.btnImport.Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the workbook named in txtSelectFileName through Excel automation and checks that row 1
    ''' of Sheet1 holds Name, Code, Description and Price in columns A to D. The first mismatch
    ''' shows a message and returns False. A missing Sheet1 or any exception leaves the return value
    ''' at its default of False, so callers only proceed on an explicit True.
    ''' </summary>
    Private Function wf_HeaderValidation() As Boolean
        'purpose        :   Check the header row of the selected workbook

        Me.Cursor = Cursors.WaitCursor
        Dim As_FileName As String
        Dim ao_Excel As Excel.Workbook
        Dim oXlapp As Excel.Application
        Dim ao_sheet As Excel.Worksheet
        Dim ao_CellValue As Object


        Try
            'selected File Name
            As_FileName = txtSelectFileName.Text

            oXlapp = New Excel.ApplicationClass()
            ao_Excel = oXlapp.Workbooks.Open(As_FileName)

            'choose a worksheet object
            Try
                ' Worksheets.Item throws when no sheet is named Sheet1. Exit Function still passes
                ' through the Finally block, so Excel is closed on this path too.
                ao_sheet = ao_Excel.Worksheets.Item("Sheet1")
            Catch ex As Exception
                MsgBox("Please Check The Excel Sheet Name", MsgBoxStyle.Critical, "SalesTracker")
                Exit Function
            End Try
            ' Cells are compared in order A1, B1, C1, D1. An empty header cell reads as Nothing,
            ' which compares as an empty string and so fails the check. For example, a sheet whose
            ' A1 is "Product" produces "Please correct the Header Name From  Product To Name".
            ao_CellValue = ao_sheet.Cells(1, 1).Value
            If ao_CellValue <> "Name" Then
                MsgBox("Please correct the Header Name From  " & ao_CellValue & " To Name", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            ao_CellValue = ao_sheet.Cells(1, 2).Value
            If ao_CellValue <> "Code" Then
                MsgBox("Please correct the Header Name From  " & ao_CellValue & " To Code", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            ao_CellValue = ao_sheet.Cells(1, 3).Value
            If ao_CellValue <> "Description" Then
                MsgBox("Please correct the Header Name From  " & ao_CellValue & " To Description", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            ao_CellValue = ao_sheet.Cells(1, 4).Value
            If ao_CellValue <> "Price" Then
                MsgBox("Please correct the Header Name From  " & ao_CellValue & " To Price", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            As_FileName = Nothing
            ao_sheet = Nothing

            If ao_Excel IsNot Nothing Then
                ao_Excel.Close()
            End If
            ao_Excel = Nothing
            If oXlapp IsNot Nothing Then
                oXlapp.Quit()
            End If
            oXlapp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try

        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Walks every row of the loaded table and writes "Please enter Name" into the Error column of
    ''' each row whose Name is DBNull. It returns False if any row failed, and Nothing (False) on an
    ''' exception. This relies on wp_AddTableStyles having already added the Error column, so it
    ''' must run after wp_FillGrid.
    ''' </summary>
    Private Function wf_DataValidation() As Boolean
        'purpose        :   Check all data validation

        Dim _row As DataRow
        Dim _lg_RowNumber As Integer = 2
        Dim lg_Data As Boolean = True
        Dim ds As DataSet

        Try
            ds = CType(grdProduct.DataSource, DataSet)
            For Each _row In ds.Tables(0).Rows
                'Name Validation
                If IsDBNull(_row("Name")) = True Then
                    _row("Error") = "Please enter Name"
                    lg_Data = False
                End If
                _lg_RowNumber = _lg_RowNumber + 1
            Next
            Return lg_Data
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Adds the Error column as the fifth column and styles the grid by column position. Positions
    ''' 0 to 3 match Name, Code, Description and Price only because wf_HeaderValidation has already
    ''' enforced that order in the sheet.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        ' Adds the Error column and sets the headers and widths of the grid columns
        Dim As_ds As DataSet
        Try

            grdProduct.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            As_ds = CType(grdProduct.DataSource, DataSet)

            ' AcceptChanges leaves every loaded row Unchanged. wp_SaveBatch depends on this:
            ' Delete on an Unchanged row only marks it Deleted and keeps it in the collection
            ' until the next AcceptChanges, whereas an Added row would be removed at once.
            As_ds.Tables(0).Columns.Add("Error")
            As_ds.AcceptChanges()

            ' Every column is read-only, so the grid only displays data. Correcting a row means
            ' editing the spreadsheet and loading it again.
            With grdProduct
                .Columns(0).HeaderText = "Name"
                .Columns(0).Width = 150
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Code"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Description"
                .Columns(2).Width = 150
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Price"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight

                .Columns(4).HeaderText = "Error"
                .Columns(4).Visible = True
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 450
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Reads Sheet1 through the Jet OLE DB provider rather than Excel automation. With the
    ''' provider's default header handling, row 1 becomes the column names, which is why the rest of
    ''' the form can index rows by "Name", "Code", "Description" and "Price".
    ''' </summary>
    Private Sub wp_FillGrid()
        'purpose        :   Load the rows of Sheet1 into the grid

        Dim al_BrowseFile As New OpenFileDialog
        Dim As_Conn As String
        Dim ac_Conn As OleDbConnection
        Dim ada As OleDbDataAdapter
        Dim ac_Comm As OleDbCommand
        Dim ds As New DataSet

        Try
            ' Jet 4.0 with "Excel 8.0" reads the .xls format, which matches the filter offered in
            ' btnImport_Click.
            As_Conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + Me.txtSelectFileName.Text + ";Extended Properties=Excel 8.0;"

            ac_Conn = New OleDbConnection(As_Conn)
            ada = New OleDbDataAdapter
            ac_Comm = New OleDbCommand
            'all data grid will hold
            ds = New DataSet()
            ac_Comm.Connection = ac_Conn
            ac_Comm.CommandText = "SELECT * FROM [Sheet1$]"
            ada.SelectCommand = ac_Comm
            Try
                ' Fill opens the closed connection itself and closes it again when done. The table
                ' is named "sheet1", and DataMember points the grid at it; as the only table in
                ' the set, it is also Tables(0) everywhere else.
                ada.Fill(ds, "sheet1")
                grdProduct.DataSource = ds
                grdProduct.DataMember = "sheet1"
                wp_AddTableStyles()
                ' Import is locked once a grid is loaded, and only wp_New unlocks it. Save is
                ' enabled here even for an empty sheet, but btnUpload_Click then overrides it from
                ' wf_DataValidation.
                btnImport.Enabled = False
                btnSave.Enabled = True

                If ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "btnImport_Click")
            Finally
                al_BrowseFile = Nothing
                As_Conn = Nothing
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' The condition 1 &lt;&gt; 1 is never true, so the query returns no rows but still returns the
    ''' Product column layout. The result is an empty grid with headers, styled by
    ''' wp_AddTableStyles.
    ''' </summary>
    Private Sub wp_GiveHeaderNameToGrid()

        Try
            Dim as_Select As String = String.Empty

            as_Select = "SELECT ProdName,ProdCode,ProdDescription,ProdPrice " & _
            " FROM Product WHERE 1 <> 1"
            grdProduct.DataSource = clsDataStore.Access.FillStatement(as_Select)
            wp_AddTableStyles()

            as_Select = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_SetBackColor()
        'description	:	Set back color
        Try
            ' gc_BackColor is a shared colour, so this form matches the rest of the application.
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Event Routines"
    Private Sub lblWarining_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Resets the title whenever the client area is resized.
            gp_SetFormTitle(Me, "Upload Product")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Puts the form into its starting state: no file chosen, status cleared and Save disabled.
    ''' wp_CheckRightsOnLoad runs last so that the rights check can override the button states set
    ''' just before it.
    ''' </summary>
    Private Sub frmUpload_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles Me.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Cursor = Cursors.WaitCursor
            Me.Text = ""
            Me.lbluploadingstatus.Text = "" 'sets status label to none
            Me.lblWarning.Text = "Warning!!! Upload supports predefined format as prescribed by Galbetia. For more details visit www.galbetia.example OR contact support@galbetia.example."
            txtSelectFileName.Text = "" 'blanks text box for selected file on dialog box
            btnImport.Focus()
            btnSave.Enabled = False
            wp_SetIcon()
            wp_CheckRightsOnLoad()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.tspIcon.Image = CType(My.Resources.OrgMenu2018a, System.Drawing.Image)
            Me.tspIcon.ToolTipText = "Organization"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmUpload_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) _
    Handles Me.Closing
        Try
            ' Clears the shared reference in ObjectForm that points at this form when it closes.
            ObjectForm.ObjFrmUploadProduct = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only records the chosen path; nothing is read until btnUpload_Click. The dialog result is
    ''' ignored, so cancelling a first selection leaves the text box empty, and btnUpload_Click then
    ''' asks for a file. The error marker on Import is cleared because a choice has now been made.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnImport.Click
        Dim objOpenFile As New OpenFileDialog
        Dim as_FileName As String
        Try
            objOpenFile.Filter = "Excel Document (*.xls)|*.xls"
            objOpenFile.ShowDialog()
            as_FileName = objOpenFile.FileName.ToString
            txtSelectFileName.Text = as_FileName
            epUploadProduct.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClose.Click
        'description    :   Close Function Call

        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        'description    :   Close
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSave.Click
        'insert records in product table
        Try

            wp_Save()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnNew.Click
        Try
            wp_New()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to the state before a file was chosen. It unbinds the grid, clears the path
    ''' and re-enables Import and Upload. The status label goes back to red for the next upload's
    ''' progress text.
    ''' </summary>
    Private Sub wp_New()
        'description	:	Blank everything
        Try
            grdProduct.DataSource = Nothing
            txtSelectFileName.Text = "" 'blanks text box for selected file on dialog box
            btnImport.Enabled = True
            btnSave.Enabled = False
            btnImport.Focus()

            lbluploadingstatus.ForeColor = Color.Red
            lbluploadingstatus.Text = ""
            btnUpload.Enabled = True
            epUploadProduct.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the upload without inserting anything itself. A trial licence (lg_LicenseType 1)
    ''' stops here. Otherwise the grid's row count is stored as the total, and the timer is started
    ''' so that Tmruploadprod_Tick runs wp_SaveBatch. New, Save and Upload are disabled so that a
    ''' second upload cannot start while batches are running.
    ''' </summary>
    Private Sub wp_Save()
        Try

            'lg_LicenseType = 1 : Trial
            If lg_LicenseType = 1 Then
                MsgBox("Upload option is not available in Trial Edition." & vbCrLf & "Upload option would be enabled on purchase of license" & vbCrLf & "Contact Galbetia or mail us at sales@galbetia.example for more details", MsgBoxStyle.Critical, "SalesTracker")
                btnUpload.Enabled = True
                Exit Sub
            End If

            ' Wl_totalCount is kept for the whole upload because the table shrinks after each
            ' batch. Progress is always shown as rows done out of this original total.
            Wl_totalCount = grdProduct.RowCount
            If Wl_totalCount = 0 Then
                MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            lbluploadingstatus.Visible = True
            lbluploadingstatus.Text = "Uploading please wait :0/" & Wl_totalCount
            btnNew.Enabled = False
            Tmruploadprod.Enabled = True
            btnSave.Enabled = False
            btnUpload.Enabled = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Inserts at most five rows per timer tick inside one transaction, then removes those rows
    ''' from the table. Each tick therefore starts again from the first remaining row, and the
    ''' screen stays responsive between batches. Names, codes and descriptions pass through
    ''' ReplaceSpecialChr and are cut to 50, 25 and 100 characters. Missing text becomes an empty
    ''' string and a missing price becomes 0.
    ''' </summary>
    Private Sub wp_SaveBatch()
        'insert records in product table, replace special characters

        Dim ao_trn As New clsDataStore.Access.Transaction
        Dim _row As DataRow
        Dim dbl_Price As Double
        Dim Wl_Count As Integer = 0
        Dim lg_CustsCount As Long
        Dim lg_rcount As Long
        Dim sl_Code As String
        Dim sl_Description As String
        Dim sl_Name As String
        Dim Wl_Val As Integer
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Dim ds As DataSet = CType(grdProduct.DataSource, DataSet)
            ' The timer is stopped before the batch runs so no further tick can start a batch
            ' while this one is in progress. It is re-enabled at the end only if rows remain.
            Tmruploadprod.Enabled = False

            If grdProduct.RowCount > 0 Then
                ao_trn.BeginTransaction()
                For Each _row In ds.Tables(0).Rows

                    If IsDBNull(_row("Name")) = True Then
                        sl_Name = ""
                    Else
                        sl_Name = _row("Name")
                        sl_Name = ReplaceSpecialChr(sl_Name)
                        ' Mid with start 1 and a length keeps at most that many characters and
                        ' leaves shorter strings unchanged. A 60-character name is stored as its
                        ' first 50 characters.
                        sl_Name = Mid(sl_Name, 1, 50)
                    End If
                    If IsDBNull(_row("Code")) = True Then
                        sl_Code = ""
                    Else
                        sl_Code = _row("Code")
                        sl_Code = ReplaceSpecialChr(sl_Code)
                        sl_Code = Mid(sl_Code, 1, 25)
                    End If
                    If IsDBNull(_row("Description")) = True Then
                        sl_Description = ""
                    Else
                        sl_Description = _row("Description")
                        sl_Description = ReplaceSpecialChr(sl_Description)
                        sl_Description = Mid(sl_Description, 1, 100)
                    End If
                    If IsDBNull(_row("Price")) = True Then
                        dbl_Price = 0.0
                    Else
                        dbl_Price = _row("Price")
                    End If

                    ' The price is formatted with the invariant culture so the SQL always uses "."
                    ' as the decimal separator, whatever the user's regional settings. For
                    ' example, 12.5 is written as 12.5 rather than 12,5.
                    Wl_Val = ao_trn.InsertStatement("INSERT INTO Product (prodname,prodcode,proddescription,prodprice,prodIsActive) " & _
                                  "VALUES ('" & sl_Name & "','" & sl_Code & "','" & sl_Description & "'," & dbl_Price.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ClsValueParser.BooleanValue(True) & ")")

                    ' Wl_Count matches the enumeration position of _row because every pass starts
                    ' at index 0, so this deletes the row just inserted. The row is only marked
                    ' Deleted, so the For Each keeps enumerating safely, and RejectChanges can
                    ' still restore it.
                    ds.Tables(0).Rows(Wl_Count).Delete()
                    Wl_Count = Wl_Count + 1

                    'upload 5 rows every timer interval
                    If Wl_Count = 5 Then
                        Exit For
                    End If

                Next

                ' Commit comes first, and only then does AcceptChanges physically drop the Deleted
                ' rows. A row therefore leaves the table only after its insert has been committed.
                ao_trn.CommitTransaction()
                ds.AcceptChanges()
                lg_CustsCount = ds.Tables(0).Rows.Count
                ' Worked example with 12 rows: the first tick leaves 7, so the count is 12 - 7 = 5
                ' and the label reads "5/12". The second tick reads "10/12". The third inserts the
                ' last 2, leaves 0, and reports success.
                lg_rcount = Val(Wl_totalCount) - Val(lg_CustsCount)
                If lg_CustsCount = 0 Then
                    Me.lbluploadingstatus.Text = "Product uploaded sucessfully"
                Else
                    lbluploadingstatus.Text = "Uploading please wait :" & lg_rcount & "/" & Wl_totalCount
                End If

                ' While rows remain, the timer is re-armed for the next batch. When none remain,
                ' the grid is cleared and only New is left usable, so a fresh upload must start
                ' from wp_New.
                If ds.Tables(0).Rows.Count > 0 Then
                    Tmruploadprod.Enabled = True
                Else
                    MsgBox("Product uploaded sucessfully", MsgBoxStyle.Information, "SalesTracker")
                    grdProduct.DataSource = Nothing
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
            ' RejectChanges restores the rows marked Deleted in this failed batch, and the
            ' rollback discards their inserts. Rows committed in earlier ticks are already gone
            ' from the table. The timer stays stopped and Save is re-enabled, so the user can
            ' resume with exactly the rows not yet stored.
            Dim ds_Failed As DataSet = TryCast(grdProduct.DataSource, DataSet)
            If ds_Failed IsNot Nothing Then ds_Failed.RejectChanges()
            btnSave.Enabled = True
            btnNew.Enabled = True
            btnUpload.Enabled = True
            ao_trn.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            _row = Nothing
            Wl_Val = 0
        End Try
    End Sub

    ''' <summary>
    ''' Copies the ST-Product.xls template from the application's Uploads folder into a fixed
    ''' temporary folder and opens the copy. The folder is created first if it is missing.
    ''' </summary>
    Private Sub wp_UploadFormat_Product()
        Dim sl_productformat As String
        Dim As_UploadPath As String

        Try
            As_UploadPath = "C:\Temp\SalesTracker"

            If Directory.Exists(As_UploadPath) = False Then
                Directory.CreateDirectory(As_UploadPath)
            End If
            sl_productformat = As_UploadPath & "\ST-Product.xls"


            ' File.Copy without overwrite fails when the target exists, so any earlier copy is
            ' deleted first. Each open therefore starts from the shipped template.
            If File.Exists(sl_productformat) = True Then
                File.Delete(As_UploadPath & "\ST-Product.xls")
                File.Copy(sl_ApplicationPath & "\Uploads\ST-Product.xls", As_UploadPath & "\ST-Product.xls")
            Else
                File.Copy(sl_ApplicationPath & "\Uploads\ST-Product.xls", As_UploadPath & "\ST-Product.xls")
            End If

            wp_OpenExcelDoc(sl_productformat)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick processes one batch. wp_SaveBatch decides whether the timer runs again.
    ''' </summary>
    Private Sub Tmruploadprod_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Tmruploadprod.Tick
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_SaveBatch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Works like wp_UploadFormat_Product but with "Product Format.xls". The source folder depends
    ''' on lg_Edition: an edition value of 5 reads from sl_ApplicationPath, and any other value
    ''' reads from the folder returned by wf_ReadINI.
    ''' </summary>
    Private Sub btnuploadsample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnuploadsample.Click
        Me.Cursor = Cursors.WaitCursor
        Dim sl_productformat As String
        Dim As_UploadPath As String

        Try
            As_UploadPath = "C:\Temp\SalesTracker"

            If Directory.Exists(As_UploadPath) = False Then
                Directory.CreateDirectory(As_UploadPath)
            End If
            sl_productformat = As_UploadPath & "\Product Format.xls"
            If lg_Edition = 5 Then
                If File.Exists(sl_productformat) = True Then
                    File.Delete(As_UploadPath & "\Product Format.xls")
                    File.Copy(sl_ApplicationPath & "\Uploads\Product Format.xls", As_UploadPath & "\Product Format.xls")
                Else
                    File.Copy(sl_ApplicationPath & "\Uploads\Product Format.xls", As_UploadPath & "\Product Format.xls")
                End If
            Else
                If File.Exists(sl_productformat) = True Then
                    File.Delete(As_UploadPath & "\Product Format.xls")
                    File.Copy(wf_ReadINI() & "\Uploads\Product Format.xls", As_UploadPath & "\Product Format.xls")
                Else
                    File.Copy(wf_ReadINI() & "\Uploads\Product Format.xls", As_UploadPath & "\Product Format.xls")
                End If
            End If

            wp_OpenExcelDoc(sl_productformat)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' UseShellExecute hands the path to the shell, which opens the .xls with whatever program is
    ''' associated with that file type.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        'description    :   Open Excel File
        Try
            Dim p As New Process
            Dim psi As New ProcessStartInfo(File)
            psi.UseShellExecute = True
            psi.WindowStyle = ProcessWindowStyle.Maximized
            p.StartInfo = psi
            p.Start(psi)
            p.Dispose()
            psi = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnuploadformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnuploadformat.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_UploadFormat_Product()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region
#Region "KeyDown"
    ''' <summary>
    ''' Escape closes the form only after a Yes answer. The Ctrl shortcuts run an action only while
    ''' the matching button is both enabled and visible, so keyboard use obeys the same rights and
    ''' upload-state rules as the buttons.
    ''' </summary>
    Private Sub lblWarining_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown


        Try
            If e.KeyValue = Keys.Escape Then
                Dim msgResult As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If msgResult = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.N 'New
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If

                    Case Keys.Control + Keys.S 'Save
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If

                    Case Keys.Control + Keys.U 'Upload Format
                        If btnuploadformat.Enabled = True And btnuploadformat.Visible = True Then
                            wp_UploadFormat_Product()
                        End If

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' The toolbar renderer is set after InitializeComponent because TlStrip does not exist before
    ''' that call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub


    ''' <summary>
    ''' Drives loading in a fixed order: a file must be chosen, then the header is checked through
    ''' Excel, then the grid is filled through OLE DB, then the rows are validated. Save ends up
    ''' enabled only if every row has a Name. Exit Try jumps past the Catch, so the cursor is still
    ''' restored when no file is chosen.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnUpload.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If Me.txtSelectFileName.Text = "" Then
                MsgBox("Please select the file", MsgBoxStyle.Exclamation, "SalesTracker")
                epUploadProduct.SetError(btnImport, "Please select the file")
                Exit Try
            End If
            If wf_HeaderValidation() = True Then
                wp_FillGrid()
                If wf_DataValidation() = True Then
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
End Class
