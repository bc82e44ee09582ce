' Handles the attachment, link and contact actions of the enquiry form, plus some of its display
' settings. Every action reads the current row of one of the form's grids and then either flags a
' row in an in-memory table or hands a file name to an attachment helper or to Process.Start.
' Attachments go through one of two helpers depending on wb_IsFTP, and each helper has its own
' disk quota and its own grid. When lg_Edition is 5, wp_TotalCount runs after each add or delete
' so the totals stay current.
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub wp_DeleteContacts()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Holds the static ID of the contact row under the grid cursor; it is the key looked
            ' up in wo_LeadContactDetail's DataTable.
            Dim wl_static As Long
            If grdLeadContact.RowCount = 0 Then
                MsgBox(" Please Select A Contact To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrNewEnquiry.SetError(grdLeadContact, "No Contact Details found to Delete")
                ' Exit Try still runs the Finally block, so objfrmContact is cleared and the
                ' cursor is restored even when the grid is empty.
                Exit Try
            End If

            wl_static = CType(grdLeadContact.CurrentRow.Cells("LCDetailStaticID").Value, Long)
            ' This marks the row as deleted instead of removing it, so it stays in the table with
            ' IsDeleted set. Rows.Find needs the table's primary key to be the static ID column,
            ' or it throws.
            wodt_LeadContactDetail.Rows.Find(wl_static).Item("IsDeleted") = True
            'Changing condition for CRM & CRM PAck
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Finally
            objfrmContact = Nothing
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Starts whatever name it is given through the shell, in a maximized window, so a document
    ''' opens in its associated program. Any launch error is reported in a message box rather than
    ''' thrown.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim wo_Process As New System.Diagnostics.Process
            Dim wo_ProcessInfo As New System.Diagnostics.ProcessStartInfo
            wo_ProcessInfo.FileName = ProcessName
            wo_ProcessInfo.UseShellExecute = True
            wo_ProcessInfo.WindowStyle = ProcessWindowStyle.Maximized
            wo_Process.StartInfo = wo_ProcessInfo
            Process.Start(wo_ProcessInfo)
            wo_Process.Dispose()
            wo_ProcessInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub
    ''' <summary>
    ''' Paints the form, toolbar and each SearchBox area as a gradient from the shared gc_BackColor
    ''' to white.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            SearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            SearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            SearchBox.ContentAreaAppearance.BackColor2 = Color.White
            TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub
    Private Sub wp_AddAttachFile()
        ' A local attachment folder must exist before the dialog opens. This check applies only to
        ' non-FTP mode with attachments enabled.
        If wb_IsFTP = False Then
            If wb_EnableAttachment = True Then
                Dim ws_Path As String = ws_AttachmentPath
                If Directory.Exists(ws_Path) = False Then
                    MsgBox("Please select Attachment Path, contact your system administrator", MsgBoxStyle.Exclamation, "SalesTracker")
                    Exit Sub
                End If
            End If
        End If

        Try
            Dim ofrmAttachment As New frmEnqAttachment
            ' A StaticID of 0 opens the dialog for a new attachment rather than an existing one.
            ofrmAttachment.StaticID = 0
            ofrmAttachment.IsFTP = wb_IsFTP
            If wb_IsFTP = True Then
                If wb_EnableAttachment_S = True Then
                    Dim ws_Msg As String
                    ' In FTP mode, a zero quota blocks attaching even when nothing is stored yet.
                    If wo_cpAttachmentS.pDiskQuota = 0 Then
                        ws_Msg = "Cannot Attach File." & vbCrLf & "Disk quota limit is not set. " & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(ws_Msg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    Dim wd_Quota As Double = wo_cpAttachmentS.pDiskQuota
                    ' The limit is 90% of the quota. For example, a quota of 1000 gives 900, so
                    ' 901 used is blocked and 900 used is still allowed.
                    wd_Quota = wd_Quota * 0.9
                    If wo_cpAttachmentS.pDiskUsed > wd_Quota Then
                        ws_Msg = "Cannot Attach File." & vbCrLf & "You have reached 90% of allocated disk space." & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(ws_Msg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    ofrmAttachment.Text = "Lead Attachment(S)"
                    ofrmAttachment.EnquiryFTP = odt_EnqFTP
                    ofrmAttachment.pCpAttachmentS = wo_cpAttachmentS
                End If
            ElseIf wb_IsFTP = False Then
                If wb_EnableAttachment = True Then
                    ' A zero quota with space in use gets its own message, not the 90% one.
                    If wo_cpAttachment.pDiskQuota = 0 AndAlso wo_cpAttachment.pDiskUsed > 0 Then
                        MsgBox("Cannot Attach File." & vbCrLf & "Disk quota limit is not set. " & vbCrLf & "For more details contact your system admin.", MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    ' With a quota of 0 and nothing used, the check above does not fire, the
                    ' threshold here is 0, and 0 > 0 is false, so the dialog opens.
                    Dim wd_Quota As Double = wo_cpAttachment.pDiskQuota
                    wd_Quota = wd_Quota * 0.9
                    If wo_cpAttachment.pDiskUsed > wd_Quota Then
                        Dim ws_Msg As String = "Cannot Attach File." & vbCrLf & "You have reached 90% of allocated disk space." & vbCrLf & "For more details contact your system admin or Galbetia."
                        MsgBox(ws_Msg, MsgBoxStyle.Critical, "SalesTracker")
                        Exit Sub
                    End If
                    ' The dialog gets only the data table and helper for the active mode. If
                    ' attachments are disabled for that mode, it opens with neither assigned.
                    ofrmAttachment.EnquiryAttachment = odt_EnqAttachment
                    ofrmAttachment.pCpAttachment = wo_cpAttachment
                End If
            End If

            ' ShowDialog blocks until the user closes the dialog, so the counts below are
            ' refreshed only after any attachment work is done.
            ofrmAttachment.ShowDialog()
            ofrmAttachment.Dispose()
            'Changing condition for CRM & CRM Pack  
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_ViewAttFile()
        Dim ws_FileName As String
        Try
            If grdAttachment.RowCount = 0 Then
                MsgBox("Please select file to view", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrNewEnquiry.SetError(grdAttachment, "Please select file to view")
                Exit Sub
            End If

            ' The stored file name and wl_enqID are what the local helper uses to find the file
            ' for the Lead module.
            ws_FileName = grdAttachment.CurrentRow.Cells("eaFileName").Value
            wo_cpAttachment.ViewFile(clsControlPanel.Attachment.eAttachmentModule.Lead, wl_enqID, ws_FileName)
            ' The error marker is cleared only after ViewFile returns without throwing.
            Me.ErrNewEnquiry.SetError(grdAttachment, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_ViewLinkFile()
        Try
            If grdLink.RowCount = 0 Then
                MsgBox("Please select file to view.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            ElseIf grdLink.RowCount > 0 Then
                Dim ls_FilePath As String = CStr(grdLink.CurrentRow.Cells("elFilePath").Value)
                ' The link grid stores a full path. The file is checked first so that a moved or
                ' deleted file gets a friendly message instead of a launch exception.
                If File.Exists(ls_FilePath) = True Then
                    Process.Start(ls_FilePath)
                Else
                    MsgBox("Please check the file path. File is moved or deleted.", _
                    MsgBoxStyle.Information, "SalesTracker")
                    Exit Sub
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_ViewFTPFile()
        Try
            If grdFTP.RowCount = 0 Then
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.ErrNewEnquiry.SetError(grdFTP, "Please select File to View")
                Exit Sub
            End If

            Dim ws_FileName As String
            ws_FileName = grdFTP.CurrentRow.Cells("efFileName").Value
            ' The remote helper takes the file name as its first argument, unlike the local
            ' helper's ViewFile.
            wo_cpAttachmentS.ViewFile(ws_FileName, clsControlPanel.AttachmentS.eAttachmentModule.Lead, wl_enqID)
            Me.ErrNewEnquiry.SetError(grdFTP, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Setting remark length --- add if condition for CRM CRM Pack
            Select Case lg_Edition
                ' Only editions 1, 2, 3, 4, 5 and 7 set a limit. Edition 6, or any value outside 1
                ' to 7, keeps txtRemarks' existing MaxLength.
                Case 1 To 7
                    Select Case lg_Edition
                        Case 1
                            txtRemarks.MaxLength = 100
                        Case 2, 3, 4
                            txtRemarks.MaxLength = 250
                        Case 7
                            txtRemarks.MaxLength = 500
                        Case 5
                            txtRemarks.MaxLength = 1000
                    End Select
            End Select

            ' Shows the used length against the limit. For example, 12 characters under edition 3
            ' display as "12/250".
            lblNotesCount.Text = CStr(txtRemarks.Text.Length) + "/" + CStr(txtRemarks.MaxLength)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
