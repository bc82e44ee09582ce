Public Class clsControlPanel

    Partial Public Class Attachment
        ''' <summary>
        ''' Attachment switch taken from sscYesNo1. A missing settings row sets it to False. A NULL
        ''' column takes whatever ClsValueParser.BooleanValue(False) converts to.
        ''' </summary>
        Private wb_IsAttachment As Boolean
        ''' <summary>
        ''' Storage root from sscText1. Every lead path is this root followed by
        ''' \ST_DMS\Enquiry\&lt;ID&gt;, so changing the layout means changing ViewFile, AddFile,
        ''' DeleteFile and DeleteFolder together.
        ''' </summary>
        Private ws_AttachmentPath As String
        ''' <summary>
        ''' Limits taken from sscNumber1 and sscNumber2. A NULL column gives 0. These values are
        ''' only exposed here; no method in this class checks a file or the total against them.
        ''' </summary>
        Private wl_FileSize As Long
        Private wl_DiskQuota As Long
        ''' <summary>
        ''' Figure from sscNumber3 as it was when the object was built. wp_Update_DiskUsed rewrites
        ''' the column but not this field, so pDiskUsed stays stale until a new instance is made.
        ''' </summary>
        Private wd_DiskUsed As Double


        Public ReadOnly Property pIsAttachment() As Boolean
            Get
                Return wb_IsAttachment
            End Get
        End Property

        Public ReadOnly Property pAttachmentFilePath() As String
            Get
                Return ws_AttachmentPath
            End Get
        End Property

        Public ReadOnly Property pFileSize() As Long
            Get
                Return wl_FileSize
            End Get
        End Property

        Public ReadOnly Property pDiskQuota() As Long
            Get
                Return wl_DiskQuota
            End Get
        End Property

        Public ReadOnly Property pDiskUsed() As Double
            Get
                Return wd_DiskUsed
            End Get
        End Property



        ''' <summary>
        ''' Only Lead exists. Every path-building Select Case handles just this value, so any other
        ''' value leaves the path empty.
        ''' </summary>
        Public Enum eAttachmentModule As Long
            Lead = 1
        End Enum


        ''' <summary>
        ''' Loads the attachment settings row once. Errors are shown in a message box instead of
        ''' being thrown, so the object is still created, with any fields not yet read left at their
        ''' defaults.
        ''' </summary>
        Public Sub New()
            Try
                Dim ldt_Attachment As New DataTable
                Dim ls_sql As String

                ' The row is chosen by clsApp.eSettings.Attachment. Only Rows(0) is read, so any
                ' extra matching rows are ignored.
                ls_sql = "Select sscText1,sscYesNo1, sscNumber1, sscNumber2, sscNumber3 FROM SystemSettingsChild WHERE sscID=" & clsApp.eSettings.Attachment
                ldt_Attachment = clsDataStore.Access.FillStatement(ls_sql)

                If ldt_Attachment.Rows.Count > 0 Then

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscYesNo1")) Then
                        wb_IsAttachment = CBool(ClsValueParser.BooleanValue(False))
                    Else
                        wb_IsAttachment = CBool(ldt_Attachment.Rows(0).Item("sscYesNo1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscText1")) Then
                        ws_AttachmentPath = ""
                    Else
                        ws_AttachmentPath = CStr(ldt_Attachment.Rows(0).Item("sscText1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber1")) Then
                        wl_FileSize = 0
                    Else
                        ' CLng rounds a fractional stored value to a whole number, with halves
                        ' going to even: 2.5 becomes 2 and 3.5 becomes 4.
                        wl_FileSize = CLng(ldt_Attachment.Rows(0).Item("sscNumber1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber2")) Then
                        wl_DiskQuota = 0
                    Else
                        wl_DiskQuota = CLng(ldt_Attachment.Rows(0).Item("sscNumber2"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber3")) Then
                        wd_DiskUsed = 0
                    Else
                        wd_DiskUsed = CDbl(ldt_Attachment.Rows(0).Item("sscNumber3"))
                    End If

                Else
                    ' With no settings row only the switch is set. The path stays Nothing and the
                    ' numbers stay 0.
                    wb_IsAttachment = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Recalculates the used figure from all EnquiryAttachment rows and stores it in sscNumber3
        ''' of the attachment settings row. Errors are only shown in a message box. For example, a
        ''' SUM of 123456 divided by 1000 is 123.456, which rounds to 123.46 and is written back.
        ''' </summary>
        Public Sub wp_Update_DiskUsed()
            Try
                Dim ldb_DiskUsed As Double
                Dim lo_DiskUsed As Object
                Dim ls_Sql As String

                ls_Sql = "Select SUM(eaFileSize) FROM EnquiryAttachment"
                lo_DiskUsed = clsDataStore.Access.GetSingleValue(ls_Sql)
                ' SUM returns NULL when the table has no rows, and only that case stores 0.
                If IsDBNull(lo_DiskUsed) Then
                    ldb_DiskUsed = 0
                Else
                    ldb_DiskUsed = CDbl(lo_DiskUsed)
                    ldb_DiskUsed = ldb_DiskUsed / 1000

                    ' Any non-NULL total that scales below 0.01 is raised to 0.01, even a total of
                    ' 0. A SUM of 5 gives 0.005 and is stored as 0.01. Math.Round rounds halves to
                    ' even here.
                    If ldb_DiskUsed < 0.01 Then
                        ldb_DiskUsed = 0.01
                    Else
                        ldb_DiskUsed = Math.Round(ldb_DiskUsed, 2)
                    End If

                End If

                ' The number is concatenated straight into the UPDATE text, so its string form
                ' decides what the database receives.
                ls_Sql = "Update SystemSettingsChild SET sscNumber3= " & ldb_DiskUsed & " WHERE sscID= " & clsApp.eSettings.Attachment
                clsDataStore.Access.UpdateStatement(ls_Sql)


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Opens a lead's stored file by copying it into the local cache C:\Temp\ST_DMS and handing
        ''' the copy to the shell. A missing source only produces an information message. Other
        ''' errors are shown and not rethrown.
        ''' </summary>
        Public Sub ViewFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)
            Dim ls_SourceFilePath As String

            ls_SourceFilePath = ""

            Try
                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ' For example, ID 42 and file a.pdf give <root>\ST_DMS\Enquiry\42\a.pdf.
                        ls_SourceFilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
                End Select

                ' An unknown module leaves the path empty, and File.Exists returns False for that,
                ' so the "moved or deleted" message appears.
                If System.IO.File.Exists(ls_SourceFilePath) Then

                    ' The cache folder is created on first use. CreateDirectory also creates
                    ' C:\Temp if it is missing.
                    If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                        System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                    End If

                    ' The cache is keyed by file name only. A copy left by any earlier view with
                    ' the same name is opened as it is, without copying again.
                    If System.IO.File.Exists("C:\Temp\ST_DMS\" & FileName) Then
                        ' Process.Start can return Nothing when no new process is started, hence
                        ' the check. The Process object is disposed at once because the viewer is
                        ' not tracked.
                        Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & FileName)
                        If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    Else
                        ' This branch runs only when the cached name is absent, so File.Copy,
                        ' which refuses to overwrite, does not collide with an existing copy.
                        System.IO.File.Copy(ls_SourceFilePath, "C:\Temp\ST_DMS\" & FileName)
                        Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & FileName)
                        If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    End If

                Else
                    MsgBox("Please check the file path. File is moved or deleted.", MsgBoxStyle.Information, "SalesTracker")
                End If


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Copies a chosen file into the lead's folder under the storage root and creates the
        ''' folder first if needed. Every error, including a failed copy, goes back to the caller.
        ''' </summary>
        Public Sub AddFile(ByVal SourceFile_FullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim ls_DestinationFilePath As String = ""
            Dim ls_SourceFile_FullName As String
            Dim ls_SourceFilePath As String
            Dim ls_DestinationDirectory As String = ""

            ' Only the name part is kept. For example, D:\Docs\quote.pdf becomes quote.pdf and is
            ' stored as <root>\ST_DMS\Enquiry\<ID>\quote.pdf.
            ls_SourceFile_FullName = System.IO.Path.GetFileName(SourceFile_FullName)

            Try

                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_DestinationFilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & ls_SourceFile_FullName
                        ls_DestinationDirectory = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
                End Select

                ' wp_CheckDirectory returns False both for a missing folder and on error, so
                ' either case leads to wp_CreateDirectory.
                If Not wp_CheckDirectory(ls_DestinationDirectory) Then
                    wp_CreateDirectory(ls_DestinationDirectory)
                End If

                ls_SourceFilePath = SourceFile_FullName
                ' File.Copy does not overwrite. Attaching a name that already exists for the lead
                ' raises an IOException, which goes to the caller to roll its insert back, and the existing file stays.
                System.IO.File.Copy(ls_SourceFilePath, ls_DestinationFilePath)

            Catch ex As Exception
                ' A bare Throw passes the original exception on with its stack intact.
                Throw
            End Try
        End Sub

        ''' <summary>
        ''' Wraps Directory.Exists, which answers False rather than raising for an empty or
        ''' malformed path. An error branch leaves the Boolean result at its default of False.
        ''' </summary>
        Private Function wp_CheckDirectory(ByVal FilePath As String) As Boolean
            Try
                If IO.Directory.Exists(FilePath) Then
                    wp_CheckDirectory = True
                Else
                    wp_CheckDirectory = False
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Function


        ''' <summary>
        ''' Removes one stored file of a lead. Deleting a file that is already gone does nothing, so
        ''' calling this twice is harmless. There is no error handling here, so locked or denied
        ''' files raise to the caller.
        ''' </summary>
        Public Sub DeleteFile(ByVal ModuleName As eAttachmentModule, ByVal ID As Long, ByVal FileName As String)

            Dim ls_FilePath As String = ""

            Select Case ModuleName
                Case eAttachmentModule.Lead
                    ls_FilePath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID & "\" & FileName
            End Select

            If (System.IO.File.Exists(ls_FilePath)) Then
                System.IO.File.Delete(ls_FilePath)
            End If

        End Sub

        ''' <summary>
        ''' Directory.Delete without the recursive flag raises an IOException if the folder still
        ''' holds files, so each file must be removed with DeleteFile first. Errors are not caught
        ''' here.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim ls_DirectoryPath As String = ""

            Select Case ModuleName
                Case eAttachmentModule.Lead
                    ls_DirectoryPath = ws_AttachmentPath & "\ST_DMS\Enquiry\" & ID
            End Select

            If wp_CheckDirectory(ls_DirectoryPath) Then
                System.IO.Directory.Delete(ls_DirectoryPath)
            End If

        End Sub


        ''' <summary>
        ''' Checks a candidate storage root before it is used. FolderPath\ST_DMS must already exist.
        ''' The steps then run in order: prepare, write a note file, read it back, delete it, clean
        ''' up. The first step to fail ends the check with False. An exception shows a message and
        ''' leaves the default False as the result.
        ''' </summary>
        Public Function Verify(ByVal FolderPath As String) As Boolean
            Dim lb_Completed As Boolean

            Try
                If Not System.IO.Directory.Exists(FolderPath & "\ST_DMS") Then
                    Verify = False
                    Exit Function
                End If

                ' The note file goes into ST_DMS\DMSTemp, so wf_CreateDirectory_DMS runs before
                ' the write. If it reports False, nothing is written.
                lb_Completed = wf_CreateDirectory_DMS(FolderPath)
                If Not lb_Completed Then
                    Verify = False
                    Exit Function
                End If

                lb_Completed = wf_MkNotePadFile_DMS(FolderPath)
                If Not lb_Completed Then
                    Verify = False
                    Exit Function
                End If


                ' The read and delete helpers return Object holding a Boolean, hence the CBool
                ' conversion.
                lb_Completed = CBool(wf_VerifyNotepadContent_DMS(FolderPath))
                If Not lb_Completed Then
                    Verify = False
                    Exit Function
                End If

                lb_Completed = CBool(wf_DelNotePadFile_DMS(FolderPath))
                If Not lb_Completed Then
                    Verify = False
                    Exit Function
                End If

                lb_Completed = CBool(wf_DeleteDirectory_DMS(FolderPath))
                If Not lb_Completed Then
                    Verify = False
                    Exit Function
                End If

                Verify = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Function

        ''' <summary>
        ''' Writes the test line "ST DMS" to ST_DMS\DMSTemp\ST.txt and returns True. Errors are
        ''' shown and give False.
        ''' </summary>
        Private Function wf_MkNotePadFile_DMS(ByVal FolderPath As String) As Boolean
            Try
                Dim ls_DirectoryPath As String
                Dim ls_FullPath As String

                ls_DirectoryPath = FolderPath
                ls_FullPath = ls_DirectoryPath & "\ST_DMS\DMSTemp\ST.txt"

                If ls_FullPath = "" Then
                    Return False
                End If

                ' Append mode creates the file when it is absent. A leftover ST.txt from an
                ' interrupted check gets the line added at its end, while the read step compares
                ' only the first line.
                Dim objWriter As New System.IO.StreamWriter(ls_FullPath, True)
                objWriter.WriteLine("ST DMS")
                objWriter.Close()

                wf_MkNotePadFile_DMS = True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Returns True only when the first line of ST.txt is exactly "ST DMS". Any other first
        ''' line shows "File not found" and returns False. An error opening or reading the file is
        ''' shown and gives False.
        ''' </summary>
        Private Function wf_VerifyNotepadContent_DMS(ByVal FolderPath As String) As Object
            Dim ls_Message As String
            Dim objReader As System.IO.StreamReader
            Dim ls_DirectoryPath As String
            Dim ls_FullPath As String

            ls_Message = ""

            Try
                ls_DirectoryPath = FolderPath
                ls_FullPath = ls_DirectoryPath & "\ST_DMS\DMSTemp\ST.txt"
                objReader = System.IO.File.OpenText(ls_FullPath)

                ' An empty file makes ReadLine return Nothing. VB string comparison treats Nothing
                ' as "", so that case falls to the False branch.
                ls_Message = objReader.ReadLine

                If ls_Message = "ST DMS" Then
                    objReader.Dispose()
                    Return True
                Else
                    objReader.Dispose()
                    MsgBox("File not found", MsgBoxStyle.Critical, "SalesTracker")
                    Return False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                Return False
            Finally
                objReader = Nothing
            End Try
        End Function


        ''' <summary>
        ''' Removes the test file and returns True. File.Delete raises nothing when the file is
        ''' already gone, provided its folder exists. Any error is shown and gives False.
        ''' </summary>
        Private Function wf_DelNotePadFile_DMS(ByVal FolderPath As String) As Object

            Dim ls_DirectoryPath As String
            Dim ls_FullPath As String


            Try

                ls_DirectoryPath = FolderPath
                ls_FullPath = ls_DirectoryPath & "\ST_DMS\DMSTemp\ST.txt"
                System.IO.File.Delete(ls_FullPath)

                Return True
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
                Return False
            End Try
        End Function

    End Class
    '*******************************************************************
    '*******************************************************************

    Partial Public Class AttachmentS
        'Ftp Class - None Dedicated DNS method
        Private wb_IsAttachmentS As Boolean
        ''' <summary>
        ''' FTP login name from sscText2. Each transfer first checks that none of the user name,
        ''' password and URL equals "Not Defined".
        ''' </summary>
        Private ws_UserID As String
        ''' <summary>
        ''' Password from sscText3. A non-empty stored value is passed through
        ''' ClsEncryptDecrypt.Decrypt at construction, and an empty one stays empty.
        ''' </summary>
        Private ws_Password As String
        Private ws_URL As String
        Private wl_FileSize As Long
        Private wl_DiskQuota As Long
        ''' <summary>
        ''' sscNumber3 as it was at construction. wp_Update_DiskUsed writes the column but not this
        ''' field.
        ''' </summary>
        Private wd_DiskUsed As Double

        Public ReadOnly Property pIsAttachmentS() As Boolean
            Get
                Return wb_IsAttachmentS
            End Get
        End Property

        Public ReadOnly Property pUserID() As String
            Get
                Return ws_UserID
            End Get
        End Property

        Public ReadOnly Property pPassword() As String
            Get
                Return ws_Password
            End Get
        End Property

        Public ReadOnly Property pURL() As String
            Get
                Return ws_URL
            End Get
        End Property

        Public ReadOnly Property pFileSize() As Long
            Get
                Return wl_FileSize
            End Get
        End Property

        Public ReadOnly Property pDiskQuota() As Long
            Get
                Return wl_DiskQuota
            End Get
        End Property

        Public ReadOnly Property pDiskUsed() As Double
            Get
                Return wd_DiskUsed
            End Get
        End Property

        ''' <summary>
        ''' Only Lead is defined. With any other value the URLs stay empty or unchanged, depending
        ''' on the method.
        ''' </summary>
        Public Enum eAttachmentModule As Long
            Lead = 1
        End Enum

        ''' <summary>
        ''' Loads the FTP settings row once. Errors are only shown in a message box, so the object
        ''' exists even with unread fields left at their defaults.
        ''' </summary>
        Public Sub New()
            Try
                Dim ldt_Attachment As New DataTable
                Dim ls_sql As String

                ' The row is chosen by clsApp.eSettings.Attachment_S. Only Rows(0) is read.
                ls_sql = "Select sscText1, sscText2, sscText3, sscYesNo1, sscNumber1, sscNumber2, sscNumber3 FROM SystemSettingsChild WHERE sscID=" & clsApp.eSettings.Attachment_S
                ldt_Attachment = clsDataStore.Access.FillStatement(ls_sql)

                If ldt_Attachment.Rows.Count > 0 Then

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscYesNo1")) Then
                        wb_IsAttachmentS = CBool(ClsValueParser.BooleanValue(False))
                    Else
                        wb_IsAttachmentS = CBool(ldt_Attachment.Rows(0).Item("sscYesNo1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscText1")) Then
                        ws_URL = ""
                    Else
                        ws_URL = CStr(ldt_Attachment.Rows(0).Item("sscText1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscText2")) Then
                        ws_UserID = ""
                    Else
                        ws_UserID = CStr(ldt_Attachment.Rows(0).Item("sscText2"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscText3")) Then
                        ws_Password = ""
                    Else
                        ws_Password = CStr(ldt_Attachment.Rows(0).Item("sscText3"))

                        If ws_Password <> "" Then
                            ws_Password = ClsEncryptDecrypt.Decrypt(ws_Password)
                        End If
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber1")) Then
                        wl_FileSize = 0
                    Else
                        wl_FileSize = CLng(ldt_Attachment.Rows(0).Item("sscNumber1"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber2")) Then
                        wl_DiskQuota = 0
                    Else
                        wl_DiskQuota = CLng(ldt_Attachment.Rows(0).Item("sscNumber2"))
                    End If

                    If IsDBNull(ldt_Attachment.Rows(0).Item("sscNumber3")) Then
                        wd_DiskUsed = 0
                    Else
                        wd_DiskUsed = CDbl(ldt_Attachment.Rows(0).Item("sscNumber3"))
                    End If

                Else
                    ' With no row only the switch is set. The URL, user name and password stay
                    ' Nothing.
                    wb_IsAttachmentS = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Same calculation as the folder-based version, over EnquiryFTP.efFileSize. For example, a
        ''' SUM of 2500 stores 2.5, a SUM of 0 stores 0.01, and an empty table stores 0.
        ''' </summary>
        Public Sub wp_Update_DiskUsed()
            Try
                Dim ldb_DiskUsed As Double
                Dim lo_DiskUsed As Object
                Dim ls_Sql As String

                ls_Sql = "Select SUM(efFileSize) FROM EnquiryFTP"
                lo_DiskUsed = clsDataStore.Access.GetSingleValue(ls_Sql)
                If IsDBNull(lo_DiskUsed) Then
                    ldb_DiskUsed = 0
                Else
                    ldb_DiskUsed = CDbl(lo_DiskUsed)
                    ldb_DiskUsed = ldb_DiskUsed / 1000

                    If ldb_DiskUsed < 0.01 Then
                        ldb_DiskUsed = 0.01
                    Else
                        ldb_DiskUsed = Math.Round(ldb_DiskUsed, 2)
                    End If

                End If

                ls_Sql = "Update SystemSettingsChild SET sscNumber3= " & ldb_DiskUsed & " WHERE sscID= " & clsApp.eSettings.Attachment_S
                clsDataStore.Access.UpdateStatement(ls_Sql)


            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        ''' <summary>
        ''' Shows a lead's FTP file. A cached copy with the same name is opened directly. Otherwise
        ''' the download routine fetches and opens it. Every error from the download reaches this
        ''' catch and is shown in a message box.
        ''' </summary>
        Public Sub ViewFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)
            Dim ls_DestinationFilePath As String

            Try
                ls_DestinationFilePath = "C:\Temp\ST_DMS\" & FileName

                If System.IO.File.Exists(ls_DestinationFilePath) Then
                    Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start(ls_DestinationFilePath)
                    If lo_Process IsNot Nothing Then lo_Process.Dispose()
                Else
                    wp_Download_File_From_FTP(FileName, ModuleName, ID)
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub


        Private Sub wp_Download_File_From_FTP(ByVal ViewFileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim istream As System.IO.Stream = Nothing
            Dim fstream As System.IO.FileStream = Nothing
            Dim objStreamReader As System.IO.StreamReader = Nothing
            Dim ls_URL As String
            Dim ls_Password As String
            Dim ls_UserID As String

            Try
                ' The settings are copied into locals. The URL local is then extended with the
                ' file's path, so ws_URL itself stays unchanged.
                ls_URL = ws_URL
                ls_UserID = ws_UserID
                ls_Password = ws_Password

                'Verify FTP Settings
                If (ls_UserID <> "Not Defined") And (ls_Password <> "Not Defined") And (ls_URL <> "Not Defined") Then

                    'Verify Directory
                    If Not System.IO.Directory.Exists("C:\Temp\ST_DMS") Then
                        ' The cache folder is created before the cache is checked or written.
                        System.IO.Directory.CreateDirectory("C:\Temp\ST_DMS")
                    End If

                    'IF File exists in local drive then 
                    If System.IO.File.Exists("C:\Temp\ST_DMS\" & ViewFileName) Then
                        Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & ViewFileName)
                        If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    Else
                        Select Case ModuleName
                            Case eAttachmentModule.Lead
                                ' For example, ID 42 and file a.pdf give
                                ' <URL>/ST_DMS/Enquiry/42/a.pdf.
                                ls_URL = ls_URL & "/ST_DMS/Enquiry/" & ID & "/" & ViewFileName
                        End Select

                        'Add file to ftp address
                        Dim request As System.Net.FtpWebRequest = CType(System.Net.FtpWebRequest.Create(ls_URL), System.Net.FtpWebRequest)
                        ' No Method is set, so the request uses FtpWebRequest's default, which
                        ' downloads the file.
                        request.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)

                        Dim response As System.Net.FtpWebResponse = CType(request.GetResponse(), System.Net.FtpWebResponse)
                        istream = response.GetResponseStream()

                        'Create file on C:\Temp
                        fstream = System.IO.File.Create("C:\Temp\ST_DMS\" & ViewFileName)

                        ' A VB array bound is the last index, so this buffer holds 1025 bytes.
                        Dim fByte(1024) As Byte
                        Dim bytesRead As Integer
                        While True

                            ' The loop copies until Read returns 0, which marks the end of the
                            ' stream. Writing only bytesRead keeps the final short chunk from
                            ' being padded.
                            bytesRead = istream.Read(fByte, 0, fByte.Length)
                            If bytesRead = 0 Then
                                Exit While
                            End If
                            fstream.Write(fByte, 0, bytesRead)
                        End While

                        ' The file is flushed and closed before the viewer starts, so the viewer
                        ' gets the whole file and no lock from this process.
                        fstream.Flush()
                        fstream.Close()
                        Dim lo_Process As System.Diagnostics.Process = System.Diagnostics.Process.Start("C:\Temp\ST_DMS\" & ViewFileName)
                        If lo_Process IsNot Nothing Then lo_Process.Dispose()
                    End If
                    'End Viewing File
                Else
                    MsgBox("Please verify the settings for" & vbCrLf & _
                            " - UserID" & vbCrLf & _
                            " - Password" & vbCrLf & _
                            " - Download Path", _
                        MsgBoxStyle.Information, "SalesTracker")
                End If

            Catch op As System.UriFormatException
                Throw op
            Catch exp As System.Net.WebException
                Throw exp
            Catch ioex As System.IO.IOException
                Throw ioex
            Finally

                ' Closes whichever streams were opened, so an error part-way through does not keep
                ' the cache file locked.
                If objStreamReader IsNot Nothing Then
                    objStreamReader.Close()
                ElseIf istream IsNot Nothing Then
                    istream.Close()
                End If

                If fstream IsNot Nothing Then
                    fstream.Close()
                End If
            End Try

        End Sub


        Public Sub AddFile(ByVal FileFullName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim istream As System.IO.Stream = Nothing
            Dim fstream As System.IO.FileStream = Nothing
            Dim ftp As System.Net.FtpWebRequest
            Dim response As System.Net.FtpWebResponse = Nothing
            Dim ls_URL As String = String.Empty
            Dim ls_SourceFilePath As String

            Try

                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ' With an unknown module the URL stays empty, and FtpWebRequest.Create
                        ' raises UriFormatException, which is rethrown.
                        ls_URL = ws_URL & "/ST_DMS/Enquiry"
                End Select

                ' The parent Enquiry folder is made before the per-lead folder because each MKD
                ' here creates one level. The check also counts a failed listing as a missing
                ' folder.
                If Not wf_CheckDirectoryOnFTP(ls_URL) Then
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_URL), System.Net.FtpWebRequest)
                    ftp.Method = "MKD"
                    ftp.Credentials = New System.Net.NetworkCredential(ws_UserID, ws_Password)
                    ' Each MKD reply is closed straight away so the next request can use a
                    ' connection.
                    response = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                    response.Close()
                    response = Nothing
                End If

                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_URL = ws_URL & "/ST_DMS/Enquiry/" & ID
                End Select

                If Not wf_CheckDirectoryOnFTP(ls_URL) Then
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_URL), System.Net.FtpWebRequest)
                    ftp.Method = "MKD"
                    ftp.Credentials = New System.Net.NetworkCredential(ws_UserID, ws_Password)
                    response = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                    response.Close()
                    response = Nothing
                End If

                'Add file to ftp address
                ftp = CType(System.Net.FtpWebRequest.Create(ls_URL & "/" & System.IO.Path.GetFileName(FileFullName)), System.Net.FtpWebRequest)
                ftp.Method = "STOR"
                ftp.Credentials = New System.Net.NetworkCredential(ws_UserID, ws_Password)
                ' Clearing Proxy keeps the STOR from going through the system's default proxy.
                ftp.Proxy = Nothing

                istream = ftp.GetRequestStream()
                ls_SourceFilePath = (FileFullName)

                ' The source is opened for reading only, sharing read and write, so a read-only
                ' file, or one held open by another program, can still be uploaded.
                fstream = System.IO.File.Open(ls_SourceFilePath, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.ReadWrite)

                Dim fByte(1024) As Byte
                Dim bytesRead As Integer
                While True

                    bytesRead = fstream.Read(fByte, 0, fByte.Length)
                    If bytesRead = 0 Then
                        Exit While
                    End If
                    istream.Write(fByte, 0, bytesRead)
                End While

                ' Closing the request stream ends the data transfer. The GetResponse after it then
                ' waits for the server's reply that the upload finished, and it raises a
                ' WebException if the server rejected it.
                istream.Close()
                response = CType(ftp.GetResponse(), System.Net.FtpWebResponse)

            Catch ufe As System.UriFormatException 'Raised when an invalid Uniform Resource Identifier (URI) is detected.
                ' A bad URI is rethrown without a message box. IO and web errors below show one
                ' first and then rethrow.
                Throw ufe
            Catch ioe As System.IO.IOException 'An I/O error occurred.
                MsgBox(ioe.Message, MsgBoxStyle.Critical, "SalesTracker")
                Throw ioe
            Catch wbe As System.Net.WebException
                MsgBox(wbe.Message, MsgBoxStyle.Critical, "SalesTracker")
                Throw wbe
            Finally
                ' Everything opened is closed whether or not the upload succeeded.
                If response IsNot Nothing Then
                    response.Close()
                End If

                If fstream IsNot Nothing Then
                    fstream.Close()
                End If

                If istream IsNot Nothing Then
                    istream.Close()
                End If
            End Try
        End Sub


        ''' <summary>
        ''' Deletes one file from the lead's FTP folder. A missing file, or any failure of the NLST
        ''' probe, skips the DELE. Errors from the DELE itself are rethrown.
        ''' </summary>
        Public Sub DeleteFile(ByVal FileName As String, ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim ftp As System.Net.FtpWebRequest
            Dim responseFTP As System.Net.FtpWebResponse = Nothing
            Dim ls_URL As String = String.Empty

            Try

                Select Case ModuleName
                    Case eAttachmentModule.Lead
                        ls_URL = ws_URL & "/ST_DMS/Enquiry/" & ID
                End Select

                ' The probe lists the file's own URL. A successful reply is taken to mean the file
                ' exists.
                If wf_CheckDirectoryOnFTPDel(ls_URL & "/" & FileName) Then
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_URL & "/" & FileName), System.Net.FtpWebRequest)
                    ftp.Method = "DELE"
                    ftp.Credentials = New System.Net.NetworkCredential(ws_UserID, ws_Password)
                    responseFTP = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                    ftp = Nothing
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not responseFTP Is Nothing Then
                    responseFTP.Close()
                End If
            End Try

        End Sub

        ''' <summary>
        ''' Removes the lead's FTP folder with RMD when a listing of it succeeds. There is no error
        ''' handling, so a refused RMD raises to the caller.
        ''' </summary>
        Public Sub DeleteFolder(ByVal ModuleName As eAttachmentModule, ByVal ID As Long)

            Dim ftp As System.Net.FtpWebRequest
            Dim responseFTP As System.Net.FtpWebResponse = Nothing
            Dim ls_URL As String = String.Empty

            Select Case ModuleName
                Case eAttachmentModule.Lead
                    ls_URL = ws_URL & "/ST_DMS/Enquiry/" & ID
            End Select

            If wf_CheckDirectoryOnFTP(ls_URL) Then
                ftp = CType(System.Net.FtpWebRequest.Create(ls_URL), System.Net.FtpWebRequest)
                ftp.Method = "RMD"
                ftp.Credentials = New System.Net.NetworkCredential(ws_UserID, ws_Password)
                responseFTP = CType(ftp.GetResponse, System.Net.FtpWebResponse)
            End If

        End Sub

        ''' <summary>
        ''' Returns True unless listing &lt;DirPath&gt;/ fails. Any exception, including a bad URL,
        ''' a rejected login or a network error, counts as a missing folder. AddFile and
        ''' wp_Upload_File_On_FTP then try MKD, which raises the real error.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean

            wf_CheckDirectoryOnFTP = True

            Dim ls_Password As String
            Dim ls_UserID As String

            Dim response As System.Net.FtpWebResponse = Nothing

            Try
                ls_UserID = ws_UserID
                ls_Password = ws_Password
                Dim ftp As System.Net.FtpWebRequest = CType(System.Net.FtpWebRequest.Create(DirPath & "/"), System.Net.FtpWebRequest)
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                ' Listing the directory URL (with its closing slash) changes into the directory first,
                ' which fails when it is missing; PWD alone is sent without it. The reply is discarded.
                ftp.Method = System.Net.WebRequestMethods.Ftp.ListDirectory
                response = CType(ftp.GetResponse(), System.Net.FtpWebResponse)
            Catch e As System.Exception
                wf_CheckDirectoryOnFTP = False
            Finally
                If Not (response Is Nothing) Then
                    response.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Same probe as wf_CheckDirectoryOnFTP but sends NLST to the path exactly as given,
        ''' without a trailing slash, so it is used for files as well as folders. Any exception
        ''' gives False.
        ''' </summary>
        Private Function wf_CheckDirectoryOnFTPDel(ByVal DirPath As String) As Boolean

            wf_CheckDirectoryOnFTPDel = True

            Dim ls_Password As String
            Dim ls_UserID As String

            Dim response As System.Net.FtpWebResponse = Nothing

            Try
                ls_UserID = ws_UserID
                ls_Password = ws_Password
                Dim ftp As System.Net.FtpWebRequest = CType(System.Net.FtpWebRequest.Create(DirPath), System.Net.FtpWebRequest)
                ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                ftp.Method = "NLST"
                response = CType(ftp.GetResponse(), System.Net.FtpWebResponse)
            Catch e As System.Exception
                wf_CheckDirectoryOnFTPDel = False
            Finally
                If Not (response Is Nothing) Then
                    response.Close()
                End If
            End Try
        End Function

        ''' <summary>
        ''' Tests candidate FTP settings with a full round trip. The remote ST_DMS folder must
        ''' already exist. The steps then run in order: write ST.txt locally, upload it to
        ''' ST_DMS/DMSTemp, download it back, delete it remotely, remove DMSTemp, delete it locally,
        ''' clean up. Any exception shows a message and leaves the default False.
        ''' </summary>
        Public Function Verify(ByVal Url As String, ByVal UserID As String, ByVal Password As String) As Boolean

            Dim ls_Path As String

            Try

                ' The arguments replace the stored settings on this object and stay there after
                ' the call, whatever the result, so later transfers on the same instance use them.
                ws_URL = Url
                ws_UserID = UserID
                ws_Password = Password

                If wf_CheckDirectoryOnFTP(Url & "/ST_DMS") Then
                    ' The local folder is passed to wp_CreateDirectory_FTP before the note file is
                    ' written into it.
                    wp_CreateDirectory_FTP("C:\temp\ST_DMS")

                    wp_MkNotePadFile_FTP()

                    ls_Path = System.IO.Path.GetFileName("C:\temp\ST_DMS\SalesTracker.txt")

                    'Upload File To FTP
                    wp_Upload_File_On_FTP(ls_Path)

                    'Download File   Url/directory/filename.extention
                    wp_DwnldFileFrmFTP("ST.txt")

                    'Delete File from FTP 
                    wp_DeleteFileFrom_FTP("ST.txt")

                    'Delete Directory From FTP
                    wp_DeleteDirectoryFrom_FTP()

                    'Delete File From C:\temp
                    System.IO.File.Delete("C:\temp\ST_DMS\ST.txt")

                    ' This runs only after the local ST.txt has been deleted, so the folder handed
                    ' to wp_DeleteDirectory_FTP no longer holds the test file.
                    wp_DeleteDirectory_FTP("C:\temp\ST_DMS")

                    ' True is reached only if every step returned without raising.
                    Verify = True
                Else
                    Verify = False
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Function

        ''' <summary>
        ''' Appends "ST DMS" to C:\temp\ST_DMS\ST.txt and creates the file if needed. Errors are
        ''' shown and not rethrown.
        ''' </summary>
        Private Sub wp_MkNotePadFile_FTP()
            Try
                Dim ls_DirPath As String
                Dim ls_FullPath As String

                ls_DirPath = "C:\temp\ST_DMS"

                ls_FullPath = ls_DirPath & "\ST.txt"

                If ls_FullPath = "" Then
                    Exit Sub
                End If
                Dim objWriter As New System.IO.StreamWriter(ls_FullPath, True)
                objWriter.WriteLine("ST DMS")
                objWriter.Close()

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Uploads the local C:\temp\ST_DMS\ST.txt to &lt;URL&gt;/ST_DMS/DMSTemp/ST.txt and makes
        ''' DMSTemp first when the listing check fails. URI, IO and web errors are rethrown, and the
        ''' IO and web ones are also shown.
        ''' </summary>
        Private Sub wp_Upload_File_On_FTP(ByVal FileName As String)

            Dim istream As System.IO.Stream = Nothing
            Dim fstream As System.IO.FileStream = Nothing

            Dim ftp As System.Net.FtpWebRequest
            Dim ls_URL As String
            Dim ls_Password As String
            Dim ls_UserID As String
            Dim ls_SourceFilePath As String
            Dim responseFTP As System.Net.FtpWebResponse = Nothing
            Dim ls_UploadPath As String = String.Empty

            Try
                ls_UserID = ws_UserID
                ls_Password = ws_Password
                ls_URL = ws_URL

                If (ls_UserID <> "Not Defined") And (ls_Password <> "Not Defined") And (ls_URL <> "Not Defined") Then

                    ls_UploadPath = ls_URL & "/ST_DMS/DMSTemp"

                    'Create Directory validation
                    If Not wf_CheckDirectoryOnFTP(ls_UploadPath) Then
                        ftp = CType(System.Net.FtpWebRequest.Create(ls_UploadPath), System.Net.FtpWebRequest)
                        ftp.Method = "MKD"
                        ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                        responseFTP = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                        responseFTP.Close()
                        responseFTP = Nothing
                    End If

                    'Add file to ftp address
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_UploadPath & "/ST.txt"), System.Net.FtpWebRequest)
                    ftp.Method = "STOR"
                    ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                    ftp.Proxy = Nothing

                    istream = ftp.GetRequestStream()
                    ls_SourceFilePath = ("C:\temp\ST_DMS\ST.txt")


                    ' File.Open with only a mode asks for read and write access with no sharing,
                    ' so the local ST.txt must not be read-only or held open elsewhere.
                    fstream = System.IO.File.Open(ls_SourceFilePath, System.IO.FileMode.Open)

                    Dim fByte(1024) As Byte
                    Dim bytesRead As Integer
                    While True

                        bytesRead = fstream.Read(fByte, 0, fByte.Length)
                        If bytesRead = 0 Then
                            Exit While
                        End If
                        istream.Write(fByte, 0, bytesRead)
                    End While

                    ' The request stream is closed before GetResponse so the server's completion
                    ' reply can be read.
                    istream.Close()
                    responseFTP = CType(ftp.GetResponse(), System.Net.FtpWebResponse)
                Else
                    MsgBox("Please verify the settings for" & vbCrLf & _
                            " - UserID" & vbCrLf & _
                            " - Password" & vbCrLf & _
                            " - Upload Path", _
                        MsgBoxStyle.Information, "SalesTracker")
                End If

            Catch ufe As System.UriFormatException 'Raised when an invalid Uniform Resource Identifier (URI) is detected.
                Throw ufe
            Catch ioe As System.IO.IOException 'An I/O error occurred.
                MsgBox(ioe.Message, MsgBoxStyle.Critical, "SalesTracker")
                Throw ioe
            Catch wbe As System.Net.WebException
                MsgBox(wbe.Message, MsgBoxStyle.Critical, "SalesTracker")
                Throw wbe
            Finally

                If Not responseFTP Is Nothing Then
                    responseFTP.Close()
                End If

                If Not fstream Is Nothing Then
                    fstream.Close()
                End If

                If Not istream Is Nothing Then
                    istream.Close()
                End If

            End Try

        End Sub

        ''' <summary>
        ''' Downloads &lt;URL&gt;/ST_DMS/DMSTemp/&lt;name&gt; into C:\Temp\ST_DMS\&lt;name&gt;.
        ''' Windows paths ignore case, so this is the same folder as C:\temp, and File.Create
        ''' replaces the ST.txt written earlier with the downloaded bytes.
        ''' </summary>
        Private Sub wp_DwnldFileFrmFTP(ByVal ls_ViewFileName As String)

            Dim istream As System.IO.Stream = Nothing
            Dim fstream As System.IO.FileStream = Nothing
            Dim objStreamReader As System.IO.StreamReader = Nothing
            Dim ls_URL As String
            Dim ls_Password As String
            Dim ls_UserID As String

            Try

                ls_UserID = ws_UserID
                ls_Password = ws_Password
                ls_URL = ws_URL

                'Verify FTP Settings
                If (ls_UserID <> "Not Defined") And (ls_Password <> "Not Defined") And (ls_URL <> "Not Defined") Then

                    'Verify Directory
                    wp_CreateDirectory_FTP("C:\Temp\ST_DMS")

                    'Add file to ftp address
                    Dim request As System.Net.FtpWebRequest = CType(System.Net.FtpWebRequest.Create(ls_URL & "/ST_DMS/DMSTemp/" & ls_ViewFileName), System.Net.FtpWebRequest)
                    request.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)

                    Dim response As System.Net.FtpWebResponse = CType(request.GetResponse(), System.Net.FtpWebResponse)
                    istream = response.GetResponseStream()

                    'Create file on C:\Temp
                    fstream = System.IO.File.Create("C:\Temp\ST_DMS\" & ls_ViewFileName)

                    ' The buffer is 1025 bytes. The loop copies until Read returns 0, writing only
                    ' the bytes actually read.
                    Dim fByte(1024) As Byte
                    Dim bytesRead As Integer
                    While True

                        bytesRead = istream.Read(fByte, 0, fByte.Length)
                        If bytesRead = 0 Then
                            Exit While
                        End If
                        fstream.Write(fByte, 0, bytesRead)
                    End While

                    fstream.Flush()
                    fstream.Close()
                Else
                    MsgBox("Please verify the settings for" & vbCrLf & _
                            " - UserID" & vbCrLf & _
                            " - Password" & vbCrLf & _
                            " - Download Path", _
                        MsgBoxStyle.Information, "SalesTracker")
                End If

            Catch op As System.UriFormatException
                Throw op
            Catch exp As System.Net.WebException
                Throw exp
            Catch ioex As System.IO.IOException
                Throw ioex
            Finally

                If objStreamReader IsNot Nothing Then
                    objStreamReader.Close()
                ElseIf istream IsNot Nothing Then
                    istream.Close()
                End If

                If fstream IsNot Nothing Then
                    fstream.Close()
                End If
            End Try

        End Sub

        ''' <summary>
        ''' Deletes &lt;URL&gt;/ST_DMS/DMSTemp/&lt;name&gt; only when an NLST on it succeeds. Errors
        ''' from the DELE are rethrown.
        ''' </summary>
        Private Sub wp_DeleteFileFrom_FTP(ByVal FileName As String)

            Dim ls_Password As String
            Dim ls_UserID As String
            Dim ls_URL As String
            Dim responseFTP As System.Net.FtpWebResponse = Nothing
            Dim ls_DeleteFilePath As String = String.Empty

            Try
                ls_UserID = ws_UserID
                ls_Password = ws_Password
                ls_URL = ws_URL
                ls_DeleteFilePath = ls_URL & "/ST_DMS/DMSTemp"

                If wf_CheckDirectoryOnFTPDel(ls_DeleteFilePath & "/" & FileName) Then
                    Dim ftp As System.Net.FtpWebRequest
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_DeleteFilePath & "/" & FileName), System.Net.FtpWebRequest)
                    ftp.Method = "DELE"
                    ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                    responseFTP = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                    ftp = Nothing
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not responseFTP Is Nothing Then
                    responseFTP.Close()
                End If
            End Try

        End Sub

        ''' <summary>
        ''' Removes the remote DMSTemp folder after its test file is gone. An NLST on the folder
        ''' must succeed before RMD is sent.
        ''' </summary>
        Private Sub wp_DeleteDirectoryFrom_FTP()

            Dim ls_Password As String
            Dim ls_UserID As String
            Dim ls_URL As String
            Dim responseFTP As System.Net.FtpWebResponse = Nothing
            Dim ls_DeleteFilePath As String = String.Empty

            Try
                ls_UserID = ws_UserID
                ls_Password = ws_Password
                ls_URL = ws_URL
                ls_DeleteFilePath = ls_URL & "/ST_DMS/DMSTemp"

                If wf_CheckDirectoryOnFTPDel(ls_DeleteFilePath) Then
                    Dim ftp As System.Net.FtpWebRequest
                    ftp = CType(System.Net.FtpWebRequest.Create(ls_DeleteFilePath), System.Net.FtpWebRequest)
                    ftp.Method = "RMD"
                    ftp.Credentials = New System.Net.NetworkCredential(ls_UserID, ls_Password)
                    responseFTP = CType(ftp.GetResponse, System.Net.FtpWebResponse)
                    ftp = Nothing
                End If

            Catch ex As Exception
                Throw ex
            Finally
                If Not responseFTP Is Nothing Then
                    responseFTP.Close()
                End If
            End Try

        End Sub


    End Class


    ''' <summary>
    ''' Holds the quotation header and thank-you note texts from the settings row with sscID 13.
    ''' NULL columns become empty strings. A missing row leaves both properties Nothing, and errors
    ''' are only shown in a message box.
    ''' </summary>
    Public Class Quotation
        Private ws_HeaderNote As String
        Private ws_ThankYouNote As String

        Public ReadOnly Property pHeaderNote() As String
            Get
                Return ws_HeaderNote
            End Get
        End Property
        Public ReadOnly Property pThankYouNote() As String
            Get
                Return ws_ThankYouNote
            End Get
        End Property

        Public Sub New()
            Try
                Dim ldt_Quotation As New DataTable
                Dim ls_sql As String

                ls_sql = "Select sscText1, sscText2 FROM SystemSettingsChild WHERE sscID=" & 13
                ldt_Quotation = clsDataStore.Access.FillStatement(ls_sql)

                If ldt_Quotation.Rows.Count > 0 Then
                    If IsDBNull(ldt_Quotation.Rows(0).Item("sscText1")) Then
                        ws_HeaderNote = ""
                    Else
                        ws_HeaderNote = CStr(ldt_Quotation.Rows(0).Item("sscText1"))
                    End If

                    If IsDBNull(ldt_Quotation.Rows(0).Item("sscText2")) Then
                        ws_ThankYouNote = ""
                    Else
                        ws_ThankYouNote = CStr(ldt_Quotation.Rows(0).Item("sscText2"))
                    End If
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub
    End Class

End Class
