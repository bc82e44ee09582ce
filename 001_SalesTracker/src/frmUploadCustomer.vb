Imports PririLio
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports SalesTracker.clsDataStore.Access
Imports System.Windows.Forms
Imports System.ComponentModel

Public Class frmUploadCustomer
    ''' <summary>
    ''' Only bw_Add is read in this form, after wf_CheckModuleRights has been called with all three
    ''' flags; it controls whether the New and Import buttons can be used.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Holds the grid's row count at the moment saving starts, and is the denominator of the
    ''' progress label. Each batch reports the total minus the rows still left. For example, with 12
    ''' rows and 7 left after the first batch, the label shows 5/12.
    ''' </summary>
    Dim Wl_totalCount As Long
    ''' <summary>
    ''' When gl_ProfileID is -1, the rights lookup is skipped and the New and Import buttons keep
    ''' the state they already have.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' The two buttons follow bw_Add, so a profile without add rights cannot start a new
            ' upload or pick a file.
            If gl_ProfileID <> -1 Then
                modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_UPLOADCUSTOMER, bw_Add, bw_Modify, bw_Delete)
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnImport.Enabled = False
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
    ''' Checks every row, not just the first bad one, and writes a message into the row's Error
    ''' column wherever Name is null. It returns False if any row failed. It relies on the Error
    ''' column that wp_AddTableStyles adds, so it must run after the grid is filled. If an exception
    ''' occurs, it shows the message and returns the default False.
    ''' </summary>
    Private Function wf_DataValidation() As Boolean
        Try
            ' The grid's DataSource is expected to be the DataSet that wp_FillGrid bound, and its
            ' first table holds the spreadsheet rows.
            Dim myDs As DataSet = grdCustomer.DataSource
            Dim myDr As DataRow
            Dim RecCount As Integer = 2
            Dim valid As Boolean = True

            For Each myDr In myDs.Tables(0).Rows
                ' The "Name" column exists because the OLE DB read takes column names from the
                ' sheet's header row, which wf_HeaderValidation has already checked.
                If IsDBNull(myDr("Name")) Then
                    myDr("Error") = "Please enter Name"
                    valid = False
                End If
                RecCount = RecCount + 1
            Next
            Return valid
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Opens the chosen workbook through Excel automation and compares row 1, columns 1 to 8, with
    ''' the exact header names in a fixed order. It stops at the first mismatch, shows what was
    ''' found and what is expected, and returns False. Column order matters because
    ''' wp_AddTableStyles later styles the columns by position.
    ''' </summary>
    Private Function wf_HeaderValidation() As Boolean
        Dim XLSfile As String
        Dim ExcelApp As Microsoft.Office.Interop.Excel.Application
        Dim oWorkbook As Microsoft.Office.Interop.Excel.Workbook
        Dim oWorksheet As Microsoft.Office.Interop.Excel.Worksheet
        Try
            Try
                XLSfile = txtSelectFileName.Text
                ExcelApp = New Microsoft.Office.Interop.Excel.ApplicationClass
                oWorkbook = ExcelApp.Workbooks.Open(XLSfile)
                Try
                    ' The sheet must be named Sheet1, because wp_FillGrid queries [Sheet1$]. A
                    ' missing sheet makes this lookup throw, which is turned into a sheet-name
                    ' message.
                    oWorksheet = oWorkbook.Worksheets("Sheet1")
                Catch ex As Exception
                    MsgBox("Please Check The Excel Sheet Name", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End Try

                ' Cells are 1-based (row, column), so (1, 1) is the top-left header cell.
                Dim Headername = oWorksheet.Cells(1, 1).Value

                If Headername <> "Name" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To Name", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 2).Value

                If Headername <> "ContactPerson" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To ContactPerson", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 3).Value

                If Headername <> "Address" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To Address", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 4).Value

                If Headername <> "TelephoneNo" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To TelephoneNo", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 5).Value

                If Headername <> "MobileNo" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To MobileNo", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 6).Value

                If Headername <> "Email" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To Email", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 7).Value

                If Headername <> "Website" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To Website", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If
                Headername = oWorksheet.Cells(1, 8).Value

                If Headername <> "Notes" Then
                    MsgBox("Please correct the Header Name From  " & Headername & " To Notes", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If

                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Finally
            ' The Finally block runs on every exit, including each early Return False. It closes
            ' the workbook, quits Excel, drops the references and forces a collection with pending
            ' finalizers, so the COM wrappers are released and the Excel process is not left
            ' running in the background.
            oWorksheet = Nothing
            If oWorkbook IsNot Nothing Then
                oWorkbook.Close()
            End If
            oWorkbook = Nothing
            If ExcelApp IsNot Nothing Then
                ExcelApp.Quit()
            End If
            ExcelApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            XLSfile = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Adds an Error column to the bound table and then styles the grid columns by index 0 to 8.
    ''' This assumes the source has exactly the eight data columns in header order, so that Error
    ''' lands at index 8. Adding a column whose name already exists throws, which would be caught
    ''' and shown here.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdCustomer.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            Dim myDs As DataSet = grdCustomer.DataSource
            myDs.Tables(0).Columns.Add("Error")
            ' AcceptChanges commits the table's current state, so the schema change does not leave
            ' rows marked as modified.
            myDs.AcceptChanges()

            With grdCustomer
                .Columns(0).HeaderText = "Name"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 150
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(1).HeaderText = "ContactPerson"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 150
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Address"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 180
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "TelephoneNo"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "MobileNo"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 150
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Email"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 100
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).HeaderText = "Website"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 100
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).HeaderText = "Notes"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 100
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Error"
                .Columns(8).Visible = True
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 450
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' WHERE 1 &lt;&gt; 1 matches no rows, so the grid gets an empty table that has only the
    ''' Customer column layout, and then receives the same styling.
    ''' </summary>
    Private Sub wp_FillGridCustomer()
        Try
            Dim MyStr As String = String.Empty
            MyStr = "SELECT cusName,cusContactPerson,cusAddress,cusTelNo,cusMobileNo,cusEmail,cusWebsite, cusRemarks " & _
                    " FROM Customer WHERE 1 <> 1"
            ' wp_AddTableStyles reads DataSource back as a DataSet, so FillStatement's result must
            ' be one for the styling step to work.
            grdCustomer.DataSource = FillStatement(MyStr)
            wp_AddTableStyles()
            MyStr = Nothing
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The title is set again through gp_SetFormTitle every time the client area changes size.
    ''' </summary>
    Private Sub frmUploadCustomer_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Upload Customer")
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation before closing. The Ctrl shortcuts call the same routines as
    ''' their buttons, but only while that button is both enabled and visible, so they follow the
    ''' same rights and upload state.
    ''' </summary>
    Private Sub frmUploadCustomer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If (e.KeyValue = Keys.Escape) Then
                Dim myresult As Long
                myresult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If myresult = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                Select Case e.KeyData
                    ' Keys.Control is a modifier flag, so adding it to a key code gives the
                    ' KeyData value reported for that Ctrl combination.
                    Case Keys.N + Keys.Control
                        If (btnNew.Enabled = True) And (btnNew.Visible = True) Then
                            wp_New()
                        End If
                    Case Keys.S + Keys.Control
                        If (btnSave.Enabled = True) And (btnSave.Visible = True) Then
                            wp_Save()
                        End If
                    Case Keys.U + Keys.Control
                        If (btnuploadformat.Enabled = True) And (btnuploadformat.Visible = True) Then
                            wp_UploadFormat_Customer()
                        End If
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Save starts disabled and is enabled only after a file has been loaded and validated. Rights
    ''' are applied last, so they decide the final state of New and Import.
    ''' </summary>
    Private Sub frmUploadCustomer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Cursor = Cursors.WaitCursor
            Me.Text = ""
            lbluploadingstatus.Text = ""
            lblWarning.Text = "Warning!!! Upload supports predefined format as prescribed by Galbetia. For more details visit www.galbetia.example OR contact support@galbetia.example."
            txtSelectFileName.Text = ""
            btnImport.Focus()
            btnSave.Enabled = False
            wp_SetIcon()
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Cursor = Cursors.WaitCursor
        Try
            tspIcon.Image = My.Resources.OrgMenu2018a
            tspIcon.ToolTipText = "Organization"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the shared reference to this form, so whatever else uses
    ''' ObjectForm.ObjFrmUploadCustomer no longer points at a closed instance.
    ''' </summary>
    Private Sub frmUploadCustomer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.ObjFrmUploadCustomer = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only records the chosen path; the file is read later by btnUpload_Click. If the dialog is
    ''' cancelled, FileName stays empty, which clears the text box, and the upload step then asks
    ''' for a file.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim dlg As New OpenFileDialog()
        Dim sfilename As String
        Try

            dlg.Filter = "Excel Document (*.xls)|*.xls"
            dlg.ShowDialog()
            sfilename = dlg.FileName.ToString
            txtSelectFileName.Text = sfilename

            ' Clears any "Please select the file" marker that btnUpload_Click placed on the Import
            ' button.
            epUploadcustomer.SetError(btnImport, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes nothing itself. It records the total row count and starts tmruploadcus, whose ticks
    ''' insert the rows in batches through wp_SaveBatch. New, Save and Upload are disabled while
    ''' batches run, so the grid cannot be reloaded mid-upload. When lg_LicenseType is 1, only a
    ''' message is shown and Upload is re-enabled.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If lg_LicenseType = 1 Then

                MsgBox("Upload option is not available in Trial Edition." & vbCrLf & _
                "Upload option would be enabled on purchase of license" & vbCrLf & _
                "Contact Galbetia or mail us at sales@galbetia.example for more details", MsgBoxStyle.Critical, "SalesTracker")
                btnUpload.Enabled = True

            Else
                ' The grid's row count becomes the fixed total that all later progress labels use.
                Wl_totalCount = grdCustomer.RowCount
                If Wl_totalCount = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Sub
                Else

                    lbluploadingstatus.Visible = True
                    lbluploadingstatus.Text = "Uploading please wait :0/" & Wl_totalCount
                    btnNew.Enabled = False
                    ' Enabling the timer hands control to tmruploadcus_Tick; the first batch runs
                    ' on its next tick.
                    tmruploadcus.Enabled = True
                    btnSave.Enabled = False
                    btnUpload.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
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
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.SystemModal, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_New()
        Try

            txtSelectFileName.Text = ""
            grdCustomer.DataSource = Nothing
            btnImport.Enabled = True
            btnSave.Enabled = False
            btnImport.Focus()
            lbluploadingstatus.ForeColor = Color.Red
            lbluploadingstatus.Text = ""
            btnUpload.Enabled = True
            epUploadcustomer.SetError(btnImport, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick processes one batch; wp_SaveBatch turns the timer back on only while rows remain.
    ''' </summary>
    Private Sub tmruploadcus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmruploadcus.Tick
        Cursor = Cursors.WaitCursor
        Try
            wp_SaveBatch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Inserts at most five rows per call inside one transaction. For each row it cleans every
    ''' field with ReplaceSpecialChr and cuts it to a maximum length, then deletes the row from the
    ''' in-memory table. After the commit, AcceptChanges removes those rows, so the next call starts
    ''' with the next unsent row. For example, 12 rows are handled as 5, 5 and 2 over three ticks,
    ''' showing 5/12, then 10/12, then the success message.
    ''' </summary>
    Private Sub wp_SaveBatch()
        Dim myDs As DataSet
        Dim myDt As New DataTable
        Dim myDr As DataRow
        Dim address As String
        Dim remarks As String
        Dim name As String
        Dim person As String
        Dim mobile As String
        Dim Tel As String
        Dim Fax As String
        Dim Email As String
        Dim Website As String
        Dim count As Integer
        Dim InsertQuery As Integer

        Dim myTransaction As New Transaction
        count = 0
        Try
            myDs = grdCustomer.DataSource
            ' The timer is stopped first, so a new tick cannot start another batch while this one
            ' is still inserting.
            tmruploadcus.Enabled = False
            If grdCustomer.RowCount > 0 Then
                Const BatchCount As Integer = 5
                myTransaction.BeginTransaction()
                ' Delete only marks a row as Deleted until AcceptChanges, so the enumeration keeps
                ' going. Rows(count) then still refers to the row being read, because each batch
                ' starts at index 0 once the previous batch's rows have been removed.
                For Each myDr In myDs.Tables(0).Rows

                    If IsDBNull(myDr("Name")) Then
                        name = ""
                    Else
                        name = myDr("Name")
                        name = ReplaceSpecialChr(name)
                        ' Mid with a start of 1 keeps at most the first 100 characters; shorter
                        ' values pass through unchanged. The other fields use the same pattern
                        ' with their own limits.
                        name = Mid(name, 1, 100)
                    End If

                    If (IsDBNull(myDr("ContactPerson"))) Then
                        person = ""
                    Else
                        person = myDr("ContactPerson")
                        person = ReplaceSpecialChr(person)
                        person = Mid(person, 1, 50)
                    End If

                    If (IsDBNull(myDr("Address"))) Then
                        address = ""
                    Else
                        address = myDr("Address")
                        address = ReplaceSpecialChr(address)
                        address = Mid(address, 1, 250)
                    End If

                    If (IsDBNull(myDr("TelephoneNo"))) Then
                        Tel = ""
                    Else
                        Tel = myDr("TelephoneNo")
                        Tel = ReplaceSpecialChr(Tel)
                        Tel = Mid(Tel, 1, 250)
                    End If

                    If (IsDBNull(myDr("MobileNo"))) Then
                        mobile = ""
                    Else
                        mobile = myDr("MobileNo")
                        mobile = ReplaceSpecialChr(mobile)
                        mobile = Mid(mobile, 1, 250)
                    End If

                    If (IsDBNull(myDr("Email"))) Then
                        Email = ""
                    Else
                        Email = myDr("Email")
                        Email = ReplaceSpecialChr(Email)
                        Email = Mid(Email, 1, 250)
                    End If

                    If (IsDBNull(myDr("Website"))) Then
                        Website = ""
                    Else
                        Website = myDr("Website")
                        Website = ReplaceSpecialChr(Website)
                        Website = Mid(Website, 1, 50)
                    End If

                    If (IsDBNull(myDr("Notes"))) Then
                        remarks = ""
                    Else
                        remarks = myDr("Notes")
                        remarks = ReplaceSpecialChr(remarks)

                        ' Notes are cut to 250, 500 or 1000 characters when lg_Edition is 4, 7 or
                        ' 5. For any other value, the text keeps its full length.
                        Select Case lg_Edition

                            Case 4
                                remarks = Mid(remarks, 1, 250)
                            Case 7
                                remarks = Mid(remarks, 1, 500)
                            Case 5
                                remarks = Mid(remarks, 1, 1000)
                        End Select
                    End If


                    ' Text values are inlined as quoted literals after ReplaceSpecialChr. Type and
                    ' region ids are always 0, and the active flag comes from
                    ' ClsValueParser.BooleanValue(True).
                    InsertQuery = myTransaction.InsertStatement("INSERT INTO Customer (cusname,cusContactPerson,cusaddress,custelno,cusmobileno,cusemail,cuswebsite,cusRemarks,custype_usrcid, " & _
                                            " cusRegion_usrcID,cusIsActive) VALUES('" & name & "','" & _
                                            person & "','" & _
                                            address & "','" & _
                                            Tel & "','" & _
                                            mobile & "','" & _
                                            Email & "','" & _
                                            Website & "','" & _
                                            remarks & "'," & CInt(0) & "," & CInt(0) & "," & ClsValueParser.BooleanValue(True) & ")")


                    myDs.Tables(0).Rows(count).Delete()
                    count = count + 1

                    ' At five rows the loop stops; the rows not yet processed stay in the table
                    ' for the next tick.
                    If count = BatchCount Then
                        Exit For
                    End If

                Next
                ' Commit happens before AcceptChanges, so rows leave memory only once the database
                ' has kept them. If an earlier step fails, the Catch can still restore them.
                myTransaction.CommitTransaction()
                myDs.AcceptChanges()
                Dim remainingRecords As Long = myDs.Tables(0).Rows.Count
                ' Processed rows are the total minus what is left. For example, a total of 12 with
                ' 2 remaining gives 10.
                Dim processedReocrds As Long = Val(Wl_totalCount) - Val(remainingRecords)

                If remainingRecords = 0 Then
                    lbluploadingstatus.Text = "Customer uploaded sucessfully"

                Else
                    lbluploadingstatus.Text = "Uploading please wait :" & processedReocrds & "/" & Wl_totalCount

                End If

                ' While rows remain, the timer is re-enabled so the next batch runs. Otherwise the
                ' form ends in a finished state where Import and Upload are off, and only New,
                ' which re-enables them, starts another upload.
                If myDs.Tables(0).Rows.Count > 0 Then
                    tmruploadcus.Enabled = True
                Else

                    MsgBox("Customer uploaded sucessfully", MsgBoxStyle.Information, "SalesTracker")
                    grdCustomer.DataSource = Nothing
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
            ' On any failure the batch's deletions are undone with RejectChanges, the transaction
            ' is rolled back, and Save is re-enabled so the user can resume. The timer stays off
            ' because it was disabled at the start of the batch.
            If myDs IsNot Nothing Then myDs.RejectChanges()
            btnNew.Enabled = True
            btnSave.Enabled = True
            btnUpload.Enabled = True
            myTransaction.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            myDt = Nothing
            myDr = Nothing
            InsertQuery = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' Copies the sample sheet from the program's Uploads folder into a fixed temp folder and opens
    ''' it. The source root is sl_ApplicationPath when lg_Edition is 5, and otherwise the path
    ''' returned by wf_ReadINI.
    ''' </summary>
    Private Sub btnuploadsample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadsample.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim destinationPath As String
            Dim upFile As String

            destinationPath = "C:\Temp\SalesTracker"

            ' The folder is created on demand, because File.Copy needs the destination directory
            ' to exist.
            If Not System.IO.Directory.Exists(destinationPath) Then

                System.IO.Directory.CreateDirectory(destinationPath)

            End If
            ' The file name is used exactly as written for both source and destination, so it must
            ' match the shipped file name character for character.
            upFile = destinationPath & "\Cusotmer Format.xls"

            If lg_Edition = 5 Then
                ' An existing copy is deleted first, because File.Copy without the overwrite flag
                ' throws when the destination file exists.
                If System.IO.File.Exists(upFile) = True Then
                    System.IO.File.Delete(destinationPath & "\Cusotmer Format.xls")
                    System.IO.File.Copy(sl_ApplicationPath & "\Uploads\Cusotmer Format.xls", destinationPath & "\Cusotmer Format.xls")
                Else
                    System.IO.File.Copy(sl_ApplicationPath & "\Uploads\Cusotmer Format.xls", destinationPath & "\Cusotmer Format.xls")

                End If
            Else
                If System.IO.File.Exists(upFile) = True Then
                    System.IO.File.Delete(destinationPath & "\Cusotmer Format.xls")
                    System.IO.File.Copy(wf_ReadINI() & "\Uploads\Cusotmer Format.xls", destinationPath & "\Cusotmer Format.xls")
                Else
                    System.IO.File.Copy(wf_ReadINI() & "\Uploads\Cusotmer Format.xls", destinationPath & "\Cusotmer Format.xls")

                End If
            End If

            wp_OpenExcelDoc(upFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' With UseShellExecute set, the path is opened by the program associated with its extension,
    ''' in a maximized window. The shared Process.Start overload starts the file, so pxls itself is
    ''' never started and is only disposed.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim pxls As New Process
            Dim pxlsi As New ProcessStartInfo
            pxlsi.FileName = File
            pxlsi.UseShellExecute = True
            pxlsi.WindowStyle = ProcessWindowStyle.Maximized
            pxls.StartInfo = pxlsi
            Process.Start(pxlsi)
            pxls.Dispose()
            pxlsi = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnuploadformat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadformat.Click
        Try
            wp_UploadFormat_Customer()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Works like the sample routine but always copies ST-Customer.xls from sl_ApplicationPath,
    ''' replacing any earlier copy before opening it.
    ''' </summary>
    Private Sub wp_UploadFormat_Customer()
        Cursor = Cursors.WaitCursor
        Try
            Dim destinationPath As String
            Dim upFile As String

            destinationPath = "C:\Temp\SalesTracker"

            If Not System.IO.Directory.Exists(destinationPath) Then

                System.IO.Directory.CreateDirectory(destinationPath)

            End If
            upFile = destinationPath & "\ST-Customer.xls"
            If System.IO.File.Exists(upFile) = True Then
                System.IO.File.Delete(destinationPath & "\ST-Customer.xls")
                System.IO.File.Copy(sl_ApplicationPath & "\Uploads\ST-Customer.xls", destinationPath & "\ST-Customer.xls")
            Else
                System.IO.File.Copy(sl_ApplicationPath & "\Uploads\ST-Customer.xls", destinationPath & "\ST-Customer.xls")

            End If
            wp_OpenExcelDoc(upFile)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The toolbar renderer is set after InitializeComponent, because that call creates TlStrip.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub

    ''' <summary>
    ''' Runs the load pipeline: path check, header check through Excel, OLE DB load into the grid,
    ''' then row validation. Save ends up enabled only if the data check passes, overriding the True
    ''' that wp_FillGrid sets. A header failure leaves the grid as it was.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Try
            If txtSelectFileName.Text = "" Then
                MsgBox("Please select the file", MsgBoxStyle.Critical, "SalesTracker")
                ' The error marker is placed on the Import button so it points the user to the
                ' control that chooses the file.
                epUploadcustomer.SetError(btnImport, "Please select the file")
                Exit Sub
            End If
            Dim result As Boolean
            result = wf_HeaderValidation()

            If result = True Then

                wp_FillGrid()

                result = wf_DataValidation()
                If result = True Then
                    btnSave.Enabled = True
                Else
                    btnSave.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads Sheet1 of the selected .xls through the Jet OLE DB provider in Excel 8.0 mode. By
    ''' default, Jet treats the first row as column names, which gives the table the same Name,
    ''' ContactPerson and other columns that the header check verified and that later steps read by
    ''' name.
    ''' </summary>
    Private Sub wp_FillGrid()
        Cursor = Cursors.WaitCursor
        Dim OpnDlg As New OpenFileDialog
        Dim connstring As String
        Dim conn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        Try

            connstring = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtSelectFileName.Text & ";Extended Properties=Excel 8.0;"

            conn = New OleDbConnection(connstring)
            da = New OleDbDataAdapter
            cmd = New OleDbCommand
            ds = New DataSet

            cmd.Connection = conn
            cmd.CommandText = "SELECT * FROM [Sheet1$]"
            da.SelectCommand = cmd
            Try
                ' Fill opens and closes the connection itself. The table is named sheet1 and
                ' becomes the grid's DataMember, and it is the DataSet's first table, which is
                ' what the validation and save routines read.
                da.Fill(ds, "sheet1")
                grdCustomer.DataSource = ds
                grdCustomer.DataMember = "sheet1"

                'Original Excel spreadsheet column names are maintained in the
                'datagridview purposefully to simplify the development.

                wp_AddTableStyles()
                ' Import is disabled once data is loaded; New is the way to choose another file.
                btnImport.Enabled = False
                btnSave.Enabled = True

                ' An empty sheet gets a message here, and wp_Save later stops on a zero row count.
                ' The cursor is reset before Exit Sub, because the reset at the end of the method
                ' is skipped on this path.
                If ds.Tables(0).Rows.Count = 0 Then
                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                    Cursor = Cursors.Arrow
                    Exit Sub
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Finally
                ' This Finally runs on the Exit Sub path as well as on normal completion.
                OpnDlg = Nothing
                connstring = Nothing
            End Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

End Class
