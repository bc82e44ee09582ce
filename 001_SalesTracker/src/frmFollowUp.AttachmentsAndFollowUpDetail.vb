' Handles the attachment, link and follow-up panes for the lead picked in grdEnquiry, whose id is
' held in wl_enqID. Most add and delete paths open a modal dialog (frmFollowupAttacment,
' frmFollowupLink or frmFollowupDetails) and hand it one of the form's shared DataTables. When a
' lead is still selected, they then call wp_Retrieve to reload the panes. The follow-up add and
' edit buttons also read ObjectForm.gs_nextfupdate: if that date is in the future and "Show All"
' is unchecked, they drop the lead from ObjectForm.dt_followup, then reset the date to now. Each
' method catches its own exceptions and shows them in a message box instead of passing them on.
Imports System.IO

Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Global Variables"

#End Region

#Region "Property"
#End Region

    ''' <summary>
    ''' The parameter has no type, so it arrives as Object. The result becomes
    ''' ObjectForm.dt_followup, and the grid is bound to that same table, so the follow-up handlers
    ''' below remove a lead from the list by deleting its row there. ClearSelection leaves no lead
    ''' looking picked after a reload.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            ObjectForm.dt_followup = clsDataStore.Access.FillStatement(ls_SQL)
            grdEnquiry.DataSource = ObjectForm.dt_followup
            grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Removes the stored copy of a file from the Lead module store of the current wl_enqID.
    ''' wp_DeleteLinkFile calls it only after the database row is already deleted. A failure here is
    ''' shown and not rethrown, so that delete is not undone.
    ''' </summary>
    Private Sub wp_DeleteDMS(ByVal FileName As String)
        Try
            Dim lo_Attachment As New clsControlPanel.Attachment
            lo_Attachment.DeleteFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, FileName)
            lo_Attachment = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when saving may go ahead, and False when a new attachment's file name already
    ''' exists in the lead's store folder. The check stops at the first such row and returns
    ''' False. An empty table returns True. An exception falls
    ''' through with the Boolean default, False.
    ''' </summary>
    Private Function wf_IsFileExists() As Boolean
        Dim lb_FileExist As Boolean
        Try
            Dim upperbound As Integer
            Dim lr_row As DataRow
            If dt_FollowUpAttachment.Rows.Count > 0 Then
                For Each lr_row In dt_FollowUpAttachment.Rows
                    ' Only rows not marked deleted and with eaID 0 get the disk check. The
                    ' branches below count deleted rows and rows with an eaID above 0 as no clash.
                    If lr_row.Item("IsDeleted") = False And lr_row.Item("eaID") = 0 Then
                        If Not IsDBNull(lr_row.Item("eafilename")) Then

                            ' ls_FileFrom is a field of the form, so it still holds the last
                            ' checked path after the function returns.
                            ls_FileFrom = lr_row.Item("eafilename").ToString

                            ' Only the last segment after a backslash is compared; for example
                            ' "C:\docs\a.pdf" splits into three parts, upper bound 2, giving
                            ' "a.pdf".
                            Dim arr As String() = Split(ls_FileFrom, "\")
                            upperbound = arr.GetUpperBound(0)

                            Dim si_FileName1 = ws_AttachmentPath
                            ' The target folder is ws_AttachmentPath\ST_DMS\Enquiry\<lead id>; for
                            ' lead 42 the check is on ...\ST_DMS\Enquiry\42\a.pdf.
                            si_FileName1 += "\ST_DMS" & "\" & "Enquiry" & "\" & wl_enqID & ""
                            If File.Exists(si_FileName1 & "\" & arr(upperbound)) = True Then

                                MsgBox("The target file " & arr(upperbound) & " already exists.", MsgBoxStyle.Critical, "SalesTracker")
                                lb_FileExist = False
                                ' Leaving the loop keeps later rows from setting the flag back to
                                ' True.
                                Exit For
                            Else
                                lb_FileExist = True
                            End If
                        End If
                    ElseIf lr_row.Item("IsDeleted") = True Then
                        lb_FileExist = True
                    ElseIf lr_row.Item("IsDeleted") = False And lr_row.Item("eaID") > 0 Then
                        lb_FileExist = True
                    End If
                Next
            Else
                lb_FileExist = True
            End If

            Return lb_FileExist
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Gives the form, the tool strip and every SearchBox header and content area gc_BackColor,
    ''' with white as the second colour.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor

            SearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            SearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            SearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            SearchBox.ContentAreaAppearance.BackColor2 = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears wb_IsFTP first, so the dialog is given the regular attachment table rather than the
    ''' FTP one. The reload runs only when a lead is set, because wp_AddAttachFile exits early
    ''' without one.
    ''' </summary>
    Private Sub btnAddFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            wb_IsFTP = False
            wp_AddAttachFile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the button, this does not reset wb_IsFTP, so the dialog opens in whichever mode was
    ''' last set. The arrow cursor comes back after the Try, whether or not an exception occurred.
    ''' </summary>
    Private Sub tsmAddAttachFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAddAttachFile.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_AddAttachFile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_AddAttachFile()
        Try
            If IsNothing(wl_enqID) = True Or wl_enqID = 0 Then
                MsgBox(" Please select an Lead ! ", MsgBoxStyle.Exclamation, "SalesTracker")
                ' Also marks the lead grid through the ErrFollowUp error provider, so the cue
                ' stays visible after the message box closes.
                ErrFollowUp.SetError(grdEnquiry, "Please select an Lead !")
                Exit Sub
            End If

            ' The dialog always gets the lead id and the FTP flag. It gets a table and an
            ' attachment object only when the matching enable flag is set for the chosen mode.
            Dim add As New frmFollowupAttacment
            add.StaticID = wl_enqID
            add.IsFTP = wb_IsFTP

            If wb_IsFTP = True Then
                If wb_EnableAttachment_S = True Then
                    add.Text = "Followup Attachment(S)"
                    add.dt_FollowUpEnqAttachment = dt_FollowupFTP
                    add.pCpAttachmentS = wo_cpAttachmentS
                End If
            Else
                If wb_IsFTP = False Then
                    If wb_EnableAttachment = True Then
                        add.dt_FollowUpEnqAttachment = dt_FollowUpAttachment
                        add.pCpAttachment = wo_cpAttachment
                    End If
                End If
            End If
            ' ShowDialog blocks until the dialog closes, so the caller's wp_Retrieve runs only
            ' after any changes are made.
            add.ShowDialog()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Opens the link dialog, then reloads the panes so a newly added link shows up in
    ''' grdFollowupLink.
    ''' </summary>
    Private Sub btnAddLinkFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            wp_AddLinkfile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected link, then reloads the panes; wp_DeleteLinkFile itself does not remove
    ''' the row from dt_FollowupLink.
    ''' </summary>
    Private Sub btnDeleteLinkFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            wp_DeleteLinkFile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The row count check here repeats the one in wp_ViewLinkfile, so an empty grid does nothing
    ''' and shows no message.
    ''' </summary>
    Private Sub bntViewLinkfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If grdFollowupLink.Rows.Count > 0 Then
                wp_ViewLinkfile()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmViewLinkFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmViewLinkFile.Click
        Try
            If grdFollowupLink.Rows.Count > 0 Then
                wp_ViewLinkfile()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmAddLinkFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAddLinkFile.Click
        Try
            wp_AddLinkfile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmDeleteLinkFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDeleteLinkFile.Click
        Try
            wp_DeleteLinkFile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Cell 4 of the current link row must hold a full file path. Process.Start opens it with the
    ''' program the shell links to that file type. Disposing the Process object only frees the
    ''' handle and leaves the program running.
    ''' </summary>
    Private Sub wp_ViewLinkfile()
        Try
            Dim ls_linkfileName As String
            If grdFollowupLink.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            If grdFollowupLink.RowCount > 0 Then
                ls_linkfileName = CType(grdFollowupLink.CurrentRow.Cells.Item(4).Value, String)
                ' A file that has been moved or deleted gets an information message instead of an
                ' exception from Process.Start.
                If System.IO.File.Exists(ls_linkfileName) = True Then
                    Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(ls_linkfileName)
                    If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
                Else
                    MsgBox("Please Check the File Path. File is Moved or Deleted.", MsgBoxStyle.Information, "SalesTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Passes the shared dt_FollowupLink table to the dialog; every caller reloads with wp_Retrieve
    ''' after it returns. Unlike the attachment path, a missing lead sets no error mark on the grid.
    ''' </summary>
    Private Sub wp_AddLinkfile()
        If IsNothing(wl_enqID) = True Or wl_enqID = 0 Then
            MsgBox(" Please select an Enquiry ! ", MsgBoxStyle.Exclamation, "SalesTracker")

        Else
            Try
                Dim Link As New frmFollowupLink
                Link.StaticID = wl_enqID
                Link.dt_FollowUpEnqLink = dt_FollowupLink
                Link.ShowDialog()
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End If


    End Sub
    ''' <summary>
    ''' Deletes the selected link with no confirmation prompt.
    ''' </summary>
    Private Sub wp_DeleteLinkFile()

        Try
            Dim lr_Row As DataRow
            If grdFollowupLink.RowCount = 0 Then
                MsgBox(" Please Select A record To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ll_StaticID As Long
            ' Rows.Find needs elStaticID to be the primary key of dt_FollowupLink; without a key
            ' it throws, and the Catch shows that message.
            ll_StaticID = grdFollowupLink.CurrentRow.Cells("elStaticID").Value
            lr_Row = dt_FollowupLink.Rows.Find(ll_StaticID)

            ' A row with elID 0 exists only in the table, so nothing is sent to the database and
            ' nothing is removed from the store for it.
            If lr_Row("elID") > 0 Then
                clsDataStore.Access.DeleteStatement("DELETE FROM EnquiryLink WHERE elID = " & lr_Row.Item("elID"))

                ' The database row goes first and the stored file second, by the file name kept in
                ' the row.
                wp_DeleteDMS(lr_Row.Item("elfilename").ToString)
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' For example, if the dialog sets the next follow-up to tomorrow and Show All is unchecked,
    ''' the lead's row is deleted from the list, the panes are cleared and wl_enqID becomes 0.
    ''' Otherwise the current lead is reloaded.
    ''' </summary>
    Private Sub btnFupAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFollowupAdd.Click
        Try
            wp_AddFollowupDetail()

            If ObjectForm.gs_nextfupdate > Date.Now And ChkShowAll.CheckState = CheckState.Unchecked Then
                ' Rows.Find needs dt_followup to have a primary key already; unlike the edit
                ' handler, this handler does not set one.
                Dim dr As DataRow = ObjectForm.dt_followup.Rows.Find(wl_enqID)
                Dim index As Long = ObjectForm.dt_followup.Rows.IndexOf(dr)
                ' IndexOf gives -1 when Find returned Nothing, so Delete is skipped for a lead
                ' that is not in the list.
                If index = -1 Then
                Else
                    dr.Delete()
                End If
                wp_Clear()
                wl_enqID = 0
            Else
                If Not wl_enqID = 0 Then
                    wp_Retrieve()
                End If
            End If
            grdEnquiry.DataSource = ObjectForm.dt_followup
            grdEnquiry.ClearSelection()
            ' Resetting to now means a later click does not reuse an old future date and remove
            ' another lead.
            ObjectForm.gs_nextfupdate = Date.Now

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnFupEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFollowUpEdit.Click
        Try
            wp_EditFollowupDetail()
            ' Same removal rule as the add button, but the reload in the Else branch runs even
            ' when wl_enqID is 0.
            If ObjectForm.gs_nextfupdate > Date.Now And ChkShowAll.CheckState = CheckState.Unchecked Then
                ' Rows.Find searches on this key, so the lead id must match the "Lead No"
                ' column.
                ObjectForm.dt_followup.PrimaryKey = New DataColumn() {ObjectForm.dt_followup.Columns("Lead No")}
                Dim dr As DataRow = ObjectForm.dt_followup.Rows.Find(wl_enqID)

                Dim index As Long = ObjectForm.dt_followup.Rows.IndexOf(dr)
                If index = -1 Then
                Else
                    dr.Delete()
                End If
                wp_Clear()
                wl_enqID = 0
            Else
                wp_Retrieve()
            End If
            grdEnquiry.DataSource = ObjectForm.dt_followup
            grdEnquiry.ClearSelection()
            ObjectForm.gs_nextfupdate = Date.Now

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the menu item, this deletes with no confirmation and no wf_Isvalid check.
    ''' </summary>
    Private Sub btnFupDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFollowUpDelete.Click
        Try
            wp_DeleteFollowupDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The menu add, edit and delete items run only the dialog or delete. They skip the list
    ''' removal and reload that the buttons do.
    ''' </summary>
    Private Sub tsmAddFollowupDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAddFollowupDetail.Click
        Me.Cursor = Cursors.Arrow
        Try
            wp_AddFollowupDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmEditFollowupDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmEditFollowupDetail.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_EditFollowupDetail()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmDeleteFollowupDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDeleteFollowupDetail.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' When wf_Isvalid returns False nothing happens here; no message is shown at this
            ' level.
            If wf_Isvalid() = False Then
            Else
                If MessageBox.Show("Do you wish to delete selected Followup ?", "Delete Followup", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    wp_DeleteFollowupDetail()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_AddFollowupDetail()
        Try
            ' The follow-up goes to the picked lead (wl_enqID, the one the panes show), not to the
            ' list's current row, which moves on when a lead leaves the list.
            If IsNothing(wl_enqID) = True Or wl_enqID = 0 Then
                MsgBox(" Please select an Lead ! ", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdEnquiry, "Please select an Lead !")
                Exit Sub
            End If
            ' The lead's name and date come from a parameterised query. Rows(0) throws when no
            ' Enquiry row matches, and the Catch then shows that message.
            Dim lo_Lead As DataRow = clsDataStore.Access.FillStatement_Param("SELECT enqName, enqDate FROM Enquiry WHERE enqID = @p0", wl_enqID).Rows(0)
            Dim add As New frmFollowupDetails
            ' The dialog gets the form's own detail table and is set to add mode, not edit mode.
            add.dt_FollowUpDeatil = dt_FollowUpDetail

            add.pCallingFrm = CallingFrm
            add.pEnquiryID = wl_enqID
            add.pName = lo_Lead("enqName")
            add.pLeadDate = CType(lo_Lead("enqDate"), Date)
            add.SetEditMode = False
            add.ShowDialog()
            ' The dialog decides whether the lead should leave the list of due leads; with "Show
            ' All" ticked every lead stays.
            If add.RemoveRow = True And ChkShowAll.Checked = False Then
                ' wp_RemoveRow is given the lead id, not a grid index.
                wp_RemoveRow(wl_enqID)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_EditFollowupDetail()
        Try
            Dim wf_EditFollowup As New frmFollowupDetails
            ' With no follow-ups listed, the details tab is brought forward so the user sees the
            ' grid marked by the error provider.
            If grdFollowUp.RowCount = 0 Then
                MsgBox("Please select an Followup to edit", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdFollowUp, "Please select an Followup to edit")
                utcFollowup.Tabs("FUFupDetails").Selected = True
                Exit Sub
            End If
            wf_EditFollowup.dt_FollowUpDeatil = dt_FollowUpDetail

            ' Edit works on the shared detail table. The dialog finds the follow-up in it by the
            ' id of the grid's current row, and loads it only when it has the lead's id.
            wf_EditFollowup.SetFollowupID = grdFollowUp.CurrentRow.Cells("fupID").Value
            wf_EditFollowup.pEnquiryID = wl_enqID
            wf_EditFollowup.pCallingFrm = CallingFrm
            ' The title takes the Name cell of grdEnquiry's current row, not a lookup by wl_enqID.
            wf_EditFollowup.Text = "Followup Details: " & grdEnquiry.Item("Name", grdEnquiry.CurrentRow.Index).Value

            wf_EditFollowup.SetEditMode = True
            wf_EditFollowup.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_DeleteFollowupDetail()
        Try
            Dim dr As DataRow
            Dim ll_rowsIndex As Long
            ' fupID is both the key of dt_FollowUpDetail and the database key used in the DELETE.
            ll_rowsIndex = grdFollowUp.CurrentRow.Cells("fupID").Value

            dr = dt_FollowUpDetail.Rows.Find(ll_rowsIndex)
            ' If Find returned Nothing, indexing dr throws before the DELETE, so nothing is
            ' removed. If the DELETE fails, the row stays in the table.
            clsDataStore.Access.DeleteStatement("DELETE FROM Followup WHERE fupID = " & dr("fupID"))
            ' Removing the row, not just marking it deleted, takes it out of the table at once.
            dt_FollowUpDetail.Rows.Remove(dr)
            MsgBox("Followup Deleted", MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The dialog's EnquiryID property carries a type id both ways. It is seeded from cell 9 of the
    ''' current lead row, with DBNull turned into 0, and read back after the dialog closes.
    ''' </summary>
    Private Sub ChangeEnquiryTypeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChangeEnquiryTypeToolStripMenuItem.Click
        Dim change As frmChangeEnquiryType
        If IsNothing(wl_enqID) = True Or wl_enqID = 0 Then
            MsgBox(" Please select an Lead ! ", MsgBoxStyle.Exclamation, "SalesTracker")
        Else
            Try
                change = New frmChangeEnquiryType

                change.EnquiryID = CType(IIf(IsDBNull(grdEnquiry.CurrentRow.Cells(9).Value) = True, 0, grdEnquiry.CurrentRow.Cells(9).Value), Long)
                change.ShowDialog()

                wl_TypeId = change.EnquiryID

                ' Only a type id above 0 is written, so a result of 0 leaves the lead's type
                ' unchanged. After a write, wp_Fill reloads the list.
                If wl_TypeId > 0 Then
                    clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET enqType_usrcID=" & wl_TypeId & " WHERE Enqid =" & wl_enqID)
                    MsgBox("Lead Saved", MsgBoxStyle.Information, "SalesTracker")
                    wp_Fill()
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Unlike the other add paths, this always refills the list and clears the panes afterwards. It
    ''' also deselects the lead, even when the dialog saved nothing.
    ''' </summary>
    Private Sub AddFollowupDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddFollowupDetailsToolStripMenuItem.Click
        wp_AddFollowupDetail()
        wp_Fill()
        wp_Clear()
        wl_enqID = 0
    End Sub

    Private Sub AddAttachmentToolStripMenuItem_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAttachmentToolStripMenuItem.CheckStateChanged

    End Sub

    ''' <summary>
    ''' Same steps as btnAddFile_Click: regular attachments, then a reload when a lead is selected.
    ''' </summary>
    Private Sub AddAttachmentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddAttachmentToolStripMenuItem.Click
        Try
            wb_IsFTP = False
            wp_AddAttachFile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Opens the link dialog and reloads the panes so a newly added link shows up.
    ''' </summary>
    Private Sub AddLinkToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AddLinkToolStripMenuItem.Click
        Try
            wp_AddLinkfile()
            If wl_enqID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a link row opens its file, using the same path as the view buttons.
    ''' </summary>
    Private Sub grdFollowupLink_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grdFollowupLink.DoubleClick
        Try
            If grdFollowupLink.Rows.Count > 0 Then
                wp_ViewLinkfile()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

End Class
