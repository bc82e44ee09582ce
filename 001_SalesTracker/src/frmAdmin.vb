' Lets an administrator view, check and save the database path the application starts with, and
' move the settings file in and out of the program by import and export. On load,
' wp_ReadINISettings fills the path textboxes from stored settings and rearranges the layout for
' the value of lg_Edition. The Save button stays disabled until wf_Verify accepts the database
' file, and wp_Save then writes the path and ends the application. Toolbar buttons, menu items and
' Ctrl shortcuts lead to the same verify, save, import and export routines as the buttons. A test
' SMS can be posted to the gateway URL typed on the SMS tab, though each edition branch of
' wp_ReadINISettings removes that tab.
Imports System.IO
Imports System.Net
Public Class frmAdmin
    Implements IMaster
    Private ls_BackUpPath As String
    ''' <summary>
    ''' Holds the database path taken from txtDbPath at the moment wp_Save runs, and is the value
    ''' written to the settings file.
    ''' </summary>
    Private ls_DbPath As String
    Private ls_DMSPath As String
    Private ls_smsURL As String
    Private ls_smsUserName As String
    Private ls_smsPassword As String
    Private ls_smsSenderName As String
    Private ls_smsMobileno As String


    ''' <summary>
    ''' Reapplies the "DB Settings" title whenever the client area changes size. This also covers
    ''' the height change made in wp_ReadINISettings, which runs after frmAdmin_Load has blanked
    ''' Me.Text.
    ''' </summary>
    Private Sub frmAdmin_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor

        Try
            gp_SetFormTitle(Me, "DB Settings")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmAdmin_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Receives the MsgBox result, which is compared with MsgBoxResult.Yes to decide whether
        ' the form closes.
        Dim ll_ReturnVal As Long
        Try
            ' KeyPreview is set in the designer so the form sees the key before the focused
            ' control does.
            If e.KeyValue = Keys.Escape Then
                ll_ReturnVal = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_ReturnVal = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            ' KeyData carries the modifier flags together with the key, so each Case matches only
            ' the exact combination. Ctrl+E runs verification, Ctrl+S saves and Ctrl+M opens the
            ' options drop-down. Ctrl+Shift+E, for example, matches no Case and does nothing.
            If e.Control Then
                Select Case CInt(e.KeyData)

                    Case Keys.Control + Keys.E
                        ' Each shortcut works only while its matching control is both enabled and
                        ' visible. This keeps Ctrl+S from saving before verification has enabled
                        ' btnSave, and keeps the shortcuts from reaching controls that the edition
                        ' layout has hidden.
                        If tsbVerify.Enabled = True And tsbVerify.Visible = True Then
                            wp_Verify_Settings()
                        End If

                    Case Keys.Control + Keys.S
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If

                    Case Keys.Control + Keys.M
                        If tsddbOptions.Enabled = True And tsddbOptions.Visible = True Then
                            tsddbOptions.ShowDropDown()
                        End If
                    Case Else

                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmAdmin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Cursor = Cursors.WaitCursor
            Me.Text = ""
            ' Save starts disabled, so the user has to pass wf_Verify before any path can be
            ' written.
            btnSave.Enabled = False
            ' Settings are loaded and the layout is set first. Then wp_SetControlEdition hides the
            ' menu items that the edition does not offer.
            wp_ReadINISettings()
            wp_SetControlEdition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub


    Private Sub frmAdmin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ' Drops the reference held in ObjFrmAdmin as the form closes, so that reference no
            ' longer points at a disposed form.
            ObjFrmAdmin = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnChangeDMSPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeDMSPath.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objDir As New FolderBrowserDialog
            ' The dialog opens at the current path. If the user cancels, SelectedPath keeps that
            ' preset, so the textbox ends up unchanged, and an empty preset is skipped by the
            ' check below.
            objDir.SelectedPath = txtDMSPath.Text
            objDir.ShowDialog()
            If (objDir.SelectedPath <> "") Then
                txtDMSPath.Text = objDir.SelectedPath.ToString
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnChangeBackupPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChangeBackupPath.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objDir As New FolderBrowserDialog
            ' Works the same way as the DMS path picker: it opens at the current backup path, and
            ' a cancelled dialog leaves the text as it was.
            objDir.SelectedPath = txtBkpPath.Text
            objDir.ShowDialog()
            If (objDir.SelectedPath <> "") Then
                txtBkpPath.Text = objDir.SelectedPath.ToString
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnDBPath_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDBPath.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim objFile As New OpenFileDialog
            objFile.RestoreDirectory = True
            objFile.InitialDirectory = txtDbPath.Text
            ' The filter accepts only a file named exactly SalesTracker.mdb. If the dialog is
            ' cancelled, FileName stays empty and the textbox is left alone.
            objFile.Filter = "SalesTracker DB Files (SalesTracker.mdb)|SalesTracker.mdb"
            objFile.ShowDialog()
            If (objFile.FileName <> "") Then
                txtDbPath.Text = objFile.FileName
            End If
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Returns True only when the edition is 2, 3 or 4, the typed path names an existing file, and
    ''' that path ends in "\salestracker.mdb", compared after lowercasing. For example,
    ''' "D:\Data\SalesTracker.MDB" passes if it exists, while an existing "D:\Data\Old.mdb" is
    ''' reported as an invalid database. For other editions no message is shown and the function
    ''' value stays at its default of False.
    ''' </summary>
    Private Function wf_Verify() As Boolean
        Dim ls_Str As String = ""
        Dim ls_VerifyPath As String
        Try
            ' Only these editions check a local database file. For editions 1 and 6 the function
            ' returns False, so verification never enables Save for them.
            If lg_Edition = 2 Or lg_Edition = 3 Or lg_Edition = 4 Then


                'Get path from screen textbox
                '--Database path
                ls_VerifyPath = txtDbPath.Text.ToLower

                'check database path
                '-- If file exists and check Database file name
                If File.Exists(ls_VerifyPath) Then
                    wf_Verify = True

                    'If user enters wrong Db path
                    If ls_VerifyPath.EndsWith("\salestracker.mdb") Then
                        ls_Str = ls_Str + " DB Path ...  OK " & vbCrLf
                    Else
                        wf_Verify = False
                        ls_Str = ls_Str + "Invalid Database" & vbCrLf & " DB Path ...  Not OK " & vbCrLf
                    End If
                Else
                    wf_Verify = False
                    ls_Str = ls_Str + " DB Path ...   Not OK" & vbCrLf
                End If

                ' The same accumulated text is shown either way. Only the icon changes, to show
                ' whether the check passed.
                If wf_Verify = True Then
                    MsgBox(ls_Str, MsgBoxStyle.Information, "SalesTracker")
                Else
                    MsgBox(ls_Str, MsgBoxStyle.Critical, "SalesTracker")
                End If
            End If
            Return wf_Verify
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Return False
        End Try
    End Function

    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Save is enabled or disabled according to the latest verification, so a failed
            ' recheck turns Save off again.
            btnSave.Enabled = wf_Verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Save()
        Try

            If (wf_Isvalid()) Then
                ' The settings file under the application path is deleted before the new path is
                ' written, and the write goes to sl_INIPath under section "App", key "Path". An
                ' empty path is never written, although wf_Isvalid has already rejected blank
                ' text.
                IO.File.Delete(sl_ApplicationPath & "\SalesTracker.ini")
                ls_DbPath = txtDbPath.Text.ToString
                If ls_DbPath <> "" Then
                    INIReadWrite.INIWrite(sl_INIPath, "App", "Path", ls_DbPath)
                End If

                MsgBox("DB Setting Saved !" & vbNewLine & "You need to restart your application before new settings will take effect.", MsgBoxStyle.Information, "SalesTracker")
                ' The application exits right after saving, because the new database path only
                ' takes effect on the next start.
                Application.Exit()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnTestSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTestSMS.Click
        Dim ls_str As String = String.Empty
        Dim ls_url As String = String.Empty
        Dim ls_sendername As String = String.Empty
        Dim ls_username As String = String.Empty
        Dim ls_password As String = String.Empty
        Dim ls_msg As String = String.Empty
        Dim ls_fstr As String = String.Empty
        Dim objClient As New WebClient()
        Try

            ls_url = txtUrl.Text
            ls_sendername = txtSenderName.Text
            ls_username = txtUserName.Text
            ls_password = txtPassword.Text
            ls_msg = "SMS setting Confirmation" & vbCr & "Powered by SalesTracker" & vbCr & "a software product of Galbetia" & vbCr & "www.galbetia.com"

            Try
                ' Each of the four gateway fields must be non-empty and must not hold the "<<Not
                ' Defined>>" placeholder, or no request is attempted.
                If ls_url = "" Or ls_url = "<<Not Defined>>" Or ls_username = "" Or ls_username = "<<Not Defined>>" Or ls_password = "" Or ls_password = "<<Not Defined>>" Or ls_sendername = "" Or ls_sendername = "<<Not Defined>>" Then
                    MsgBox("SMS settings are not configured." & vbNewLine & "Please contact your System Administrator or Galbetia for more details.", MsgBoxStyle.Critical, "SalesTracker")
                Else
                    ' InputBox returns an empty string when the user cancels, so nothing is sent
                    ' in that case.
                    ls_str = InputBox("Please enter valid mobile number.", "Enter Mobile No.")
                    If (ls_str <> "") Then
                        ' Every value is percent-escaped with Uri.EscapeDataString before it goes
                        ' into the query string. Spaces, ampersands and line breaks in the message
                        ' or the credentials therefore cannot split or corrupt the parameters.
                        ls_fstr = ls_url & "?username=" & Uri.EscapeDataString(ls_username) & "&password=" & Uri.EscapeDataString(ls_password) & "&sendername=" & Uri.EscapeDataString(ls_sendername) & "&mobileno=" & Uri.EscapeDataString(ls_str) & "&message=" & Uri.EscapeDataString(ls_msg)
                        ' Any network failure or error HTTP status raised here is caught by the
                        ' inner Catch. The user then sees "SMS sending failed" with the reason,
                        ' instead of the success message.
                        objClient.UploadString(ls_fstr, "POST")
                        MsgBox("SMS sent successfully", MsgBoxStyle.Information, "SalesTracker")
                    End If
                End If
            Catch ex As Exception
                MsgBox("SMS sending failed." & vbNewLine & ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The WebClient is disposed whether the send succeeded, failed or was never attempted.
            objClient.Dispose()
        End Try
    End Sub

    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImport.Click
        Try
            Dim lookin As New OpenFileDialog
            ' The filter shows any .db file, and CheckFileExists makes sure the chosen name refers
            ' to an existing file.
            lookin.Filter = "SalesTracker-Setting.db|*.db"
            lookin.CheckFileExists = True
            lookin.ShowDialog()

            If lookin.FileName <> "" Then
                ' The chosen file is copied to sl_INIPath, and wp_ReadINISettings then rereads it
                ' so the textboxes show the imported values.
                FileCopy(lookin.FileName, sl_INIPath)

                wp_ReadINISettings()


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            Dim objDir As New FolderBrowserDialog
            Dim createat As String
            createat = ""
            ' No starting folder is preset, so a cancelled dialog leaves SelectedPath empty and
            ' nothing is copied.
            objDir.ShowDialog()
            createat = objDir.SelectedPath
            If createat <> "" Then
                ' The export is named SalesTracker-Setting.db, which matches the .db filter used
                ' by the import handlers.
                FileCopy(sl_INIPath, createat & "\SalesTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbNewLine & createat & "\SalesTracker-Setting.db", MsgBoxStyle.Information, "SalesTracker")

            End If

            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnOnlineSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnlineSettings.Click
        Try
            ' This form is hidden instead of closed, and frmSQLSettings is shown modally, so this
            ' handler waits until that dialog closes.
            Me.Hide()
            frmSQLSettings.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiSTOS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSTOS.Click
        Try
            ' Here this form is closed first, and frmSQLSettings is then shown modelessly through
            ' its default instance.
            Me.Close()
            frmSQLSettings.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows or hides the path fields for each lg_Edition value and loads the stored paths into
    ''' them. Every branch removes the SMS tab, sets the height to 168 and moves btnVerify and
    ''' btnOnlineSettings to row 48. Edition values other than 1, 2, 3, 4 and 6 keep the designer
    ''' layout.
    ''' </summary>
    Private Sub wp_ReadINISettings()
        Try
            Select Case lg_Edition
                Case 1
                    txtDMSPath.Visible = False
                    lblDMS.Visible = False
                    btnChangeDMSPath.Visible = False

                    txtDbPath.Visible = True
                    lblDB.Visible = True
                    btnDBPath.Visible = True

                    tabSettings.TabPages.Remove(tabpageSMSSetting)

                    Me.Height = 168
                    btnVerify.Location = New System.Drawing.Point(101, 48)
                    btnOnlineSettings.Location = New Point(408, 48)

                    txtBkpPath.Visible = False
                    lblBackupPath.Visible = False
                    btnChangeBackupPath.Visible = False

                    txtBkpPath.Text = wf_ReadIni_BackupPath
                    Dim ls_IniDbPath As Object
                    ls_IniDbPath = wf_ReadINI_DBPath()
                    txtDbPath.Text = ls_IniDbPath
                    tsddbOptions.Visible = False
                ' Edition 6 hides the DB path controls but still loads txtDbPath. This keeps the
                ' non-empty check in wf_Isvalid supplied with the stored value, while the backup
                ' path controls move up into the freed row.
                Case 6
                    txtDMSPath.Visible = False
                    lblDMS.Visible = False
                    btnChangeDMSPath.Visible = False
                    txtDbPath.Visible = False
                    lblDB.Visible = False
                    btnDBPath.Visible = False
                    tabSettings.TabPages.Remove(tabpageSMSSetting)
                    Me.Height = 168
                    btnVerify.Location = New System.Drawing.Point(101, 48)
                    btnOnlineSettings.Location = New Point(408, 48)
                    txtBkpPath.Location = New System.Drawing.Point(100, 21)
                    lblBackupPath.Location = New System.Drawing.Point(16, 23)
                    btnChangeBackupPath.Location = New System.Drawing.Point(513, 19)

                    txtBkpPath.Text = wf_ReadIni_BackupPath
                    Dim ls_IniDbPath As Object
                    ls_IniDbPath = wf_ReadINI_DBPath()
                    txtDbPath.Text = ls_IniDbPath
                    tsddbOptions.Visible = False

                Case 2
                    lblBackupPath.Visible = False
                    txtBkpPath.Visible = False
                    btnChangeBackupPath.Visible = False


                    lblDMS.Visible = False
                    txtDMSPath.Visible = False
                    btnChangeDMSPath.Visible = False

                    txtDbPath.Visible = True
                    lblDB.Visible = True
                    btnDBPath.Visible = True

                    ' This position is overwritten by the later assignment in the same branch, so
                    ' the button ends up at (101, 48).
                    btnVerify.Location = New System.Drawing.Point(100, 114)
                    Dim ls_IniDbPath As Object
                    ls_IniDbPath = wf_ReadINI_DBPath()
                    txtDbPath.Text = ls_IniDbPath
                    tabSettings.TabPages.Remove(tabpageSMSSetting)
                    Me.Height = 168
                    btnVerify.Location = New System.Drawing.Point(101, 48)
                    btnOnlineSettings.Location = New Point(408, 48)
                Case 3
                    lblBackupPath.Visible = False
                    txtBkpPath.Visible = False
                    btnChangeBackupPath.Visible = False


                    lblDMS.Visible = False
                    txtDMSPath.Visible = False
                    btnChangeDMSPath.Visible = False

                    txtDbPath.Visible = True
                    lblDB.Visible = True
                    btnDBPath.Visible = True

                    btnVerify.Location = New System.Drawing.Point(100, 114)
                    Dim ls_IniDbPath As Object
                    ls_IniDbPath = wf_ReadINI_DBPath()
                    txtDbPath.Text = ls_IniDbPath
                    tabSettings.TabPages.Remove(tabpageSMSSetting)
                    Me.Height = 168
                    btnVerify.Location = New System.Drawing.Point(101, 48)
                    btnOnlineSettings.Location = New Point(408, 48)
                Case 4

                    txtDMSPath.Visible = True
                    lblDMS.Visible = True
                    btnChangeDMSPath.Visible = True
                    txtDbPath.Visible = True
                    lblDB.Visible = True
                    btnDBPath.Visible = True

                    btnVerify.Location = New System.Drawing.Point(100, 114)

                    Dim ls_IniDbPath As Object

                    ' Edition 4 loads the DMS and backup paths into their textboxes before hiding
                    ' them, so those fields still carry the stored values.
                    txtDMSPath.Text = wf_ReadIni_DMSPath()
                    txtBkpPath.Text = wf_ReadIni_BackupPath()
                    ls_IniDbPath = wf_ReadINI_DBPath()
                    txtDbPath.Text = ls_IniDbPath
                    tabSettings.TabPages.Remove(tabpageSMSSetting)

                    txtDMSPath.Visible = False
                    lblDMS.Visible = False
                    btnChangeDMSPath.Visible = False

                    lblBackupPath.Visible = False
                    txtBkpPath.Visible = False
                    btnChangeBackupPath.Visible = False

                    Me.Height = 168
                    btnVerify.Location = New System.Drawing.Point(101, 48)
                    btnOnlineSettings.Location = New Point(408, 48)

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to the form, the toolbar and both tab pages.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
            tabpageDBSetting.BackColor = gc_BackColor
            tabpageSMSSetting.BackColor = gc_BackColor

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 2
                    ' Edition 2 hides the menu item that closes this form and opens
                    ' frmSQLSettings.
                    tsmiSTOS.Visible = False
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Validation only requires a non-blank database path. The error provider marks txtDbPath when
    ''' the path is blank and clears the mark otherwise. If an exception is caught, the function
    ''' value stays at its default of False after the message is shown.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_Isvalid = True

            If Trim(txtDbPath.Text) = "" Then
                errProvider.SetError(txtDbPath, "Please enter the Database path")
                wf_Isvalid = False
            Else
                errProvider.SetError(txtDbPath, "")
            End If


            Select Case lg_Edition

                Case 3, 4

            End Select

            If wf_Isvalid = False Then
                Return False
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' These interface members have no body here, and exist so that the class satisfies IMaster.
    ''' </summary>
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


    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' The custom renderer is set after InitializeComponent, because TlStrip is created in that
        ' call.
        TlStrip.Renderer = New ClsToolbarRenderer


    End Sub
    ''' <summary>
    ''' Shared by Ctrl+E and the toolbar Verify button. Like the Verify button handler, it sets Save
    ''' from the result of wf_Verify.
    ''' </summary>
    Private Sub wp_Verify_Settings()
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSave.Enabled = wf_Verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub txtDbPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDbPath.TextChanged

    End Sub

    Private Sub tsmiImport_Click(sender As System.Object, e As System.EventArgs) Handles tsmiImport.Click
        Try
            Dim lookin As New OpenFileDialog
            lookin.Filter = "SalesTracker-Setting.db|*.db"
            lookin.CheckFileExists = True
            lookin.ShowDialog()

            If lookin.FileName <> "" Then
                ' Does the same as the Import button: it copies the chosen file over sl_INIPath
                ' and reloads the textboxes from it.
                FileCopy(lookin.FileName, sl_INIPath)

                wp_ReadINISettings()


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub tsmiExport_Click(sender As System.Object, e As System.EventArgs) Handles tsmiExport.Click
        Try
            Me.Cursor = Cursors.WaitCursor


            Dim objDir As New FolderBrowserDialog
            Dim createat As String
            createat = ""
            objDir.ShowDialog()
            createat = objDir.SelectedPath
            If createat <> "" Then
                ' Does the same as the Export button: it writes a copy of the settings file named
                ' SalesTracker-Setting.db into the chosen folder.
                FileCopy(sl_INIPath, createat & "\SalesTracker-Setting.db")
                MsgBox("File Exported Successfully at " & vbNewLine & createat & "\SalesTracker-Setting.db", MsgBoxStyle.Information, "SalesTracker")

            End If

            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsbVerify_Click(sender As System.Object, e As System.EventArgs) Handles tsbVerify.Click
        Try
            wp_Verify_Settings()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
