' Keeps the attachment-storage settings for the control panel: a folder path (DMS tab) and an FTP
' location with user ID and password (FTP tab). Each Save button calls wp_Edit_DMS or wp_Edit_FTP,
' which read the text boxes, treat blank sizes as zero, and update one SystemSettingsChild row
' chosen by an eSystemSettingsChild value. The Verify buttons run the wf_Isvalid_* checks and the
' clsControlPanel Verify calls, and enable the matching Save button only when these pass. The FTP
' helpers read credentials straight from the FTP text boxes and work under the URL plus
' "/ST_DMS/DMSTemp". Their existence checks return False instead of throwing.
Imports System.IO
Imports System.Net

Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region "Control Events"

    ''' <summary>
    ''' Saves the DMS tab into the Attachment row. The flow is: clear fields if the feature is off,
    ''' parse the sizes, run one UPDATE, then redisplay zero sizes as blank.
    ''' </summary>
    Private Sub wp_Edit_DMS()
        Dim ln_MaxFileSize As Long = 0
        Dim ln_DQuota As Long = 0
        Dim ls_SQL As String
        Dim lb_Attach As Boolean
        Dim ls_DMSPath As String

        Me.Cursor = Cursors.WaitCursor

        Try
            ' With the box unchecked, the row is stored with an empty path and zero sizes.
            ' Assigning 0 to Text sets it to "0", so the parsing below gives 0.
            If chkAttachment.Checked = False Then
                txtDMSpath.Text = ""
                txtMaxFileSize_Dms.Text = 0
                txtDiskQuotaDms.Text = 0
                txtDiskUsedDMS.Text = 0
            End If
            ls_DMSPath = txtDMSpath.Text
            ' CheckState converts to Boolean, so Unchecked (0) gives False and Checked gives True.
            lb_Attach = chkAttachment.CheckState

            ' A blank box means 0, so "" gives 0 and "2048" gives 2048. Non-numeric text makes
            ' CLng throw, which reaches the Catch before any UPDATE runs.
            If txtMaxFileSize_Dms.Text = "" Then
                ln_MaxFileSize = 0
            Else
                ln_MaxFileSize = CLng(txtMaxFileSize_Dms.Text)
            End If

            If txtDiskQuotaDms.Text = "" Then
                ln_DQuota = 0
            Else
                ln_DQuota = CLng(txtDiskQuotaDms.Text)
            End If

            ' Single quotes in the path are doubled so the text stays one SQL string literal. For
            ' example, a'b is stored as a'b after the database reads 'a''b'.
            ls_SQL = "UPDATE SystemSettingsChild " & _
                    "SET sscText1 = '" & Replace(ls_DMSPath, "'", "''") & "', " & _
                    " sscYesNo1 = " & ClsValueParser.BooleanValue(lb_Attach) & "," & _
                    " sscNumber1 = " & ln_MaxFileSize & ", " & _
                    " sscNumber2 = " & ln_DQuota & _
                    " WHERE sscID = " & eSystemSettingsChild.Attachment

            clsDataStore.Access.UpdateStatement(ls_SQL)

            ' Zero is shown as an empty box, so entering "0" saves 0 and then displays "".
            If ln_MaxFileSize = 0 Then
                txtMaxFileSize_Dms.Text = ""
            Else
                txtMaxFileSize_Dms.Text = CStr(ln_MaxFileSize)
            End If

            If ln_DQuota = 0 Then
                txtDiskQuotaDms.Text = ""
            Else
                txtDiskQuotaDms.Text = CStr(ln_DQuota)
            End If

            ' Reached only if UpdateStatement did not throw. Any failure shows its message
            ' instead.
            MsgBox("Attachment settings saved!", _
                      MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after the Try block so the cursor is restored after both success and a caught
        ' error.
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Saves the FTP tab into the AttachmentS row. The URL, user, encrypted password, flag and max
    ''' size go through one transaction; the quota goes through a separate parameterised update.
    ''' </summary>
    Private Sub wp_Edit_FTP()
        Dim ln_MaxFileSize As Long = 0
        Dim ln_DQuota As Long = 0
        Dim ls_SQLUpd As String
        Dim lb_Attach As Boolean
        Dim ls_Pass, ls_UserID, ls_Url As String

        ' Created before the Try so the Catch block can call RollbackTransaction on the same
        ' object.
        Dim oConn As New clsDataStore.Access.Transaction
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Only the credentials, URL and max size are cleared here. txtDiskQuotaFTP keeps its
            ' value and is still saved below.
            If chkAttachS.Checked = False Then
                txtFTPUserID.Text = ""
                txtFTPPass.Text = ""
                txtFTPUrl.Text = ""
                txtMaxFileSize_FTP.Text = 0
            End If
            lb_Attach = chkAttachS.CheckState
            ls_UserID = txtFTPUserID.Text
            ' The password is stored encrypted by ClsEncryptDecrypt. The FTP helpers below use the
            ' plain text from txtFTPPass instead.
            ls_Pass = ClsEncryptDecrypt.Encrypt(txtFTPPass.Text)
            ls_Url = txtFTPUrl.Text

            If txtMaxFileSize_FTP.Text = "" Then
                ln_MaxFileSize = 0
            Else
                ln_MaxFileSize = CLng(txtMaxFileSize_FTP.Text)
            End If

            If txtDiskQuotaFTP.Text = "" Then
                ln_DQuota = 0
            Else
                ' A parse failure here throws before BeginTransaction is reached.
                ln_DQuota = CLng(txtDiskQuotaFTP.Text)
            End If

            ' The transaction opens only after the sizes have been parsed, so the UPDATE and commit
            ' are the only statements inside it; the quota is stored after the commit.
            oConn.BeginTransaction()

            ' This statement does not include sscNumber2. The quota is written by the separate
            ' call after the commit.
            ls_SQLUpd = "UPDATE SystemSettingsChild " & _
                  " SET sscText1 = '" & Replace(ls_Url, "'", "''") & "'," & _
                  "sscText2 = '" & Replace(ls_UserID, "'", "''") & "'," & _
                  " sscText3 = '" & Replace(ls_Pass, "'", "''") & "'," & _
                  "sscYesNo1 = " & ClsValueParser.BooleanValue(lb_Attach) & ", " & _
                  " sscNumber1 =" & ln_MaxFileSize & _
                  " WHERE sscID = " & eSystemSettingsChild.AttachmentS

            oConn.UpdateStatement(ls_SQLUpd)

            oConn.CommitTransaction()
            ' Binds @p0 to ln_DQuota and @p1 to the AttachmentS ID, converted to Long, in the
            ' order they are passed.
            clsDataStore.Access.FillStatement_Param("UPDATE SystemSettingsChild SET sscNumber2 = @p0 WHERE sscID = @p1", ln_DQuota, CLng(eSystemSettingsChild.AttachmentS))

            ' Only the max-size box is reformatted. The quota box keeps whatever text was typed.
            If ln_MaxFileSize = 0 Then
                txtMaxFileSize_FTP.Text = ""
            Else
                txtMaxFileSize_FTP.Text = CStr(ln_MaxFileSize)
            End If

            MsgBox("Attachment(S) settings saved!", _
                    MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            oConn.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' wp_Edit_DMS catches its own errors. This handler's Catch only sees failures outside that
    ''' method.
    ''' </summary>
    Private Sub btnDMSSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Edit_DMS()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same shape as the DMS handler. Save is enabled only after btnFTPVerify_Click succeeds.
    ''' </summary>
    Private Sub btnFTPSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Edit_FTP()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Sends PWD to DirPath using the user ID and plain password from the text boxes. Any
    ''' exception, such as a bad URI, a login failure or no connection, makes it return False, so
    ''' True only means the server answered.
    ''' </summary>
    Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
        Dim Success As Boolean = True
        Dim ftp As FtpWebRequest = Nothing
        Dim ftpResp As FtpWebResponse = Nothing
        Dim ls_UserID As String
        Dim ls_Pass As String

        Try

            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            'Create an FTP Request 
            ftp = CType(WebRequest.Create(DirPath), FtpWebRequest)
            ftp.Credentials = New _
                System.Net.NetworkCredential(ls_UserID, ls_Pass)

            'Set the Method property to PWD to see present directory.
            ftp.Method = "PWD"
            ftpResp = ftp.GetResponse()
        Catch ex As Exception
            Success = False
        Finally
            ' The response is closed in Finally so the connection is released on both outcomes.
            If ftpResp IsNot Nothing Then ftpResp.Close()
        End Try

        ' Assigning to the function name sets the return value.
        wf_CheckDirectoryOnFTP = Success


    End Function

    ''' <summary>
    ''' If all three FTP fields are set, ensures DMSTemp exists on the server (PWD check, then MKD),
    ''' then uploads the local C:\temp\ST_DMS\ST.txt to it as ST.txt using STOR.
    ''' </summary>
    Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)
        Dim ftp As FtpWebRequest = Nothing
        Dim ls_File As String
        Dim reqStream As Stream = Nothing
        Dim fs As FileStream = Nothing
        Dim response As FtpWebResponse = Nothing
        Dim contentLen As Integer
        Dim dataBuffer() As Byte
        Dim ls_DMSPath As String = String.Empty
        Dim ls_UserID, ls_Pass, ls_Url As String

        Try
            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            ls_Url = txtFTPUrl.Text
            ' The literal "Not Defined" in any field counts as unset. `And` evaluates all three
            ' comparisons.
            If ls_UserID <> "Not Defined" And ls_Pass <> "Not Defined" And ls_Url <> "Not Defined" Then
                ls_DMSPath = ls_Url & "/ST_DMS/DMSTemp"
                If Not wf_CheckDirectoryOnFTP(ls_DMSPath) Then
                    ftp = CType(WebRequest.Create(ls_DMSPath), FtpWebRequest)
                    ftp.Method = "MKD"
                    ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Pass)
                    response = CType(ftp.GetResponse(), FtpWebResponse)
                    response.Close()
                    response = Nothing
                End If

                ftp = CType(WebRequest.Create(ls_DMSPath + "/ST.txt"), FtpWebRequest)
                ftp.Method = "STOR"
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Pass)
                ' Clearing Proxy makes this request connect directly rather than through the
                ' system proxy.
                ftp.Proxy = Nothing
                reqStream = ftp.GetRequestStream()

                ls_File = "C:\temp\ST_DMS\ST.txt"
                fs = System.IO.File.Open(ls_File, System.IO.FileMode.Open)
                ' New Byte(1024) gives upper bound 1024, which is 1025 bytes. A 2500-byte file is
                ' sent as 1025, 1025 and 450 bytes, then Read returns 0 and the loop ends.
                dataBuffer = New Byte(1024) {}

                While True
                    contentLen = fs.Read(dataBuffer, 0, dataBuffer.Length)
                    If contentLen = 0 Then Exit While
                    reqStream.Write(dataBuffer, 0, contentLen)
                End While

                ' Closing the request stream finishes the upload data, and only then can
                ' GetResponse return the server's reply to STOR.
                reqStream.Close()

                response = CType(ftp.GetResponse(), FtpWebResponse)

            Else
                MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Upload Path", MsgBoxStyle.Information, "SalesTracker")

            End If

            ' Leaving through Exit Sub still runs the Finally block.
            Exit Sub

        Catch ex As UriFormatException
            Throw ex
        Catch ex As IOException
            ' Local file errors (for example, ST.txt missing) and FTP errors are shown and then
            ' rethrown to the caller. URI errors are only rethrown.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        Catch ex As WebException
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Throw ex
        Finally

            ' Each resource is closed only if it was opened, so an early failure does not cause a
            ' null reference here.
            If Not response Is Nothing Then
                response.Close()
            End If

            If Not fs Is Nothing Then
                fs.Close()
            End If

            If Not reqStream Is Nothing Then
                reqStream.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Downloads ls_ViewFileName from DMSTemp on the server into C:\Temp\ST_DMS under the same
    ''' name. No Method is set, so FtpWebRequest uses its default download (RETR).
    ''' </summary>
    Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)
        Dim ftp As FtpWebRequest
        Dim response As FtpWebResponse
        Dim ls_UserID, ls_Pass, ls_Url As String
        Dim strmReader As IO.StreamReader = Nothing
        Dim ios As Stream = Nothing
        Dim fs As FileStream = Nothing
        Dim dataBuffer() As Byte


        Try
            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            ls_Url = txtFTPUrl.Text
            If ls_UserID <> "Not Defined" And ls_Pass <> "Not Defined" And ls_Url <> "Not Defined" Then
                ' Creates the local folder first, because File.Create below needs the directory to
                ' exist.
                If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                    System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                End If

                ' The file name is appended to the URL as given.
                ftp = CType(WebRequest.Create(ls_Url & "/ST_DMS/DMSTemp/" & ls_ViewFileName), FtpWebRequest)
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Pass)

                response = CType(ftp.GetResponse(), FtpWebResponse)

                ios = response.GetResponseStream()

                ' File.Create overwrites any existing local copy with the same name.
                fs = System.IO.File.Create("C:\Temp\ST_DMS\" & ls_ViewFileName)
                dataBuffer = New Byte(1024) {}

                ' Copies the response in 1025-byte chunks until Read returns 0, which marks the
                ' end of the remote file.
                While True
                    Dim contentLen As Integer = ios.Read(dataBuffer, 0, dataBuffer.Length)
                    If contentLen = 0 Then Exit While
                    fs.Write(dataBuffer, 0, contentLen)
                End While
                fs.Flush()
                fs.Close()
            Else
                MsgBox("Please verify the settings for" & vbNewLine & " - UserID" & vbNewLine & " - Password" & vbNewLine & " - Download Path", MsgBoxStyle.Information, "SalesTracker")

            End If
            ' Exit Sub still runs Finally, which closes the streams that were opened.
            Exit Sub

        Catch ex As UriFormatException
            Throw ex
        Catch ex As WebException
            Throw ex
        Catch ex As IOException
            Throw ex
        Finally
            ' strmReader is never assigned in this method, so the ElseIf branch is the one that
            ' closes the response stream.
            If Not strmReader Is Nothing Then
                strmReader.Close()
            ElseIf Not ios Is Nothing Then
                ios.Close()
            End If

            If Not fs Is Nothing Then
                fs.Close()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Deletes one file from DMSTemp if an NLST on its path succeeds. Otherwise it does nothing, so
    ''' a missing file is not reported.
    ''' </summary>
    Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)
        Dim Response As FtpWebResponse = Nothing
        Dim FTP_Path As String = String.Empty
        Dim ftp As FtpWebRequest
        Dim ls_UserID, ls_Pass, ls_Url As String
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Store path on FTP
            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            ls_Url = txtFTPUrl.Text
            FTP_Path = ls_Url & "/ST_DMS/DMSTemp"
            ' Uses the NLST check, which works on a file path, rather than the PWD check used for
            ' the upload.
            If wf_CheckDirectoryOnFTPDel(FTP_Path & "/" & FileName) = True Then
                ftp = CType(WebRequest.Create(FTP_Path + "/" + FileName), FtpWebRequest)
                ftp.Method = "DELE"
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Pass)
                Response = CType(ftp.GetResponse(), FtpWebResponse)
                ftp = Nothing
            End If

        Catch ex As Exception
            ' Errors from the check are already turned into False. This rethrows only failures of
            ' the DELE request itself.
            Throw ex
        Finally

            If Not Response Is Nothing Then
                Response.Close()
            End If
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Removes the DMSTemp directory with RMD, but only if listing it with NLST succeeds. Errors
    ''' from RMD reach the caller.
    ''' </summary>
    Private Sub wp_DeleteDirectoryFrom_FTP()
        Dim Response As FtpWebResponse = Nothing
        Dim FTP_Path As String = String.Empty
        Dim ftp As FtpWebRequest
        Dim ls_UserID, ls_Pass, ls_Url As String
        Try
            ' Store path on FTP
            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            ls_Url = txtFTPUrl.Text
            FTP_Path = ls_Url & "/ST_DMS/DMSTemp"
            If wf_CheckDirectoryOnFTPDel(FTP_Path) = True Then
                ftp = CType(WebRequest.Create(FTP_Path), FtpWebRequest)
                ftp.Method = "RMD"
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Pass)
                Response = CType(ftp.GetResponse(), FtpWebResponse)
                ftp = Nothing
            End If

        Catch ex As Exception
            Throw ex
        Finally

            If Not Response Is Nothing Then
                Response.Close()
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Returns True when an NLST on DirPath gets a response, and False on any exception. Callers
    ''' use it for both file and directory paths.
    ''' </summary>
    Private Function wf_CheckDirectoryOnFTPDel(ByVal DirPath As String) As Boolean
        Me.Cursor = Cursors.WaitCursor
        Dim Success As Boolean = True
        Dim ftp As FtpWebRequest = Nothing
        Dim ftpResp As FtpWebResponse = Nothing
        Dim ls_UserID As String
        Dim ls_Pass As String

        Try

            ls_UserID = txtFTPUserID.Text
            ls_Pass = txtFTPPass.Text
            'Create an FTP Request 
            ftp = CType(WebRequest.Create(DirPath), FtpWebRequest)
            ftp.Credentials = New _
                System.Net.NetworkCredential(ls_UserID, ls_Pass)

            'Set the Method property to NLST to list the path.
            ftp.Method = "NLST"
            ftpResp = ftp.GetResponse()
        Catch ex As Exception
            Success = False
        Finally
            If ftpResp IsNot Nothing Then ftpResp.Close()
        End Try

        wf_CheckDirectoryOnFTPDel = Success

    End Function

    ''' <summary>
    ''' Appends the line "EQMS DMS" to C:\temp\ST_DMS\ST.txt, creating the file if needed. This is
    ''' the local file that wp_Upload_File_On_FTP sends.
    ''' </summary>
    Private Sub wp_MkNotePadFile_FTP()
        Try
            Dim ls_DMSPath As String
            ls_DMSPath = "C:\temp\ST_DMS"
            Dim ls_MkNamePath = ls_DMSPath + "\" + "ST.txt"
            If ls_MkNamePath = "" Then Exit Sub

            Dim writer As IO.StreamWriter
            ' The second argument True opens in append mode, so each call adds one more line. If
            ' the folder is missing, the error is caught below.
            writer = New IO.StreamWriter(ls_MkNamePath, True)
            writer.WriteLine("EQMS DMS")

            writer.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs wf_Isvalid_FTP first. The server Verify runs only if that passes, and its result alone
    ''' decides whether FTP Save is enabled.
    ''' </summary>
    Private Sub btnFTPVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFTPVerify.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lb_Isvalid As Boolean
            lb_Isvalid = wf_Isvalid_FTP()

            ' If the field check fails, nothing is shown here and btnFTPSave keeps its current
            ' Enabled state.
            If lb_Isvalid = True Then
                wo_CpAttachmentS = New clsControlPanel.AttachmentS()
                lb_Isvalid = wo_CpAttachmentS.Verify(txtFTPUrl.Text, _
                                                        txtFTPUserID.Text, txtFTPPass.Text)
                If lb_Isvalid Then
                    MsgBox("Attachment(S) Path ... OK", MsgBoxStyle.Information, "SalesTracker")
                    btnFTPSave.Enabled = True

                Else
                    MsgBox("Attachment(S) Path ... Not OK", MsgBoxStyle.Critical, "SalesTracker")
                    btnFTPSave.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Checks the DMS fields, then the folder through clsControlPanel.Attachment.Verify. It builds
    ''' one message and enables DMS Save only when every step passes.
    ''' </summary>
    Private Sub btnDMSVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSVerify.Click
        Dim lb_Isvalid As Boolean
        Dim ls_VerifyMsg As String
        Me.Cursor = Cursors.WaitCursor

        Try
            ls_VerifyMsg = ""
            lb_Isvalid = wf_Isvalid_DMS()

            If lb_Isvalid Then
                ' A blank or whitespace-only path fails here without calling Verify. This also
                ' sets the message that is shown below.
                If Trim(txtDMSpath.Text) <> "" Then
                    wo_CpAttachment = New clsControlPanel.Attachment()
                    lb_Isvalid = wo_CpAttachment.Verify(txtDMSpath.Text)

                    If lb_Isvalid Then
                        lb_Isvalid = True
                        ls_VerifyMsg = ls_VerifyMsg + " Attachment Path ...  OK " + vbNewLine

                    Else
                        lb_Isvalid = False
                        ls_VerifyMsg = ls_VerifyMsg + " Attachment Path ...   Not OK" + vbNewLine

                    End If
                Else
                    lb_Isvalid = False
                    ls_VerifyMsg = "Attachment Path Cannot be blank" + vbNewLine + " Attachment Path ...   Not OK" + vbNewLine
                End If

                ' The same message text is shown as Information on success and as Critical on
                ' failure.
                If lb_Isvalid Then
                    MsgBox(ls_VerifyMsg, MsgBoxStyle.Information, "SalesTracker")
                    btnDMSSave.Enabled = True

                Else
                    MsgBox(ls_VerifyMsg, MsgBoxStyle.Critical, "SalesTracker")
                    btnDMSSave.Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Opens a folder picker at the current path and copies the chosen folder back. The dialog
    ''' result is not checked, so Cancel leaves SelectedPath at its initial value.
    ''' </summary>
    Private Sub btnDMSPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDMSPath.Click
        Dim fbRoleFolder As FolderBrowserDialog

        Try
            Me.Cursor = Cursors.WaitCursor
            fbRoleFolder = New FolderBrowserDialog
            fbRoleFolder.SelectedPath = txtDMSpath.Text
            fbRoleFolder.ShowDialog()

            ' The empty check stops a blank selection from clearing the existing path.
            If fbRoleFolder.SelectedPath <> "" Then
                txtDMSpath.Text = fbRoleFolder.SelectedPath.ToString
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Updates the caption, picture and focused control for each tab Key. A key not listed leaves
    ''' the header as it was.
    ''' </summary>
    Private Sub utControlPanel_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utControlPanel.SelectedTabChanged
        Try
            Select Case e.Tab.Key
                Case "Backup"
                    lblCPCaption.Text = "Backup Path"
                    picCP.Image = My.Resources.db_Path_2018
                    txtBupPath.Focus()

                Case "Report"
                    lblCPCaption.Text = "Replace Report"
                    picCP.Image = My.Resources.ReplaceReports_2018
                    lbllnkQuotation.Focus()

                Case "DMS"
                    lblCPCaption.Text = "Attachment"
                    picCP.Image = My.Resources.Attachment
                    txtDMSpath.Focus()

                Case "FTP"
                    lblCPCaption.Text = "Attachment(S)"
                    picCP.Image = My.Resources._2018_Attachment_S_a
                    txtFTPUserID.Focus()

                Case "SMS"
                    lblCPCaption.Text = "SMS"
                    picCP.Image = My.Resources.SMS1
                    txtEmpURL.Focus()

                Case "Mail"
                    lblCPCaption.Text = "Mail"
                    picCP.Image = My.Resources.Mail1
                    txtEmpName.Focus()

                Case "Year"
                    lblCPCaption.Text = "Financial Year"
                    picCP.Image = My.Resources.Fin_Year
                    cboDate.Focus()

                Case "ReportTitle"
                    lblCPCaption.Text = "Report Title"
                    picCP.Image = My.Resources.ReportTitle_2019
                    txtName.Focus()
                ' The Quotation and Others tabs focus txtName, the same control as Report Title.
                Case "Quotation"
                    lblCPCaption.Text = "Quotation"
                    picCP.Image = My.Resources.reports_2020a
                    txtName.Focus()
                Case "Others"
                    lblCPCaption.Text = "Others"
                    picCP.Image = My.Resources.CP_Others_2022
                    txtName.Focus()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' The toolbar and the two context menus get ClsToolbarRenderer after InitializeComponent,
    ''' because those controls only exist once it has run.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tlStripControlPanel.Renderer = New ClsToolbarRenderer
        cmsESMSPopup.Renderer = New ClsToolbarRenderer
        cmsCSMSPopup.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' A free-trial license blocks the SMS save entirely. Otherwise, with SMS unchecked the
    ''' settings are saved without verification, and with it checked they are saved only if
    ''' wf_Verify_SMS_Employee returns True.
    ''' </summary>
    Private Sub btnEmpSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpSave.Click
        Try
            If lg_LicenseType = eLicenseType.Free_Trial Then
                MsgBox("SMS option is not available in Trial Edition." + vbNewLine + _
                 "SMS option would be enabled on purchase  of license" + vbNewLine + _
                 "Contact Galbetia or mail us at sales@galbetia.example for more details", MsgBoxStyle.Critical, "SalesTracker")
                Exit Sub
            End If

            If chkEmpSms.Checked = False Then
                wp_Save_SMS_Employee()
            Else
                If wf_Verify_SMS_Employee() Then
                    wp_Save_SMS_Employee()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
