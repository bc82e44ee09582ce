#Region "Imports Statement"
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
#End Region

''' <summary>
''' Form that loads a list of parameter names from the first column of an Excel sheet into a grid
''' and inserts them as usrChild rows under the parent type chosen in cboParameterType. Three
''' stages: btnUpload checks the header and fills the grid, Save validates and starts
''' tmruploadparam, and each tick commits up to five rows.
''' </summary>
Public Class frmUploadParameter
    Implements ITransaction

#Region "Local variables / Form Rights"

    ''' <summary>
    ''' Add, modify and delete rights for this module, set in wp_CheckRightsOnLoad; only bw_Add is
    ''' read to enable or disable buttons.
    ''' </summary>
    Dim bw_Add, bw_Modify, bw_Delete As Boolean
    ''' <summary>
    ''' Row count taken when Save starts; each batch reports progress against it as
    ''' "uploaded/total".
    ''' </summary>
    Dim Wl_totalCount As Int64
#End Region

#Region "Form Events"
    Private Sub frmUploadParameter_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        ' Runs on every resize, so the title is reapplied whenever the client area changes.
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Upload Parameter")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmUploadParameter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim Wl_answer As Long
            ' Escape asks for confirmation first, so a stray key press does not close the form
            ' with a half-loaded grid.
            If e.KeyValue = Keys.Escape Then
                Wl_answer = MsgBox("Do you wish to close the window ?", CType(MsgBoxStyle.YesNo + MsgBoxStyle.Question, MsgBoxStyle), "SalesTracker")
                If Wl_answer = CType(MsgBoxResult.Yes, Long) Then
                    wp_Close()
                End If
            End If
            ' Each shortcut runs only when its button is both enabled and visible, so the keys
            ' follow the same rights and upload state as the buttons. Ctrl+U opens the template,
            ' not btnUpload.
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then wp_New()
                    Case Keys.Control + Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then wp_Save()
                    Case Keys.Control + Keys.U
                        If btnuploadformat.Enabled = True And btnuploadformat.Visible = True Then wp_UploadFormat_Parameter()
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

   ''' <summary>
   ''' Fills the type list and then applies rights last, so wp_CheckRightsOnLoad can override the
   ''' defaults set here.
   ''' </summary>
   Private Sub frmUploadParameter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Cursor = Cursors.WaitCursor
            Me.Text = ""
            lbluploadingstatus.Text = ""
            wp_Fill()
            lblWarning.Text = "Warning!!! Upload supports predefined format as prescribed by Galbetia. For more details visit www.galbetia.com OR contact support@galbetia.com"
            txtSelectFileName.Text = ""
            btnImport.Focus()
            ' Save stays disabled until btnUpload_Click has loaded and validated a sheet.
            btnSave.Enabled = False
            wp_SetIcon()
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Worker Methods"
    ''' <summary>
    ''' Resets the form for another upload after a finished or abandoned one. It re-enables
    ''' cboParameterType, which wp_Save locks for the whole batch run.
    ''' </summary>
    Private Sub wp_New()
        Try
            grdParameter.DataSource = Nothing
            txtSelectFileName.Text = ""
            btnImport.Enabled = True
            btnSave.Enabled = False
            btnImport.Focus()
            cboParameterType.Enabled = True
            lbluploadingstatus.ForeColor = Color.Red
            lbluploadingstatus.Text = ""
            If cboParameterType.Items.Count > 0 Then
                ' Clears the selection so wf_Isvalid makes the user choose a type again.
                cboParameterType.SelectedIndex = -1

            End If
            errProvider.SetError(cboParameterType, "")
            errProvider.SetError(btnImport, "")
            btnUpload.Enabled = True


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Only starts the upload. The inserts happen later, in wp_SaveBatch on timer ticks.
    ''' </summary>
    Private Sub wp_Save()
        Try


            ' License type 1 stops here before any validation or database work.
            If lg_LicenseType = 1 Then
                MsgBox("Upload option is not available in Trial Edition." & vbCrLf & "Upload option would be enabled on purchase of license" & vbCrLf & "Contact Galbetia or mail us at sales@galbetia.com for more details", MsgBoxStyle.Critical, "SalesTracker")
                btnUpload.Enabled = True
                Exit Sub
            End If

            If wf_Isvalid() = True Then
                ' Kept in the field so every batch can show how far the run has got. For example,
                ' 12 rows gives "0/12" here.
                Wl_totalCount = grdParameter.RowCount

                If Wl_totalCount = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Sub
                Else
                    lbluploadingstatus.Visible = True
                    lbluploadingstatus.Text = "Uploading please wait :0/" & Wl_totalCount
                    ' Type, New, Save and Upload are locked while ticks run. wp_SaveBatch reads
                    ' cboParameterType.SelectedValue for every row, so the type must not change
                    ' during the run.
                    cboParameterType.Enabled = False
                    btnNew.Enabled = False
                    tmruploadparam.Enabled = True
                    btnSave.Enabled = False
                    btnUpload.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Inserts at most five grid rows per call inside one transaction, then re-arms the timer if
    ''' rows remain. The form repaints between ticks. For 12 rows the ticks insert 5, 5 and 2, and
    ''' the status reads 5/12, then 10/12, then success.
    ''' </summary>
    Private Sub wp_SaveBatch()
        Dim itrans As New clsDataStore.Access.Transaction
        Dim dr As DataRow = Nothing
        Dim i As Integer = 0
        Try
            Dim ds As DataSet = CType(grdParameter.DataSource, DataSet)
            ' The timer is stopped first, so a slow batch cannot overlap the next tick. It is
            ' restarted near the end only when rows are left.
            tmruploadparam.Enabled = False

            If grdParameter.RowCount > 0 Then
                itrans.BeginTransaction()
                For Each dr In ds.Tables(0).Rows

                    Dim ParName As String
                    Dim ParType As Long
                    ' A null cell is inserted as an empty name; wf_DataValidation normally rejects
                    ' such rows before Save is enabled.
                    If IsDBNull(dr("Parameter")) = True Then
                        ParName = ""
                    Else
                        ParName = CStr(dr("Parameter"))
                        ParName = ReplaceSpecialChr(ParName)
                        ' Keeps at most the first 50 characters of the cleaned name.
                        ParName = Mid(ParName, 1, 50)
                    End If
                    ParType = CType(cboParameterType.SelectedValue, Long)

                    Dim InsertResult As Integer = CInt(itrans.InsertStatement(" INSERT INTO usrChild(usrpID,usrcName,usrcIsActive) " & _
                                    " VALUES(" & _
                                     ParType & ", '" & _
                                    ParName & "'," & _
                                    ClsValueParser.BooleanValue(True) & _
                                    ")"))
                    ' Rows are Unchanged after the AcceptChanges in wp_AddTableStyles, so Delete
                    ' only marks them. The collection keeps its size during the loop and index i
                    ' stays aligned with dr until ds.AcceptChanges removes the marked rows.
                    ds.Tables(0).Rows(i).Delete()
                    i = i + 1
                    ' Five inserts per transaction and per tick.
                    If i = 5 Then Exit For
                Next
                itrans.CommitTransaction()
                ' Removes the rows just committed, so the next tick starts again at index 0 with
                ' the rows that remain.
                ds.AcceptChanges()
                Dim ds_TotalRowCount As Long = ds.Tables(0).Rows.Count
                ' Rows already uploaded: total minus remaining, for example 12 - 7 = 5.
                Dim ds_BalanceRecord As Long = Val(Wl_totalCount) - Val(ds_TotalRowCount)
                If ds_TotalRowCount = 0 Then
                    lbluploadingstatus.Text = "Parameter upload sucessfully"
                Else
                    lbluploadingstatus.Text = "Uploading please wait :" & ds_BalanceRecord & "/" & Wl_totalCount
                End If

                If ds.Tables(0).Rows.Count > 0 Then
                    tmruploadparam.Enabled = True

                Else
                    ' All rows are done. The grid is cleared and Upload, Save, Import and the file
                    ' box are disabled, so only New starts another run.
                    MsgBox("Parameter upload sucessfully", MsgBoxStyle.Information, "SalesTracker")
                    btnUpload.Enabled = False
                    grdParameter.DataSource = Nothing
                    btnSave.Enabled = False
                    btnImport.Enabled = False
                    lbluploadingstatus.Visible = True
                    lbluploadingstatus.ForeColor = Color.Black
                    btnNew.Enabled = True
                    txtSelectFileName.Enabled = False


                End If

            End If

        Catch ex As Exception
            ' RejectChanges restores rows marked deleted in this batch, matching the rollback of
            ' their inserts. Buttons are re-enabled so the user can retry Save.
            If grdParameter.DataSource IsNot Nothing Then CType(grdParameter.DataSource, DataSet).RejectChanges()
            btnNew.Enabled = True
            btnSave.Enabled = True
            btnUpload.Enabled = True
            itrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
       
    End Sub
    ''' <summary>
    ''' Copies the blank template from the application's Uploads folder into a temp folder and opens
    ''' that copy.
    ''' </summary>
    Private Sub wp_UploadFormat_Parameter()
        Dim ls_Source As String
        Dim ls_Path As String
        Try
            ls_Source = "C:\Temp\SalesTracker"
            If Not System.IO.Directory.Exists(ls_Source) Then
                System.IO.Directory.CreateDirectory(ls_Source)
            End If
            ls_Path = ls_Source & "\" & "ST-Parameter" & ".xls"
            If System.IO.File.Exists(ls_Path) = True Then
                ' File.Copy without an overwrite flag throws when the target exists, so the old
                ' copy is deleted first.
                System.IO.File.Delete(ls_Source & "\" & "ST-Parameter" & ".xls")
                System.IO.File.Copy(sl_ApplicationPath & "\Uploads\" & "ST-Parameter" & ".xls", ls_Source & "\" & "ST-Parameter" & ".xls")
            Else
                System.IO.File.Copy(sl_ApplicationPath & "\Uploads\" & "ST-Parameter" & ".xls", ls_Source & "\" & "ST-Parameter" & ".xls")
            End If
            wp_OpenExcelDoc(ls_Path)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Sets the toolbar's module icon and tooltip.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            tspIcon.Image = My.Resources.OrgMenu2018a
            tspIcon.ToolTipText = "Organization"


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmUploadParameter_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared reference to this form held in ObjectForm when the window closes.
            ObjectForm.ObjFrmUploadParameter = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights check, leaving the buttons as the designer and
            ' Load left them.
            If ObjectForm.gl_ProfileID <> -1 Then
                wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_UPLOADPARAMETER, bw_Add, bw_Modify, bw_Delete)
                ' The three flags are read after wf_CheckModuleRights; without the add right, New,
                ' Import and Save are disabled together.
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnImport.Enabled = False
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnImport.Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the chosen workbook through Excel interop and accepts it only if a sheet named
    ''' "Sheet1" exists and cell A1 holds exactly "Parameter". This is the name wp_FillGrid later
    ''' reads as the column header.
    ''' </summary>
    Private Function wf_HeaderValidation() As Boolean
        Dim ls_SelectedFile As String
        Dim wb As Excel.Workbook = Nothing
        Dim xlApp As Excel.Application = Nothing
        Dim ActiveSheet As Excel.Worksheet
        Dim GetXlCellValue As Object
        Try

            ls_SelectedFile = txtSelectFileName.Text
            xlApp = New Excel.ApplicationClass
            wb = xlApp.Workbooks.Open(ls_SelectedFile)
            Try
                ActiveSheet = CType(wb.Worksheets("Sheet1"), Excel.Worksheet)
            Catch ex As Exception
                MsgBox("Please Check The Excel Sheet Name", MsgBoxStyle.Critical, "SalesTracker")
                ' Returning from the inner Catch still runs the outer Finally, so Excel is closed
                ' on this path too.
                Return False
            End Try
            GetXlCellValue = ActiveSheet.Cells(1, 1).Value
            If GetXlCellValue <> "Parameter" Then
                MsgBox("Please correct the Header Name From  " & GetXlCellValue & " To Parameter", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If
            Return True
        Catch ex As Exception
            ' After an unexpected error the message is shown and the function reaches its end with
            ' the default value False.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SelectedFile = Nothing
            ActiveSheet = Nothing
            ' The workbook is closed and Excel quit on every path. The forced collections then
            ' release the COM wrappers so the Excel process can exit.
            If wb IsNot Nothing Then wb.Close()
            wb = Nothing
            If xlApp IsNot Nothing Then xlApp.Quit()
            xlApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
        End Try
    End Function
    ''' <summary>
    ''' Stops at the first row whose Parameter cell is null, writes the reason into that row's Error
    ''' column (added by wp_AddTableStyles) and returns False. A table with no rows returns True.
    ''' </summary>
    Private Function wf_DataValidation() As Boolean
        Try
            Dim dr As DataRow
            Dim Count As Integer = 2
            Dim Wl_IsValid As Boolean = True
            Dim ds As DataSet = CType(grdParameter.DataSource, DataSet)
            For Each dr In ds.Tables(0).Rows
                If IsDBNull(dr("Parameter")) = True Then
                    dr("Error") = "Please enter Parameter"
                    Return False
                End If
                Count = Count + 1

            Next
            Return Wl_IsValid
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Appends an Error column to the loaded sheet table and sizes the two grid columns. Column 0
    ''' is the sheet's first column, which the header check requires to be "Parameter".
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdParameter.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            Dim ds As DataSet = CType(grdParameter.DataSource, DataSet)

            ds.Tables(0).Columns.Add("Error")
            ' Leaves every row Unchanged, which the per-row Delete in wp_SaveBatch depends on.
            ds.AcceptChanges()

            With grdParameter
                .Columns(0).HeaderText = "Parameter"
                .Columns(0).Width = 850
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "Error"
                .Columns(1).Visible = True
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 450
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' The condition 1 &lt;&gt; 1 is never true, so the query returns the usrcName column with no
    ''' rows, giving the grid a header without data.
    ''' </summary>
    Private Sub wp_GiveHeaderNameToGrid()
        Try
            Dim ls_sql As String = String.Empty
            ls_sql = "SELECT usrcName FROM usrChild WHERE 1 <> 1"
            grdParameter.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            wp_AddTableStyles()
            ls_sql = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared application background color to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Checks the type selection first and the file name second. The first failure sets its error
    ''' icon, moves focus there and returns False.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim Wl_Date As String = ""
        Try

            If IsNothing(cboParameterType.SelectedValue) Then
                errProvider.SetError(cboParameterType, "Please select a Parameter Type")
                cboParameterType.Focus()
                Return False
            Else
                errProvider.SetError(cboParameterType, "")
            End If
            If Trim(txtSelectFileName.Text) = "" Then
                errProvider.SetError(btnImport, "Please browse the file to upload")
                btnImport.Focus()
                Return False
            Else
                errProvider.SetError(btnImport, "")
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
#End Region

#Region "Interface Transaction"
    ''' <summary>
    ''' The remaining ITransaction members other than wp_Fill and wf_Isvalid have no body on this
    ''' form.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
  

    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete
       
    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
 

    End Sub
    ''' <summary>
    ''' Loads parent types into the combo. Editions 4 and 7 exclude five parent IDs, and edition 5
    ''' lists all types.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_sql As String = ""
        Try

            Select Case lg_Edition
                Case 4, 7

                    ls_sql = "SELECT usrpID,usrpName FROM usrParent WHERE usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName"
                Case 5
                    ls_sql = "SELECT usrpID,usrpName FROM usrParent ORDER BY usrpName"
                Case Else
            End Select
            cboParameterType.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboParameterType.DisplayMember = "usrpName"
            cboParameterType.ValueMember = "usrpID"
            If cboParameterType.Items.Count > 0 Then
                ' Selecting index 0 and then -1 leaves the combo bound but with nothing chosen, so
                ' wf_Isvalid forces an explicit choice.
                cboParameterType.SelectedIndex = 0
                cboParameterType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
  

    End Sub
#End Region

#Region "Events"
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the Close button and the Escape shortcut.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Only .xls files are offered. A cancelled dialog leaves FileName empty, and btnUpload_Click
    ''' and wf_Isvalid then reject that empty value.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim ofd As New OpenFileDialog
        Dim ls_filename As String
        Try
            ofd.Filter = "Excel Document (*.xls)|*.xls"
            ofd.ShowDialog()
            ls_filename = ofd.FileName.ToString
            txtSelectFileName.Text = ls_filename
            errProvider.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Each tick runs one batch. wp_SaveBatch decides whether the timer fires again.
    ''' </summary>
    Private Sub tmruploadparam_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmruploadparam.Tick
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_SaveBatch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies and opens a sample format workbook. Edition 5 takes it from the application path;
    ''' other editions take it from the folder returned by wf_ReadINI.
    ''' </summary>
    Private Sub btnuploadsample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadsample.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Source As String
        Dim ls_Path As String
        Try
            ls_Source = "C:\Temp\SalesTracker"
            If Not System.IO.Directory.Exists(ls_Source) Then
                System.IO.Directory.CreateDirectory(ls_Source)
            End If
            ls_Path = ls_Source & "\" & "Parameter Format" & ".xls"
            If lg_Edition = 5 Then
                If System.IO.File.Exists(ls_Path) = True Then
                    ' The existing copy is deleted because File.Copy will not overwrite it.
                    System.IO.File.Delete(ls_Source & "\" & "Parameter Format" & ".xls")
                    System.IO.File.Copy(sl_ApplicationPath & "\Uploads\" & "Parameter Format" & ".xls", ls_Source & "\" & "Parameter Format" & ".xls")
                Else
                    System.IO.File.Copy(sl_ApplicationPath & "\Uploads\" & "Parameter Format" & ".xls", ls_Source & "\" & "Parameter Format" & ".xls")
                End If
            Else
                If System.IO.File.Exists(ls_Path) = True Then
                    System.IO.File.Delete(ls_Source & "\" & "Parameter Format" & ".xls")
                    System.IO.File.Copy(wf_ReadINI() & "\Uploads\" & "Parameter Format" & ".xls", ls_Source & "\" & "Parameter Format" & ".xls")
                Else
                    System.IO.File.Copy(wf_ReadINI() & "\Uploads\" & "Parameter Format" & ".xls", ls_Source & "\" & "Parameter Format" & ".xls")
                End If
            End If
            wp_OpenExcelDoc(ls_Path)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
   ''' <summary>
   ''' With UseShellExecute the path is handed to the shell, so the file opens in whatever program
   ''' is registered for .xls.
   ''' </summary>
   Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim myProcess As New Process
            Dim startInfo As New ProcessStartInfo
            startInfo.FileName = File
            startInfo.UseShellExecute = True
            startInfo.WindowStyle = ProcessWindowStyle.Maximized

            myProcess.StartInfo = startInfo
            ' The shared Process.Start overload starts its own process. myProcess is never started
            ' and is only disposed.
            Process.Start(startInfo)

            myProcess.Dispose()
            startInfo = Nothing
            GC.Collect()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnuploadformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadformat.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_UploadFormat_Parameter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The custom renderer is assigned after InitializeComponent because TlStrip is created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Assigning the Custom toolbar Renderer
        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub
#Region "Control Events"
    ''' <summary>
    ''' Upload runs in three steps. The header is checked through Excel, then the rows are read
    ''' through OLE DB, then the rows are checked, and only a clean result enables Save.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If txtSelectFileName.Text = "" Then
                MsgBox("Please select the file", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(btnImport, "Please select the file")
                Me.Cursor = Cursors.Arrow
                Exit Sub
            End If

            If wf_HeaderValidation() = True Then
                wp_FillGrid()
                ' An empty sheet passes this check, so Save is enabled. wp_Save then reports "No
                ' data found" because the row count is 0.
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
#End Region
    ''' <summary>
    ''' Reads Sheet1 through the Jet OLE DB provider into a table named "sheet1" and binds it to the
    ''' grid. The first row supplies the column names, so the header "Parameter" becomes the column
    ''' name used by wp_SaveBatch.
    ''' </summary>
    Private Sub wp_FillGrid()
        Me.Cursor = Cursors.WaitCursor
        Dim ofd As New OpenFileDialog
        Dim conString As String
        Dim FilePath As String
        Dim ds As New DataSet
        Dim oleConn As OleDb.OleDbConnection
        Dim oleComm As OleDb.OleDbCommand
        Dim oleAdapt As OleDb.OleDbDataAdapter
        Try
            FilePath = txtSelectFileName.Text
            conString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + FilePath + ";Extended Properties=Excel 8.0;"
            oleConn = New OleDb.OleDbConnection(conString)
            oleAdapt = New OleDb.OleDbDataAdapter()
            oleComm = New OleDb.OleDbCommand()
            ds = New DataSet()
            oleComm.Connection = oleConn
            oleComm.CommandText = "SELECT * FROM [Sheet1$]"
            oleAdapt.SelectCommand = oleComm
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            oleAdapt.Fill(ds, "sheet1")
            Try
                grdParameter.DataSource = ds
                grdParameter.DataMember = "sheet1"
                wp_AddTableStyles()
                ' Import is locked once a sheet is loaded, so the grid and the file name stay in
                ' step until New resets the form.
                btnImport.Enabled = False
                btnSave.Enabled = True
                ' Save was already enabled above. For an empty sheet, btnUpload_Click's later data
                ' check sets it again.
                If ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Sub
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            Finally
                ofd = Nothing
                conString = Nothing
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
