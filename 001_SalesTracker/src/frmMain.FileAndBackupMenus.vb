' Holds the File, DBA and Help menu routines of the main form: clearing the business tables, the
' follow-up reminder timer, shutdown, database backup and restore, and zipping or unzipping the
' attachment folder. wp_Retrieve_Attachment fills ws_AttachmentPath and wb_EnableAttachment from
' the settings table, and wp_DMSBackup and wp_DMS_Restore build their folder paths from that
' field. The backup destination is the DMSPath settings row, read by wf_GetBackupPath and written
' by wp_DMS_Backup. wp_ShowReminder uses wp_FollowupCount to decide whether to open the reminder
' form now or to set tmrReminder for the next reminder time. Every routine catches its own errors
' and shows them in a message box.
Imports Microsoft.Win32
Imports SalesTracker.frmCommon
Imports SalesTracker.clsGrid
Imports SalesTracker.clsCrystalReports
Imports SalesTracker.clsPannel
Imports SalesTracker.ClsGlobal
Imports SalesTracker.clsLookout

Imports System.IO

Imports SalesTracker.BasCommon
Imports Infragistics.Win.UltraWinGrid

Imports PririLio

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Menu Procedures"

#Region "File Menu"
    ''' <summary>
    ''' Empties the business tables with one DELETE per table, run in array order. The first
    ''' employee, the first profile and that profile's rights are kept. If DeleteStatement throws,
    ''' the loop stops in the Catch, so tables earlier in the list are already empty and later ones
    ''' keep their rows.
    ''' </summary>
    Private Sub wp_Zap()
        Try
            Dim l_sqlstr() As String
            ' ReDim to 31 gives 32 slots (0 to 31), one for each statement assigned below; adding
            ' a table means raising this bound.
            ReDim l_sqlstr(31)
            l_sqlstr(0) = "DELETE FROM ColdCall"
            l_sqlstr(1) = "DELETE FROM ColdCallFollowup"
            l_sqlstr(2) = "DELETE FROM Customer"
            l_sqlstr(3) = "DELETE FROM CustomerContacts"
            l_sqlstr(4) = "DELETE FROM CustomerImpDates"
            l_sqlstr(5) = "DELETE FROM Employee WHERE empID>1"
            l_sqlstr(6) = "DELETE FROM Enquiry"
            l_sqlstr(7) = "DELETE FROM EnquiryAttachment"
            l_sqlstr(8) = "DELETE FROM EnquiryLink"
            l_sqlstr(9) = "DELETE FROM EnquiryProduct"
            l_sqlstr(10) = "DELETE FROM EnquiryReassignHistory"
            l_sqlstr(11) = "DELETE FROM EnquiryTentativeClosureHistory"
            l_sqlstr(12) = "DELETE FROM Followup"
            l_sqlstr(13) = "DELETE FROM Product"
            l_sqlstr(14) = "DELETE FROM ProductAttachment"
            l_sqlstr(15) = "DELETE FROM ProductLink"
            l_sqlstr(16) = "DELETE FROM ProductOffer"
            l_sqlstr(17) = "DELETE FROM Promotion"
            l_sqlstr(18) = "DELETE FROM PromotionProduct"
            l_sqlstr(19) = "DELETE FROM QuotationDetails"
            l_sqlstr(20) = "DELETE FROM QuotationHeader"
            l_sqlstr(21) = "DELETE FROM QuotationTax"
            l_sqlstr(22) = "DELETE FROM QuotationTerms"
            l_sqlstr(23) = "DELETE FROM Tax"
            l_sqlstr(24) = "DELETE FROM Team"
            l_sqlstr(25) = "DELETE FROM TeamEmployee"
            l_sqlstr(26) = "DELETE FROM UsrChild"
            l_sqlstr(27) = "DELETE FROM Profile WHERE ProfID > 1"
            l_sqlstr(28) = "DELETE FROM ProfileRights WHERE ProfID > 1"
            l_sqlstr(29) = "DELETE FROM OrderProduct"
            l_sqlstr(30) = "DELETE FROM AdhocTeam"
            l_sqlstr(31) = "DELETE FROM AdhocEmployee"

            For The_counter As Integer = 0 To l_sqlstr.Length - 1
                clsDataStore.Access.DeleteStatement(l_sqlstr(The_counter))
            Next

            MsgBox("Database Zapped Successfully.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' If any reminders are already due, it opens the reminder form or brings it to the front and
    ''' leaves the timer as it is. Otherwise it stops tmrReminder, asks for the current user's next
    ''' open reminder later today, and restarts the timer so it fires at that time.
    ''' </summary>
    Private Sub wp_ShowReminder()
        Dim lo_time1 As Date
        Dim lo_time2 As Date
        Dim lg_difftime As Long = 0
        ' Only the time of day is kept, so the difference below is taken between two time-only
        ' values. The reminder query also returns just hh:mm.
        lo_time1 = Now.ToShortTimeString
        Dim strSql As String = String.Empty
        Dim obj_ClsConditionBuilder As New ClsConditionBuilder
        Try

            'If followup count is greater than zero then set reminder for followup
            If wp_FollowupCount() > 0 Then

                If IsNothing(ObjectForm.ObjFrmReminder) Then
                    ObjectForm.ObjFrmReminder = New frmReminder
                    ObjectForm.ObjFrmReminder.Show()

                Else
                    ObjectForm.ObjFrmReminder.Focus()
                    ObjectForm.ObjFrmReminder.WindowState = FormWindowState.Normal
                End If


            Else

                'Stop the Timer
                tmrReminder.Enabled = False


                ' for remind time for call
                strSql = "SELECT top 1 " & ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmm, ":") & " as RemindMeOn " & " FROM Enquiry "
                obj_ClsConditionBuilder.BaseQuery = strSql

                ' Together these conditions match enquiries for the logged-in employee with status
                ' 0 and the reminder flag set, reminding today at a time later than now.
                obj_ClsConditionBuilder.Add(ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmmss, ":"), ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.DateType, Now.ToShortTimeString, Nothing, False)
                obj_ClsConditionBuilder.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
                obj_ClsConditionBuilder.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
                obj_ClsConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
                obj_ClsConditionBuilder.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)

                strSql = obj_ClsConditionBuilder.GetQuery()

                lo_time2 = CDate(clsDataStore.Access.GetSingleValue(strSql))

                ' Worked example: now 14:05 and next reminder 14:30 gives 1500 seconds, so the
                ' timer fires after 1,500,000 ms.
                lg_difftime = DateDiff(DateInterval.Second, lo_time1, lo_time2)

                ' A non-positive difference (for example, a reminder in the same minute as now)
                ' falls back to a 7,200,000 ms interval, which is two hours.
                If lg_difftime <= 0 Then
                    tmrReminder.Interval = 7200000
                Else
                    tmrReminder.Interval = lg_difftime * 1000
                End If
                tmrReminder.Enabled = True


            End If

        Catch ex As Exception
            'Stop timer
            tmrReminder.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shuts the application down. For edition 5 it first records attachment disk usage, then
    ''' removes the local temp document folder, ends the session and may open an exit page before
    ''' calling Application.Exit.
    ''' </summary>
    Private Sub wp_Exit()
        Try

            Me.Cursor = Cursors.WaitCursor

            Dim objRandom As New Random

            If lg_Edition = 5 Then
                Dim objAttachment As New clsControlPanel.Attachment
                Dim objAttachmentS As New clsControlPanel.AttachmentS

                If objAttachment.pIsAttachment = True Then
                    objAttachment.wp_Update_DiskUsed()
                End If
                objAttachment = Nothing
                If objAttachmentS.pIsAttachmentS = True Then
                    objAttachmentS.wp_Update_DiskUsed()
                End If
                objAttachmentS = Nothing
            End If

            Try
                ' Clearing the temp folder is wrapped in its own Try so that a failure here does
                ' not stop the session cleanup and exit below. Errors with number 57 are not
                ' shown.
                If Directory.Exists("C:\Temp\ST_DMS") = True Then
                    Directory.Delete("C:\Temp\ST_DMS", True)
                End If

            Catch ex As Exception
                If Err.Number <> 57 Then
                    MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                End If

            End Try

            ' The logout timer is stopped before the session ID is deleted so it cannot fire
            ' against a session that is already gone.
            tmrlogout.Enabled = False
            wp_DeletesessionID()
            ' Dealer copies always open the full exit URL. Other licences open the expiry URL,
            ' tagged with the product ID, only when 30 or fewer days remain.
            If lg_LicenseType = eLicenseType.Dealer_Copy Then
                Call wp_ProcessInfo(clsApp.Application.ExitURLFull)
            Else
                If BasCommon.og_License.GetExpiryDays() <= 30 Then
                    Call wp_ProcessInfo(clsApp.Application.ExitURL_Exp() & "_" & BasCommon.og_License.ProID)
                End If
            End If

            ' Application.Exit posts the shutdown and returns, so the cursor reset below still
            ' runs.
            Application.Exit()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "DBA Menu"


    ''' <summary>
    ''' Returns the DMSPath settings text. Appending "" turns a null value into an empty string. On
    ''' an error it shows the message and falls through, so the caller gets Nothing.
    ''' </summary>
    Private Function wf_GetBackupPath() As String

        Dim BackupPath As String
        Me.Cursor = Cursors.WaitCursor
        Try
            BackupPath = ""

            Dim sqlExp As String = "SELECT sscText1 FROM SystemSettingsChild WHERE sscID = " & modLogin.eSystemSettingsChild.DMSPath
            BackupPath = clsDataStore.Access.GetSingleValue(sqlExp) & ""
            Me.Cursor = Cursors.Arrow
            Return BackupPath

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Function

    ''' <summary>
    ''' Delegates the database backup to clsApp.Data and shows any error it raises.
    ''' </summary>
    Private Function wp_BackUp() As Boolean
        Dim obj_Data As clsApp.Data
        Try

            obj_Data = New clsApp.Data

            obj_Data.Backup()

            obj_Data = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Backs up the attachment folder to the DMSPath folder. If that folder does not exist, it asks
    ''' the user to pick one, stores the choice, and then backs up. Returns True only on the
    ''' existing-path branch and False when no folder is picked. Answering No shows nothing and
    ''' returns the default False.
    ''' </summary>
    Private Function wp_DMS_Backup() As Boolean
        Try
            Dim strPath As String
            Dim BackupPath As String
            BackupPath = wf_GetBackupPath()
            If Directory.Exists(BackupPath) = False Then
                If MessageBox.Show("Attachment path not set." & vbNewLine & "To continue with backup please select a Backup Path" & vbNewLine & vbNewLine & "Do you wish to continue ?", "Attachment path not defined", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    BackupPath = wp_ShowBackupDialog()
                    If BackupPath <> "" Then
                        ' The chosen folder is saved twice: the Backup row's yes/no flag is set,
                        ' and the path goes into the DMSPath row so that the next backup and
                        ' restore find it.
                        strPath = "UPDATE SystemSettingsChild " & _
                      " SET sscYesNo1 = " & ClsValueParser.BooleanValue(True) & "" & _
                      " WHERE sscID = " & eSystemSettingsChild.Backup
                        Call clsDataStore.Access.UpdateStatement(strPath)
                        strPath = "UPDATE SystemSettingsChild" & _
                                  " SET sscText1 = '" & BackupPath.Replace("'", "''") & "'" & _
                                  " WHERE sscID = " & eSystemSettingsChild.DMSPath

                        Call clsDataStore.Access.UpdateStatement(strPath)
                        wp_DMSBackup(BackupPath)
                    Else
                        MsgBox("Please set the DMS Backup Path.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                        Return False
                    End If
                End If

            Else
                'PATH EXISTS
                wp_DMSBackup(BackupPath)
                Return True
            End If
            BackupPath = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' The dialog result is not checked. On Cancel, SelectedPath stays empty, and wp_DMS_Backup
    ''' reads that empty string as "no folder chosen".
    ''' </summary>
    Private Function wp_ShowBackupDialog() As String
        Dim objFolderBrowser As New FolderBrowserDialog


        objFolderBrowser.ShowDialog()
        Return objFolderBrowser.SelectedPath
    End Function

    ''' <summary>
    ''' Starts a file, program or URL through the shell. With UseShellExecute on, a web address
    ''' opens in the default browser. Launch errors are shown, not thrown.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try

            Dim newProcess As New Process

            Dim newProcessStartInfo As New ProcessStartInfo

            newProcessStartInfo.FileName = ProcessName  'ProcessName must be a string (Name of
            'the application which it will execute.

            newProcessStartInfo.UseShellExecute = True

            newProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized

            newProcess.StartInfo = newProcessStartInfo


            ' Process.Start can return Nothing when the shell hands the request to a process that
            ' is already running, so the handle is disposed only when one comes back.
            Dim newStartedProcess As Process = Process.Start(newProcessStartInfo)
            If newStartedProcess IsNot Nothing Then newStartedProcess.Dispose()


            newProcess.Dispose()

            newProcessStartInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Zips everything under ws_AttachmentPath\ST_DMS into a .bup file inside a per-month subfolder
    ''' of BackupPath. ws_AttachmentPath must have been filled by wp_Retrieve_Attachment first.
    ''' </summary>
    Private Sub wp_DMSBackup(ByVal BackupPath As String)
        Try
            Dim l_sFileName As String
            Dim l_SDate As String
            Dim l_STime As String
            Dim l_sPath As String
            l_SDate = System.DateTime.Now.ToShortDateString
            l_STime = System.DateTime.Now.ToLongTimeString
            l_sPath = ws_AttachmentPath & "\" & "ST_DMS"
            Dim obj_zip As New KellermanSoftware.SharpZipWrapper.ZipHelper
            ' The subfolder name is the full month name and the two-digit year. The "/" in the
            ' format string is replaced with "-" so the name is one folder level, not two.
            BackupPath = BackupPath & "\" & Format(Date.Today, "MMMM/yy").Replace("/", "-")
            If wp_CheckDirectory(BackupPath) = False Then
                Call wp_CreateDirectory(BackupPath)
            End If
            ' The local date and time separators are replaced so that the date and time can be
            ' part of a file name. Only "/" and ":" are replaced, so the short date's result
            ' depends on the regional date format.
            l_SDate = l_SDate.Replace("/", "_")
            l_STime = l_STime.Replace(":", "_")
            ' The file name joins the month folder, ST_DMS, the date and the time with
            ' underscores, and ends in .bup, the extension wp_DMS_Restore filters for.
            l_sFileName = BackupPath & "\" & "ST_DMS" & "_" & l_SDate & "_" _
                     & l_STime & ".bup"

            wp_CheckValidFileName(l_sFileName, l_sFileName)
            obj_zip.AddFilesToZip(l_sFileName, l_sPath, "*.*", True, "")
            MsgBox("Backup completed " & vbNewLine & "File Name: " & l_sFileName, MsgBoxStyle.Information Or MsgBoxStyle.OkOnly, "SalesTracker")
            l_SDate = Nothing
            l_STime = Nothing
            l_sFileName = Nothing
            BackupPath = Nothing
            obj_zip = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reports whether the folder exists. If the check throws, the message is shown and the default
    ''' False is returned.
    ''' </summary>
    Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
        Try
            If System.IO.Directory.Exists(FilePath) = False Then
                Return False
            Else
                Return True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' wp_DMSBackup passes the same variable as both arguments, and the value it zips to comes back
    ''' through NewFileName. The function's own return value is always the empty string.
    ''' </summary>
    Private Function wp_CheckValidFileName(ByVal OldFileName As String, ByRef NewFileName As String) As String
        wp_CheckValidFileName = ""
        Try
            OldFileName.Replace("&", " ")
            OldFileName.Replace("/", " ")
            OldFileName.Replace("*", " ")
            OldFileName.Replace(".", " ")
            OldFileName.Replace("(", " ")
            OldFileName.Replace(")", " ")
            OldFileName.Replace("@", " ")
            OldFileName.Replace("$", " ")
            NewFileName = OldFileName
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' Loads the attachment folder path and the enable flag from the Attachment settings row,
    ''' reading null columns as empty and False. Trial licences and editions other than 5 get no
    ''' attachments. If the settings row is missing, Rows(0) throws, and both fields keep their
    ''' previous values.
    ''' </summary>
    Private Sub wp_Retrieve_Attachment()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Not binds after the comparison, so this reads as "not a free trial, and edition 5".
            If Not lg_LicenseType = eLicenseType.Free_Trial And lg_Edition = 5 Then
                Dim dt_Attachment As New DataTable
                Dim strSql As String

                strSql = "SELECT sscText1,sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsChild.Attachment
                dt_Attachment = clsDataStore.Access.FillStatement(strSql)
                If IsDBNull(dt_Attachment.Rows(0)("sscText1")) Then
                    ws_AttachmentPath = ""
                Else
                    ws_AttachmentPath = dt_Attachment.Rows(0)("sscText1")
                End If

                If IsDBNull(dt_Attachment.Rows(0)("sscYesNo1")) Then
                    wb_EnableAttachment = False
                Else
                    wb_EnableAttachment = dt_Attachment.Rows(0)("sscYesNo1")
                End If
            Else
                ws_AttachmentPath = ""
                wb_EnableAttachment = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Delegates the database restore to clsApp.Data and shows any error it raises.
    ''' </summary>
    Private Sub wp_Restore()
        Try
            Dim obj_Data As New clsApp.Data

            obj_Data.Restore()


            obj_Data = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user pick a .bup archive, starting in the DMSPath folder, and replaces
    ''' ws_AttachmentPath\ST_DMS with the archive's contents.
    ''' </summary>
    Private Sub wp_DMS_Restore()
        Try
            Dim obj_OpenFile As New OpenFileDialog
            Dim BackupPath As String

            BackupPath = wf_GetBackupPath()

            obj_OpenFile.RestoreDirectory = True
            obj_OpenFile.InitialDirectory = BackupPath
            obj_OpenFile.Filter = "Galbetia Bup Files(*.bup)|*.bup"
            obj_OpenFile.ShowDialog()

            ' A cancelled dialog leaves FileName empty, so nothing is extracted or deleted.
            If obj_OpenFile.FileName = "" Then
                Exit Sub
            End If
            Dim objZip As New KellermanSoftware.SharpZipWrapper.ZipHelper
            Dim SourceName As String
            SourceName = obj_OpenFile.FileName
            ' The archive is extracted to a separate folder first. The old folder is removed only
            ' after that succeeds, so the restore replaces it and does not merge. Files not in the
            ' archive are lost.
            Dim l_sTempPath As String = ws_AttachmentPath & "\" & "ST_DMS_Restore"
            ' A leftover staging folder from an earlier failed restore is removed first, so that
            ' its files are not mixed into this restore.
            If Directory.Exists(l_sTempPath) Then
                Directory.Delete(l_sTempPath, True)
            End If
            Directory.CreateDirectory(l_sTempPath)
            objZip.ExtractFilesFromZip(SourceName, l_sTempPath, "")
            If Directory.Exists(ws_AttachmentPath & "\" & "ST_DMS") Then
                Directory.Delete(ws_AttachmentPath & "\" & "ST_DMS", True)
            End If
            Directory.Move(l_sTempPath, ws_AttachmentPath & "\" & "ST_DMS")
            MsgBox("File restoration successful. ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")
            Try
                objZip = Nothing
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Help Menu"
    ''' <summary>
    ''' Returns True only when the highest DataVersion ID is 10. An empty table makes MAX return a
    ''' null, and comparing 10 with DBNull throws. The Catch shows the error and the function
    ''' returns the default False, as it does when no row comes back.
    ''' </summary>
    Private Function wf_IsValidDataVersion() As Boolean

        Dim dt_System As New DataTable
        Dim sqlExp As String
        Try
            sqlExp = "SELECT MAX(davID) AS MAXDavID FROM DataVersion"
            clsDataStore.Access.FillStatement_Temp(sqlExp, dt_System)
            If dt_System.Rows.Count > 0 Then

                'MAXDavID
                If 10 = dt_System.Rows(0)("MAXDavID") Then
                    Return True
                Else
                    Return False
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical Or MsgBoxStyle.OkOnly, "SalesTracker")
        Finally
            dt_System = Nothing
            sqlExp = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Counts the current employee's open enquiries (status 0) that have the reminder flag set and
    ''' are due: either today at or before the current time, or on any earlier date. The count is 0
    ''' when the query fails.
    ''' </summary>
    Private Function wp_FollowupCount() As Long
        Dim obj_ClsConditionBuilder As New ClsConditionBuilder
        Try

            Dim sqlExp As String = "SELECT Count(*) AS Total FROM Enquiry WHERE ("
            Dim l_expToday As String = String.Empty

            ' The base query is empty, so GetQuery yields only the conditions, which are placed
            ' inside the WHERE clause below.
            obj_ClsConditionBuilder.BaseQuery = l_expToday

            obj_ClsConditionBuilder.Add(ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmmss, ":"), ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.TimeType, Format(Now, "HH:mm:ss"), Nothing, False)
            obj_ClsConditionBuilder.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
            obj_ClsConditionBuilder.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
            obj_ClsConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            obj_ClsConditionBuilder.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            l_expToday = obj_ClsConditionBuilder.GetQuery()

            ' A new builder is used for the overdue set so that the conditions for today do not
            ' carry over into it.
            obj_ClsConditionBuilder = New ClsConditionBuilder()
            Dim l_exppast As String = String.Empty
            obj_ClsConditionBuilder.BaseQuery = l_exppast

            obj_ClsConditionBuilder.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.LesserThan, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
            obj_ClsConditionBuilder.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
            obj_ClsConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            obj_ClsConditionBuilder.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            l_exppast = obj_ClsConditionBuilder.GetQuery()

            ' Each set is wrapped in its own parentheses so that the OR joins the two sets and not
            ' individual conditions within them.
            Dim strSql As String = sqlExp & l_expToday & ") OR (" & l_exppast & ")"

            wp_FollowupCount = clsDataStore.Access.GetSingleValue(strSql)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Function


#End Region

#End Region

End Class
