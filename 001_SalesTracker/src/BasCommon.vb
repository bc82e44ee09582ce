' Shared application state and helpers used across the forms: the main-window and admin-form
' references, version and license globals, input checks for quote, bracket and punctuation
' characters, and a few small UI and process routines. Both license loaders read the connection
' settings from the INI helpers and pick SQL Server when a database name is defined, otherwise an
' Access database path. Each one then builds og_License, calls LoadValues, and maps its
' license-type text onto lg_LicenseType. gf_ShowWizard and wf_IsFreeTrialExpired instead query the
' data store directly through clsDataStore.Access.GetSingleValue.
Option Explicit On
Module BasCommon
    ''' <summary>
    ''' Holds either a frmSQLSettings or a frmAdmin, chosen by wp_EditionINISettings, so callers use
    ''' it late-bound.
    ''' </summary>
    Public ObjFrmAdmin As Object
    Public ow_Main As frmMain

    Public Const clg_DataVersion As Integer = 10
    Public Const sg_ApplicationTitle As String = "SalesTracker"

    Public gs_MajorVer As String
    Public gs_MinorVer As String
    Public gs_BuildVer As String
    Public gc_BackColor As System.Drawing.Color

    Private ws_ProductName As String
    Private ws_Version As String
    Private ws_EditionName As String
    Private ws_LicenseTypeName As String

    Public Const cgl_Basic_FreeUsers As Integer = 3
    Public Const cgl_Top_Data As Integer = 100
    ''' <summary>
    ''' Set by gf_SetLicenseObject or gp_SetLicenseObject; a caller must run one of them before
    ''' reading it, or it stays Nothing.
    ''' </summary>
    Public og_License As PririLio.License
    Public gs_SessionID As String

    Public gs_DeleteProcdureMSG As String = "This procedure should be deleted. Contact Northwind Team"
    Public gs_PendingMSG As String = "This procedure is pending. Contact Northwind Dev Team."
    ''' <summary>
    ''' Returns True only when the stored wizard flag is set and none of the five count queries
    ''' below finds a row. As soon as any data is found, the flag is cleared in the database, so
    ''' later calls return False at the first check without running the counts. On an exception the
    ''' message is shown and the function falls through to its default False.
    ''' </summary>
    Public Function gf_ShowWizard() As Boolean
        Try
            Dim ls_SQL As String
            ls_SQL = "SELECT sscYesNo1 FROM SystemSettingsChild WHERE sscID= " & eSystemSettingsChild.Show_Wizard
            Dim lf_Value As Boolean = clsDataStore.Access.GetSingleValue(ls_SQL)
            If lf_Value = False Then
                Return False
            End If
            ' Built once and reused by every branch below, so each early exit clears the same
            ' SystemSettingsChild flag.
            Dim ls_SetUpdateSQL As String = "UPDATE SystemSettingsChild SET sscYesNo1= " & ClsValueParser.BooleanValue(False) & " WHERE sscID= " & eSystemSettingsChild.Show_Wizard
            Dim ll_Count As Long
            ls_SQL = "SELECT COUNT(enqID) FROM Enquiry "
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count > 0 Then
                clsDataStore.Access.UpdateStatement(ls_SetUpdateSQL)
                Return False
            End If

            ls_SQL = "SELECT COUNT(prodID) FROM Product"
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count > 0 Then
                clsDataStore.Access.UpdateStatement(ls_SetUpdateSQL)
                Return False
            End If

            ls_SQL = "SELECT COUNT(cusID) FROM Customer"
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count > 0 Then
                clsDataStore.Access.UpdateStatement(ls_SetUpdateSQL)
                Return False
            End If

            ' The Employee row with empID 1 is not counted, so a single employee row alone does
            ' not switch the wizard off.
            ls_SQL = "SELECT COUNT(empID) FROM Employee WHERE empID > 1"
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count > 0 Then
                clsDataStore.Access.UpdateStatement(ls_SetUpdateSQL)
                Return False
            End If

            ' Any stored right for one of these six print or confirm rights counts as setup done,
            ' just like existing data rows.
            ls_SQL = "SELECT COUNT(usrpID) FROM UsrChild WHERE usrpID = " & modLogin.eUserRights.SalesINVPrint2 & " OR usrpID = " & modLogin.eUserRights.DCPrint & " OR usrpID = " & modLogin.eUserRights.EnqCONFM & " OR usrpID = " & modLogin.eUserRights.POPrint2 & " OR usrpID = " & modLogin.eUserRights.QuotePrint & " OR usrpID = " & modLogin.eUserRights.VanSalesPrint
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count > 0 Then
                clsDataStore.Access.UpdateStatement(ls_SetUpdateSQL)
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

    ''' <summary>
    ''' With UseShellExecute on, the shell starts the given name, so a document name opens in its
    ''' associated program rather than needing an executable. The started process handle is disposed
    ''' at once; the routine does not wait for it or track it.
    ''' </summary>
    Public Sub gp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim myprocess As New System.Diagnostics.Process
            Dim myProcessInfo As New System.Diagnostics.ProcessStartInfo
            myProcessInfo.FileName = ProcessName
            myProcessInfo.UseShellExecute = True
            myProcessInfo.WindowStyle = ProcessWindowStyle.Maximized
            myprocess.StartInfo = myProcessInfo
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(myProcessInfo)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            myprocess.Dispose()
            myProcessInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when the text holds a single quote, double quote or square bracket. Otherwise
    ''' the function ends with its default False.
    ''' </summary>
    Public Function HasSpecialChr(ByVal Value1 As String) As Boolean
        If InStr(Value1, "'") > 0 Then
            Return True
        ElseIf InStr(Value1, Chr(34)) > 0 Then
            Return True
        ElseIf InStr(Value1, "[") > 0 Then
            Return True
        ElseIf InStr(Value1, "]") > 0 Then
            Return True
        End If
    End Function

    ''' <summary>
    ''' Single quotes become spaces, so "O'Brien" becomes "O Brien"; the string length is unchanged
    ''' and no other character is touched.
    ''' </summary>
    Public Function ReplaceSpecialChr(ByVal Value1 As String) As String
        Dim ls_Str As Object = ""
        ls_Str = Value1
        ls_Str = ls_Str.Replace("'", " ")
        Return ls_Str
    End Function

    Public Sub wp_EditionINISettings()
        '22 Aug 2006
        'SQL Edition: if DB Name field exists in the INI File
        If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Or lg_Edition = enumEdition.Enterprise Or lg_Edition = enumEdition.Premium Then
            ObjFrmAdmin = New frmSQLSettings
        Else
            'Open Microsoft Access Edition Startup Screen() Normal Edition Screen
            ObjFrmAdmin = New frmAdmin
        End If

    End Sub
    ' ---------------------------------------------------------------
    ' Function: determines which LicenseDB to connect to                
    ' ---------------------------------------------------------------
    Public Function gf_SetLicenseObject() As Boolean
        Try
            Dim enm_CoreDBType As PririLio.License.edbtype
            Dim ls_SQLServer As String = ""
            Dim ls_UserID As String = ""
            Dim ls_Password As String = ""
            Dim ls_SQLDBName As String = ""
            Dim ls_AppPath As String = ""

            ' wf_ReadINI runs first so the wf_ReadINI_* getters below read the values it loads.
            wf_ReadINI()
            ' A defined SQL database name takes priority; the database path is used only when no
            ' name is set.
            If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then
                ls_SQLServer = wf_ReadINI_SQLServer()
                ls_UserID = wf_ReadINI_SQLUserID()
                ls_Password = wf_ReadINI_SQLPassword()
                ls_SQLDBName = wf_ReadINI_SQLDBName()
                enm_CoreDBType = PririLio.License.edbtype.SQL
            ElseIf wf_ReadINI_DBPath() <> "<<Not Defined>>" Then
                ls_SQLServer = ""
                ls_UserID = ""
                ls_Password = ""
                ls_SQLDBName = wf_ReadINI_DBPath()
                enm_CoreDBType = PririLio.License.edbtype.Access
            Else
                Return False
            End If

            ' lg_LicenseType here is the value left over from earlier, since the Select Case below
            ' is what updates it.
            If lg_Edition = enumEdition.Enterprise Or lg_Edition = enumEdition.Premium Or lg_LicenseType = eLicenseType.Online Then
                Dim ls_CheckVer As String
                Dim ll_CountVar As Long

                ' sysObjects with type 'u' lists user tables, so this counts whether a LicensedTo
                ' table exists in the current database.
                ls_CheckVer = "SELECT count(1) from sysObjects where type = 'u' and name = 'LicensedTo'"

                ll_CountVar = clsDataStore.Access.GetSingleValue(ls_CheckVer)
                If ll_CountVar = 0 Then Exit Function ' Nothing Required here
            End If

            If clsApp.Application.IsLive Then
                og_License = New PririLio.License(ls_SQLServer, ls_SQLDBName, ls_UserID, ls_Password, enm_CoreDBType, "<LIVE_LICENSE_KEY>")
            Else
                og_License = New PririLio.License(ls_SQLServer, ls_SQLDBName, ls_UserID, ls_Password, enm_CoreDBType, "<TEST_LICENSE_KEY>")
            End If

            ' LoadValues must run before NoOfUsers and LicenseType are read, since both are taken
            ' from the license object right after.
            og_License.LoadValues()
            lg_NoOfUsers = og_License.NoOfUsers

            Dim ls_LicenseType As String
            ls_LicenseType = og_License.LicenseType
            ' "On-Premise" maps to the Subscription value. Any text not listed shows a message,
            ' keeps the previous lg_LicenseType, and still returns True.
            Select Case ls_LicenseType
                Case ""
                    lg_LicenseType = eLicenseType.Free_Trial '"Free Trial"
                Case "On-Premise"
                    lg_LicenseType = eLicenseType.Subscription '"On-Premise"
                Case "Online"
                    lg_LicenseType = eLicenseType.Online
                Case "Buy"
                    lg_LicenseType = eLicenseType.BUY '"Buy"
                Case "Dealer Copy"
                    lg_LicenseType = eLicenseType.Dealer_Copy '"Dealer Copy"
                Case Else
                    MsgBox("Unhandled License Type" & "", MsgBoxStyle.Critical, "SalesTracker : gp_SetLicenseObject")
            End Select
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

    Public Sub wp_SetMDIEdition()
        ow_Main = My.Forms.frmMain
    End Sub

    ''' <summary>
    ''' A normal or minimized form shows its title text with no icon. A maximized form shows the
    ''' icon and an empty caption.
    ''' </summary>
    Public Sub gp_SetFormTitle(ByVal oform As Form, ByVal FormTitle As String)
        Try
            oform.Icon = My.Resources.ST_Bg_Icon
            If oform.WindowState = FormWindowState.Minimized Or oform.WindowState = FormWindowState.Normal Then
                oform.Text = FormTitle
                oform.ShowIcon = False
            Else
                'remove form title when it is maximized
                oform.ShowIcon = True
                oform.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub
    'It checks the Special character in the string function.
    'Param: Value1 as Trimmed Controll Value
    'Return: Return False if not find any special characters.
    Public Function wf_CheckSpecialChar(ByVal Value1 As String, ByVal IsEmail As Boolean) As Boolean
        Try
            If InStr(Value1, "'") > 0 Then
                Return True
            ElseIf InStr(Value1, Chr(34)) > 0 Then
                Return True
            ElseIf InStr(Value1, "[") > 0 Then
                Return True
            ElseIf InStr(Value1, "!") > 0 Then
                Return True
            ElseIf InStr(Value1, "#") > 0 Then
                Return True
            ElseIf InStr(Value1, "$") > 0 Then
                Return True
            ElseIf InStr(Value1, "%") > 0 Then
                Return True
            ElseIf InStr(Value1, "^") > 0 Then
                Return True
            ElseIf InStr(Value1, "&") > 0 Then
                Return True
            ElseIf InStr(Value1, "*") > 0 Then
                Return True
            ElseIf InStr(Value1, "(") > 0 Then
                Return True
            ElseIf InStr(Value1, ")") > 0 Then
                Return True
            ElseIf InStr(Value1, "+") > 0 Then
                Return True
            ElseIf InStr(Value1, "]") > 0 Then
                Return True
            ElseIf InStr(Value1, "{") > 0 Then
                Return True
            ElseIf InStr(Value1, "}") > 0 Then
                Return True
            ElseIf InStr(Value1, "'") > 0 Then
                Return True
            ElseIf InStr(Value1, ":") > 0 Then
                Return True
            ElseIf InStr(Value1, "/") > 0 Then
                Return True
            ElseIf InStr(Value1, "`") > 0 Then
                Return True
            ElseIf InStr(Value1, "~") > 0 Then
                Return True
            ElseIf InStr(Value1, "<") > 0 Then
                Return True
            ElseIf InStr(Value1, ">") > 0 Then
                Return True
            ElseIf InStr(Value1, "|") > 0 Then
                Return True
            ElseIf InStr(Value1, "\") > 0 Then
                Return True
            ElseIf InStr(Value1, "?") > 0 Then
                Return True
            ElseIf InStr(Value1, "-") > 0 Then
                Return True
            ElseIf InStr(Value1, "=") > 0 Then
                Return True
            Else
                If IsEmail = False Then
                    If InStr(Value1, "@") > 0 Then
                        Return True
                    ElseIf InStr(Value1, ".") > 0 Then
                        Return True
                    ElseIf InStr(Value1, "_") > 0 Then
                        Return True
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

    ''' <summary>
    ''' Unlike gf_SetLicenseObject, this does not call wf_ReadINI and does not check for a missing
    ''' path. The Access case appends "\db\SalesTracker.mdb" to the configured path, so a path of
    ''' "C:\App" gives "C:\App\db\SalesTracker.mdb". License types are stored as plain numbers 1 to
    ''' 5, not enum members.
    ''' </summary>
    Public Sub gp_SetLicenseObject()
        Dim enm_CoreDBType As PririLio.License.edbtype
        Dim ls_SQLServer As String = ""
        Dim ls_UserID As String = ""
        Dim ls_Password As String = ""
        Dim ls_SQLDBName As String = ""
        Dim ls_AppPath As String = ""

        If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then
            ls_SQLServer = wf_ReadINI_SQLServer()
            ls_UserID = wf_ReadINI_SQLUserID()
            ls_Password = wf_ReadINI_SQLPassword()
            ls_SQLDBName = wf_ReadINI_SQLDBName()
            enm_CoreDBType = PririLio.License.edbtype.SQL
        Else
            ls_SQLServer = ""
            ls_UserID = ""
            ls_Password = ""
            ls_SQLDBName = wf_ReadINI_DBPath() & "\db\SalesTracker.mdb"
            enm_CoreDBType = PririLio.License.edbtype.Access
        End If

        og_License = New PririLio.License(ls_SQLServer, ls_SQLDBName, ls_UserID, ls_Password, enm_CoreDBType, "<TEST_LICENSE_KEY_2>")
        og_License.LoadValues()

        Dim ls_LicenseType As String
        ls_LicenseType = og_License.LicenseType
        ' An empty license type normally gives 1. With a SQL database name defined and lg_Edition
        ' not equal to 5, it becomes 3 instead. Here "Subscribe" maps to 2, and unlisted text
        ' shows a message and keeps the prior value.
        Select Case ls_LicenseType
            Case ""
                lg_LicenseType = 1 '"Free Trial"
                If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" And lg_Edition <> 5 Then
                    lg_LicenseType = 3 '"Online"
                End If
            Case "Subscribe"
                lg_LicenseType = 2 '"Subscribe"
            Case "Online"
                lg_LicenseType = 3 '"Online"
            Case "Buy"
                lg_LicenseType = 4 '"Buy"
            Case "Dealer Copy"
                lg_LicenseType = 5 '"Dealer Copy"

            Case Else
                MsgBox("Unhandled License Type" & "", MsgBoxStyle.Critical, "SalesTracker : gp_SetLicenseObject")
        End Select
    End Sub
    ''' <summary>
    ''' This and the three properties below are plain get/set wrappers over the private ws_ fields,
    ''' with no validation.
    ''' </summary>
    Public Property Product_Name() As String
        Get
            Return ws_ProductName
        End Get
        Set(ByVal value As String)
            ws_ProductName = value
        End Set
    End Property

    Public Property Product_Version() As String
        Get
            Return ws_Version
        End Get
        Set(ByVal value As String)
            ws_Version = value
        End Set
    End Property

    Public Property Product_Edition() As String
        Get
            Return ws_EditionName
        End Get
        Set(ByVal value As String)
            ws_EditionName = value
        End Set
    End Property

    Public Property Product_LicenseType() As String
        Get
            Return ws_LicenseTypeName
        End Get
        Set(ByVal value As String)
            ws_LicenseTypeName = value
        End Set
    End Property

    ''' <summary>
    ''' True once the Enquiry row count reaches log_DataLock. For example, with log_DataLock at 100,
    ''' 99 rows give False and 100 rows give True. On an exception the message is shown and the
    ''' default False is returned.
    ''' </summary>
    Public Function wf_IsFreeTrialExpired() As Boolean
        Try
            Dim ls_SQL As String
            Dim ll_Count As Long
            ls_SQL = "SELECT COUNT(enqID) FROM Enquiry"
            'Just check usage limit for a customer account here
            ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
            If ll_Count >= log_DataLock Then
                Return True
            End If
            Return False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Function

    ''' <summary>
    ''' Only the first row whose "ID" column equals rowID is removed, and the table is changed in
    ''' place. The loop walks a copy so that removing from dTable does not disturb the enumeration.
    ''' The counter i stays aligned because the copy has the same row order as the original up to
    ''' the removal.
    ''' </summary>
    Public Sub gp_RemoveRow_SearchCombo(ByRef dTable As DataTable, ByVal rowID As Long)
        Try
            Dim r As DataRow
            Dim i As Integer = 0
            Dim dTableOri As DataTable
            dTableOri = dTable.Copy()
            For Each r In dTableOri.Rows
                If r("ID") = rowID Then
                    dTable.Rows.RemoveAt(i)
                    Exit For
                End If
                i = i + 1
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ApplicationTitle)
        End Try
    End Sub
    ''' <summary>
    ''' Holds one flag per action (add, edit, view, delete, print, Excel export) for a single
    ''' module. All flags start False until a caller sets them.
    ''' </summary>
    Public Class ModuleRights
        Public CanAdd As Boolean
        Public CanEdit As Boolean
        Public canView As Boolean
        Public canDelete As Boolean
        Public canPrint As Boolean
        Public canExportExcel As Boolean
    End Class

End Module
