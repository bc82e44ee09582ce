' Drives a tabbed setup wizard on the tab control tcWizard. Previous and next buttons select a
' target tab page, skip buttons close the form, and the finish button calls wp_Add. The page
' sequence depends on the shared value lg_Edition: editions 1 and 6 jump over the region and
' status pages, and other editions visit them. wp_LoadTeamOwner copies the non-blank lines typed
' into txtEmployee into the cboTM drop-down. Each navigation button also swaps its background
' image between magenta and gray as the pointer rests on it and leaves it. Exceptions in every
' handler body are caught and shown in a critical message box titled "SalesTracker" instead of
' being passed to the caller.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Sub Routines"

    ''' <summary>
    ''' Rebuilds the item list of cboTM from the multi-line text box txtEmployee, one item per
    ''' non-empty line, in the order the lines are typed.
    ''' </summary>
    Private Sub wp_LoadTeamOwner()

        Try

            Dim strOwner() As String
            Dim intA As Integer
            Dim strOwnerTM As String

            ' Lines splits the text at line breaks. An empty text box gives a zero-length array,
            ' so the loop does not run and cboTM is left empty after the Clear below.
            strOwner = txtEmployee.Lines
            ' Clearing first makes repeated calls rebuild the list instead of appending, so names
            ' from an earlier call do not pile up as duplicates.
            Me.cboTM.Items.Clear()
            For intA = 0 To strOwner.Length - 1
                ' Each element is already a String, so ToString returns the same text.
                strOwnerTM = strOwner(intA).ToString
                ' Only lines that are exactly empty are dropped. For lines "Ann", "", " ", "Ann",
                ' cboTM receives "Ann", " ", "Ann". A space-only line is kept, and repeated names
                ' are added once for every occurrence.
                If strOwnerTM <> "" Then
                    Me.cboTM.Items.Add(strOwnerTM)
                End If
            Next

        Catch ex As Exception
            ' On an exception the message is shown and the method returns normally, so cboTM may
            ' hold only the items added before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

