' Runs the setup wizard's page navigation on a tab control whose tab strip is shrunk at load, so
' pages change only through the wizard buttons. The Next and Previous buttons branch on the global
' edition value lg_Edition to per-edition routines, which choose the following page by matching
' the selected tab's Text against each page's Text. The visibility of btnPreviousMain, btnFinish
' and btnNextMain is switched as the user reaches the second and last pages. The login page is
' checked by wf_IsValid_Login before any move forward, and leaving the employee box checks the
' entered names against the licensed user count in og_License. Most handlers wrap their work in
' Try and report any exception in a critical message box titled SalesTracker.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Form "

    ''' <summary>
    ''' Hover and leave handlers come in pairs for each wizard button: hover sets the magenta image
    ''' and leave puts back the gray one.
    ''' </summary>
    Private Sub btnPrevRegion_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevRegion.MouseHover
        Try
            btnPrevRegion.BackgroundImage = My.Resources.previous_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Restores the gray image set in btnPrevRegion_MouseHover once the pointer leaves the button.
    ''' </summary>
    Private Sub btnPrevRegion_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevRegion.MouseLeave
        Try
            btnPrevRegion.BackgroundImage = My.Resources.previous_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtStatus_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtStatus.MouseHover
        Try
            btnNxtStatus.BackgroundImage = My.Resources.next_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' MouseHover is raised only once while the pointer stays on a control, so this button also
    ''' sets the magenta image on every mouse move and keeps it lit however it was entered.
    ''' </summary>
    Private Sub btnNxtStatus_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnNxtStatus.MouseMove
        Try
            btnNxtStatus.BackgroundImage = My.Resources.next_magenta()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets back the gray image that both the hover and move handlers replace.
    ''' </summary>
    Private Sub btnNxtStatus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtStatus.MouseLeave
        Try
            btnNxtStatus.BackgroundImage = My.Resources.next_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkipStatus_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipStatus.MouseHover
        Try
            btnSkipStatus.BackgroundImage = My.Resources.skip_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkipStatus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipStatus.MouseLeave
        Try
            btnSkipStatus.BackgroundImage = My.Resources.skip_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevFT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevFT.MouseHover
        Try
            btnPrevFT.BackgroundImage = My.Resources.previous_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevFT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevFT.MouseLeave
        Try
            btnPrevFT.BackgroundImage = My.Resources.previous_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtFinish_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFinish.MouseHover
        Try
            btnNxtFinish.BackgroundImage = My.Resources.next_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtFinish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFinish.MouseLeave
        Try
            btnNxtFinish.BackgroundImage = My.Resources.next_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkip_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkip.MouseHover
        Try
            btnSkip.BackgroundImage = My.Resources.skip_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkip_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkip.MouseLeave
        Try
            btnSkip.BackgroundImage = My.Resources.skip_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevStatus_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevStatus.MouseHover
        Try
            btnPrevStatus.BackgroundImage = My.Resources.previous_magenta()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevStatus_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevStatus.MouseLeave
        Try
            btnPrevStatus.BackgroundImage = My.Resources.previous_gray()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' btnFinish has no image swap: both its hover and leave handlers have empty bodies, so its
    ''' look does not change.
    ''' </summary>
    Private Sub btnFinish_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.MouseHover
    End Sub

    Private Sub btnFinish_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.MouseLeave
    End Sub

    ''' <summary>
    ''' Checks the employee names typed one per line against the licence limit when focus leaves the
    ''' box; free trial licences skip the check entirely.
    ''' </summary>
    Private Sub txtEmployee_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmployee.Leave
        Try
            Select Case lg_LicenseType
                Case eLicenseType.Free_Trial
                Case Else
                    Dim lstrLine() As String = Me.txtEmployee.Lines
                    ' Only active employees already stored count toward the limit; the true value
                    ' is passed through ClsValueParser.BooleanValue to form the condition.
                    Dim lstrSQL As String = "SELECT COUNT(empID) FROM Employee WHERE empIsActive = " & ClsValueParser.BooleanValue(True)
                    Dim llngNoOfUsers As Long = CLng(clsDataStore.Access.GetSingleValue(lstrSQL))
                    ' Every entry of Lines counts as one new user, with no filtering of blank
                    ' entries.
                    Dim llngNewNoofUsers As Long = lstrLine.Length + llngNoOfUsers
                    ' The excess is computed before the comparison and is used only when the total
                    ' is over the limit. Example: limit 10, 7 active, 5 lines gives a total of 12
                    ' and an excess of 2.
                    Dim llngExpiredNoOfUsers As Long = llngNewNoofUsers - og_License.NoOfUsers
                    If llngNewNoofUsers > og_License.NoOfUsers Then
                        ' Answering No leaves the box as typed; only Yes changes it.
                        Dim llngAns As Long = MsgBox("Your no. of Licensed user(s) have exceeded the max limit of " & og_License.NoOfUsers & " user(s)" & vbCrLf & "Do you wish to Continue?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "SalesTracker")
                        If llngAns = MsgBoxResult.Yes Then
                            ' VB array bounds are upper indexes, so this array holds Lines.Length
                            ' minus the excess entries. With 5 lines and an excess of 2 the bound
                            ' is 2, giving 3 slots.
                            Dim lstrNewLine(Me.txtEmployee.Lines.Length - llngExpiredNoOfUsers - 1) As String
                            ' Keeps the first lines in order and drops the trailing ones, so the
                            ' names at the end of the box are the ones removed.
                            Array.Copy(Me.txtEmployee.Lines, lstrNewLine, Me.txtEmployee.Lines.Length - llngExpiredNoOfUsers)
                            ' Writing Lines back replaces the whole text of the box with the
                            ' shortened list.
                            Me.txtEmployee.Lines = lstrNewLine
                        End If
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' When No Team is chosen, the team name box and cboTM are both disabled; the else branch
    ''' re-enables them when this button is cleared.
    ''' </summary>
    Private Sub rbNoteam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNoteam.CheckedChanged
        Try
            If rbNoteam.Checked Then
                txtTeam.Enabled = False
                cboTM.Enabled = False
            Else
                txtTeam.Enabled = True
                cboTM.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Choosing Team first fills the owner list through wp_LoadTeamOwner, then enables the team
    ''' inputs and puts the cursor in the team name box.
    ''' </summary>
    Private Sub rbTeam_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTeam.CheckedChanged
        Try
            If rbTeam.Checked Then
                Call wp_LoadTeamOwner()
                txtTeam.Enabled = True
                cboTM.Enabled = True
                txtTeam.Focus()
            Else
                txtTeam.Enabled = False
                cboTM.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Prepares the form once at load: it sets the icon, hides the tab headers and starts on the
    ''' first page with no way back.
    ''' </summary>
    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.EQMSlogo
            ' A one-pixel item height makes the tab headers practically invisible, so the user
            ' cannot jump between pages and must use the wizard buttons.
            Me.tcWizard.ItemSize = New Size(0, 1)
            ' The first page has no previous page; the wp_Next_ routines show this button again
            ' once the login page is left.
            btnPreviousMain.Visible = False
            wp_SetControlEdition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to the arrow even when an error
        ' message was shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closes the wizard without saving anything from this handler.
    ''' </summary>
    Private Sub btnExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExit.Click
        Me.Cursor = Cursors.WaitCursor
        'Exit the form
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sends the move back to the routine for the current edition; an edition value not listed here
    ''' leaves the page unchanged.
    ''' </summary>
    Private Sub btnPreviousMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreviousMain.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            'Proceed to the Previous page
            Select Case lg_Edition
                Case enumEdition.Lite
                    wp_Previous_Lite()
                Case enumEdition.Basic
                    wp_Previous_Basic()
                Case enumEdition.Standard
                    wp_Previous_Standard()
                Case enumEdition.Professional
                    wp_Previous_Professional()
                Case enumEdition.Enterprise
                    wp_Previous_Enterprise()
                Case enumEdition.Premium
                    wp_Previous_Premium()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Skipping the wizard closes the form, just as the exit button does.
    ''' </summary>
    Private Sub btnSkipMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSkipMain.Click
        'Exit the form
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checks the login page fields in a fixed order and stops at the first failure, showing a
    ''' message and marking that field with the error provider.
    ''' </summary>
    Private Function wf_IsValid_Login() As Boolean
        'Validates user inputs by user
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SetError with an empty string clears a mark left by an earlier failed attempt, so
            ' each passing field loses its error icon.
            If txtLoginName.Text = "" Then
                MsgBox("Login name cannot be blank", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.epWizard.SetError(txtLoginName, "Login name cannot be blank")
                Return False
            Else
                Me.epWizard.SetError(txtLoginName, "")
            End If
            If txtPassword.Text = "" Then
                MsgBox("Password cannot be blank", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.epWizard.SetError(txtPassword, "Password cannot be blank")
                txtPassword.Focus()
                Return False
            Else
                Me.epWizard.SetError(txtPassword, "")
            End If
            ' The confirmation box gets its own blank check before the match test, so an empty
            ' confirmation gives the blank message rather than a mismatch.
            If txtReEnterPassword.Text = "" Then
                MsgBox("Password cannot be blank", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.epWizard.SetError(txtReEnterPassword, "Password cannot be blank")
                txtReEnterPassword.Focus()
                Return False
            Else
                Me.epWizard.SetError(txtReEnterPassword, "")
            End If
            ' The match is tested only after both password boxes are known to be non-empty.
            If txtPassword.Text <> txtReEnterPassword.Text Then
                MsgBox("Password does not match", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.epWizard.SetError(txtReEnterPassword, "Password does not match")
                Return False
            Else
                Me.epWizard.SetError(txtReEnterPassword, "")
            End If

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Moves forward one page, running the login checks first when the login page is showing.
    ''' </summary>
    Private Sub btnNextMain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMain.Click
        'Proceed to the next page
        Me.Cursor = Cursors.WaitCursor
        Try
            If Me.tcWizard.SelectedTab.Text = Me.tpLoginDetails.Text Then
                ' Exit Try skips the edition dispatch but still reaches the cursor reset below, so
                ' a failed check leaves the user on the login page.
                If Not wf_IsValid_Login() Then Exit Try
            End If

            ' Pages are identified by their Text in every navigation routine, so each page's Text
            ' must be unique or the wrong branch is taken.
            Select Case lg_Edition
                Case enumEdition.Lite
                    wp_Next_Lite()
                Case enumEdition.Basic
                    wp_Next_Basic()
                Case enumEdition.Standard
                    wp_Next_Standard()
                Case enumEdition.Professional
                    wp_Next_Professional()
                Case enumEdition.Enterprise
                    wp_Next_Enterprise()
                Case enumEdition.Premium
                    wp_Next_Premium()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lite sequence: Intro, Login, Business Type, Employee, Product, Finish. On the Finish page no
    ''' case matches, so a further Next would do nothing; Next is hidden there anyway.
    ''' </summary>
    Private Sub wp_Next_Lite()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.tcWizard.SelectedTab.Text
                Case Me.tpIntro.Text
                    Me.tcWizard.SelectedTab = tpLoginDetails
                Case Me.tpLoginDetails.Text
                    ' Leaving the login page is the first point where there is a page to go back
                    ' to, so Previous becomes visible here in every edition.
                    Me.btnPreviousMain.Visible = True
                    Me.tcWizard.SelectedTab = tpBusinessType
                Case Me.tpBusinessType.Text
                    Me.tcWizard.SelectedTab = tpEmployee
                Case Me.tpEmployee.Text
                    Me.tcWizard.SelectedTab = tpProduct
                Case Me.tpProduct.Text
                    ' On reaching Finish, the Next button is swapped for the Finish button so the
                    ' last step ends through btnFinish.
                    Me.tcWizard.SelectedTab = tpFinish
                    Me.btnFinish.Visible = True
                    Me.btnNextMain.Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Basic follows the Lite sequence with a Followup page inserted between Product and Finish.
    ''' </summary>
    Private Sub wp_Next_Basic()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.tcWizard.SelectedTab.Text
                Case Me.tpIntro.Text
                    Me.tcWizard.SelectedTab = tpLoginDetails
                Case Me.tpLoginDetails.Text
                    Me.btnPreviousMain.Visible = True
                    Me.tcWizard.SelectedTab = tpBusinessType
                Case Me.tpBusinessType.Text
                    Me.tcWizard.SelectedTab = tpEmployee
                Case Me.tpEmployee.Text
                    Me.tcWizard.SelectedTab = tpProduct
                Case Me.tpProduct.Text
                    Me.tcWizard.SelectedTab = tpFollowup
                Case Me.tpFollowup.Text
                    Me.tcWizard.SelectedTab = tpFinish
                    Me.btnFinish.Visible = True
                    Me.btnNextMain.Visible = False

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Standard extends the Basic sequence with a Report Title page between Followup and Finish.
    ''' </summary>
    Private Sub wp_Next_Standard()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.tcWizard.SelectedTab.Text
                Case Me.tpIntro.Text
                    Me.tcWizard.SelectedTab = tpLoginDetails
                Case Me.tpLoginDetails.Text
                    Me.btnPreviousMain.Visible = True
                    Me.tcWizard.SelectedTab = tpBusinessType
                Case Me.tpBusinessType.Text
                    Me.tcWizard.SelectedTab = tpEmployee
                Case Me.tpEmployee.Text
                    Me.tcWizard.SelectedTab = tpProduct
                Case Me.tpProduct.Text
                    Me.tcWizard.SelectedTab = tpFollowup
                Case Me.tpFollowup.Text
                    Me.tcWizard.SelectedTab = tpReportTitle
                Case Me.tpReportTitle.Text
                    Me.tcWizard.SelectedTab = tpFinish
                    Me.btnFinish.Visible = True
                    Me.btnNextMain.Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Called from frmWizard_Load to adjust controls by edition. The Lite case has an empty body
    ''' and no other edition is listed, so every control keeps its designed state.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case enumEdition.Lite
                    'All controls set
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Enterprise walks all twelve pages: Intro, Login, Business Type, Employee, Team, Product,
    ''' Brand, Region, Followup, Status, Report Title, Finish.
    ''' </summary>
    Private Sub wp_Next_Enterprise()
        'Proceed to the next page
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case Me.tcWizard.SelectedTab.Text
                Case Me.tpIntro.Text
                    Me.tcWizard.SelectedTab = tpLoginDetails
                Case Me.tpLoginDetails.Text
                    Me.btnPreviousMain.Visible = True
                    Me.tcWizard.SelectedTab = tpBusinessType
                Case Me.tpBusinessType.Text
                    Me.tcWizard.SelectedTab = tpEmployee
                Case Me.tpEmployee.Text
                    ' Only this edition's sequence passes through the Team page, where rbNoteam
                    ' and rbTeam enable or disable the team inputs.
                    Me.tcWizard.SelectedTab = tpTeam
                Case Me.tpTeam.Text
                    Me.tcWizard.SelectedTab = tpProduct
                Case Me.tpProduct.Text
                    Me.tcWizard.SelectedTab = tpBrand
                Case Me.tpBrand.Text
                    Me.tcWizard.SelectedTab = tpRegion
                Case Me.tpRegion.Text
                    Me.tcWizard.SelectedTab = tpFollowup
                Case Me.tpFollowup.Text
                    Me.tcWizard.SelectedTab = tpStatus
                Case Me.tpStatus.Text
                    Me.tcWizard.SelectedTab = tpReportTitle
                Case Me.tpReportTitle.Text
                    Me.tcWizard.SelectedTab = tpFinish
                    Me.btnFinish.Visible = True
                    Me.btnNextMain.Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
