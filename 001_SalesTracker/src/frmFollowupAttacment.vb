' Lets the user pick a local file, checks its size against a limit and records it as an attachment
' of one enquiry, either as an ea... row in EnquiryAttachment or as an ef... row in EnquiryFTP,
' chosen by IsFTP. Before saving, the caller must set the enquiry id, the shared attachment
' DataTable, the IsFTP flag and the matching control-panel object. Load checks rights, fills the
' attachment-type list, then adapts the layout and the remark length to the edition. Browsing
' stores the accepted path in txtFileName and its size in wd_FileSize. Saving adds a row to the
' shared table, inserts the database row in a transaction, passes the file to the control-panel
' object and commits, undoing both table and transaction if any step throws.
#Region " Imports "

Imports Microsoft.VisualBasic
Imports System
Imports System.IO
Imports System.Security.Cryptography
Imports System.Net
Imports System.Resources
Imports System.EventArgs
Imports System.ComponentModel
Imports System.Windows.Forms
#End Region

Public Class frmFollowupAttacment
    Implements ITransaction
    ''' <summary>
    ''' Enquiry id, written through both pEnquiryID and StaticID and reset to zero on close; it goes
    ''' into every inserted row and is passed to AddFile.
    ''' </summary>
    Private wl_enqId As Long
    ''' <summary>
    ''' Table owned by the caller: wp_Save searches it for duplicates and appends the new row to it,
    ''' so the caller sees the attachment without reloading. It must be set before saving, because
    ''' wp_Save calls NewRow on it before anything else.
    ''' </summary>
    Private dt_FollowUpAttachment As DataTable
    ''' <summary>
    ''' Full local path of the file being saved, set in wp_Save just before the upload call.
    ''' </summary>
    Private ws_FileFrom As String
    ''' <summary>
    ''' Picks the column set (ea... or ef...), the table and the control-panel object; the matching
    ''' pCpAttachment or pCpAttachmentS must be set, or browsing and saving throw.
    ''' </summary>
    Private wb_IsFTP As Boolean
    Private wb_EnableAttachment As Boolean
    Private ws_AttachmentPath As String
    Private wo_cpAttachment As clsControlPanel.Attachment
    Private wo_cpAttachmentS As clsControlPanel.AttachmentS
    ''' <summary>
    ''' Size in MB of the last accepted file, rounded to four places by wf_GetFileSizeInMB.
    ''' </summary>
    Private wd_FileSize As Double

    Public Property pEnquiryID() As Long
        Get
            Return wl_enqId
        End Get
        Set(ByVal Value As Long)
            wl_enqId = Value
        End Set
    End Property

    ''' <summary>
    ''' Second name for the same enquiry id field; setting either property changes both.
    ''' </summary>
    Public Property StaticID() As Long
        Get
            Return wl_enqId
        End Get
        Set(ByVal Value As Long)
            wl_enqId = Value
        End Set
    End Property

    Public Property dt_FollowUpEnqAttachment() As DataTable
        Get
            Return Me.dt_FollowUpAttachment
        End Get
        Set(ByVal Value As DataTable)
            dt_FollowUpAttachment = Value
        End Set
    End Property

    Public Property IsFTP() As Boolean
        Get
            Return wb_IsFTP
        End Get
        Set(ByVal Value As Boolean)
            wb_IsFTP = Value
        End Set
    End Property

    Public Property pCpAttachment() As clsControlPanel.Attachment
        Get
            Return wo_cpAttachment
        End Get
        Set(ByVal Value As clsControlPanel.Attachment)
            wo_cpAttachment = Value
        End Set
    End Property

    Public Property pCpAttachmentS() As clsControlPanel.AttachmentS
        Get
            Return wo_cpAttachmentS
        End Get
        Set(ByVal Value As clsControlPanel.AttachmentS)
            wo_cpAttachmentS = Value
        End Set
    End Property

