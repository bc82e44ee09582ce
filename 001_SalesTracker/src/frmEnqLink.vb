Imports System.IO
Public Class frmEnqLink
    Implements IMaster

    ''' <summary>
    ''' Zero means the dialog is adding a link: btnOK_Click calls wp_Add only while this is 0, so
    ''' any other value makes OK do nothing.
    ''' </summary>
    Private wl_StaticID As Int64

    Public Property StaticID() As Long
        Get
            Return wl_StaticID
        End Get
        Set(ByVal Value As Long)
            wl_StaticID = Value
        End Set
    End Property

    ''' <summary>
    ''' wp_Add appends rows to this table, so the table must already have the elFileName,
    ''' elFilePath, elDate, elType_UsrcID, elRemarks and IsDeleted columns. The setter stores the
    ''' caller's DataTable reference, so rows added here appear in the caller's table.
    ''' </summary>
    Private odt_EnqLink As DataTable = New DataTable

    Public Property EnquiryLink() As DataTable
        Get
            Return odt_EnqLink
        End Get
        Set(ByVal value As DataTable)
            odt_EnqLink = value
        End Set
    End Property
    ''' <summary>
    ''' Only the file name is required; the error marker on txtFileName is set or cleared each time.
    ''' Focus goes to the browse button because the path is filled in from the file dialog.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim lb_valid As Boolean
        Try
            lb_valid = True
            If Trim(txtFileName.Text) = "" Then
                lb_valid = False
                epEnqLink.SetError(txtFileName, "Please browse the file to link")
                btnOpenDialogBox.Focus()
            Else
                epEnqLink.SetError(txtFileName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Return lb_valid
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        ' The row is created before the Try but is added to the table only after the duplicate
        ' check passes.
        Dim ldr_NewRow As DataRow = odt_EnqLink.NewRow
        Dim larr_File() As DataRow = Nothing
        Try
            ' Only the name part is kept for the duplicate check, for example "C:\docs\a.pdf"
            ' gives "a.pdf". The full path is stored separately in elFilePath.
            Dim ls_FileName As String = System.IO.Path.GetFileName(txtFileName.Text)
            If odt_EnqLink.Rows.Count > 0 Then
                ' Duplicates are matched by file name alone among rows not marked deleted, so the
                ' same name in another folder is rejected. Single quotes are doubled for the
                ' Select filter syntax, so "O'Neil.doc" becomes 'O''Neil.doc'.
                larr_File = odt_EnqLink.Select("elfileName = '" + ls_FileName.Replace("'", "''") + "' AND IsDeleted = FALSE")
                If larr_File.Length > 0 Then
                    MsgBox(txtFileName.Text + " is already added.", MsgBoxStyle.Information, "SalesTracker")
                    ' Returning here leaves the form open so the user can pick another file.
                    Return
                End If
            End If
            ldr_NewRow("elFileName") = ls_FileName
            ldr_NewRow("elFilePath") = Trim(txtFileName.Text)
            ldr_NewRow("elDate") = dtpLink.Value.Date
            ' With no document type chosen, the row gets type 0.
            If IsNothing(cboDocumentType.SelectedValue) Then
                ldr_NewRow("elType_UsrcID") = 0
            Else
                ldr_NewRow("elType_UsrcID") = cboDocumentType.SelectedValue
            End If
            ' Remarks are stored trimmed, with their single quotes already doubled.
            ldr_NewRow("elRemarks") = IIf(IsDBNull(Trim(txtLnkRemarks.Text.Replace("'", "''"))), "", Trim(txtLnkRemarks.Text.Replace("'", "''")))
            odt_EnqLink.Rows.Add(ldr_NewRow)
            ' Closing after the add ends the dialog. The new row stays in the caller's table.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldr_NewRow = Nothing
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
            Dim ls_str As String
            ' Lists the active child parameters under the attachment-type parent, sorted by name,
            ' for the document type combo.
            ls_str = " SELECT usrcID,usrcName FROM usrChild " & _
                    " WHERE usrpID =" & eUsrParent.AttachmentType & "" & _
                    " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
                    " ORDER BY usrcName"
            cboDocumentType.DataSource = clsDataStore.Access.FillStatement(ls_str)
            cboDocumentType.DisplayMember = "usrcName"
            cboDocumentType.ValueMember = "usrcID"
            If cboDocumentType.Items.Count > 0 Then
                ' Clears the automatic first-item selection so no type is preselected; unless the
                ' user picks one, wp_Add stores 0.
                cboDocumentType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    Private Sub frmEnqLink_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            If wf_Isvalid() Then
                If wl_StaticID = 0 Then
                    wp_Add()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddLinkType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddLinkType.Click
        Try
            ' Closes this dialog before opening the parameter form, so any unsaved entry here is
            ' lost. An existing parameter form is reused, and in both cases it is preset to the
            ' attachment type.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmParameter) Then
                    ObjFrmParameter = New frmParameter
                    ObjFrmParameter.MdiParent = BasCommon.ow_Main
                    ObjFrmParameter.Show()
                    ObjFrmParameter.cboParaType.SelectedValue = eUsrParent.AttachmentType
                    ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjFrmParameter.Focus()
                    ObjFrmParameter.cboParaType.SelectedValue = eUsrParent.AttachmentType
                    ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Used after new types are added in the parameter form; rerunning wp_Fill rebinds the list and
    ''' clears the current selection.
    ''' </summary>
    Private Sub btnRefreshLinkType_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshLinkType.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
            cboDocumentType.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnOpenDialogBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenDialogBox.Click
        Cursor = Cursors.WaitCursor
        Try
            Using lo_Dialog As New OpenFileDialog
                lo_Dialog.Filter = "All files(*.*)|*.*"
                ' The dialog result is not checked. A cancelled dialog leaves FileName empty, so
                ' the text box keeps its previous path.
                lo_Dialog.ShowDialog()
                If lo_Dialog.FileName <> "" Then
                    txtFileName.Text = lo_Dialog.FileName.ToString
                End If
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Applies the shared background color to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The toolbar's custom renderer is set once, right after the designer controls are
        ' created.
        TlStrip.Renderer = New ClsToolbarRenderer
        ' Add any initialization after the InitializeComponent() call.

    End Sub
End Class
