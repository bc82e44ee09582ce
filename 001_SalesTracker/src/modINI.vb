''' <summary>
''' The settings file SalesTracker-Setting.db beside the program and the SQL Server connection
''' strings made from it. [SqlServer] holds Server, DatabaseName, UserID and Password (encrypted
''' with ClsEncryptDecrypt); [App] holds Path (the Access database file), BackupPath and DMSPath;
''' [FTP] holds UserID and Password (encrypted). A missing key reads as "&lt;&lt;Not Defined&gt;&gt;".
''' </summary>
Public Module modINI

    Public sl_INIPath As String = IO.Path.Combine(PririLio.modconnection.sl_ApplicationPath, "SalesTracker-Setting.db")

    ''' <summary>
    ''' The data folder: the folder above db\SalesTracker.mdb of [App] Path.
    ''' </summary>
    Public Function wf_ReadINI() As String
        Dim ls_Path As String = wf_ReadINI_DBPath()
        If ls_Path = INIReadWrite.NotDefined Then Return ls_Path
        Dim li_Index As Integer = ls_Path.ToLower().LastIndexOf("\db\salestracker.mdb")
        If li_Index < 0 Then Return ls_Path
        Return ls_Path.Substring(0, li_Index)
    End Function

    Public Function wf_ReadINI_DBPath() As String
        Return INIReadWrite.INIRead(sl_INIPath, "App", "Path")
    End Function

    Public Function wf_ReadIni_BackupPath() As String
        Return INIReadWrite.INIRead(sl_INIPath, "App", "BackupPath")
    End Function

    Public Function wf_ReadIni_DMSPath() As String
        Return INIReadWrite.INIRead(sl_INIPath, "App", "DMSPath")
    End Function

    Public Function wf_ReadINI_SQLServer() As String
        Return INIReadWrite.INIRead(sl_INIPath, "SqlServer", "Server")
    End Function

    Public Function wf_ReadINI_SQLDBName() As String
        Return INIReadWrite.INIRead(sl_INIPath, "SqlServer", "DatabaseName")
    End Function

    Public Function wf_ReadINI_SQLUserID() As String
        Return INIReadWrite.INIRead(sl_INIPath, "SqlServer", "UserID")
    End Function

    Public Function wf_ReadINI_SQLPassword() As String
        Return wf_Decrypt(INIReadWrite.INIRead(sl_INIPath, "SqlServer", "Password"))
    End Function

    Public Function wf_ReadINI_FTP_UserID() As String
        Return INIReadWrite.INIRead(sl_INIPath, "FTP", "UserID")
    End Function

    Public Function wf_ReadINI_FTP_Password() As String
        Return wf_Decrypt(INIReadWrite.INIRead(sl_INIPath, "FTP", "Password"))
    End Function

    Private Function wf_Decrypt(ByVal Value As String) As String
        If Value = INIReadWrite.NotDefined Or Value = "" Then Return Value
        Return ClsEncryptDecrypt.Decrypt(Value)
    End Function

    ''' <summary>
    ''' The SQL Server connection string of the INI's [SqlServer] settings.
    ''' </summary>
    Public Function wf_connection() As String
        Return wf_SQLConnection(wf_ReadINI_SQLServer(), wf_ReadINI_SQLDBName(), wf_ReadINI_SQLUserID(), wf_ReadINI_SQLPassword())
    End Function

    Public Function wf_Connection_Temp() As String
        Return wf_connection()
    End Function

    ''' <summary>
    ''' The server being set up in an open Create Database window (frmCreateDatabase), else the
    ''' INI's.
    ''' </summary>
    Public Function wf_SQL_Connection_Temp() As String
        Dim lo_Form As Form = Application.OpenForms("frmCreateDatabase")
        If lo_Form Is Nothing Then Return wf_connection()
        Return wf_SQLConnection(wf_Text(lo_Form, "txtServer"), wf_Text(lo_Form, "txtdbname"), wf_Text(lo_Form, "txtuserid"), wf_Text(lo_Form, "txtpwd"))
    End Function

    Private Function wf_Text(ByVal Owner As Form, ByVal ControlName As String) As String
        Return Owner.Controls.Find(ControlName, True)(0).Text
    End Function

    Private Function wf_SQLConnection(ByVal Server As String, ByVal DatabaseName As String, ByVal UserID As String, ByVal Password As String) As String
        ' Each value is added as a connection string reads it: quoted where it holds a ; or a quote.
        Dim lo_String As New Text.StringBuilder("Persist Security Info=False")
        Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(lo_String, "User ID", UserID)
        Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(lo_String, "password", Password)
        Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(lo_String, "Initial Catalog", DatabaseName)
        Data.Common.DbConnectionStringBuilder.AppendKeyValuePair(lo_String, "Data Source", Server)
        Return lo_String.ToString()
    End Function

End Module