#Region "ITransaction Implementation"

    ''' <summary>
    ''' Only requires a non-blank file name after trimming; the attachment type is optional, since
    ''' wp_Save stores type 0 when nothing is selected. If an exception is caught, the function
    ''' returns its default, False, after the message.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False

                errProvider.SetError(txtFileName, "Please Browse FileName To Attach.")
                txtFileName.Focus()
                Return False
            Else
                errProvider.SetError(txtFileName, "")
                wf_Isvalid = True
                Exit Function
            End If
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    ''' <summary>
    ''' Loads only active entries under the attachment-type parent, sorted by name, as display text
    ''' usrcName and value usrcID; the refresh button calls it again.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            'fill Attachment Type
            Dim ws_SQL As String = " SELECT usrcID,usrcName FROM usrChild WHERE usrpID =" & modLogin.eUsrParent.AttachmentType & "" & _
                                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName"

            cboAttachmentType.DataSource = clsDataStore.Access.FillStatement(ws_SQL)
            cboAttachmentType.DisplayMember = "usrcName"
            cboAttachmentType.ValueMember = "usrcID"

            ' Selecting index 0 and then -1 leaves the bound list with no selection, so the type
            ' stays blank until the user picks one.
            If cboAttachmentType.Items.Count > 0 Then
                cboAttachmentType.SelectedIndex = 0
                cboAttachmentType.SelectedIndex = -1
            End If

        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

#End Region

    ''' <summary>
    ''' Escape asks for confirmation before closing. Ctrl+S saves only while the Save button is both
    ''' enabled and visible, so the shortcut follows the same rule as the button.
    ''' </summary>
    Private Sub frmFollowupAttacment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim lg_Res_Close As Long
                lg_Res_Close = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, gc_ProductName)
                If lg_Res_Close = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    ' KeyData holds the key together with all modifiers, so only Ctrl+S matches;
                    ' Ctrl+Shift+S does not.
                    Case (Keys.Control Or Keys.S)
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If
                End Select
            End If
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Divides the byte length by 1048576 (2^20) and rounds to four places; for example 1,500,000
    ''' bytes gives 1.43051… and returns 1.4305. If the file cannot be read, the message is shown
    ''' and the function returns 0.
    ''' </summary>
    Private Function wf_GetFileSizeInMB(ByVal filename As String) As Decimal
        Try

            Dim fi As New FileInfo(filename)
            Dim wd_BigNum As Decimal

            wd_BigNum = fi.Length
            wd_BigNum = wd_BigNum / 1048576 'convert to MB
            wd_BigNum = Math.Round(wd_BigNum, 4)
            Return wd_BigNum
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Function

    ''' <summary>
    ''' Order matters: rights first, then the type list, then the edition layout and the remark
    ''' limit that rely on the controls being in place.
    ''' </summary>
    Private Sub frmFollowupAttacment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor

            wp_CheckRightsOnLoad()

            wp_Fill()
            wp_SetEdition()
            wp_SetRemarkLength()

        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Remark limit per edition: Standard 250, Premium 500, Enterprise and Lite 1000; any other
    ''' value keeps the designer limit. The counter then reads, for example, 0/250.
    ''' </summary>
    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Standard
                    txtAttachRemarks.MaxLength = 250
                Case enumEdition.Premium
                    txtAttachRemarks.MaxLength = 500
                Case enumEdition.Enterprise
                    txtAttachRemarks.MaxLength = 1000
                Case enumEdition.Lite
                    txtAttachRemarks.MaxLength = 1000
            End Select
            lblNotesCount.Text = CStr(txtAttachRemarks.Text.Length) & "/" & CStr(txtAttachRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only Lite changes anything: it hides the type combo and its two buttons, moves the file and
    ''' remark controls up and shrinks the form to 369 pixels. With the combo hidden no type is ever
    ''' chosen, so saves store type 0 and an empty Document Type.
    ''' </summary>
    Private Sub wp_SetEdition()
        Try
            Select Case lg_Edition
                Case enumEdition.Lite
                    lblAttcombo.Visible = False
                    cboAttachmentType.Visible = False
                    btnAddLinkType.Visible = False
                    btnRefreshLinkType.Visible = False
                    Label7.Location = New Point(19, 111)
                    txtFileName.Location = New Point(125, 103)
                    btnOpenDialogBox.Location = New Point(375, 107)
                    lblRemarks.Location = New Point(19, 142)
                    txtAttachRemarks.Location = New Point(125, 132)
                    lblNotesCount.Location = New Point(122, 280)
                    Me.Height = 369
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the enquiry id and the shared reference to this form whenever it closes, including
    ''' after a successful save.
    ''' </summary>
    Private Sub frmFollowupAttacment_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_enqId = 0
            ObjFrmFollowupAttachment = Nothing
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves FileName empty, so nothing changes. Otherwise the size in MB is
    ''' compared with pFileSize of whichever control-panel object IsFTP selects.
    ''' </summary>
    Private Sub btnOpenDialogBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ofd As New OpenFileDialog
            ofd.Filter = "All files(*.*)|*.*"
            ofd.ShowDialog()
            Dim ws_Msg As String = ""
            Dim ws_Msg_S As String = ""
            Dim ws_FileName As String = ofd.FileName.ToString
            ofd.Dispose()
            ' A rejected file keeps the previously accepted path and size. Because the size is
            ' rounded first, a 5,242,900-byte file (5.00002 MB) counts as 5.0000 and passes a 5 MB
            ' limit.
            If ws_FileName <> "" Then
                ' The size is kept in wd_FileSize and saved with the row, so it always belongs to
                ' the last file accepted.
                Dim wd_NewSize As Double = wf_GetFileSizeInMB(ws_FileName)
                If wb_IsFTP = False Then
                    ws_Msg = "Cannot Attach File." & vbNewLine & "Your selected file has exceeded the maximum limit of " & wo_cpAttachment.pFileSize & " MB." & vbNewLine & "For more details contact your system admin or Galbetia."
                    If wd_NewSize > wo_cpAttachment.pFileSize Then
                        MsgBox(ws_Msg, MsgBoxStyle.Critical, gc_ProductName)
                    Else
                        wd_FileSize = wd_NewSize
                        txtFileName.Text = ws_FileName
                    End If
                Else
                    ws_Msg_S = "Cannot Attach File." & vbNewLine & "Your selected file has exceeded the maximum limit of " & wo_cpAttachmentS.pFileSize & " MB." & vbNewLine & "For more details contact your system admin or Galbetia."
                    If wd_NewSize > wo_cpAttachmentS.pFileSize Then
                        MsgBox(ws_Msg_S, MsgBoxStyle.Critical, gc_ProductName)
                    Else
                        wd_FileSize = wd_NewSize
                        txtFileName.Text = ws_FileName
                    End If
                End If
            End If

        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Clears the error marker once the user commits a type choice.
    ''' </summary>
    Private Sub cboAttachmentType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAttachmentType.SelectionChangeCommitted
        Try
            errProvider.SetError(cboAttachmentType, "")
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Clears the file-name error as soon as the text changes, for example after a browse.
    ''' </summary>
    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged
        Try
            errProvider.SetError(txtFileName, "")
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Closes this form first, then opens or focuses the parameter form preset to the
    ''' attachment-type parent. The new type appears here only after the form is reopened or
    ''' refreshed. wp_CheckRightsOnLoad enables this button.
    ''' </summary>
    Private Sub btnAddLinkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLinkType.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                ' Close fires the Closing handler, which resets the enquiry id, but the code below
                ' still runs because Close returns normally.
                Me.Close()
                If IsNothing(ObjFrmParameter) Then
                    ObjFrmParameter = New SalesTracker.frmParameter
                    ObjFrmParameter.MdiParent = ow_Main
                    ObjFrmParameter.Show()
                    ObjFrmParameter.cboParaType.SelectedValue = modLogin.eUsrParent.AttachmentType
                    ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjFrmParameter.Focus()
                    ObjFrmParameter.cboParaType.SelectedValue = modLogin.eUsrParent.AttachmentType
                    ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the type list, for example after types were added in the parameter form; the
    ''' selection is cleared again.
    ''' </summary>
    Private Sub btnRefreshLinkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLinkType.Click
        Try
            wp_Fill()
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Save()
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' The new row and the transaction are created before the Try so the Catch can remove the row
    ''' and roll back whichever step failed.
    ''' </summary>
    Private Sub wp_Save()
        Dim ldr() As DataRow = Nothing
        Dim dr_UpdateWriter As DataRow = dt_FollowUpAttachment.NewRow
        Dim trans As New clsDataStore.Access.Transaction
        Me.Cursor = Cursors.WaitCursor
        Try

            If wf_Isvalid() = True Then
                Dim wl_WriterID As Long
                ' Only the bare file name is stored, so duplicates are found by name alone: files
                ' with the same name in different folders count as duplicates.
                Dim ls_FileNameOnly As String = System.IO.Path.GetFileName(txtFileName.Text)
                If dt_FollowUpAttachment.Rows.Count > 0 Then
                    If wb_IsFTP = False Then
                        ' Quotes are doubled to escape them in the DataTable filter, and rows with
                        ' IsDeleted set to True are skipped, so a name removed earlier can be
                        ' added again. The table must have an IsDeleted column.
                        ldr = dt_FollowUpAttachment.Select("eafilename = '" & ls_FileNameOnly.Replace("'", "''") & "' And IsDeleted=False")
                    Else
                        ldr = dt_FollowUpAttachment.Select("effilename = '" & ls_FileNameOnly.Replace("'", "''") & "' And IsDeleted=False")
                    End If

                    If ldr.Length > 0 Then
                        MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, gc_ProductName)
                        Me.Cursor = Cursors.Arrow
                        Exit Sub
                    End If
                End If
                If wb_IsFTP = False Then
                    dr_UpdateWriter!eaFileName = ls_FileNameOnly
                    dr_UpdateWriter!eaDate = dtpAttchement.Value.Date
                    ' With no type selected, the row gets id 0 and a blank Document Type display
                    ' value.
                    If IsNothing(cboAttachmentType.SelectedValue) Then
                        dr_UpdateWriter!eaType_UsrcID = 0
                        dr_UpdateWriter("Document Type") = ""
                    Else
                        dr_UpdateWriter!eaType_UsrcID = cboAttachmentType.SelectedValue
                        dr_UpdateWriter("Document Type") = cboAttachmentType.Text
                    End If
                    ' Quotes in the remark are doubled here because this value is later placed
                    ' into the INSERT text unchanged.
                    dr_UpdateWriter!eaRemarks = IIf(IsDBNull(Trim(txtAttachRemarks.Text.Replace("'", "''"))), "", Trim(txtAttachRemarks.Text.Replace("'", "''")))
                    ' Size from the last accepted browse, kept in wd_FileSize.
                    dr_UpdateWriter!eaFileSize = wd_FileSize
                    dr_UpdateWriter!enqID = wl_enqId

                Else
                    dr_UpdateWriter!efFileName = ls_FileNameOnly
                    dr_UpdateWriter!efDate = dtpAttchement.Value.Date
                    If IsNothing(cboAttachmentType.SelectedValue) Then
                        dr_UpdateWriter!efType_UsrcID = 0
                        dr_UpdateWriter("Document Type") = ""
                    Else
                        dr_UpdateWriter!efType_UsrcID = cboAttachmentType.SelectedValue
                        dr_UpdateWriter("Document Type") = cboAttachmentType.Text
                    End If
                    dr_UpdateWriter!efRemarks = IIf(IsDBNull(Trim(txtAttachRemarks.Text.Replace("'", "''"))), "", Trim(txtAttachRemarks.Text.Replace("'", "''")))
                    dr_UpdateWriter!efFileSize = wd_FileSize
                    dr_UpdateWriter!enqID = wl_enqId

                End If
                ' The row joins the shared table before the database insert; if anything later
                ' throws, the Catch removes it again.
                dt_FollowUpAttachment.Rows.Add(dr_UpdateWriter)

                If wb_IsFTP = False Then
                    If Not IsDBNull(dr_UpdateWriter("eafilename")) Then
                        ws_FileFrom = (txtFileName.Text.ToString)
                        ' The transaction opens only after the table change, so the insert and the
                        ' file copy share it.
                        trans.BeginTransaction()
                        ' The value returned by InsertStatement is written back as eaID. The date
                        ' uses yyyy-MM-dd and the size uses the invariant culture, so 1.4305 keeps
                        ' its decimal point even where the user's culture writes 1,4305.
                        wl_WriterID = trans.InsertStatement("INSERT INTO EnquiryAttachment(enqID,eaFileName,eaDate,eaType_usrcID,eaRemarks, eaFileSize)" & _
                                      " VALUES (" & _
                                      wl_enqId & ",'" & _
                                      ls_FileNameOnly.Replace("'", "''") & "','" & _
                                      Format(dr_UpdateWriter!eadate, "yyyy-MM-dd") & "'," & _
                                      dr_UpdateWriter!eatype_usrcid & ",'" & _
                                      dr_UpdateWriter!eaRemarks & "'," & _
                                      Convert.ToString(dr_UpdateWriter!eaFileSize, System.Globalization.CultureInfo.InvariantCulture) & ")")
                        dr_UpdateWriter!eaID = wl_WriterID
                        ' wp_Attachment shows its own errors and rethrows them, so the Catch below
                        ' rolls the insert back.
                        wp_Attachment()
                        ' Commits only after the file was handed to the control-panel object, so a
                        ' failed copy leaves no database row.
                        trans.CommitTransaction()
                    End If
                Else
                    If wb_IsFTP = True AndAlso Not IsDBNull(dr_UpdateWriter("effilename")) Then
                        ws_FileFrom = (txtFileName.Text.ToString)
                        trans.BeginTransaction()
                        ' Same steps as the non-FTP branch, using the ef... columns, the
                        ' EnquiryFTP table and efID.
                        wl_WriterID = trans.InsertStatement("INSERT INTO EnquiryFTP(enqID,efFileName,efDate,efType_usrcID,efRemarks,efFilesize) VALUES (" & _
                                    wl_enqId & ",'" & _
                                    ls_FileNameOnly.Replace("'", "''") & "','" & _
                                    Format(dr_UpdateWriter!efdate, "yyyy-MM-dd") & "'," & _
                                    dr_UpdateWriter!eftype_usrcid & ",'" & _
                                    dr_UpdateWriter!efRemarks & "'," & _
                                    Convert.ToString(dr_UpdateWriter!efFileSize, System.Globalization.CultureInfo.InvariantCulture) & ")")
                        dr_UpdateWriter!efID = wl_WriterID
                        ' wp_Attachment_S rethrows the exceptions it catches, so the Catch below
                        ' rolls the insert back.
                        wp_Attachment_S(ws_FileFrom)
                        trans.CommitTransaction()
                    End If
                End If
                ' On success the form closes; the new row stays in the caller's table.
                MsgBox("Attachment Saved", MsgBoxStyle.Information, gc_ProductName)
                ldr = Nothing
                dr_UpdateWriter = Nothing
                Me.Close()
            End If

        Catch myException As Exception
            ' Every failure rolls back and removes the row if it was added, so the shared table
            ' and the database stay in step.
            trans.RollbackTransaction()
            If dr_UpdateWriter IsNot Nothing AndAlso dr_UpdateWriter.RowState <> DataRowState.Detached Then
                dt_FollowUpAttachment.Rows.Remove(dr_UpdateWriter)
            End If
            ' When Err.Number is 5, the user is told to check the attachment settings and the form
            ' closes. Any other error shows its message and keeps the form open for another try.
            If Err.Number = 5 Then
                MsgBox("Please Check Attachment's Setting", MsgBoxStyle.Critical, gc_ProductName)
                Me.Close()
            Else
                MsgBox(myException.Message, MsgBoxStyle.Critical, gc_ProductName)
            End If
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Passes the full local path, the Lead module and the enquiry id to the non-FTP control-panel
    ''' object.
    ''' </summary>
    Private Sub wp_Attachment()
        Try
            wo_cpAttachment.AddFile(ws_FileFrom, clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqId)
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Reads prCanView for the enquiry-lead view module under the current profile and enables the
    ''' add-type button only when it is true. If the query or the conversion throws, the message is
    ''' shown and the button keeps its designer state.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            Dim ws_SQL As String
            Dim wb_Isvalid As Boolean

            ws_SQL = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.ORGENQUIRYLEAD_VIEW & " AND profID = " & gl_ProfileID

            wb_Isvalid = CBool(clsDataStore.Access.GetSingleValue(ws_SQL))

            If wb_Isvalid = True Then
                btnAddLinkType.Enabled = True
            Else
                btnAddLinkType.Enabled = False
            End If

        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch myException As Exception
            MsgBox(myException.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
    End Sub

    ''' <summary>
    ''' Hands the file to the FTP-side control-panel object. URI format errors are rethrown without
    ''' a message; IO and network errors are shown first and then rethrown. In every case wp_Save's
    ''' Catch rolls the insert back.
    ''' </summary>
    Private Sub wp_Attachment_S(ByVal FileName As String)
        Try
            wo_cpAttachmentS.AddFile(FileName, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqId)
        Catch ex As System.UriFormatException
            Throw ex
        Catch ex As System.IO.IOException
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
            Throw ex
        Catch ex As System.Net.WebException '' no network
            MsgBox(ex.Message, MsgBoxStyle.Critical, gc_ProductName)
            Throw ex
        Finally

        End Try
    End Sub
    ''' <summary>
    ''' The toolbar renderer is set after InitializeComponent, because TlStrip exists only after
    ''' that call.
    ''' </summary>
    Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Keeps the counter in step on every change, in the same used/maximum form that
    ''' wp_SetRemarkLength sets up.
    ''' </summary>
    Private Sub txtAttachRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAttachRemarks.TextChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            lblNotesCount.Text = CStr(txtAttachRemarks.Text.Length) & "/" & CStr(txtAttachRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, gc_ProductName)
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
