' Edits, tests, saves and moves the SQL Server connection settings kept in the file at sl_INIPath,
' and also sends a test SMS through a configured web gateway. On load, wp_SetControlEdition lays
' out the form for lg_Edition, then wp_ReadINISettings fills the text boxes from the file. Save
' starts disabled and is enabled only by a successful wp_Verify_Settings run. wp_Save then
' validates with wf_Isvalid, writes four keys under the SqlServer section and exits the
' application, so new values are used only after a restart. Toolbar, menu and key shortcuts lead
' into the same verify, save, import, export and close paths as the buttons.
Imports System.Net

Partial Public Class frmSQLSettings
    Inherits System.Windows.Forms.Form
    Implements IMaster
    ''' <summary>
    ''' Checks all four boxes one after another instead of stopping at the first blank one, so every
    ''' empty field gets its error marker in a single pass. Text that is only spaces counts as blank
    ''' because of Trim. Passing "" to SetError removes a marker left by an earlier failed check.
    ''' The result is True only when all four fields have text.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True

            If Trim(txtdbname.Text) = "" Then
                errProvider.SetError(txtdbname, "Please enter Database Name")
                wf_Isvalid = False
            Else
                errProvider.SetError(txtdbname, "")
            End If

            If Trim(txtServer.Text) = "" Then
                errProvider.SetError(txtServer, "Please enter Server Name")
                wf_Isvalid = False
            Else
                errProvider.SetError(txtServer, "")
            End If

            If Trim(txtuserid.Text) = "" Then
                errProvider.SetError(txtuserid, "Please enter User ID")
                wf_Isvalid = False
            Else
                errProvider.SetError(txtuserid, "")
            End If

            If Trim(txtpwd.Text) = "" Then
                errProvider.SetError(txtpwd, "Please enter Password")
                wf_Isvalid = False
            Else
                errProvider.SetError(txtpwd, "")
            End If

            If Not wf_Isvalid Then
                wf_Isvalid = False
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    Public Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Public Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Public Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Public Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
    ''' <summary>
    ''' Copies the settings file into the chosen folder under the fixed name
    ''' SalesTracker-Setting.db. Cancelling leaves SelectedPath as "", since no start folder is set,
    ''' so nothing is copied. The cursor is reset on both the normal and the exception path.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim f As New FolderBrowserDialog

            f.ShowDialog()
            If f.SelectedPath <> "" Then
                FileCopy(sl_INIPath, f.SelectedPath & "\SalesTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbNewLine & f.SelectedPath & "\SalesTracker-Setting.db", MsgBoxStyle.Information)
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Runs on every client size change, including the one raised when wp_SetControlEdition assigns
    ''' Me.Height during load.
    ''' </summary>
    Private Sub frmSQLSettings_ClientSizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "DB Setting")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Any code that reads ObjFrmAdmin sees Nothing once this form has closed.
    ''' </summary>
    Private Sub frmSQLSettings_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ObjFrmAdmin = Nothing
    End Sub

    ''' <summary>
    ''' Escape asks before closing. Each Ctrl shortcut acts only when its target is both enabled and
    ''' visible, so Ctrl+S cannot save while btnSave is still disabled. KeyData includes the
    ''' modifier keys, so Keys.Control + Keys.E matches Ctrl+E exactly and not Ctrl+Shift+E.
    ''' </summary>
    Private Sub frmSQLSettings_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Try

            If e.KeyValue = Keys.Escape Then
                Dim MsgResult As Long

                MsgResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                ' Any other answer leaves the window open.
                If MsgResult = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.E
                        If tsbVerify.Enabled = True And tsbVerify.Visible = True Then wp_Verify_Settings()
                    Case Keys.Control + Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then wp_Save()
                    Case Keys.Control + Keys.M
                        If tsddbOptions.Enabled = True And tsddbOptions.Visible = True Then tsddbOptions.ShowDropDown()
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. Save is disabled first, so verification has to happen before saving. The
    ''' edition layout runs before the file is read, and wp_ReadINISettings may then remove further
    ''' tabs.
    ''' </summary>
    Private Sub frmSQLSettings_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            btnSave.Enabled = False

            wp_SetControlEdition()
            wp_ReadINISettings()
            txtServer.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub
    ''' <summary>
    ''' Runs the same connectivity test as wp_Verify_Settings but never changes btnSave.Enabled.
    ''' Only the toolbar verify button or Ctrl+E can unlock saving. The message starts with the
    ''' status text from wf_CheckConnectivity, either "Connection Succeeded" or the exception text,
    ''' and then adds the OK or Not OK line.
    ''' </summary>
    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Me.Cursor = Cursors.WaitCursor
        Dim msg As String = ""
        Dim response As Boolean
        Dim UnZipDestFolder As String = String.Empty
        Dim ZipFile As String = String.Empty
        Try

            If wf_CheckConnectivity(msg) = True Then
                response = True
                msg = msg & " SQL Connection ...  OK " & vbCrLf
            Else
                response = False
                msg = msg & " SQL Connection ...   Not OK" & vbCrLf
            End If

            If response Then
                MsgBox(msg, MsgBoxStyle.Information, "SalesTracker")
            Else
                MsgBox(msg, MsgBoxStyle.Critical, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Does nothing unless every field passes wf_Isvalid.
    ''' </summary>
    Private Sub wp_Save()
        Try
            If wf_Isvalid() Then

                ' File.Delete does not throw when the file is absent, so a first save with no ini
                ' file in the application folder still goes ahead.
                IO.File.Delete(sl_ApplicationPath & "\SalesTracker.ini")
                INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Server", txtServer.Text)
                INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "DatabaseName", txtdbname.Text)
                INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "UserID", txtuserid.Text)
                ' Only the password is passed through ClsEncryptDecrypt.Encrypt before it is
                ' written. Server, database and user ID are stored as typed.
                INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt(txtpwd.Text))
                If lg_Edition = 5 Then
                End If
                If lg_Edition = 5 Then
                End If
                ' The message is shown before the exit so the user knows to restart. The settings
                ' are read again only at the next start.
                MsgBox("SQL Settings Saved !" & vbNewLine & "You need to restart your application before new settings will take effect.", MsgBoxStyle.Information, "SalesTracker")
                Application.Exit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The browser opens at the current DMS path. On cancel, SelectedPath keeps that start value,
    ''' so the text box is left as it was.
    ''' </summary>
    Private Sub btnChangeDMSPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDMSPath.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim _folderlist As New FolderBrowserDialog

            _folderlist.SelectedPath = txtdmspath.Text
            _folderlist.ShowDialog()
            If _folderlist.SelectedPath <> "" Then txtdmspath.Text = _folderlist.SelectedPath.ToString()
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The filter lists only .db files. The chosen file overwrites the file at sl_INIPath, and the
    ''' fields are then reloaded from it. Cancelling returns an empty FileName, so nothing is
    ''' copied.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim f As New OpenFileDialog
            f.Filter = "SalesTracker-Setting.db|*.db"
            f.CheckFileExists = True
            f.ShowDialog()
            If f.FileName <> "" Then
                FileCopy(f.FileName, sl_INIPath)
                wp_ReadINISettings()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shared close path for the Escape key and the close button. Closing raises FormClosed, which
    ''' clears ObjFrmAdmin.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' A field counts as unconfigured when it is empty or holds the literal placeholder
    ''' "&lt;&lt;Not Defined&gt;&gt;". Any such field stops the test before the user is asked for a
    ''' number.
    ''' </summary>
    Private Sub btnTestSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestSMS.Click
        Dim Mobileno As String = String.Empty
        Dim msg As String
        Dim Username As String = String.Empty
        Dim Password As String = String.Empty
        Dim Sendername As String = String.Empty
        Dim Link As String = String.Empty
        Dim ToBeAttached As String
        ToBeAttached = String.Empty
        ' Disposed in the outer Finally, so the client is released even when Exit Sub leaves
        ' early.
        Dim client As New System.Net.WebClient()
        Try
            Link = txtUrl.Text
            Sendername = txtSenderName.Text
            Username = txtUserName.Text
            Password = txtPassword.Text
            msg = "SMS setting Confirmation" & vbCr & "Powered by SalesTracker" & vbCr & "a software product of Galbetia" & vbCr & "www.galbetia.com"
            Try
                'Check is SMS settings has been configure by user
                If Link = "" Or Link = "<<Not Defined>>" Or Username = "" Or Username = "<<Not Defined>>" Or Password = "" Or Password = "<<Not Defined>>" Or Sendername = "" Or Sendername = "<<Not Defined>>" Then
                    MsgBox("SMS settings are not configured." & vbNewLine & "Please contact your System Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                    Exit Sub
                Else
                    ' InputBox returns "" on Cancel as well as on an empty entry, and in both
                    ' cases no request is sent.
                    Mobileno = InputBox("Please enter valid mobile number.", "Enter Mobile No.")
                    If Mobileno <> "" Then
                        ' Each value is escaped with Uri.EscapeDataString, so spaces, & or = in
                        ' the message or credentials cannot split the query. For example, a space
                        ' becomes %20.
                        ToBeAttached = Link & "?username=" & Uri.EscapeDataString(Username) & "&password=" & Uri.EscapeDataString(Password) & "&sendername=" & Uri.EscapeDataString(Sendername) & "&mobileno=" & Uri.EscapeDataString(Mobileno) & "&message=" & Uri.EscapeDataString(msg)
                        ' With two arguments, UploadString sends the second one as the request
                        ' body using the POST method. All gateway parameters therefore travel in
                        ' the query string built above.
                        client.UploadString(ToBeAttached, "POST")
                        MsgBox("SMS sent successfully", MsgBoxStyle.Information, "SalesTracker")
                    End If
                End If
            Catch ex As Exception
                ' The inner handler catches network and gateway errors and adds a send-failure
                ' prefix. The outer handler catches everything else.
                MsgBox("SMS sending failed." & vbNewLine & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            client.Dispose()
        End Try
    End Sub
    ''' <summary>
    ''' Loads the four SQL fields from the settings file through the wf_ReadINI_ readers, then trims
    ''' tabs by edition.
    ''' </summary>
    Private Sub wp_ReadINISettings()
        Dim l_sql_value As String
        Try
            txtServer.Text = wf_ReadINI_SQLServer()
            txtdbname.Text = wf_ReadINI_SQLDBName()
            txtuserid.Text = wf_ReadINI_SQLUserID()
            txtpwd.Text = wf_ReadINI_SQLPassword()

            ' Only edition 5 keeps the SMS tab here. Every other edition has it removed.
            If lg_Edition = 5 Then
            Else
                tabSetting.TabPages.Remove(tabpageSMSSetting)
            End If

            If lg_Edition = 5 Then
                If l_sql_value = "True" Then
                    lblDMSPath.Visible = False
                    txtdmspath.Visible = False
                    btnChangeDMSPath.Visible = False
                    btnVerify.Location = New System.Drawing.Point(120, 186)
                    Me.Height = 314
                Else
                    tabSetting.TabPages.Remove(tabpageFTP)
                End If

            Else
                ' For any edition other than 5, the FTP tab is removed.
                tabSetting.TabPages.Remove(tabpageFTP)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Tests the values currently in the text boxes, not the saved file, so unsaved edits can be
    ''' checked before saving.
    ''' </summary>
    Private Function wf_CheckConnectivity(Optional ByRef statusmsg As String = "") As Boolean
        Dim sqlConn As New SqlClient.SqlConnection
        wf_CheckConnectivity = False
        Try
            With sqlConn
                ' SqlConnectionStringBuilder quotes the values, so a password containing ; or =
                ' cannot break the connection string. PersistSecurityInfo False keeps the password
                ' out of ConnectionString once the connection is open.
                .ConnectionString = (New SqlClient.SqlConnectionStringBuilder With {.PersistSecurityInfo = False, .UserID = txtuserid.Text, .Password = txtpwd.Text, .InitialCatalog = txtdbname.Text, .DataSource = txtServer.Text}).ConnectionString
            End With
            sqlConn.Open()

            ' CBool turns ConnectionState into a result. Open is 1, giving True, and Closed is 0,
            ' giving False.
            wf_CheckConnectivity = CBool(sqlConn.State)
            statusmsg = "Connection Succeeded"
        Catch ex As Exception
            ' Any failure, such as a bad server, a login failure or a timeout, leaves the result
            ' False and hands the exception text back through statusmsg.
            statusmsg = ex.Message
        Finally
            ' Close can be called on a connection that never opened, so the cleanup runs safely
            ' after a failed Open too.
            sqlConn.Close()
            sqlConn.Dispose()
            sqlConn = Nothing
        End Try

    End Function
    ''' <summary>
    ''' All editions hide the DMS path controls, move Verify, set height 322 and remove the SMS tab.
    ''' Editions 5 and 7 also hide the offline settings button, the toolbar close item and the STOS
    ''' menu item. Other editions instead move the offline settings button next to Verify.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case lg_Edition
                Case 5, 7
                    lblDMSPath.Visible = False
                    btnChangeDMSPath.Visible = False
                    txtdmspath.Visible = False
                    btnVerify.Location = New System.Drawing.Point(120, 186)
                    btnOfflineSettings.Visible = False
                    ' Looks up the toolbar item by name. If no item is called btnClose, the
                    ' indexer returns Nothing and .Visible throws, which the handler below
                    ' reports.
                    TstripSettings.Items.Item("btnClose").Visible = False
                    tsmiSTOS.Visible = False
                    Me.Height = 322
                    tabSetting.TabPages.Remove(tabpageSMSSetting)

                Case Else
                    lblDMSPath.Visible = False
                    btnChangeDMSPath.Visible = False
                    txtdmspath.Visible = False
                    btnVerify.Location = New System.Drawing.Point(120, 186)
                    btnOfflineSettings.Location = New System.Drawing.Point(304, 186)
                    Me.Height = 322
                    tabSetting.TabPages.Remove(tabpageSMSSetting)
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to the form, the toolbar and all three tab pages.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TstripSettings.BackColor = gc_BackColor
            tabpageDatabaseSetting.BackColor = gc_BackColor
            tabpageSMSSetting.BackColor = gc_BackColor
            tabpageFTP.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True unless the request fails. It sends a PWD command to DirPath using the FTP
    ''' credentials from the settings file. A non-FTP address, a bad login or an unreachable server
    ''' each raises an exception, and that sets the result to False.
    ''' </summary>
    Private Function wf_CheckDirectoryOnFTP(ByVal DirPath As String) As Boolean
        wf_CheckDirectoryOnFTP = True
        Dim username As String
        Dim password As String
        Dim resp As FtpWebResponse = Nothing
        Try
            username = wf_ReadINI_FTP_UserID()
            password = wf_ReadINI_FTP_Password()
            ' WebRequest.Create returns the base type. A non-ftp URI produces a request that
            ' cannot be assigned to FtpWebRequest, and the catch below turns that into False.
            Dim request As FtpWebRequest = WebRequest.Create(DirPath)
            request.Credentials = New NetworkCredential(username, password)
            request.Method = WebRequestMethods.Ftp.PrintWorkingDirectory
            resp = request.GetResponse
        Catch ex As Exception
            wf_CheckDirectoryOnFTP = False
        Finally
            ' The response is closed only if one was obtained, so the FTP connection is released
            ' on success.
            If resp IsNot Nothing Then resp.Close()
        End Try
    End Function
    ''' <summary>
    ''' Hides this form and then blocks in ShowDialog until frmAdmin is closed.
    ''' </summary>
    Private Sub btnOfflineSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOfflineSettings.Click
        Try
            Me.Hide()
            frmAdmin.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same path as the offline settings button, reached from the menu item.
    ''' </summary>
    Private Sub tsmiSTOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSTOS.Click
        Try
            Me.Hide()
            frmAdmin.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub New()
        MyBase.New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TstripSettings.Renderer = New ClsToolbarRenderer()

    End Sub
    ''' <summary>
    ''' Unlike btnVerify_Click, this gates saving. A pass enables btnSave, and a later failed run
    ''' disables it again, so Save is available only after the most recent test succeeded. It is
    ''' reached from the toolbar verify button and Ctrl+E.
    ''' </summary>
    Private Sub wp_Verify_Settings()
        Me.Cursor = Cursors.WaitCursor
        Dim msg As String = ""
        Dim response As Boolean
        Dim UnZipDestFolder As String = String.Empty
        Dim ZipFile As String = String.Empty
        Try

            If wf_CheckConnectivity(msg) = True Then
                response = True
                msg = msg & " SQL Connection ...  OK " & vbCrLf
            Else
                response = False
                msg = msg & " SQL Connection ...   Not OK" & vbCrLf
            End If

            If response Then
                btnSave.Enabled = True
                MsgBox(msg, MsgBoxStyle.Information, "SalesTracker")
            Else
                btnSave.Enabled = False
                MsgBox(msg, MsgBoxStyle.Critical, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Menu copy of btnImport_Click: it overwrites the settings file with the chosen .db file and
    ''' reloads the fields.
    ''' </summary>
    Private Sub tsmiImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiImport.Click
        Try
            Dim f As New OpenFileDialog
            f.Filter = "SalesTracker-Setting.db|*.db"
            f.CheckFileExists = True
            f.ShowDialog()
            If f.FileName <> "" Then
                FileCopy(f.FileName, sl_INIPath)
                wp_ReadINISettings()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Menu copy of btnExport_Click, using the same fixed file name and the same cursor handling.
    ''' </summary>
    Private Sub tsmiExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiExport.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim f As New FolderBrowserDialog

            f.ShowDialog()
            If f.SelectedPath <> "" Then
                FileCopy(sl_INIPath, f.SelectedPath & "\SalesTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbNewLine & f.SelectedPath & "\SalesTracker-Setting.db", MsgBoxStyle.Information)
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar entry to the verification that unlocks Save.
    ''' </summary>
    Private Sub tsbVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbVerify.Click
        Try
            wp_Verify_Settings()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