#Region "Button Click Events"

    ''' <summary>
    ''' Always returns to tpEmployee, whatever lg_Edition holds.
    ''' </summary>
    Private Sub btnPrevEmp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevEmp.Click

        Try

            Me.tcWizard.SelectedTab = tpEmployee

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Moves forward to tpProduct unconditionally; no edition check is made here.
    ''' </summary>
    Private Sub btnNxtProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtProduct.Click
        Try

            Me.tcWizard.SelectedTab = tpProduct

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the wizard without calling wp_Add. Only btnFinish reaches wp_Add in this code.
    ''' </summary>
    Private Sub btnSkipTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipTeam.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same as the other skip buttons: closes the form and does not call wp_Add.
    ''' </summary>
    Private Sub btnSkipProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipProduct.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The target of this button depends on the edition, so its backward step must agree with
    ''' whichever forward button leads to the current page.
    ''' </summary>
    Private Sub btnPrevTeam_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevTeam.Click

        Try

            ' With lg_Edition 1 the button goes to tpEmployee, and with 6 it goes to tpIntro, so
            ' edition 6 moves back past the employee page. Any other value, including 0 or an
            ' unexpected number, selects tpTeam.
            Select Case lg_Edition
                Case 1
                    Me.tcWizard.SelectedTab = tpEmployee
                Case 6
                    Me.tcWizard.SelectedTab = tpIntro
                Case Else
                    Me.tcWizard.SelectedTab = tpTeam
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Forward step whose destination also depends on the edition.
    ''' </summary>
    Private Sub btnNxtRegion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtRegion.Click
        Try

            ' Editions 1 and 6 jump straight to tpFollowup and never show tpRegion. Every other
            ' edition goes to tpRegion. btnPrevRegion holds the matching backward rule, so a
            ' change to one list of editions needs the same change in the other.
            Select Case lg_Edition
                Case 1, 6
                    Me.tcWizard.SelectedTab = tpFollowup
                Case Else
                    Me.tcWizard.SelectedTab = tpRegion
            End Select



        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the wizard from the region step without calling wp_Add.
    ''' </summary>
    Private Sub btnSkipRegion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipRegion.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevProduct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevProduct.Click
        Try

            ' Selects tpProduct with no edition check.
            Me.tcWizard.SelectedTab = tpProduct

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnNxtFollwup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFollwup.Click
        Try

            ' Selects tpFollowup unconditionally. Editions 1 and 6 also reach this page directly
            ' from btnNxtRegion.
            Me.tcWizard.SelectedTab = tpFollowup

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the wizard and does not call wp_Add.
    ''' </summary>
    Private Sub btnSkipFT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipFT.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevRegion.Click
        Try

            ' Backward counterpart of btnNxtRegion. For editions 1 and 6, which never saw
            ' tpRegion, it returns to tpProduct. For example, with lg_Edition 6 the path tpProduct
            ' to tpFollowup reverses to tpFollowup to tpProduct.
            Select Case lg_Edition
                Case 1, 6
                    Me.tcWizard.SelectedTab = tpProduct
                Case Else
                    ' For every edition other than 1 and 6 the selected page is tpRegion.
                    Me.tcWizard.SelectedTab = tpRegion

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtStatus.Click
        Try

            ' Editions 1 and 6 skip tpStatus and go directly to tpFinish. All others visit
            ' tpStatus first. btnPrevStatus mirrors this choice when moving backwards.
            Select Case lg_Edition
                Case 1, 6
                    Me.tcWizard.SelectedTab = tpFinish
                Case Else
                    Me.tcWizard.SelectedTab = tpStatus
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the wizard from the status step without calling wp_Add.
    ''' </summary>
    Private Sub btnSkipStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipStatus.Click
        Try

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevFT_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevFT.Click
        Try

            ' Selects tpFollowup unconditionally.
            Me.tcWizard.SelectedTab = tpFollowup
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFinish.Click
        Try
            ' Selects tpFinish with no edition check. Editions 1 and 6 also reach this page
            ' directly from btnNxtStatus.
            Me.tcWizard.SelectedTab = tpFinish
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinish.Click

        ' The wait cursor is set before the Try block and reset after End Try. Because the
        ' exception is caught, the reset line runs whether wp_Add succeeds or throws.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_Add does the work of the finish step. If it throws, the message box is shown and
            ' the click returns normally, with nothing passed up to the form's message loop.
            wp_Add()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Cursors.Arrow is set explicitly rather than Cursors.Default.
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnSkip_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkip.Click
        Try

            ' Closes the form and does not call wp_Add.
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevStatus.Click
        Try

            ' For editions 1 and 6, which jumped over tpStatus, moving back from the finish side
            ' returns to tpFollowup. All others return to tpStatus.
            Select Case lg_Edition
                Case 1, 6
                    Me.tcWizard.SelectedTab = tpFollowup
                Case Else
                    Me.tcWizard.SelectedTab = tpStatus
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Button MouseHover Events"

    ''' <summary>
    ''' Each button in this region has a pair of handlers: MouseHover shows the magenta image, and
    ''' MouseLeave restores the gray one of the same kind (next, previous or skip). MouseHover fires
    ''' only after the pointer has rested briefly on the control, so the highlight appears with a
    ''' short delay. A button given a hover handler but no leave handler would stay magenta.
    ''' </summary>
    Private Sub btnNxtEmployee_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtEmployee.MouseHover

        Try
            Me.btnNxtEmployee.BackgroundImage = My.Resources.next_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Restores the gray next image set when the pointer leaves.
    ''' </summary>
    Private Sub btnNxtEmployee_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtEmployee.MouseLeave
        Try
            Me.btnNxtEmployee.BackgroundImage = My.Resources.next_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' btnIntroClose uses the skip images, not the next or previous ones.
    ''' </summary>
    Private Sub btnIntroClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntroClose.MouseHover

        Try
            Me.btnIntroClose.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnIntroClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntroClose.MouseLeave
        Try
            Me.btnIntroClose.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' btnIntro uses the previous images.
    ''' </summary>
    Private Sub btnIntro_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntro.MouseHover

        Try
            Me.btnIntro.BackgroundImage = My.Resources.previous_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnIntro_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnIntro.MouseLeave
        Try
            Me.btnIntro.BackgroundImage = My.Resources.previous_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same next-image pair as btnNxtEmployee, applied to btnNextTeam.
    ''' </summary>
    Private Sub btnNextTeam_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextTeam.MouseHover
        Try
            Me.btnNextTeam.BackgroundImage = My.Resources.next_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNextTeam_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNextTeam.MouseLeave
        Try
            Me.btnNextTeam.BackgroundImage = My.Resources.next_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skip-image pair for btnSkipEmp.
    ''' </summary>
    Private Sub btnSkipEmp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipEmp.MouseHover

        Try
            Me.btnSkipEmp.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnSkipEmp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipEmp.MouseLeave
        Try
            Me.btnSkipEmp.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skip-image pair for btnSkipTeam, which also has a click handler above that closes the form.
    ''' </summary>
    Private Sub btnSkipTeam_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipTeam.MouseHover
        Try
            Me.btnSkipTeam.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkipTeam_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipTeam.MouseLeave
        Try
            Me.btnSkipTeam.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Previous-image pair for btnPrevEmp.
    ''' </summary>
    Private Sub btnPrevEmp_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevEmp.MouseHover
        Try
            Me.btnPrevEmp.BackgroundImage = My.Resources.previous_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevEmp_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevEmp.MouseLeave
        Try
            Me.btnPrevEmp.BackgroundImage = My.Resources.previous_gray

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Next-image pair for btnNxtProduct.
    ''' </summary>
    Private Sub btnNxtProduct_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtProduct.MouseHover
        Try
            Me.btnNxtProduct.BackgroundImage = My.Resources.next_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtProduct_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtProduct.MouseLeave
        Try
            Me.btnNxtProduct.BackgroundImage = My.Resources.next_gray

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skip-image pair for btnSkipProduct.
    ''' </summary>
    Private Sub btnSkipProduct_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipProduct.MouseHover

        Try
            Me.btnSkipProduct.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnSkipProduct_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipProduct.MouseLeave
        Try
            Me.btnSkipProduct.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Previous-image pair for btnPrevTeam. The images do not change with lg_Edition, even though
    ''' its click target does.
    ''' </summary>
    Private Sub btnPrevTeam_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevTeam.MouseHover
        Try
            Me.btnPrevTeam.BackgroundImage = My.Resources.previous_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevTeam_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevTeam.MouseLeave
        Try
            Me.btnPrevTeam.BackgroundImage = My.Resources.previous_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Next-image pair for btnNxtRegion.
    ''' </summary>
    Private Sub btnNxtRegion_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtRegion.MouseHover
        Try
            Me.btnNxtRegion.BackgroundImage = My.Resources.next_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtRegion_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtRegion.MouseLeave
        Try
            Me.btnNxtRegion.BackgroundImage = My.Resources.next_gray

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skip-image pair for btnSkipRegion.
    ''' </summary>
    Private Sub btnSkipRegion_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipRegion.MouseHover
        Try
            Me.btnSkipRegion.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSkipRegion_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipRegion.MouseLeave
        Try
            Me.btnSkipRegion.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Previous-image pair for btnPrevProduct.
    ''' </summary>
    Private Sub btnPrevProduct_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevProduct.MouseHover
        Try
            Me.btnPrevProduct.BackgroundImage = My.Resources.previous_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnPrevProduct_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevProduct.MouseLeave
        Try
            Me.btnPrevProduct.BackgroundImage = My.Resources.previous_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Next-image pair for btnNxtFollwup. The spelling matches the control name that the Handles
    ''' clause binds to.
    ''' </summary>
    Private Sub btnNxtFollwup_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFollwup.MouseHover
        Try
            Me.btnNxtFollwup.BackgroundImage = My.Resources.next_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnNxtFollwup_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNxtFollwup.MouseLeave
        Try
            Me.btnNxtFollwup.BackgroundImage = My.Resources.next_gray

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Skip-image pair for btnSkipFT. This and the next handler close the hover region.
    ''' </summary>
    Private Sub btnSkipFT_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipFT.MouseHover
        Try
            Me.btnSkipFT.BackgroundImage = My.Resources.skip_magenta
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Puts the gray skip image back on btnSkipFT when the pointer leaves.
    ''' </summary>
    Private Sub btnSkipFT_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSkipFT.MouseLeave
        Try
            Me.btnSkipFT.BackgroundImage = My.Resources.skip_gray
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

End Class
