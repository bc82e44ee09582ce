' Collects SQL Server connection details, tests them, then runs the database setup and saves the
' settings. The Create button starts disabled and is enabled only after Verify passes the field
' checks in wf_IsValidData and a test open in wf_CheckConnectivity. Create repeats both checks,
' then works inside osqlTrans between BeginTransaction_SQL_Temp and CommitTransaction: it switches
' to the named database, runs wp_RunScripts_10 and writes the settings to the INI file at
' sl_INIPath. An exception rolls the work back, while both success and closing the form end the
' application.
Imports System.Data.SqlClient

Partial Public Class frmCreateDatabase
    Dim wb_Verify As Boolean

    ''' <summary>
    ''' Handle clientsize
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>Form level</remarks>
    Private Sub frmCreateDatabase_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmCreateDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = "DB Setting"
            ' Create stays disabled and grey until wf_Verify turns it on and white; nothing turns
            ' it off again if the fields are later edited, so the Create click repeats both checks
            ' itself.
            btnCreateDatabase.Enabled = False
            btnCreateDatabase.BackColor = Color.FromArgb(240, 240, 240)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmCreateDatabase_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Closing this window always ends the whole application. Application.Exit closes
            ' this window again, so the handler is let go first.
            RemoveHandler Me.Closing, AddressOf frmCreateDatabase_closing
            Application.Exit()
            ObjectForm.ObjFrmCreateDatabase = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnVerify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerify.Click
        Try
            wf_Verify()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub btnCreateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCreateDatabase.Click
        Dim sdbname As String = String.Empty
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A failed field check returns silently, the fields having been marked by errProvider,
            ' whereas a failed connection shows a message.
            If wf_IsValidData() = True Then
                If wf_CheckConnectivity() = True Then
                    osqlTrans.BeginTransaction_SQL_Temp()
                    ' The name is trimmed, any ] is doubled and the result is bracketed, so a name
                    ' such as a]b gives USE [a]]b]; the INI file and the connection test use the
                    ' untrimmed text.
                    sdbname = "USE [" & Replace(Trim(txtdbname.Text), "]", "]]") & "]"
                    osqlTrans.UpdateStatement_SQL_Temp(sdbname)
                    wp_RunScripts_10()
                    ' The same USE is sent again after the scripts, leaving the session on the
                    ' named database whatever context the scripts ended in.
                    osqlTrans.UpdateStatement_SQL_Temp(sdbname)
                    ' Settings are written only after the scripts succeed and before the commit;
                    ' only the password goes through ClsEncryptDecrypt.Encrypt, and the other
                    ' values are stored as typed.
                    INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Server", txtServer.Text)
                    INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "DatabaseName", txtdbname.Text)
                    INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "UserID", txtuserid.Text)
                    INIReadWrite.INIWrite(sl_INIPath, "SqlServer", "Password", ClsEncryptDecrypt.Encrypt(txtpwd.Text))
                    osqlTrans.CommitTransaction()
                    MsgBox("Database created successfully!" & vbCrLf & "You need to restart your application before new settings will take effect.", MsgBoxStyle.Information, "SalesTracker")
                    ' The application exits here because, as the message says, the new settings
                    ' take effect only after a restart.
                    Application.Exit()
                Else
                    MsgBox("Please check database setting.", MsgBoxStyle.Critical, "SalesTracker")
                End If
            End If
        Catch ex As Exception
            ' Any exception in the creation steps, the INI writes included, lands here and asks
            ' osqlTrans to roll back.
            osqlTrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Closing runs frmCreateDatabase_closing, so this button ends the application.
        Me.Close()
    End Sub

    ''' <summary>
    ''' Check Connectivity b4 db setting.
    ''' Enable create db button if connecttion ok
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function wf_Verify() As Boolean
        ' A failed field check gives no message here; its errors show beside the fields.
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValidData() = True Then
                If wf_CheckConnectivity() = True Then
                    MsgBox(" SQL Connection ...  OK " & vbCrLf, MsgBoxStyle.Information, "SalesTracker")
                    btnCreateDatabase.Enabled = True
                    btnCreateDatabase.BackColor = Color.White
                Else
                    MsgBox(" SQL Connection ...   Not OK" & vbCrLf, MsgBoxStyle.Critical, "SalesTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    Private Function wf_CheckConnectivity() As Boolean
        Dim sqlCn As New SqlConnection

        Try
            ' Builds a SQL Server login connection from the four text boxes; with
            ' PersistSecurityInfo False, the password is left out of the connection string once
            ' the connection is open.
            Dim csBuilder As New SqlConnectionStringBuilder
            csBuilder.PersistSecurityInfo = False
            csBuilder.UserID = txtuserid.Text
            csBuilder.Password = txtpwd.Text
            csBuilder.InitialCatalog = txtdbname.Text
            csBuilder.DataSource = Me.txtServer.Text
            sqlCn.ConnectionString = csBuilder.ConnectionString
            sqlCn.Open()
            wf_CheckConnectivity = CBool(sqlCn.State)
            ' A successful Open is the whole test: any exception, such as a bad server name or a
            ' failed login, becomes False instead of propagating.
            Return True

        Catch ex As Exception
            Return False
        Finally
            ' The connection is closed and disposed on both paths, so no check leaves one open.
            sqlCn.Close()
            sqlCn.Dispose()
            sqlCn = Nothing
        End Try
    End Function


    Private Function wf_IsValidData() As Boolean
        'Function: wf_IsValidData
        'Description: Check valid form data
        'Parameters: None
        'Returns: Boolean value (true if successful, false if otherwise)

        Try
            ' Starts True, and each blank field clears it; all four fields are checked so every
            ' missing one is flagged at once, and Trim makes whitespace count as blank, e.g. a
            ' server of three spaces gets "Please enter Server Name" and the result is False.
            wf_IsValidData = True
            If Trim(txtServer.Text) = "" Then
                errProvider.SetError(txtServer, "Please enter Server Name")
                wf_IsValidData = False
            Else
                ' An empty message removes an error icon left by an earlier failed check.
                errProvider.SetError(txtServer, "")
            End If

            If Trim(txtdbname.Text) = "" Then
                errProvider.SetError(txtdbname, "Please enter Database Name")
                wf_IsValidData = False
            Else
                errProvider.SetError(txtdbname, "")
            End If

            If Trim(txtuserid.Text) = "" Then
                errProvider.SetError(txtuserid, "Please enter User ID")
                wf_IsValidData = False
            Else
                errProvider.SetError(txtuserid, "")
            End If

            If Trim(txtpwd.Text) = "" Then
                errProvider.SetError(txtpwd, "Please enter Password")
                wf_IsValidData = False
            Else
                errProvider.SetError(txtpwd, "")
            End If

            If wf_IsValidData = False Then
                wf_IsValidData = False
                Exit Function
            End If

            wf_IsValidData = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Exit Function

    End Function

End Class
