#Region " Options "

Option Explicit On

#End Region

#Region " Imports "

Imports System.IO
Imports Galbetia
Imports System.Runtime.InteropServices
Imports System.Net.Mail

#End Region

''' <summary>
''' Windows form that loads enquiry rows from an .xls sheet into a grid, checks them, then inserts
''' them into the Enquiry table a few rows per timer tick. The CallingFrm value ("My", "Team" or
''' "Organization") picks the rights module, layout, title, icon and which shared form reference is
''' cleared on close.
''' </summary>
Public Class frmUploadEnquiry
    Inherits System.Windows.Forms.Form

#Region " Private Structures"

    ''' <summary>
    ''' Holds the 1-based sheet column positions of the eight expected headers. wf_HeaderValidation
    ''' reads row 1 at these positions, and wp_SetControlEdition sets them to 1 through 8.
    ''' </summary>
    Public Structure sExcelUploadColumn
        Dim CustomerName As Integer
        Dim ContactPersonName As Integer
        Dim Address As Integer
        Dim TelephoneNo As Integer
        Dim MobileNo As Integer
        Dim Email As Integer
        Dim Website As Integer
        Dim EnquiryRemarks As Integer
    End Structure

#End Region

#Region " Private Varibles "

    ''' <summary>
    ''' Add, modify and delete rights for the current caller. wp_CheckRightsOnLoad reads them to
    ''' enable or disable the New, Save and Import buttons.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Employee and team IDs written into every inserted Enquiry row. They come from the details
    ''' dialog in wp_Save or from the combo selection handlers. A value of 0 matches the unassigned
    ''' and no-team rows those combos add.
    ''' </summary>
    Private wl_EmpID As Long
    Private wl_TeamID As Long
    Private ls_callingfrm As String
    ''' <summary>
    ''' Grid row count taken when saving starts. wp_SaveBatch subtracts the rows still left from it
    ''' to show progress such as 5/12.
    ''' </summary>
    Private Wl_totalCount As Long
    ''' <summary>
    ''' Filled by wp_SetControlEdition. Until then every position is 0, so header checks depend on
    ''' that call having run first.
    ''' </summary>
    Private ow_ExcelColumn As sExcelUploadColumn

#End Region

