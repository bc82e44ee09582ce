Imports KellermanSoftware.SharpZipWrapper

''' <summary>
''' Folder, session and rights helpers shared by the forms and clsApp/clsControlPanel.
''' </summary>
Public Module modHelper

    Public Const gc_ProductName As String = "SalesTracker"

    Public Sub wp_CreateDirectory(ByVal DirectoryPath As String)
        IO.Directory.CreateDirectory(DirectoryPath)
    End Sub

    ''' <summary>
    ''' The local work folder of the FTP check. Its callers write files there by a path with
    ''' backslashes, which Mono maps for files but not for folders, so the folder is made as mapped.
    ''' </summary>
    Public Sub wp_CreateDirectory_FTP(ByVal DirectoryPath As String)
        IO.Directory.CreateDirectory(DirectoryPath.Replace("\"c, IO.Path.DirectorySeparatorChar))
    End Sub

    Public Sub wp_DeleteDirectory_FTP(ByVal DirectoryPath As String)
        DirectoryPath = DirectoryPath.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If IO.Directory.Exists(DirectoryPath) Then IO.Directory.Delete(DirectoryPath, True)
    End Sub

    ''' <summary>
    ''' The DMS check's folder ST_DMS\DMSTemp under the DMS path.
    ''' </summary>
    Public Function wf_CreateDirectory_DMS(ByVal FolderPath As String) As Boolean
        Return wf_MakeFolder(IO.Path.Combine(FolderPath, "ST_DMS", "DMSTemp"))
    End Function

    Public Function wf_DeleteDirectory_DMS(ByVal FolderPath As String) As Boolean
        Return wf_RemoveFolder(IO.Path.Combine(FolderPath, "ST_DMS", "DMSTemp"))
    End Function

    ''' <summary>
    ''' The backup check's folder BkTemp under the backup path.
    ''' </summary>
    Public Function wf_CreateDirectory_Backup(ByVal FolderPath As String) As Boolean
        Return wf_MakeFolder(IO.Path.Combine(FolderPath, "BkTemp"))
    End Function

    Public Function wf_DeleteDirectory_Backup(ByVal FolderPath As String) As Boolean
        Return wf_RemoveFolder(IO.Path.Combine(FolderPath, "BkTemp"))
    End Function

    Private Function wf_MakeFolder(ByVal FolderPath As String) As Boolean
        Try
            IO.Directory.CreateDirectory(FolderPath)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Return False
        End Try
    End Function

    Private Function wf_RemoveFolder(ByVal FolderPath As String) As Boolean
        Try
            If IO.Directory.Exists(FolderPath) Then IO.Directory.Delete(FolderPath, True)
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Unpacks a chosen .bup backup (made by clsApp.Data's Access backup) over the folder of the
    ''' Access database.
    ''' </summary>
    Public Sub wp_Restore_Access()
        Dim lo_Dialog As New OpenFileDialog
        lo_Dialog.Filter = "SalesTracker Backup (*.bup)|*.bup"
        lo_Dialog.InitialDirectory = wf_ReadIni_BackupPath()
        If lo_Dialog.ShowDialog() <> DialogResult.OK Then Exit Sub
        Call New ZipHelper().ExtractFilesFromZip(lo_Dialog.FileName, wf_ReadINI_DBPath().Replace("\SalesTracker.mdb", ""), "")
        MsgBox("Restore completed " & vbCrLf & "File Name: " & lo_Dialog.FileName, MsgBoxStyle.Information, "SalesTracker")
    End Sub

    ''' <summary>
    ''' Clears this login's session in Employee.usrSessionID, unless another login has taken it.
    ''' </summary>
    Public Sub wp_DeletesessionID()
        Try
            clsDataStore.Access.FillStatement_Param("UPDATE Employee SET usrSessionID = NULL WHERE empID = @p0 AND usrSessionID = @p1", gl_EmpID, gs_SessionID & "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Whether the profile may open the Registered To screen.
    ''' </summary>
    Public Function wf_GetRightsRegistration() As Boolean
        Return gf_GetModuleRights(g_enmModule.MYENQUIRYLEAD_REGISTEREDTO).canView
    End Function

    Public Function GetStatusAlias(ByVal Status As eSysChild) As String
        Return Status.ToString()
    End Function

End Module
