''' <summary>
''' Shows the opening terms screen, choosing its picture and message labels from the edition held in
''' lg_Edition, and for editions other than Lite it also shows the number of Enquiry rows against
''' modLogin.log_DataLock. On load, wp_GetTrialCount runs first (only for editions other than Lite),
''' then wp_SetMessage. The agree button, the agree picture and btnIAgreeNew all go through
''' btnIAgreeNew_Click, which opens either frmWizard or BasCommon.ow_Main depending on
''' gf_ShowWizard. The exit and don't-agree buttons share wp_Button_exit and then end the
''' application. Errors are shown in a critical message box and are not passed on.
''' </summary>
Public Class frmSplash

    ''' <summary>
    ''' Passes the event on so that every agree control follows the same path.
    ''' </summary>
    Private Sub btnIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIagree.Click
        btnIAgreeNew_Click(sender, e)
    End Sub

    ''' <summary>
    ''' Any edition other than Lite gets the trial picture and text. The arrow cursor is restored
    ''' outside the Try, so it is also reset after a caught exception.
    ''' </summary>
    Private Sub wp_SetMessage()

        Me.Cursor = Cursors.WaitCursor

        Try

            If lg_Edition = enumEdition.Lite Then

                Me.picFreeTrial.BackgroundImage = My.Resources.I_Agree_Free_2024

                lblTitle.Text = "Thank You for choosing SalesTracker Lite"
                lblMsg1.Text = "SalesTracker Lite is free for Life, for 3 users"
                lblMsg2.Text = "Lite has no cap on entries"
                lblMsg3.Text = "For free support mail us at sales@vendor.example"
                ' The doubled ampersand shows as a single "&", because a label treats a lone
                ' ampersand as a mnemonic prefix.
                lblMsg4.Text = "Click 'I Agree' if you agree to above terms && conditions"

            Else

                Me.picFreeTrial.BackgroundImage = My.Resources.I_Agree_2024

                lblTitle.Text = "Thank you for evaluating SalesTracker"
                lblMsg1.Text = "SalesTracker Trial version should be used for evaluation only"
                lblMsg2.Text = "Trial version has cap of few entries"
                lblMsg3.Text = "For free support during Trial period mail us at sales@vendor.example"
                lblMsg4.Text = "Click 'I Agree' if you agree to above terms && conditions"

            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub frmSplash_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' For Lite the count label is hidden and no database query is run.
        If lg_Edition = enumEdition.Lite Then
            Me.lblTrialCount.Visible = False
        Else
            wp_GetTrialCount()
        End If


        wp_SetMessage()

    End Sub

    ''' <summary>
    ''' Counts enqID values in Enquiry and shows them over log_DataLock, so 12 rows and a lock value
    ''' of 50 display "Lead Trial :12/50". If the query fails, the label keeps its previous text and
    ''' the error is shown.
    ''' </summary>
    Private Sub wp_GetTrialCount()
        Dim lsql As String = ""
        Dim lcount As Long = 0

        Me.Cursor = Cursors.WaitCursor

        Try

            lsql = "select count(enqID) from Enquiry"
            lcount = clsDataStore.Access.GetSingleValue(lsql)
            Me.lblTrialCount.Text = "Lead Trial :" & lcount & "/" & modLogin.log_DataLock

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub frmSplash_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing


    End Sub

    ''' <summary>
    ''' End stops the process at once, without raising the form closing events.
    ''' </summary>
    Private Sub picExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picExit.Click
        Try

            End

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub picIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picIagree.Click
        btnIAgreeNew_Click(sender, e)
    End Sub

    Private Sub lblGalbetia_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGalbetia.LinkClicked

        Me.Cursor = Cursors.WaitCursor
        wp_ProcessInfo("http://www.vendor.example/EQMS?Source=EQMS_Exe")
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' UseShellExecute makes the shell open the target in its default handler, so a web address
    ''' opens in the browser. Process.Start can return Nothing when no new process is started, which
    ''' is why the result is checked before Dispose. Disposing the handle does not stop the launched
    ''' program.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim _process As New Process
            Dim _processStartInfo As New ProcessStartInfo

            _processStartInfo.FileName = ProcessName
            _processStartInfo.UseShellExecute = True
            _processStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            _process.StartInfo = _processStartInfo
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(_processStartInfo)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            _process.Dispose()
            _processStartInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' The registration form opens only when wf_GetRightsRegistration returns True; otherwise a
    ''' critical message is shown.
    ''' </summary>
    Private Sub picREgister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picREgister.Click

        If wf_GetRightsRegistration() = True Then
            frmRegisterTo.Show()
        Else
            MsgBox("You have no authorization of Registration" & vbCrLf _
       & "Please contact System Administrator " & vbCrLf _
   & "For more details contact Galbetia", MsgBoxStyle.Critical, "SalesTracker")
        End If

    End Sub

    Private Sub lblwarning_Click(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' wp_ProcessInfo already reports its own errors, so the empty Catch adds no second message.
    ''' </summary>
    Private Sub btnvideo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnvideo.Click
        Try
            wp_ProcessInfo("http://www.vendor.example/eqms/video/Quick_tour.html")
        Catch
        End Try
    End Sub

    Private Sub btnIAgreeNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIAgreeNew.Click
        Try
            ' On the wizard path this form is hidden first, and ShowDialog then blocks until the
            ' wizard closes. On the other path the main form is shown before this one is hidden.
            If gf_ShowWizard() = True Then
                Me.Hide()
                frmWizard.ShowDialog()
            Else
                BasCommon.ow_Main.Show()
                Me.Hide()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, then calls wp_DeletesessionID, then opens clsApp.Application.ExitURLFull
    ''' through the shell.
    ''' </summary>
    Private Sub wp_Button_exit()
        Try

            Me.Close()

            wp_DeletesessionID()

            wp_ProcessInfo(clsApp.Application.ExitURLFull)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Button_exit()
            ' Application.Exit ends the message loops after the exit steps have run.
            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDontAgree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDontAgree.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Button_exit()
            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub picFreeTrial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picFreeTrial.Click

    End Sub
End Class