#Region " Private Functions "

    ''' <summary>
    ''' Opens the chosen file through Excel automation and checks that a sheet named Sheet1 exists.
    ''' It then checks that row 1 holds, in order, the exact headers Name, ContactPerson, Address,
    ''' TelephoneNo, MobileNo, Email, Website and Notes. It stops at the first mismatch with a
    ''' message naming the found and expected header. Any other exception shows its message and the
    ''' function returns its default False, so callers treat a failure as invalid.
    ''' </summary>
    Private Function wf_HeaderValidation() As Boolean
        Dim ls_filename As String
        Dim ObjWB As Microsoft.Office.Interop.Excel.Workbook
        Dim ObjApp As Microsoft.Office.Interop.Excel.Application
        Dim obJWs As Microsoft.Office.Interop.Excel.Worksheet

        Try

            ls_filename = txtSelectFileName.Text
            ' A separate Excel instance is started for each check. The Finally block closes and
            ' quits it whichever path is taken.
            ObjApp = New Microsoft.Office.Interop.Excel.Application
            ObjWB = ObjApp.Workbooks.Open(ls_filename, Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
            Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, Type.Missing, _
            Type.Missing, Type.Missing, Type.Missing, Type.Missing)
            Try
                ' The sheet is looked up by name, so a renamed sheet fails here and is reported as
                ' a sheet name problem instead of a generic error.
                obJWs = CType(ObjWB.Worksheets.Item("Sheet1"), Microsoft.Office.Interop.Excel.Worksheet)
            Catch err As Exception
                MsgBox("Please Check The Excel Sheet Name", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End Try

            ' Held as Object because a cell value may be text, a number or empty.
            Dim ls_header As Object

            'Customer Name
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.CustomerName).Value)
            If ls_header <> "Name" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To Name", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'ContactPerson Name
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.ContactPersonName).Value)
            If ls_header <> "ContactPerson" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To ContactPerson", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'Address
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.Address).Value)
            If ls_header <> "Address" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To Address", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'TelephoneNo
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.TelephoneNo).Value)
            If ls_header <> "TelephoneNo" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To TelephoneNo", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'MobileNo
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.MobileNo).Value)
            If ls_header <> "MobileNo" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To MobileNo", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'Email
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.Email).Value)
            If ls_header <> "Email" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To Email", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'Website
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.Website).Value)
            If ls_header <> "Website" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To Website", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            'Enquiry Remarks
            ls_header = (obJWs.Cells(1, ow_ExcelColumn.EnquiryRemarks).Value)
            If ls_header <> "Notes" Then
                MsgBox("Please correct the Header Name From  " & ls_header & " To Notes", MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            obJWs = Nothing
            ' The references are released, the workbook closed and Excel quit, then two
            ' collections run around WaitForPendingFinalizers. This lets the COM wrappers be
            ' finalized so the Excel process can exit.
            If ObjWB IsNot Nothing Then ObjWB.Close()
            ObjWB = Nothing
            If ObjApp IsNot Nothing Then ObjApp.Quit()
            ObjApp = Nothing
            GC.Collect()
            GC.WaitForPendingFinalizers()
            GC.Collect()
            ls_filename = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Marks every grid row whose Name cell is DBNull with "Please enter Name" in the Error column.
    ''' It returns False if any row was marked; no other column is checked. It depends on the grid
    ''' being bound to a DataSet whose first table already has the Error column added by
    ''' wp_AddTableStyles. On an exception it shows the message and returns the default False.
    ''' </summary>
    Private Function wf_DataValidation() As Boolean
        Dim oDs As DataSet
        Dim oDr As DataRow
        Dim lb_ret As Boolean
        ' Starts at 2, the sheet row of the first data row under the header, and counts up once
        ' per row.
        Dim ll_rowcount As Integer = 2

        Try
            oDs = CType(grdEnquiry.DataSource, DataSet)

            ' Starts as True, so a table with no rows passes.
            lb_ret = True

            For Each oDr In oDs.Tables(0).Rows
                'validate name

                If IsDBNull(oDr.Item("Name")) Then
                    oDr.Item("Error") = "Please enter Name"
                    lb_ret = False
                End If

                ll_rowcount = ll_rowcount + 1
            Next

            Return lb_ret

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Function

    ''' <summary>
    ''' Loads the add, modify and delete rights for the module that matches CallingFrm, then enables
    ''' or disables New, Save and Import to match. When gl_ProfileID is -1 the check is skipped and
    ''' the buttons keep their current state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                Select Case CallingFrm
                    Case "My"
                        Call modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_UPLOADENQUIRY, bw_Add, bw_Modify, bw_Delete) 'For My Enquiry
                    Case "Team"
                        Call modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_LEADSUPLOAD, bw_Add, bw_Modify, bw_Delete) 'for Team Enquiry
                    Case "Organization"
                        Call modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_UPLOADENQUIRY, bw_Add, bw_Modify, bw_Delete) 'for Organization Enquiry
                End Select
                ' The add right drives all three buttons. The next block changes Save again only
                ' when both rights are false or both are true, so with one right set and the other
                ' not, Save keeps what this block chose.
                If bw_Add = False Then
                    btnNew.Enabled = False
                    btnSave.Enabled = False
                    btnImport.Enabled = False
                ElseIf bw_Add = True Then
                    btnNew.Enabled = True
                    btnSave.Enabled = True
                    btnImport.Enabled = True
                End If
                If bw_Modify = False And bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True And bw_Add = True Then
                    btnSave.Enabled = True
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Adds an Error text column to the first table of the bound DataSet and calls AcceptChanges,
    ''' so every row is Unchanged before validation writes errors. It then styles the grid columns
    ''' by position. It assumes the table holds the eight sheet columns in header order, so the
    ''' added Error column is the ninth, at index 8.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Dim oDs As DataSet
        Try

            With grdEnquiry

                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

                oDs = CType(.DataSource, DataSet)
                ' The column is added after the data is loaded, and each reload through
                ' wp_Fillgrid builds a new table, so every table gets its own Error column.
                oDs.Tables(0).Columns.Add("Error")
                oDs.AcceptChanges()


                ' Columns are addressed by index, so the sheet column order checked in
                ' wf_HeaderValidation is what makes these captions match the data.
                .Columns(0).HeaderText = "Name"
                .Columns(0).ReadOnly = True
                .Columns(0).Resizable = DataGridViewTriState.True
                .Columns(0).Width = 150
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(0).DataPropertyName = "Name"


                .Columns(1).HeaderText = "ContactPerson"
                .Columns(1).ReadOnly = True
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).Width = 190
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).DataPropertyName = "ContactPerson"

                .Columns(2).HeaderText = "Address"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 180
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).DataPropertyName = "Address"

                .Columns(3).HeaderText = "TelephoneNo"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 150
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).DataPropertyName = "TelephoneNo"

                .Columns(4).HeaderText = "MobileNo"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 150
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).DataPropertyName = "MobileNo"

                .Columns(5).HeaderText = "Email"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 130
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).DataPropertyName = "Email"

                .Columns(6).HeaderText = "Website"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 90
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                .Columns(6).DataPropertyName = "Website"

                .Columns(7).HeaderText = "Notes"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 180
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(7).DataPropertyName = "Notes"

                ' The Error column is wide so the messages from wf_DataValidation can be read in
                ' full.
                .Columns(8).HeaderText = "Error"
                .Columns(8).Visible = True
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 450
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the grid to an empty result whose aliases match the sheet headers, giving the grid its
    ''' columns before any file is loaded. The condition 1 &lt;&gt; 1 is never true, so no rows come
    ''' back.
    ''' </summary>
    Private Sub wp_GiveHeaderNameToGrid()
        Try
            Dim ls_SQL As String = String.Empty

            ls_SQL = "SELECT enqName as [Name],enqContactPerson as [ContactPerson],enqAddress as [Address],enqTelephone as [TelephoneNo]," & _
                     "enqMoblie as [MobileNo],enqemail as [Email],enqWebsite as [Website],enqRemarks as [Notes] " & _
                     " FROM Enquiry WHERE 1 <> 1"
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

            Call wp_AddTableStyles()

            ls_SQL = Nothing
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the employee combo with active employees plus a row with ID 0 shown as
    ''' &lt;Unassigned&gt;, sorted by name.
    ''' </summary>
    Private Sub wpFillEmployeeCombo()
        Try
            Dim sql As String
            sql = "SELECT Employee.empID, Employee.empName " & _
                    "FROM Employee " & _
                    "WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & "" & _
                    " UNION" & _
                    " SELECT '0','<Unassigned>'  " & _
                    " FROM Employee" & _
                    " ORDER BY Employee.empName"

            cboEmployee.DataSource = clsDataStore.Access.FillStatement(sql)
            cboEmployee.DisplayMember = "empName"
            cboEmployee.ValueMember = "empID"
            If cboEmployee.Items.Count > 0 Then
                cboEmployee.SelectedIndex = 0
                ' Selecting index 0 and then -1 leaves the combo with no selection, so nothing is
                ' picked until the user chooses.
                cboEmployee.SelectedIndex = -1
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns False and flags cboTeam in two cases, both only in the Enterprise edition with the
    ''' team combo visible. The first is when no team is selected. The second is when the caller is
    ''' "My", gb_Employee_ShowNoTeam is set and the selected team is 0. Every other case returns
    ''' True, and an exception shows its message and returns the default False.
    ''' </summary>
    Private Function wf_IsValid() As Boolean
        Try

            If lg_Edition = CType(enumEdition.Enterprise, Integer) Then
                If cboTeam.Visible = True Then
                    If IsNothing(cboTeam.SelectedValue) = True Then
                        errProvider.SetError(cboTeam, "Please select a Team")
                        cboTeam.Focus()
                        Return False
                    End If
                    ' Clears any earlier team error once a team has been chosen.
                    errProvider.SetError(cboTeam, "")
                    If CallingFrm = "My" Then
                        If gb_Employee_ShowNoTeam = True Then
                            If cboTeam.SelectedValue = 0 Then
                                errProvider.SetError(cboTeam, "Please select Team")
                                cboTeam.Focus()
                                Return False
                            Else
                                errProvider.SetError(cboTeam, "")
                            End If
                        End If
                    End If
                End If
            End If
            Return True

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Sets the sheet column map to positions 1 to 8 and enables the upload date picker only in the
    ''' Enterprise edition. It also moves the row-mode controls and the Upload button to fit the
    ''' caller's layout. It is called from Load and from wp_New, so the column map is set before any
    ''' header check.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            With ow_ExcelColumn
                .CustomerName = 1
                .ContactPersonName = 2
                .Address = 3
                .TelephoneNo = 4
                .MobileNo = 5
                .Email = 6
                .Website = 7
                .EnquiryRemarks = 8
            End With
            If lg_Edition = CType(enumEdition.Enterprise, Integer) Then
                dtpDate.Enabled = True
            Else
                dtpDate.Enabled = False
            End If

            ' For "My", the employee combo is hidden and the controls sit lower when the team
            ' combo is shown. Any other CallingFrm value changes no layout.
            Select Case CallingFrm
                Case "My"
                    lblAssignedTo.Visible = False
                    cboEmployee.Visible = False
                    If cboTeam.Visible = True Then
                        rdbtnAuto.Location = New Point(112, 154)
                        rdbtnLastRow.Location = New Point(172, 154)
                        txtLastRowNumber.Location = New Point(272, 154)
                        btnUpload.Location = New Point(113, 185)
                    Else
                        rdbtnAuto.Location = New Point(112, 130)
                        rdbtnLastRow.Location = New Point(172, 130)
                        txtLastRowNumber.Location = New Point(272, 130)
                        btnUpload.Location = New Point(113, 175)
                    End If
                Case "Team"
                    rdbtnAuto.Location = New Point(112, 130)
                    rdbtnLastRow.Location = New Point(172, 130)
                    txtLastRowNumber.Location = New Point(272, 130)
                    btnUpload.Location = New Point(113, 175)
                Case "Organization"
                    If lg_Edition <> CType(enumEdition.Enterprise, Integer) Then
                        ' Outside the Enterprise edition, the Organization caller marks the
                        ' assignee label with an asterisk.
                        lblAssignedTo.Text = "Assigned To *"
                    End If
                    btnUpload.Location = New Point(112, 142)
            End Select
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared background colour gc_BackColor to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads Sheet1 of the chosen .xls file through the Jet 4.0 OLE DB provider into a new DataSet
    ''' table named sheet1. It binds that table to the grid and adds the Error column through
    ''' wp_AddTableStyles. In row-limit mode it reads only up to the given sheet row. On success
    ''' Import is disabled and Save enabled; a load error is shown and leaves the grid as it was.
    ''' </summary>
    Private Sub wp_Fillgrid(ByVal FileName As String)
        Dim objOleDbCommand As System.Data.OleDb.OleDbCommand
        Dim objOleDbConnection As System.Data.OleDb.OleDbConnection
        Dim objOleDbDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim oDataSet As New DataSet()
        Dim sConnectionString As String
        Dim ls_str As String
        Dim ll_row As Long
        Try

            ' Row-limit mode needs a value that is neither empty nor "0". Otherwise the error
            ' marker is set and nothing is read.
            If rdbtnLastRow.Checked = True Then
                If txtLastRowNumber.Text = "" Then
                    errProvider.SetError(txtLastRowNumber, "Please enter Row Number")
                    Exit Sub
                ElseIf txtLastRowNumber.Text = "0" Then
                    errProvider.SetError(txtLastRowNumber, "Please enter Row Number field greater than 0.")
                    Exit Sub
                End If
            End If
            ' Excel 8.0 is the format of .xls workbooks, which matches the file filter in
            ' btnImport_Click. The provider treats row 1 as column names by default, which is why
            ' the headers become the table's columns.
            sConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" &
                           txtSelectFileName.Text & ";" &
                           "Extended Properties=Excel 8.0;"

            objOleDbConnection = New System.Data.OleDb.OleDbConnection(sConnectionString)

            objOleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()

            objOleDbCommand = New System.Data.OleDb.OleDbCommand()

            oDataSet = New DataSet()

            objOleDbCommand.Connection = objOleDbConnection

            If rdbtnAuto.Checked = True Then

                objOleDbCommand.CommandText = "SELECT * FROM [Sheet1$]"

            ElseIf rdbtnLastRow.Checked = True Then

                ls_str = "SELECT Top "

                ' The header is sheet row 1, so last data row N needs TOP N-1. For a last row of
                ' 10, TOP 9 returns sheet rows 2 to 10. Val reads the leading number from the
                ' text.
                ll_row = Val(txtLastRowNumber.Text) - 1

                ls_str = ls_str + CStr(ll_row) + " * FROM [Sheet1$]"

                objOleDbCommand.CommandText = ls_str

            End If

            objOleDbDataAdapter.SelectCommand = objOleDbCommand

            Try

                ' Fill opens and closes the connection itself, since it was never opened here.
                objOleDbDataAdapter.Fill(oDataSet, "sheet1")

                grdEnquiry.DataSource = oDataSet

                grdEnquiry.DataMember = "sheet1"

                wp_AddTableStyles()

                btnImport.Enabled = False

                btnSave.Enabled = True

                ' An empty sheet still binds an empty grid and enables Save; the message only
                ' informs the user.
                If oDataSet.Tables(0).Rows.Count = 0 Then

                    MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")

                    Exit Sub

                End If

            Catch err As Exception

                MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")

            Finally

                sConnectionString = Nothing

            End Try

        Catch err As Exception

            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Only records the chosen path; reading and checking happen later in btnUpload_Click. If the
    ''' dialog is cancelled, FileName is empty, so the path box is cleared and Upload will ask for a
    ''' file.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Dim ToFileName As String
        Dim obJFOpen As New OpenFileDialog

        Try

            obJFOpen.Filter = "Excel Document (*.xls)|*.xls"

            obJFOpen.ShowDialog()

            ToFileName = obJFOpen.FileName.ToString

            txtSelectFileName.Text = ToFileName
            errProvider.SetError(btnImport, "")

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            obJFOpen = Nothing
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try

            Call wp_Save()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Starts the batched insert. A trial licence gets a message and no upload. Otherwise, after
    ''' wf_IsValid passes and the grid is not empty, frmUploadLeadDetails is shown modally to pick
    ''' the employee and team for every row. Only if it reports OK are the input controls locked and
    ''' Tmrupload enabled; its ticks then call wp_SaveBatch until the grid is empty.
    ''' </summary>
    Private Sub wp_Save()
        Try

            Dim ofrmUploadLeadDetails As frmUploadLeadDetails

            If lg_LicenseType = eLicenseType.Free_Trial Then
                MsgBox("Upload option is not available in Trial Edition." & vbNewLine & "Upload option would be enabled on purchase of license" & vbNewLine & "Contact Galbetia or mail us at sales@galbetia.com for more details", MsgBoxStyle.Critical, "SalesTracker")
                btnUpload.Enabled = True
            Else
                If wf_IsValid() = True Then
                    Wl_totalCount = grdEnquiry.RowCount
                    If Wl_totalCount = 0 Then
                        MsgBox("No data found", MsgBoxStyle.Exclamation, "SalesTracker")
                        Exit Sub
                    Else
                        ofrmUploadLeadDetails = New frmUploadLeadDetails
                        ofrmUploadLeadDetails.pCallingFrm = CallingFrm
                        ofrmUploadLeadDetails.ShowDialog()
                        ' The IDs are copied whether or not OK was pressed, but they are used only
                        ' once the timer starts.
                        wl_EmpID = ofrmUploadLeadDetails.pEmpID
                        wl_TeamID = ofrmUploadLeadDetails.pTeamID
                        If ofrmUploadLeadDetails.pIsOkAction = True Then
                            lbluploadingstatus.Visible = True
                            ' The label starts at 0 out of the captured total, and each batch
                            ' updates it.
                            lbluploadingstatus.Text = "Uploading please wait :" + "0/" + CStr(Wl_totalCount)
                            rdbtnAuto.Enabled = False
                            rdbtnLastRow.Enabled = False
                            txtLastRowNumber.Enabled = False
                            Tmrupload.Enabled = True
                            btnNew.Enabled = False
                            cboTeam.Enabled = False
                            cboEmployee.Enabled = False
                            btnSave.Enabled = False
                            btnUpload.Enabled = False
                        End If
                        ofrmUploadLeadDetails.Dispose()
                    End If
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            Call wp_Close()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closing the form runs both Closing handlers below, which clear the shared references to this
    ''' form.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the title from CallingFrm each time the client size changes. An unknown caller passes
    ''' an empty title to gp_SetFormTitle.
    ''' </summary>
    Private Sub frmUploadEnquiry_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Dim ls_title As String = ""
        Try

            Select Case CallingFrm
                Case "My"
                    ls_title = "My Upload Lead"
                Case "Team"
                    ls_title = "Team Upload Lead"
                Case "Organization"
                    ls_title = "Organization Upload Lead"
            End Select

            gp_SetFormTitle(Me, ls_title)

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation before closing. Ctrl+N, Ctrl+P and Ctrl+U run New, Save and the
    ''' lead template only while the matching button is enabled and visible, so the shortcuts follow
    ''' the same rights as the buttons.
    ''' </summary>
    Private Sub frmUploadEnquiry_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_response As Long
        Try
            If e.KeyValue = Keys.Escape Then
                ll_response = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SalesTracker")
                If ll_response = vbYes Then
                    Call wp_Close()
                End If
            End If
            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.N
                        If btnNew.Enabled = True And btnNew.Visible = True Then
                            wp_New()
                        End If
                    Case Keys.Control Or Keys.P
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If
                    Case Keys.Control Or Keys.U
                        If btnuploadformat.Enabled = True And btnuploadformat.Visible = True Then
                            wp_UploadFormat_Enquiry()
                        End If
                End Select
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. The date limit and combos are set first, then wp_SetControlEdition fills
    ''' the column map and layout before any upload can run. Checking Auto selects whole-sheet mode,
    ''' and Save stays disabled until a file is loaded.
    ''' </summary>
    Private Sub frmUploadEnquiry_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Cursor = Cursors.WaitCursor
            Me.Text = ""
            lbluploadingstatus.Text = ""

            wp_setMaxDate()

            wp_Fill_Onload()

            Call wp_SetControlEdition()

            lblWarning.Text = "Warning!!! Upload supports predefined format as prescribed by Galbetia. For more details visit www.galbetia.com OR contact support@galbetia.com."

            txtSelectFileName.Text = ""

            btnImport.Focus()

            rdbtnAuto.Checked = True

            wp_SetIcon()
            btnSave.Enabled = False

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Only editions other than Enterprise fill the employee combo here; the Enterprise branch does
    ''' nothing.
    ''' </summary>
    Private Sub wp_Fill_Onload()

        Try
            If lg_Edition = CType(enumEdition.Enterprise, Integer) Then

            Else
                wpFillEmployeeCombo()
            End If

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the team combo with at most one active team of the current employee, plus a row 0
    ''' named - NO TEAM -. With more than one row the user may choose. With only the no-team row,
    ''' value 0 is selected and the combo is locked.
    ''' </summary>
    Private Sub wp_Fill_My_team()

        Try
            Dim ls_sql As String = ""
            Dim taTeams As New DataTable

            ls_sql = "SELECT top 1 t.tID,t.tName from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID WHERE temp.empID=" & gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            ls_sql = ls_sql + " UNION "
            ls_sql = ls_sql + "SELECT 0 AS tID, '- NO TEAM -' AS tName "
            ls_sql = ls_sql + " ORDER BY t.tName "

            taTeams = clsDataStore.Access.FillStatement(ls_sql)
            With cboTeam
                .DataSource = taTeams
                .ValueMember = "tID"
                .DisplayMember = "tName"
                .SelectedIndex = -1
                ' For example, an employee in an active team gets 2 rows and an enabled combo. An
                ' employee with no team gets 1 row, so value 0 is forced.
                If taTeams.Rows.Count > 1 Then
                    .Enabled = True
                Else
                    .SelectedValue = 0
                    .Enabled = False
                End If
            End With

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the team combo with active teams and leaves nothing selected. A row 0 for no team is
    ''' added only for the Organization caller.
    ''' </summary>
    Private Sub wp_Fill_Combo_Team()
        Dim ls_sql As String
        Dim toData As New DataTable
        Me.Cursor = Cursors.WaitCursor

        Try

            ls_sql = "SELECT tID,tName from Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True)

            'To include unassigned like -No Team - ,while add employee nor including unassigned like -No Team - .So we wrote this cindition
            If CallingFrm = "Organization" Then
                ls_sql = ls_sql + " UNION SELECT '0',' - NO TEAM - '"
            End If


            toData = clsDataStore.Access.FillStatement(ls_sql)
            With cboTeam
                .DataSource = toData
                .ValueMember = "tID"
                .DisplayMember = "tName"
                .SelectedIndex = -1
            End With
            toData = Nothing

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Fills the employee combo with active, assignable employees for a team, plus a row 0 shown as
    ''' - UNASSIGNED -, sorted by name. For the Organization caller with team 0, it lists employees
    ''' who neither belong to a team nor own one. Otherwise it lists the team's members and its
    ''' owner, whose name gets a leading space and an (Owner) suffix.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_By_TeamID(ByVal TeamId As Long)
        Dim ls_sql As String
        Dim toData As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try

            ' The two outer joins with IS NULL checks keep only employees with no TeamEmployee row
            ' and no Team they own.
            If CallingFrm = "Organization" And TeamId = 0 Then
                ls_sql = "SELECT emp.empid, emp.empName " & _
                         "FROM  " & _
                         "(Employee AS emp LEFT JOIN TeamEmployee AS te ON emp.empID = te.empID)  " & _
                         "LEFT JOIN Team AS t " & _
                         "ON emp.empID = t.empID  " & _
                         "WHERE te.teID IS NULL AND t.tID IS NULL AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            Else

                ls_sql = "SELECT te.empID, emp.empName FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID)" & _
                         " LEFT JOIN Team ON Team.tID= te.tID" & _
                         " WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

                ' UNION drops rows that are identical in both columns. The owner's altered name
                ' keeps the owner row distinct from a member row for the same person.
                ls_sql = ls_sql + "UNION select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" & " FROM Team as t " & _
                                 "LEFT JOIN Employee AS emp " & _
                                 "ON emp.empID=t.empID where t.tid= " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            End If

            ls_sql = ls_sql + " UNION SELECT '0',' - UNASSIGNED - ' FROM TeamEmployee"
            ls_sql = ls_sql + " order by emp.empName "

            toData = clsDataStore.Access.FillStatement(ls_sql)
            With cboEmployee
                .DataSource = toData
                .ValueMember = "empID"
                .DisplayMember = "empName"
                .SelectedIndex = -1
            End With
            toData = Nothing
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the general shared reference to this form when it closes. This runs alongside
    ''' frmUploadEnquiry_Closing.
    ''' </summary>
    Private Sub frmUploadCustomer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.ObjFrmUploadEnquiry = Nothing
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared reference kept for this caller, so ObjectForm no longer points at a closed
    ''' form. An unknown caller clears none.
    ''' </summary>
    Private Sub frmUploadEnquiry_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            Select Case CallingFrm
                Case "My"
                    ObjectForm.ObjFrmUploadEnquiry_My = Nothing
                Case "Team"
                    ObjectForm.ObjFrmUploadEnquiry_Team = Nothing
                Case "Organization"
                    ObjectForm.ObjFrmUploadEnquiry_Org = Nothing
            End Select
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For a paid licence, the upload date can be no later than the earlier of today and the
    ''' licence expiry. For example, an expiry last month caps the picker at that date. A trial
    ''' licence keeps the picker's existing limit.
    ''' </summary>
    Private Sub wp_setMaxDate()
        Me.Cursor = Cursors.WaitCursor
        Try

            If Not lg_LicenseType = eLicenseType.Free_Trial Then
                If CDate(og_License.ExpiryDate) < Today.Date Then
                    dtpDate.MaxDate = CDate(og_License.ExpiryDate)
                Else
                    dtpDate.MaxDate = Today.Date
                End If
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call wp_New()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns the form to its empty state. It unbinds the grid, clears the file path, row number
    ''' and errors, and reapplies wp_SetControlEdition. It also re-enables the import and mode
    ''' controls that wp_Save and wp_SaveBatch lock.
    ''' </summary>
    Private Sub wp_New()
        Try
            grdEnquiry.DataSource = Nothing
            txtSelectFileName.Text = ""
            btnSave.Enabled = False
            txtLastRowNumber.Text = ""
            rdbtnAuto.Checked = True
            errProvider.SetError(txtLastRowNumber, "")
            cboEmployee.Enabled = True
            lbluploadingstatus.ForeColor = Color.Red
            lbluploadingstatus.Text = ""
            cboEmployee.SelectedIndex = -1
            wp_SetControlEdition()
            btnImport.Enabled = True
            btnImport.Focus()
            btnUpload.Enabled = True
            errProvider.SetError(btnImport, "")
            rdbtnAuto.Enabled = True
            rdbtnLastRow.Enabled = True
            txtLastRowNumber.Enabled = True
            errProvider.SetError(cboEmployee, "")
            errProvider.SetError(cboTeam, "")
            cboEmployee.SelectedIndex = -1
            ' Unbinding the employee combo leaves it empty until a team selection or another fill
            ' repopulates it.
            cboEmployee.DataSource = Nothing

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs on every change of Auto's checked state, including when it is cleared by choosing the
    ''' row option. It turns the row box off, re-enables Import and clears the row error.
    ''' </summary>
    Private Sub rdbtnAuto_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbtnAuto.CheckedChanged
        Try
            txtLastRowNumber.Enabled = False
            btnImport.Enabled = True
            errProvider.SetError(txtLastRowNumber, "")
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub rdbtnLastRow_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbtnLastRow.CheckedChanged
        Try
            txtLastRowNumber.Enabled = True
            txtLastRowNumber.Focus()
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Disables Import until the text is a whole, non-negative number. Empty text is not numeric,
    ''' 1.5 is stopped by the dot, -3 by the minus sign, and 12 passes.
    ''' </summary>
    Private Sub txtLastRowNumber_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLastRowNumber.TextChanged
        Try
            If Not IsNumeric(txtLastRowNumber.Text) Then
                errProvider.SetError(txtLastRowNumber, "Please enter numeric data")
                btnImport.Enabled = False
            ElseIf txtLastRowNumber.Text.Contains(".") Then
                errProvider.SetError(txtLastRowNumber, "Please dont enter '.'")
                btnImport.Enabled = False
            ElseIf txtLastRowNumber.Text.Contains("-") Then
                errProvider.SetError(txtLastRowNumber, "Please dont enter '-'")
                btnImport.Enabled = False
            Else
                errProvider.SetError(txtLastRowNumber, "")
                btnImport.Enabled = True
            End If
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only for user choices, so setting DataSource or SelectedIndex
    ''' in code does not overwrite the stored ID.
    ''' </summary>
    Private Sub cboEmployee_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEmployee.SelectionChangeCommitted
        Try
            wl_EmpID = CLng(cboEmployee.SelectedValue)
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the file into the grid in four steps. It needs a path, then runs the header check
    ''' (which opens Excel), then wp_Fillgrid in whole-sheet or row-limit mode, then
    ''' wf_DataValidation to decide whether Save is enabled. A failed header check stops before any
    ''' data is read.
    ''' </summary>
    Private Sub btnUpload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUpload.Click
        Try
            If txtSelectFileName.Text = "" Then
                MsgBox("Please select the file", MsgBoxStyle.Critical, "SalesTracker")
                errProvider.SetError(btnImport, "Please select the file")
                Exit Sub
            End If

            If wf_HeaderValidation() Then
                If rdbtnAuto.Checked = True Then
                    If txtSelectFileName.Text <> "" Then
                        wp_Fillgrid(txtSelectFileName.Text)
                    End If
                ElseIf rdbtnLastRow.Checked = True Then
                    If Not IsNumeric(txtLastRowNumber.Text) Then
                        errProvider.SetError(txtLastRowNumber, "Please enter numeric data")
                        Exit Sub
                    ElseIf txtLastRowNumber.Text <= 1 Then
                        errProvider.SetError(txtLastRowNumber, "Last row should be greater than 1")
                        Exit Sub
                    Else
                        errProvider.SetError(txtLastRowNumber, "")
                        If txtSelectFileName.Text <> "" And IsNumeric(txtLastRowNumber.Text) = True Then
                            wp_Fillgrid(txtSelectFileName.Text)
                        End If
                    End If
                End If

                ' Overrides the Save state set by wp_Fillgrid. Any row missing a Name keeps Save
                ' off until a new file is loaded.
                If wf_DataValidation() Then
                    btnSave.Enabled = True
                Else
                    btnSave.Enabled = False
                End If
            End If

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the enquiry template from the Uploads folder into a fixed temporary folder and opens
    ''' it. The Enterprise edition takes the install path from sl_ApplicationPath; other editions
    ''' take it from wf_ReadINI.
    ''' </summary>
    Private Sub btnuploadsample_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnuploadsample.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ls_Path As String
            Dim ls_file As String
            ls_Path = "C:\Temp\SalesTracker"
            If Directory.Exists(ls_Path) = False Then
                Directory.CreateDirectory(ls_Path)
            End If

            ls_file = ls_Path + "\Enquiry Format.xls"

            If lg_Edition = CType(enumEdition.Enterprise, Integer) Then
                ' File.Copy without overwrite fails when the target exists, so an older copy is
                ' deleted first.
                If File.Exists(ls_file) = True Then
                    File.Delete(ls_Path & "\Enquiry Format.xls")
                    File.Copy(sl_ApplicationPath & "\Uploads\Enquiry Format.xls", ls_Path & "\Enquiry Format.xls")
                Else
                    File.Copy(sl_ApplicationPath & "\Uploads\Enquiry Format.xls", ls_Path & "\Enquiry Format.xls")
                End If
            Else
                If File.Exists(ls_file) = True Then
                    File.Delete(ls_Path & "\Enquiry Format.xls")
                    File.Copy(wf_ReadINI() & "\Uploads\Enquiry Format.xls", ls_Path & "\Enquiry Format.xls")
                Else
                    File.Copy(wf_ReadINI() & "\Uploads\Enquiry Format.xls", ls_Path & "\Enquiry Format.xls")
                End If
            End If


            wp_OpenExcelDoc(ls_file)

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the icon and tooltip for the caller; an unknown value leaves the icon unchanged.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case CallingFrm
                Case "My"
                    tspIcon.Image = My.Resources.MyMenu2018
                    tspIcon.ToolTipText = "My"
                Case "Team"
                    tspIcon.Image = My.Resources.Team2022
                    tspIcon.ToolTipText = "Team"
                Case "Organization"
                    tspIcon.Image = My.Resources.OrgMenu2018a
                    tspIcon.ToolTipText = "Organization"
            End Select

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the file through the shell with UseShellExecute, so the program registered for .xls
    ''' opens it, maximized. This method does not wait for that program.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try

            ' Create a new Process object.
            Dim build As New Process()

            ' Create a new ProcessStartInfo object.
            Dim startInfo As New ProcessStartInfo(File)

            startInfo.UseShellExecute = True

            ' Use startInfo object to set properties of the
            ' launched excel file. 
            startInfo.WindowStyle = ProcessWindowStyle.Maximized

            'Set the new start information for the build process.
            build.StartInfo = startInfo

            ' Launch the new process.
            Process.Start(startInfo)

            build.Dispose()

            startInfo = Nothing

            GC.Collect()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each tick saves one batch. wp_SaveBatch turns the timer off while it works and back on only
    ''' if rows remain.
    ''' </summary>
    Private Sub Tmrupload_Tick(sender As System.Object, e As System.EventArgs) Handles Tmrupload.Tick
        Me.Cursor = Cursors.WaitCursor
        Try

            wp_SaveBatch()

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Inserts up to five grid rows in one transaction, then removes them from the grid and updates
    ''' the progress label. Each field is checked for DBNull, passed through ReplaceSpecialChr and
    ''' cut to its column length before going into the INSERT text. The picked date, the current
    ''' time and the wl_EmpID and wl_TeamID pair are added to each row. On any error the deleted
    ''' rows are restored, the transaction is rolled back and Save is re-enabled, with the timer
    ''' left off.
    ''' </summary>
    Private Sub wp_SaveBatch()

        Dim oDt As New DataTable
        Dim ldt_uploaddate As String = String.Empty
        Dim ls_info As String = String.Empty
        Dim ls_Name As String = String.Empty
        Dim ls_ContactPerson As String = String.Empty
        Dim ls_Address As String = String.Empty
        Dim ls_TelephoneNo As String = String.Empty
        Dim ls_MobileNo As String = String.Empty
        Dim ls_Email As String = String.Empty
        Dim ls_Website As String = String.Empty
        Dim ls_Notes As String = String.Empty
        Dim ll_count As Integer
        ' A new transaction object is created for each call, so each batch commits or rolls back
        ' on its own.
        Dim otrans As New clsDataStore.Access.Transaction
        Dim oDs As DataSet
        Dim oDr As DataRow
        Dim ll_rowcount As Integer
        Try

            oDs = CType(grdEnquiry.DataSource, DataSet)
            ' Turning the timer off first stops another tick from starting a batch while this one
            ' is still inserting.
            Me.Tmrupload.Enabled = False
            ' With an empty grid the method does nothing and the timer stays off.
            If grdEnquiry.RowCount > 0 Then
                otrans.BeginTransaction()
                For Each oDr In oDs.Tables(0).Rows
                    ' The date comes from the picker as yyyy-MM-dd and the time from the clock as
                    ' HH:mm, both quoted as SQL literals.
                    ldt_uploaddate = "'" & Format(dtpDate.Value, "yyyy-MM-dd") & "'"
                    ls_info = "'" & Format(Now, "HH:mm") & "'"


                    If IsDBNull(oDr.Item("Name")) Then
                        ls_Name = ""
                    Else
                        ls_Name = CType(oDr.Item("Name"), String)
                        ls_Name = ReplaceSpecialChr(ls_Name)
                        ' Mid keeps at most the first 100 characters; shorter text is unchanged.
                        ls_Name = Mid(ls_Name, 1, 100)

                    End If

                    If IsDBNull(oDr.Item("ContactPerson")) Then
                        ls_ContactPerson = ""
                    Else
                        ls_ContactPerson = CType(oDr.Item("ContactPerson"), String)
                        ls_ContactPerson = ReplaceSpecialChr(ls_ContactPerson)
                        ls_ContactPerson = Mid(ls_ContactPerson, 1, 50)
                    End If

                    If IsDBNull(oDr.Item("Address")) Then
                        ls_Address = ""
                    Else
                        ls_Address = CType(oDr.Item("Address"), String)
                        ls_Address = ReplaceSpecialChr(ls_Address)
                        ls_Address = Mid(ls_Address, 1, 250)
                    End If

                    If IsDBNull(oDr.Item("TelephoneNo")) Then
                        ls_TelephoneNo = ""
                    Else
                        ls_TelephoneNo = CType(oDr.Item("TelephoneNo"), String)
                        ls_TelephoneNo = ReplaceSpecialChr(ls_TelephoneNo)
                        ls_TelephoneNo = Mid(ls_TelephoneNo, 1, 250)
                    End If

                    ' The mobile number is kept for editions 1, 3, 4, 5 and 7. Edition 6 and any
                    ' other value insert an empty string.
                    Select Case lg_Edition
                        Case 1, 3, 4, 5, 7
                            If IsDBNull(oDr.Item("MobileNo")) Then
                                ls_MobileNo = ""
                            Else
                                ls_MobileNo = CType(oDr.Item("MobileNo"), String)
                                ls_MobileNo = ReplaceSpecialChr(ls_MobileNo)
                                ls_MobileNo = Mid(ls_MobileNo, 1, 250)
                            End If
                        Case 6
                            ls_MobileNo = ""
                    End Select

                    If IsDBNull(oDr.Item("Email")) Then
                        ls_Email = ""
                    Else
                        ls_Email = CType(oDr.Item("Email"), String)
                        ls_Email = ReplaceSpecialChr(ls_Email)
                        ls_Email = Mid(ls_Email, 1, 250)
                    End If

                    If IsDBNull(oDr.Item("Website")) Then
                        ls_Website = ""
                    Else
                        ls_Website = CType(oDr.Item("Website"), String)
                        ls_Website = ReplaceSpecialChr(ls_Website)
                        ls_Website = Mid(ls_Website, 1, 50)
                    End If

                    If IsDBNull(oDr.Item("Notes")) Then
                        ls_Notes = ""
                    Else
                        ls_Notes = CType(oDr.Item("Notes"), String)
                        ls_Notes = ReplaceSpecialChr(ls_Notes)
                        ' The notes limit depends on the edition: 250 for 4, 500 for 7 and 1000
                        ' for 5. Other editions insert the full text.
                        Select Case lg_Edition
                            Case 4
                                ls_Notes = Mid(ls_Notes, 1, 250)
                            Case 7
                                ls_Notes = Mid(ls_Notes, 1, 500)
                            Case 5
                                ls_Notes = Mid(ls_Notes, 1, 1000)
                        End Select

                    End If

                    ll_count = CType(otrans.InsertStatement("INSERT INTO Enquiry(enqDate,enqTime,enqName,enqContactPerson,enqAddress,enqTelephone,enqMoblie,enqEmail,enqWebsite, enqRemarks,empID, tID) VALUES (" + ldt_uploaddate + "," + ls_info + ",'" + ls_Name + "','" + ls_ContactPerson + "','" + ls_Address + "','" + ls_TelephoneNo + "','" + ls_MobileNo + "','" + ls_Email + "','" + ls_Website + "','" + ls_Notes + "'," + CStr(wl_EmpID) + "," + CStr(wl_TeamID) + ")"), Integer)
                    ' Delete only marks the row; it stays in the table until AcceptChanges, so
                    ' indexes 0 to 4 line up with the rows the loop visits. After AcceptChanges
                    ' the remaining rows move to the front, so each batch starts again at index 0.
                    oDs.Tables(0).Rows(ll_rowcount).Delete()
                    ll_rowcount = ll_rowcount + 1
                    ' Five rows per tick, so a 12-row sheet takes three ticks of 5, 5 and 2 rows.
                    If ll_rowcount = 5 Then
                        Exit For
                    End If
                Next
                ' The commit comes before AcceptChanges, so the grid drops rows only once their
                ' inserts are committed.
                otrans.CommitTransaction()
                oDs.AcceptChanges()

                Dim Ln_Count As Long = CLng(oDs.Tables(0).Rows.Count)
                ' Progress is rows done out of the starting total, so 12 rows with 7 left shows
                ' 5/12.
                Dim Ln_dif As Long = CLng(Val(Wl_totalCount) - Val(Ln_Count))
                If Ln_Count = 0 Then
                    lbluploadingstatus.Text = "Lead uploaded sucessfully"
                Else
                    lbluploadingstatus.Text = "Uploading please wait :" + CStr(Ln_dif) + "/" + CStr(Wl_totalCount)
                End If

                If oDs.Tables(0).Rows.Count > 0 Then
                    Tmrupload.Enabled = True
                Else
                    ' With all rows saved, the grid is unbound and only New stays enabled, so a
                    ' further upload starts from wp_New.
                    MsgBox("Lead uploaded sucessfully", MsgBoxStyle.Information, "SalesTracker")
                    btnUpload.Enabled = False
                    lbluploadingstatus.Visible = True
                    lbluploadingstatus.ForeColor = Color.Black
                    grdEnquiry.DataSource = Nothing
                    btnSave.Enabled = False
                    btnImport.Enabled = False
                    btnNew.Enabled = True
                    txtSelectFileName.Enabled = False
                End If

            End If

        Catch ex As Exception
            ' RejectChanges brings back the rows deleted in this batch, so the grid still shows
            ' everything not yet committed.
            If oDs IsNot Nothing Then oDs.RejectChanges()
            btnSave.Enabled = True
            btnNew.Enabled = True
            otrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            oDt = Nothing
            oDr = Nothing
            ll_count = 0
        End Try
    End Sub

    Private Sub btnuploadformat_Click(sender As System.Object, e As System.EventArgs) Handles btnuploadformat.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_UploadFormat_Enquiry()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Copies the ST-Lead.xls template from the install Uploads folder into the fixed temporary
    ''' folder, deleting an earlier copy first, and opens it. The button and Ctrl+U both use it.
    ''' </summary>
    Private Sub wp_UploadFormat_Enquiry()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Path As String
            Dim ls_file As String
            ls_Path = "C:\Temp\SalesTracker"
            If Directory.Exists(ls_Path) = False Then
                Directory.CreateDirectory(ls_Path)
            End If
            ls_file = ls_Path + "\ST-Lead.xls"
            If File.Exists(ls_file) = True Then
                File.Delete(ls_Path & "\ST-Lead.xls")
                File.Copy(sl_ApplicationPath & "\Uploads\ST-Lead.xls", ls_Path & "\ST-Lead.xls")
            Else
                File.Copy(sl_ApplicationPath & "\Uploads\ST-Lead.xls", ls_Path & "\ST-Lead.xls")
            End If
            wp_OpenExcelDoc(ls_file)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Constructor "

    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Set after InitializeComponent because TlStrip exists only once the designer code has
        ' built it.
        TlStrip.Renderer = New ClsToolbarRenderer
        'Add any initialization after the InitializeComponent() call.

    End Sub

#End Region

#Region " Public Properties "

    ''' <summary>
    ''' Caller kind, expected to be "My", "Team" or "Organization". It must be set before the form
    ''' loads because Load uses it for layout and icon; any other value matches no Select Case
    ''' branch.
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
    ''' Stores the chosen team ID for the insert. For the Organization caller it also refills the
    ''' employee combo with that team's assignable people.
    ''' </summary>
    Private Sub cboTeam_SelectionChangeCommitted(sender As System.Object, e As System.EventArgs) Handles cboTeam.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            wl_TeamID = CLng(cboTeam.SelectedValue)

            If CallingFrm = "Organization" Then
                Call wp_Fill_Combo_Employee_By_TeamID(wl_TeamID)
            End If

        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Form Sub-Routines"

    ''' <summary>
    ''' Shows the lead details dialog and copies its employee and team IDs without checking whether
    ''' OK was pressed.
    ''' </summary>
    Private Sub wp_UploadDetails()
        Try
            Dim ofrmUploadLeadDetails As frmUploadLeadDetails
            ofrmUploadLeadDetails = New frmUploadLeadDetails
            ofrmUploadLeadDetails.pCallingFrm = CallingFrm
            ofrmUploadLeadDetails.ShowDialog()
            wl_EmpID = ofrmUploadLeadDetails.pEmpID
            wl_TeamID = ofrmUploadLeadDetails.pTeamID
        Catch err As Exception
            MsgBox(err.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

End Class
