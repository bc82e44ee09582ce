''' <summary>
''' Lets a user pick a file, an attachment type, a date and remarks, and record them as a link for
''' one enquiry. The caller sets StaticID to the enquiry id and dt_FollowUpEnqLink to the table of
''' existing links before the form is used. On load the attachment-type combo is filled from
''' usrChild, and the add-type button is enabled from profile rights. Save checks the file name,
''' rejects a name already in the table, appends a row to that shared table, inserts it into
''' EnquiryLink and closes. Closing resets the enquiry id and clears the global ObjFrmFollowupLink
''' reference.
''' </summary>
Public Class frmFollowupLink
    Implements ITransaction

    ''' <summary>
    ''' Enquiry id written into enqID of the insert; set through StaticID and reset to 0 when the
    ''' form closes.
    ''' </summary>
    Private wl_enqId As Long
    ''' <summary>
    ''' Caller's table of links; Save appends its new row here, so the caller sees the addition. It
    ''' must be assigned before Save is clicked, because NewRow runs before the Try block.
    ''' </summary>
    Private dt_FollowUpLink As DataTable

    Public Property StaticID() As Long
        Get
            Return wl_enqId
        End Get
        Set(ByVal value As Long)
            wl_enqId = value
        End Set
    End Property

    Public Property dt_FollowUpEnqLink() As DataTable
        Get
            Return dt_FollowUpLink
        End Get
        Set(ByVal value As DataTable)
            dt_FollowUpLink = value
        End Set
    End Property

    ''' <summary>
    ''' Returns True only when the trimmed file name is non-empty; otherwise it flags the text box
    ''' and moves focus there. The attachment type is not checked, so an empty choice is saved as 0.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtFileName.Text) = "" Then
                wf_Isvalid = False
                errProvider.SetError(txtFileName, "Please Browse FileName To Attach.")
                txtFileName.Focus()
            Else
                errProvider.SetError(txtFileName, "")
            End If

            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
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
    ''' Loads the active child parameters under the AttachmentType parent, sorted by name, showing
    ''' usrcName and using usrcID as the value. The refresh button calls this again to pick up types
    ''' added in the parameter form.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Try
            Dim ls_sql As String

            ls_sql = " SELECT usrcID,usrcName" & _
            " FROM usrChild WHERE usrpID = " & modLogin.eUsrParent.AttachmentType & "" & _
            " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & _
            " ORDER BY usrcName"

            cboAttachmentType.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboAttachmentType.DisplayMember = "usrcName"
            cboAttachmentType.ValueMember = "usrcID"
            If cboAttachmentType.Items.Count > 0 Then
                ' Selecting the first item and then -1 leaves nothing chosen, so SelectedValue is
                ' Nothing until the user picks one, and Save then stores 0.
                cboAttachmentType.SelectedIndex = 0
                cboAttachmentType.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    Private Sub frmFollowupLink_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            Me.Cursor = Cursors.WaitCursor
            ' Rights are applied before the combo is filled; any failure in either shows a message
            ' and the cursor is still restored in Finally.
            wp_CheckRightsOnLoad()
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub frmFollowupLink_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_enqId = 0
            ' Clearing the shared reference means a Nothing test on it, like the one used for
            ' ObjFrmParameter below, treats this form as closed.
            ObjFrmFollowupLink = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Hold the last inserted file name and the value returned by InsertStatement; both are set
    ''' only in Save.
    ''' </summary>
    Dim ls_FileFrom As String
    Dim ll_FollowUpID As Long

    Private Sub btnOpenDialogBox_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOpenDialogBox.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim oDialog As New OpenFileDialog
            oDialog.Filter = "All files(*.*)|*.*"
            oDialog.ShowDialog()
            ' Cancelling the dialog leaves FileName empty, so the text box keeps its previous
            ' value.
            If oDialog.FileName <> "" Then
                txtFileName.Text = oDialog.FileName.ToString
            End If
            oDialog.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cboAttachmentType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAttachmentType.SelectionChangeCommitted
        Try
            ' Clears the error marker as soon as the user commits a choice.
            errProvider.SetError(cboAttachmentType, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged
        Try
            ' Any edit to the file name removes the marker set by wf_Isvalid.
            errProvider.SetError(txtFileName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnAddLinkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddLinkType.Click
        Try
            ' This form is closed first, then the parameter form is opened or focused. In both
            ' branches its type is preset to AttachmentType, the same parent wp_Fill reads, so a
            ' new entry lands in this combo's list after a refresh.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjFrmParameter) Then
                    ObjFrmParameter = New frmParameter
                    ObjFrmParameter.MdiParent = ow_Main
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

    Private Sub btnRefreshLinkType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLinkType.Click

        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim row As DataRow = dt_FollowUpLink.NewRow()
        Dim objRow() As DataRow = Nothing
        Dim arrSplit() As String
        ' The last element is the bare file name: "C:\docs\a.pdf" splits into three parts, upper
        ' bound 2, giving "a.pdf". Text with no backslash yields one element, the whole text.
        arrSplit = Split(txtFileName.Text, "\")
        Dim RowNum As Integer = arrSplit.GetUpperBound(0)
        Try
            If wf_Isvalid() = True Then
                If dt_FollowUpLink.Rows.Count > 0 Then
                    ' The duplicate test compares the file name only, not the path, so
                    ' "C:\x\a.pdf" and "D:\y\a.pdf" clash. Rows with IsDeleted True are ignored,
                    ' and single quotes are doubled for the filter expression.
                    objRow = dt_FollowUpLink.Select("elfilename = '" & arrSplit(RowNum).Replace("'", "''") & "' And IsDeleted=False")
                    If objRow.Length > 0 Then
                        MsgBox(txtFileName.Text & " is already added.", MsgBoxStyle.Information, "EQMS")
                        Exit Sub
                    End If
                End If
                row("elFilePath") = Trim(txtFileName.Text)
                row("elFileName") = arrSplit(RowNum)
                ' Stored as a short date string; the insert below re-formats it as yyyy-MM-dd.
                row("elDate") = dtpAttchement.Value.ToShortDateString
                If IsNothing(cboAttachmentType.SelectedValue) Then
                    row("elType_UsrcID") = 0
                Else
                    row("elType_UsrcID") = cboAttachmentType.SelectedValue
                End If
                row("elRemarks") = IIf(IsDBNull(Trim(txtAttachRemarks.Text)), "", Trim(txtAttachRemarks.Text))
                dt_FollowUpLink.Rows.Add(row)

                ' Only the row just added (ldr Is row) is inserted, and only while its elID equals
                ' 0; every other row in the table is skipped.
                For Each ldr As DataRow In dt_FollowUpLink.Rows
                    If ldr("elID") = 0 AndAlso ldr Is row Then
                        If Not IsDBNull(ldr("elfilename")) Then
                            ls_FileFrom = ldr("elfilename").ToString
                            ' Text values have single quotes doubled, while the enquiry id and
                            ' type id are concatenated as numbers.
                            ll_FollowUpID = clsDataStore.Access.InsertStatement(" INSERT INTO EnquiryLink(enqID,elFileName,elDate,elType_usrcID,elRemarks,elFilePath) VALUES (" & wl_enqId & ",'" & ls_FileFrom.Replace("'", "''") & "','" & Format(ldr("eldate"), "yyyy-MM-dd") & "'," & ldr("eltype_usrcid") & ",'" & ldr("elRemarks").ToString.Replace("'", "''") & "','" & ldr("elFilePath").ToString.Replace("'", "''") & "')")
                        End If
                    End If
                Next

                MsgBox("Record Saved", MsgBoxStyle.Information, "EQMS")
                objRow = Nothing
                row = Nothing
                Me.Close()
            End If
        Catch ex As Exception
            ' If any step after the append throws, the new row is removed again, so the caller's
            ' table does not keep the failed entry.
            If row IsNot Nothing AndAlso row.RowState <> DataRowState.Detached Then dt_FollowUpLink.Rows.Remove(row)
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            Dim ls_sql As String
            Dim lb_Status As Boolean

            ' Reads the view right of the current profile on the PARAMETER module; that single
            ' value decides whether new attachment types can be added from here.
            ls_sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & "" & _
            " AND profID = " & gl_ProfileID

            lb_Status = clsDataStore.Access.GetSingleValue(ls_sql)

            If lb_Status = True Then
                btnAddLinkType.Enabled = True
            Else
                btnAddLinkType.Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Applies the global background colour to the form and its tool strip.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
