''' <summary>
''' Dialog that lets the user pick a local file, give it a date, a document type and notes, and add
''' it as a new row to one of two DataTables the caller supplies: the attachment list, or the FTP
''' list when IsFTP is set. Before showing the form the caller sets the tables, IsFTP, StaticID and
''' the two control-panel objects whose pFileSize is the megabyte limit. Load fills the type combo,
''' sets the notes length and adjusts the layout for the edition. Browsing measures the chosen file
''' and accepts it only when it is within the matching limit. OK checks that a file was chosen and,
''' when StaticID is zero, adds the row after a duplicate-name check. Rows go into the same
''' DataTable objects the properties hold, so the caller reads its additions from them after the
''' form closes.
''' </summary>
Public Class frmEnqAttachment
    Implements IMaster

    ''' <summary>
    ''' Picks the branch in wp_Add (FTP table and ef columns) and the limit in the browse handler
    ''' (pCpAttachmentS instead of pCpAttachment).
    ''' </summary>
    Private wb_IsFTP As Boolean
    ''' <summary>
    ''' wp_OK calls wp_Add only when this is zero; any other value makes OK do nothing.
    ''' </summary>
    Private wl_StaticID As Long
    ''' <summary>
    ''' Size in megabytes of the file last measured by the browse handler; wp_Add copies it into the
    ''' new row.
    ''' </summary>
    Private wd_FileSize As Double
    ''' <summary>
    ''' Must carry the eaFileName, eaFilePath, eaDate, eaFileSize, eaType_UsrcID, eaRemarks,
    ''' IsDeleted and Document Type columns that wp_Add reads and writes.
    ''' </summary>
    Private odt_EnqAttachment As New DataTable
    Private odt_EnqFTP As New DataTable
    ''' <summary>
    ''' Its pFileSize is the non-FTP limit in megabytes and is read when browsing, so it must be set
    ''' before the browse button is used.
    ''' </summary>
    Private wo_cpAttachment As clsControlPanel.Attachment
    Private wo_cpAttachmentS As clsControlPanel.AttachmentS

    Property StaticID() As Long
        Get
            Return wl_StaticID
        End Get
        Set(ByVal value As Long)
            wl_StaticID = value
        End Set
    End Property

    Public Property EnquiryAttachment() As DataTable
        Get
            Return odt_EnqAttachment
        End Get
        Set(ByVal value As DataTable)
            odt_EnqAttachment = value
        End Set
    End Property
    Property EnquiryFTP() As DataTable
        Get
            Return odt_EnqFTP
        End Get
        Set(ByVal value As DataTable)
            odt_EnqFTP = value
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

    ''' <summary>
    ''' Only the file box is checked; a blank name sets the error icon and moves focus to the browse
    ''' button so the user can pick a file, and a filled one clears the icon.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                epEnqAtt.SetError(txtFileName, "Please browse the file to attach")
                btnOpenDialogBox.Focus()
            Else
                epEnqAtt.SetError(txtFileName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim dr As DataRow = odt_EnqAttachment.NewRow()
        Dim odr() As DataRow = Nothing
        Try
            If wb_IsFTP = False Then
                Dim wsFileName As String = System.IO.Path.GetFileName(txtFileName.Text)
                If odt_EnqAttachment.Rows.Count > 0 Then
                    ' Quotes are doubled so the filter stays valid: O'Brien.txt becomes
                    ' 'O''Brien.txt'. Rows flagged IsDeleted do not count, so a removed file can
                    ' be attached again.
                    odr = odt_EnqAttachment.Select("eafileName = '" & wsFileName.Replace("'", "''") & "' AND IsDeleted = FALSE")
                    If odr.Length > 0 Then
                        MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, "SalesTracker")
                        Exit Sub
                    End If
                End If
                ' Only the name part is kept here and the full path goes in eaFilePath:
                ' C:\Docs\quote.pdf gives quote.pdf.
                dr("eaFileName") = wsFileName
                dr("eaFilePath") = Trim(txtFileName.Text)
                dr("eaDate") = dtpAttchement.Value.Date
                dr("eaFileSize") = wd_FileSize
                ' wp_Fill leaves no type selected, so when the user picks none the row gets type
                ' id 0 and an empty type text.
                If IsNothing(cboAttachmentType.SelectedValue) Then
                    dr("eaType_UsrcID") = 0
                    dr("Document Type") = ""
                Else
                    dr("eaType_UsrcID") = cboAttachmentType.SelectedValue
                    dr("Document Type") = cboAttachmentType.Text
                End If
                ' Notes are stored as typed; the lead's save doubles their single quotes.
                dr("eaRemarks") = IIf(IsDBNull(Trim(txtAttachRemarks.Text)), "", Trim(txtAttachRemarks.Text))
                odt_EnqAttachment.Rows.Add(dr)
                Me.Close()
            Else
                If wb_IsFTP = True Then
                    Dim wsFileName As String = System.IO.Path.GetFileName(txtFileName.Text)
                    If odt_EnqFTP.Rows.Count > 0 Then
                        ' The FTP list uses the same rule as the local list: same file name, not
                        ' deleted. efFileName is stored below as typed, as the lead's saved names are.
                        odr = odt_EnqFTP.Select("effileName = '" & wsFileName.Replace("'", "''") & "' AND IsDeleted = FALSE")
                        If odr.Length > 0 Then
                            MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, "SalesTracker")
                            Exit Sub
                        End If
                    End If
                    ' Mirrors the local row with the ef columns, so the FTP table needs the
                    ' matching columns plus IsDeleted and Document Type.
                    Dim drFTP As DataRow = odt_EnqFTP.NewRow()
                    wsFileName = System.IO.Path.GetFileName(txtFileName.Text)
                    drFTP("efFilePath") = Trim(txtFileName.Text)
                    drFTP("efFileName") = wsFileName
                    drFTP("efDate") = dtpAttchement.Value.Date
                    drFTP("efRemarks") = IIf(IsDBNull(Trim(txtAttachRemarks.Text)), "", Trim(txtAttachRemarks.Text))
                    drFTP("efFileSize") = wd_FileSize
                    If IsNothing(cboAttachmentType.SelectedValue) Then
                        drFTP("efType_UsrcID") = 0
                        drFTP("Document Type") = ""
                    Else
                        drFTP("efType_UsrcID") = cboAttachmentType.SelectedValue
                        drFTP("Document Type") = cboAttachmentType.Text
                    End If
                    odt_EnqFTP.Rows.Add(drFTP)
                End If
            End If
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            dr = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim strsql As String
            ' Reads the active children of the attachment-type parent, sorted by name; the literal
            ' for the active flag comes from ClsValueParser.
            strsql = " SELECT usrcID,usrcName FROM usrChild  WHERE usrpID =" & eUsrParent.AttachmentType & ""
            strsql = strsql & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True)
            strsql = strsql & " ORDER BY usrcName"
            cboAttachmentType.DataSource = clsDataStore.Access.FillStatement(strsql)
            cboAttachmentType.DisplayMember = "usrcName"
            cboAttachmentType.ValueMember = "usrcID"
            If cboAttachmentType.Items.Count > 0 Then
                ' Clears the selection so that no type is preselected.
                cboAttachmentType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    Private Sub frmEnqAttachment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim lEscape As Long
            ' Escape asks for confirmation before closing.
            If e.KeyValue = Keys.Escape Then
                lEscape = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If lEscape = MsgBoxResult.Yes Then
                    Call wp_Close()
                End If
            End If

            If e.Control Then
                ' KeyData must equal exactly Ctrl+O, so Ctrl+Shift+O does not match; the same
                ' enabled-and-visible check as the button guards the shortcut.
                Select Case e.KeyData
                    Case Keys.Control Or Keys.O
                        If btnOK.Enabled And btnOK.Visible Then Call wp_OK()
                End Select
            End If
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

    Private Sub frmEnqAttachment_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The combo is filled first, then the notes limit is set before its counter text, then
            ' the edition layout hides or moves controls.
            wp_Fill()
            wp_SetRemarkLength()
            wp_SetEdition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetEdition()
        Try
            ' Edition 7 hides the type label, combo and both type buttons, moves the file and
            ' notes controls up into the freed space and shortens the form to 359.
            Select Case lg_Edition
                Case 7
                    lblAttcombo.Visible = False
                    cboAttachmentType.Visible = False
                    btnAddAtt.Visible = False
                    btnRefreshAttType.Visible = False
                    lblFileName.Location = New System.Drawing.Point(19, 107)
                    txtFileName.Location = New System.Drawing.Point(125, 103)
                    btnOpenDialogBox.Location = New System.Drawing.Point(385, 107)
                    lblRemarks.Location = New System.Drawing.Point(19, 142)
                    txtAttachRemarks.Location = New System.Drawing.Point(125, 132)
                    lblNotesCount.Location = New System.Drawing.Point(122, 280)
                    Me.Height = 359
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Editions not listed keep the MaxLength set on the control; the counter then shows
            ' for example 0/250 for edition 4.
            Select Case lg_Edition
                Case 4
                    txtAttachRemarks.MaxLength = 250
                Case 7
                    txtAttachRemarks.MaxLength = 500
                Case 5
                    txtAttachRemarks.MaxLength = 1000
            End Select
            lblNotesCount.Text = CStr(txtAttachRemarks.Text.Length) & "/" & CStr(txtAttachRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Try
            Call wp_OK()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_OK()
        Try
            ' Validation comes first; an add happens only for StaticID zero, and wp_Add itself
            ' closes the form once a row has been added.
            If wf_Isvalid() Then
                If wl_StaticID = 0 Then
                    Call wp_Add()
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

    Private Function wf_GetFileSizeInMB(ByVal filename As String) As Decimal
        Try
            ' FileInfo.Length is in bytes; dividing by 1048576 gives megabytes, so 5,242,880 bytes
            ' gives 5.0000 and 1,500,000 bytes gives 1.4305 after rounding to four places.
            Dim finfo As New IO.FileInfo(filename)
            Dim dec As Decimal = New Decimal(finfo.Length)
            dec /= 1048576
            dec = Math.Round(dec, 4)
            Return dec
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    Private Sub btnOpenDialogBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOpenDialogBox.Click
        Dim csfilename As String
        Dim strMsg, strFTPMsg As String
        Me.Cursor = Cursors.WaitCursor
        Try
            Try
                Dim opf As New OpenFileDialog
                opf.Filter = "All files(*.*)|*.*"
                ' The dialog result is not read; a cancel leaves FileName empty, so the size check
                ' and the file box update are skipped.
                opf.ShowDialog()
                strMsg = ""
                strFTPMsg = ""
                csfilename = opf.FileName.ToString
                opf.Dispose()
                If csfilename <> "" Then
                    ' The size is stored before the limit check, for use by wp_Add.
                    wd_FileSize = Convert.ToDouble(wf_GetFileSizeInMB(csfilename))
                    If wb_IsFTP = False Then
                        strMsg = "Cannot Attach File." & vbNewLine & _
                                "Your selected file has exceeded the maximum limit of " & wo_cpAttachment.pFileSize & " MB." & vbNewLine & _
                                "For more details contact your system admin or Galbetia."
                        ' The comparison is strict, so a file exactly at the limit is accepted:
                        ' with a limit of 10, a 10.0000 MB file passes and a 10.0001 MB file is
                        ' refused, leaving the file box as it was.
                        If wd_FileSize > wo_cpAttachment.pFileSize Then
                            MsgBox(strMsg, MsgBoxStyle.Critical, "SalesTracker")
                        Else
                            txtFileName.Text = csfilename
                        End If
                    Else
                        strFTPMsg = "Cannot Attach File." & vbNewLine & _
                                    "Your selected file has exceeded the maximum limit of " & wo_cpAttachmentS.pFileSize & " MB." & vbNewLine & _
                                    "For more details contact your system admin or Galbetia."
                        ' Same rule as the local branch, but measured against the FTP limit
                        ' object.
                        If wd_FileSize > wo_cpAttachmentS.pFileSize Then
                            MsgBox(strFTPMsg, MsgBoxStyle.Critical, "SalesTracker")
                        Else
                            txtFileName.Text = csfilename
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnAddAtt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAtt.Click
        Try
            If MessageBox.Show("This will close the current form?", "About to Close", _
            MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                ' Close does not end this method, so the parameter form is still opened or focused
                ' after this dialog closes.
                Me.Close()
                ' A single shared parameter form is reused. It is created as an MDI child of the
                ' main window only when none exists, and it is preset to the attachment-type
                ' parent so the user can type a new type name.
                If IsNothing(ObjectForm.ObjFrmParameter) Then
                    ObjectForm.ObjFrmParameter = New frmParameter
                    ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                    ObjectForm.ObjFrmParameter.Show()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = eUsrParent.AttachmentType
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjectForm.ObjFrmParameter.Focus()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = eUsrParent.AttachmentType
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefreshAttType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshAttType.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Reloads the types, for example after one was added through the parameter form; the
            ' selection is cleared again.
            wp_Fill()
            cboAttachmentType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetBackColor()
        Try
            ' Applies the shared application colour to both the form and its toolbar.
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Instantiates the <see cref="frmEnqAttachment"></see>
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        ' TlStrip exists only after InitializeComponent, so the custom renderer is set after that
        ' call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub txtAttachRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAttachRemarks.TextChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Shows typed characters against the limit, for example 37/500 after 37 characters in
            ' edition 7.
            lblNotesCount.Text = CStr(txtAttachRemarks.Text.Length) & "/" & CStr(txtAttachRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
