' Sets up the column layouts of the follow-up, attachment, link and FTP grids on the lead details
' form. It also resets the form's fields and tables, and handles the menu commands that view, add
' and delete FTP-stored files and add or edit follow-up entries. lg_Edition decides which grid
' columns show, and when it is 5 the add-file, delete-file and add-follow-up paths call
' wp_TotalCount afterwards. Adding a file relies on the form-level flag wb_IsFTP, which the caller
' sets before wp_AddAttachFile picks a store, checks its disk quota and opens
' frmFollowupAttacment. Follow-up add and edit both hand wodt_FollowUpDetail and the lead's
' identity to a modal frmFollowupDetails.
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports System.IO
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports System.Math

Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Columns are addressed by position, so each grid must already be bound with enough columns:
    ''' 16 for grdFollowUp and 9 for each of the other three. A missing index throws, and the Catch
    ''' shows the message, leaving every grid after that point unstyled.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' Only these three grids get the 9-point Tahoma header font here; grdFollowupLink
            ' keeps whatever header font it already has.
            Me.grdAttachment.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            Me.grdFTP.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)
            Me.grdFollowUp.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Regular, GraphicsUnit.Point)

            ''grdFollowUp

            With Me.grdFollowUp
                ''SrNO=0
                ''enquiryID=1
                ''followupID=2,visible=false
                ''date=3
                ''time=4
                ''nexttime=5
                ''type=6
                ''notes =7
                ''nextdate =8
                ''nexttime=9
                ''contact=10
                ''TelNo=11
                ''email=12
                ''FollowedBy=13
                ''FollowupHistory=14
                ''efid=15,visible=false

                .Columns(0).Visible = False
                ' Hidden columns stay in the grid, so their cell values can still be read by
                ' column name from the current row.
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 100
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Edition values 1, 2 and 3 hide the time column; any other value, for example 4
                ' or 5, shows it as a 120-pixel read-only column.
                Select Case lg_Edition
                    Case 1 To 3
                        .Columns(4).Visible = False
                    Case Else
                        .Columns(4).HeaderText = "Time"
                        .Columns(4).ReadOnly = True
                        .Columns(4).Resizable = DataGridViewTriState.True
                        .Columns(4).Width = 120
                        .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End Select
                .Columns(5).Visible = False

                ' Only edition 1 hides the type column, so edition 2 shows Type even though it
                ' hides Time above.
                If lg_Edition = 1 Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Type"
                    .Columns(6).ReadOnly = True
                    .Columns(6).Resizable = DataGridViewTriState.True
                    .Columns(6).Width = 120
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If

                .Columns(7).HeaderText = "Notes"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                ' Notes takes most of the width, 1025 pixels against 100 for Date and 120 for Time
                ' and Type.
                .Columns(7).Width = 1025
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(8).HeaderText = "Next Date"
                .Columns(8).ReadOnly = True
                .Columns(8).Resizable = DataGridViewTriState.True
                .Columns(8).Width = 200
                .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' Next Date and Next Time are fully styled and then hidden; the styling applies if
                ' Visible is set back to True.
                .Columns(8).Visible = False

                .Columns(9).HeaderText = "Next Time"
                .Columns(9).ReadOnly = True
                .Columns(9).Resizable = DataGridViewTriState.True
                .Columns(9).Width = 200
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(9).Visible = False

                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False

                .Columns(13).HeaderText = "Followed By"
                .Columns(13).ReadOnly = True
                ' Followed By and Followup History are the only follow-up columns with a fixed
                ' width. Followed By is also hidden, which leaves Followup History as the last
                ' visible column.
                .Columns(13).Resizable = DataGridViewTriState.False
                .Columns(13).Width = 200
                .Columns(13).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(13).Visible = False
                .Columns(14).HeaderText = "Followup History"
                .Columns(14).ReadOnly = True
                .Columns(14).Resizable = DataGridViewTriState.False
                .Columns(14).Width = 200
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(15).Visible = False

            End With

            ''AttachmentGrid

            With Me.grdAttachment
                .Columns(0).Visible = False
                .Columns(1).Visible = False

                .Columns(2).HeaderText = "Date"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 90
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "File Name"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 310
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Visible = False

                ' Document Type shows only when lg_Edition is 5; every other edition hides column
                ' 5.
                If lg_Edition = 5 Then
                    .Columns(5).HeaderText = "Document Type"
                    .Columns(5).ReadOnly = True
                    .Columns(5).Resizable = DataGridViewTriState.True
                    .Columns(5).Width = 210
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(5).Visible = False
                End If

                .Columns(6).HeaderText = "Notes"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                ' Notes is 750 pixels here, against 90 for Date and 310 for File Name.
                .Columns(6).Width = 750
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False
                .Columns(8).Visible = False
            End With


            ''linkgrid
            With Me.grdFollowupLink
                ' The link grid shows only Date, File Path, File Name and Remarks; columns 0 to 2,
                ' 6 and 8 are hidden.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Date"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 120
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "File Path"
                .Columns(4).ReadOnly = True
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).Width = 220
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "File Name"
                .Columns(5).ReadOnly = True
                .Columns(5).Resizable = DataGridViewTriState.True
                .Columns(5).Width = 180
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(6).Visible = False

                .Columns(7).HeaderText = "Remarks"
                .Columns(7).ReadOnly = True
                .Columns(7).Resizable = DataGridViewTriState.True
                .Columns(7).Width = 200
                .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(8).Visible = False

            End With


            ''grdftp
            With Me.grdFTP
                ' grdFTP gets the same layout as grdAttachment, column for column, including the
                ' edition-5 Document Type rule.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).HeaderText = "Date"
                .Columns(2).ReadOnly = True
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).Width = 90
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "File Name"
                .Columns(3).ReadOnly = True
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).Width = 310
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).Visible = False

                If lg_Edition = 5 Then
                    .Columns(5).HeaderText = "Document Type"
                    .Columns(5).ReadOnly = True
                    .Columns(5).Resizable = DataGridViewTriState.True
                    .Columns(5).Width = 210
                    .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(5).Visible = False
                End If
                .Columns(6).HeaderText = "Notes"
                .Columns(6).ReadOnly = True
                .Columns(6).Resizable = DataGridViewTriState.True
                .Columns(6).Width = 750
                .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(7).Visible = False
                .Columns(8).Visible = False
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Empties every lead field, hides the customer picture, clears the error markers and clears
    ''' the six detail tables, so another lead can be shown without stale rows. Clear removes the
    ''' tables' rows but keeps the same table objects.
    ''' </summary>
    Private Sub wp_Clear()
        Try
            Me.txtAddress.Text = ""
            Me.txtAttendedBy.Text = ""
            Me.txtEmailId.Text = ""
            Me.txtEnqContact.Text = ""
            Me.txtEnqEmailid.Text = ""
            Me.txtEnqName.Text = ""
            Me.txtEnqTeleNo.Text = ""
            Me.txtEnquiryNo.Text = ""
            Me.txtMobileNo.Text = ""
            Me.txtName.Text = ""
            Me.txtReferredBy.Text = ""
            Me.txtRemarks.Text = ""
            Me.txtTelNo.Text = ""
            Me.txtWebsite.Text = ""
            Me.txtEnqDate.Text = ""
            Me.txtEnqTime.Text = ""
            ' Amount is reset to 0 rather than left empty, unlike the other text boxes; the
            ' integer becomes the text "0".
            Me.txtAmount.Text = 0
            Me.txtNextFollowupDate.Text = ""
            Me.txtNextFollowupRemarks.Text = ""
            Me.txtNextFollowupTime.Text = ""
            Me.txtCustomerType.Text = ""
            Me.txtSource.Text = ""
            Me.txtPriority.Text = ""
            Me.txtMobile.Text = ""
            Me.txtContactPerson.Text = ""
            Me.txtRegion.Text = ""
            Me.txtEnqStage.Text = ""
            Me.txtEnqRegion.Text = ""
            Me.picCustomer.Visible = False
            Me.picCustomer.Tag = ""

            ' This also removes the marker that wp_EditFollowupDetail sets when no follow-up is
            ' selected.
            Me.ErrFollowUp.SetError(Me.grdFollowUp, "")
            Me.ErrFollowUp.SetError(Me.grdQuotation, "")
            Me.lstProdEnquiry.DataSource = Nothing

            Me.wodt_FollowUpDetail.Clear()
            Me.wodt_FollowUpAttachment.Clear()
            Me.wodt_FollowupLink.Clear()
            Me.wodt_ProductDetail.Clear()
            Me.wodt_FollowupFTP.Clear()
            Me.wodt_Quotation.Clear()

            Me.txtEnqType.Text = ""
            Me.TxtTentClosureDate.Text = ""
            Me.txtAssignedTo.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With no rows in grdFTP, viewing is skipped silently, so the message inside wp_ViewFTP_File
    ''' is never reached from here.
    ''' </summary>
    Private Sub tsmiViewFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiViewFile.Click
        Try
            If Me.grdFTP.Rows.Count > 0 Then
                Call wp_ViewFTP_File()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wb_IsFTP is read by wp_AddAttachFile, so it must be set before the call; True selects the
    ''' FTP store. Because the dialog is modal, the edition-5 recount runs only after it closes.
    ''' </summary>
    Private Sub tsmiAddFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAddFile.Click
        Try
            wb_IsFTP = True
            Call wp_AddAttachFile()
            ''Total count include file
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the attachment dialog for the current enquiry after checking the quota of the store
    ''' chosen by wb_IsFTP. In the 90% rule, a pDiskQuota of 1000 gives a limit of 900. A pDiskUsed
    ''' of 901 blocks the dialog, while 900 passes because the test is strictly greater than.
    ''' </summary>
    Private Sub wp_AddAttachFile()
        Try
            Dim lsMsg As String
            Dim fm_Attach As New frmFollowupAttacment
            fm_Attach.pEnquiryID = wl_enqID
            fm_Attach.IsFTP = wb_IsFTP
            ' If the matching enable flag is off, no quota check runs and no table or store is
            ' passed, but the dialog still opens.
            If wb_IsFTP Then
                If wb_EnableAttachment_S Then
                    ' For the FTP store, a zero quota blocks attaching whatever space is in use.
                    If wo_cpAttachmentS.pDiskQuota = 0 Then
                        lsMsg = "Cannot Attach File." & vbCrLf & "Disk quota limit is not set. " & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(lsMsg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If

                    ' The limit is 90% of the quota, computed as a Double; for example, a quota of
                    ' 1500 gives 1350.
                    Dim diskQuota90Percent As Double = wo_cpAttachmentS.pDiskQuota
                    diskQuota90Percent = diskQuota90Percent * 0.9
                    If wo_cpAttachmentS.pDiskUsed > diskQuota90Percent Then
                        lsMsg = "Cannot Attach File." & vbCrLf & "You have reached 90% of allocated disk space." & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(lsMsg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If

                    ' Only the FTP variant sets a title; the non-FTP path leaves the dialog's own
                    ' title.
                    fm_Attach.Text = "Followup Attachment(S)"
                    fm_Attach.dt_FollowUpEnqAttachment = Me.wodt_FollowupFTP
                    fm_Attach.pCpAttachmentS = Me.wo_cpAttachmentS
                End If
            ElseIf Not wb_IsFTP Then
                If wb_EnableAttachment Then
                    ' A zero quota with space in use gets its own message, not the 90% one.
                    If wo_cpAttachment.pDiskQuota = 0 AndAlso wo_cpAttachment.pDiskUsed > 0 Then
                        MsgBox("Cannot Attach File." & vbCrLf & "Disk quota limit is not set. " & vbCrLf & "For more details contact your system admin.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    ' With quota 0 and used 0, the check above passes and the limit is 0; since 0
                    ' > 0 is false, attaching is allowed.
                    Dim diskQuota90Percent As Double = wo_cpAttachment.pDiskQuota
                    diskQuota90Percent = diskQuota90Percent * 0.9
                    If wo_cpAttachment.pDiskUsed > (diskQuota90Percent) Then
                        lsMsg = "Cannot Attach File." & vbCrLf & "You have reached 90% of allocated disk space." & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(lsMsg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    ' The non-FTP path passes wodt_FollowUpAttachment and wo_cpAttachment instead
                    ' of the FTP table and store.
                    fm_Attach.dt_FollowUpEnqAttachment = Me.wodt_FollowUpAttachment
                    fm_Attach.pCpAttachment = Me.wo_cpAttachment
                End If
            End If
            ' ShowDialog blocks until the dialog closes, which lets callers recount totals as soon
            ' as this method returns.
            fm_Attach.ShowDialog()

        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_DeleteFTP_File catches its own exceptions, so the edition-5 recount runs even when the
    ''' delete failed and showed an error.
    ''' </summary>
    Private Sub tsmiDeleteFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiDeleteFile.Click
        Try
            Call wp_DeleteFTP_File()
            ''Total count include file
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmAddFollowupDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmAddFollowupDetail.Click
        ' The pointer is set to Arrow both before and after, so the modal dialog opens with the
        ' normal cursor.
        Me.Cursor = Cursors.Arrow
        Try
            Call wp_AddFollowupDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the file named in the focused row's efFileName cell through wo_cpAttachmentS, scoped
    ''' to the Lead module and this enquiry's ID. The Exit Sub for an empty grid leaves the method
    ''' before the cursor is reset to Arrow.
    ''' </summary>
    Private Sub wp_ViewFTP_File()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.grdFTP.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            wo_cpAttachmentS.ViewFile(Me.grdFTP.CurrentRow.Cells("efFileName").Value, clsControlPanel.AttachmentS.eAttachmentModule.Lead, Me.wl_enqID)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The steps run in order: database row, then stored file, then in-memory row. If the database
    ''' or file step throws, the Catch ends the method before Rows.Remove, so the row stays in the
    ''' grid.
    ''' </summary>
    Private Sub wp_DeleteFTP_File()
        Try
            If Me.grdFTP.RowCount = 0 Then
                MsgBox(" Please Select a record To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ln_ID As Long = Me.grdFTP.CurrentRow.Cells("efID").Value
            ' Rows.Find works only if wodt_FollowupFTP has a primary key; it looks up the row by
            ' the efID taken from the grid's focused row.
            Dim dtrow As DataRow = Me.wodt_FollowupFTP.Rows.Find(ln_ID)
            ' The efID passes through CLng before it is concatenated into the SQL text, so the
            ' statement receives its Long form.
            clsDataStore.Access.DeleteStatement("DELETE FROM EnquiryFTP WHERE efID = " & CLng(dtrow("efID")))
            Me.wo_cpAttachmentS.DeleteFile(dtrow("effilename"), clsControlPanel.AttachmentS.eAttachmentModule.Lead, Me.wl_enqID)
            Me.wodt_FollowupFTP.Rows.Remove(dtrow)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmFollowupDetails in add mode with the follow-up table, the calling form, the enquiry
    ''' ID, the lead date and the title name. After it closes, edition 5 recounts totals. If the
    ''' dialog set RemoveRow, the lead's row is removed from dt_followup.
    ''' </summary>
    Private Sub wp_AddFollowupDetail()
        Try
            Dim fm_FollowupDetail As New frmFollowupDetails
            fm_FollowupDetail.dt_FollowUpDeatil = Me.wodt_FollowUpDetail
            fm_FollowupDetail.pCallingFrm = pCallingFrm
            fm_FollowupDetail.pEnquiryID = wl_enqID
            fm_FollowupDetail.pLeadDate = txtEnqDate.Text
            fm_FollowupDetail.pName = lblTitleName.Text
            fm_FollowupDetail.SetEditMode = False
            fm_FollowupDetail.ShowDialog()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
            If fm_FollowupDetail.RemoveRow Then
                Call wp_RemoveRow(wl_enqID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Looks up dt_followup by wl_enqID, not by the enqID argument, and marks the found row
    ''' Deleted. If Find returns Nothing, IndexOf gives -1 and nothing changes. This method has no
    ''' Try, so exceptions go to the caller's Catch.
    ''' </summary>
    Public Sub wp_RemoveRow(ByVal enqID As Long)
        Me.Cursor = Cursors.WaitCursor
        Dim drDataRowView As DataRow = dt_followup.Rows.Find(wl_enqID)
        Dim rowID As Long = dt_followup.Rows.IndexOf(drDataRowView)
        If rowID = -1 Then
        Else
            ' Delete only marks the row; it stays in the table until AcceptChanges or an adapter
            ' update.
            drDataRowView.Delete()
        End If
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmEditFollowupDetail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmEditFollowupDetail.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_EditFollowupDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Editing needs a selected follow-up. With an empty grid, it shows a message, sets an error
    ''' marker on grdFollowUp and switches to the FUFupDetails tab.
    ''' </summary>
    Private Sub wp_EditFollowupDetail()
        Try
            Dim ln_fuID As Long
            Dim fm_FollowupDetail As New frmFollowupDetails
            If Me.grdFollowUp.RowCount = 0 Then
                MsgBox("Please select an Followup to edit", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrFollowUp.SetError(Me.grdFollowUp, "Please select an Followup to edit")
                Me.utcFollowup.Tabs("FUFupDetails").Selected = True
                Exit Sub
            End If
            ' The fupID cell of the focused row identifies the follow-up. Unlike add, edit passes
            ' the ID through SetFollowupID, sets SetEditMode to True, and runs no recount or row
            ' removal afterwards.
            ln_fuID = grdFollowUp.CurrentRow.Cells("fupID").Value
            fm_FollowupDetail.SetFollowupID = ln_fuID
            fm_FollowupDetail.dt_FollowUpDeatil = Me.wodt_FollowUpDetail
            fm_FollowupDetail.pCallingFrm = pCallingFrm
            fm_FollowupDetail.pEnquiryID = wl_enqID
            fm_FollowupDetail.pLeadDate = txtEnqDate.Text
            fm_FollowupDetail.pName = lblTitleName.Text
            fm_FollowupDetail.SetEditMode = True
            fm_FollowupDetail.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
