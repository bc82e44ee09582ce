' Runs the lead-details form's quotation refresh, team lookup, tab counts and rights checks, and
' manages its product and contact grids. Product add and edit open frmFollowUpProductDetail
' modally and hand it the shared wodt_ProductDetail table. Afterwards txtAmount is rebuilt by
' summing each row's "amount" column, and add and delete also write that total to
' Enquiry.enqAmount for wl_enqID. Contact add and edit do the same with frmFollowUpContacts and
' wodt_ContactDetail. When lg_Edition is 5, add and delete then call wp_TotalCount to refresh the
' tab captions. Errors are caught in each method and shown in a message box titled SalesTracker,
' so the form stays open.
Imports System.Windows.Forms
Partial Public Class frmLeadDetails
    Inherits System.Windows.Forms.Form

#Region "Ultra Tool Strip"
    ''' <summary>
    ''' Reloads the quotation grid for the current enquiry. The table is emptied before the refill,
    ''' so the grid shows only the rows this query returns for wl_enqID.
    ''' </summary>
    Private Sub tsmQuoRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmQuoRefresh.Click
        Try
            wodt_Quotation.Clear()

            Dim ls_SQL As String
            ' The aliases become the grid's column captions, and QID carries the quotation key.
            ' wl_enqID is concatenated in as a bare number, so it must hold a numeric ID.
            ls_SQL = "SELECT QuotationHeader.qhID AS [QID], QuotationHeader.qhNo AS [Quotation No] ,QuotationHeader.qhDate AS [Date], QuotationHeader.qhNetAmount AS [Amount] FROM QuotationHeader WHERE QuotationHeader.enqID = " & wl_enqID & ""
            clsDataStore.Access.FillStatement(ls_SQL, wodt_Quotation)
            ' The grid is re-bound to the same table object, so it picks up the refilled rows.
            grdQuotation.DataSource = wodt_Quotation

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub



#End Region
#Region "Get"

    ''' <summary>
    ''' Loads every Team row into wodt_ReportTitle_Team. This overload of FillStatement returns the
    ''' table instead of filling one that is passed in. The cursor reset sits after End Try, so it
    ''' also runs when the query fails.
    ''' </summary>
    Private Sub wp_Get_ReportTitle_Team()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            Dim ls_SQL As String = ""
            ls_SQL = "Select * FROM Team "
            wodt_ReportTitle_Team = clsDataStore.Access.FillStatement(ls_SQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

#End Region

#Region "Check With Edition If Required"
    ''' <summary>
    ''' Rewrites each tab caption with the row count of its grid. For example, three contacts give
    ''' "Contacts (3)". Each tab key must exist in utcFollowup, or the lookup throws and the error
    ''' box appears.
    ''' </summary>
    Private Sub wp_TotalCount()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            utcFollowup.Tabs("FUFupDetails").Text = "Followups (" & grdFollowUp.RowCount & ")"
            utcFollowup.Tabs("FupContact").Text = "Contacts (" & grdContact.RowCount & ")"
            utcFollowup.Tabs("FUProducts").Text = "Products (" & grdProductDetails.RowCount & ")"
            utcFollowup.Tabs("FUAttachment").Text = "Attachment (" & grdAttachment.RowCount & ")"
            utcFollowup.Tabs("FUAttachments").Text = "Attachment(S) (" & grdFTP.RowCount & ")"
            utcFollowup.Tabs("FUQuotation").Text = "Quotation (" & grdQuotation.RowCount & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region

#Region "Check Rights"
    ''' <summary>
    ''' Sets the enabled state of the follow-up tool items from the module rights tied to the
    ''' calling screen. A profile ID of -1 returns at once, so those items keep whatever state they
    ''' already had.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try

            ' -1 -> SuperUser
            If ObjectForm.gl_ProfileID = -1 Then Exit Sub


            ' bw_Add, bw_Modify and bw_Delete are read straight after this call, so
            ' wf_CheckModuleRights is relied on to set them. If pCallingFrm matches no case, the
            ' flags keep their earlier values.
            Select Case pCallingFrm
                Case "My"
                    modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete) ' Followup Module

                Case "Coordinator"
                    modLogin.wf_CheckModuleRights(g_enmModule.COORDINATORFOLLOWUP, bw_Add, bw_Modify, bw_Delete) ' Coordinator Followup

                Case "Team"
                    modLogin.wf_CheckModuleRights(g_enmModule.TEAMLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete) ' Team Followup

                Case "Organization"
                    modLogin.wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_FOLLOWUP, bw_Add, bw_Modify, bw_Delete) ' Organization Followup

            End Select

            ' Each If/ElseIf pair simply copies its flag to the items' Enabled state. For example,
            ' bw_Add = False disables both the attach and add items.
            If bw_Add = False Then
                tsmAddAttachFile.Enabled = False
                tsmAddFollowupDetail.Enabled = False
            ElseIf bw_Add = True Then
                tsmAddAttachFile.Enabled = True
                tsmAddFollowupDetail.Enabled = True
            End If

            If bw_Modify = False Then
                tsmEditFollowupDetail.Enabled = False
            ElseIf bw_Modify = True Then
                tsmEditFollowupDetail.Enabled = True
            End If

            If bw_Delete = False Then
                tsmDeleteAttachFile.Enabled = False
                tsmDeleteFollowupDetail.Enabled = False
            ElseIf bw_Delete = True Then
                tsmDeleteAttachFile.Enabled = True
                tsmDeleteFollowupDetail.Enabled = True
            End If

            ' Quotation add follows the enabled state of the matching main-menu item on ow_Main.
            ' The item key must exist in utmMenu, or the lookup throws.
            Select Case pCallingFrm
                Case "My"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools.Item("mnuMyQuotation").SharedProps.Enabled
                Case "Coordinator"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools.Item("mnuCoordinatorQuotation").SharedProps.Enabled
                Case "Team"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools.Item("mnuTeamQuotation").SharedProps.Enabled
                Case "Organization"
                    tsmQuoAdd.Enabled = ow_Main.utmMenu.Tools.Item("mnuOrgQuotation").SharedProps.Enabled
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Enquiry Product Details"
    ''' <summary>
    ''' Opens the product menu just below and to the right of the button, at a 10, 15 offset from
    ''' its top-left corner.
    ''' </summary>
    Private Sub btnmnuPro_Click(sender As System.Object, e As System.EventArgs) Handles btnmnuPro.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            cmsProduct.Show(btnmnuPro, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiProductAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProductAdd.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_AddProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiProductEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProductEdit.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_EditProductDetail()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiProductDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProductDelete.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_DeleteProductDetail()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adds a product through the modal detail form, which receives the shared product table. The
    ''' total is re-summed once the dialog closes, whether or not anything was added.
    ''' </summary>
    Private Sub wp_AddProductDetail()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim lodr_ProductDetails As DataRow
        Dim ldbl_TotalAmount, ldbl_CurrentAmount As Double
        Dim lfrm_ProductDetails As New frmFollowUpProductDetail

        Try
            lfrm_ProductDetails.pEnquiryProdDetail = wodt_ProductDetail
            lfrm_ProductDetails.pEnquiryID = wl_enqID
            lfrm_ProductDetails.SetEditMode = False
            lfrm_ProductDetails.pTotalAmount = txtAmount.Text
            lfrm_ProductDetails.ShowDialog()

            ' The sum restarts at zero so the total reflects only the rows now in the table. For
            ' example, rows of 120.5 and 79.25 put "199.75" in txtAmount.
            ldbl_CurrentAmount = 0

            For Each lodr_ProductDetails In wodt_ProductDetail.Rows
                ldbl_CurrentAmount = lodr_ProductDetails.Item("amount") + ldbl_CurrentAmount
            Next
            txtAmount.Text = Math.Round(ldbl_CurrentAmount, 2)
            ' The value stored is read back from the rounded text, so the database gets the same
            ' figure the user sees.
            ldbl_TotalAmount = txtAmount.Text

            Dim ls_SQL As String
            ' InvariantCulture forces a dot as the decimal separator. Under a culture that writes
            ' 199,75, the comma would otherwise break the SQL number.
            ls_SQL = "UPDATE Enquiry set enqAmount= " & ldbl_TotalAmount.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE enqID= " & wl_enqID & ""
            clsDataStore.Access.UpdateStatement(ls_SQL)

            ' Tab counts are refreshed only in edition 5.
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldbl_CurrentAmount = 0
            lodr_ProductDetails = Nothing
            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here
            ' in Finally.
            lfrm_ProductDetails.Dispose()
            lfrm_ProductDetails = Nothing
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Edits the selected product through the same modal form, passing its epID and current amount.
    ''' This path recomputes only txtAmount; it writes nothing to Enquiry and does not refresh the
    ''' tab counts.
    ''' </summary>
    Private Sub wp_EditProductDetail()
        Dim lodr_ProductDetails As DataRow
        Dim ldbl_CurrentAmount As Double
        Dim lfrm_ProductDetails As frmFollowUpProductDetail
        Try
            lfrm_ProductDetails = New frmFollowUpProductDetail
            ' Exit Sub inside the Try still runs Finally, so the dialog is disposed even when no
            ' row exists.
            If grdProductDetails.RowCount = 0 Then
                MsgBox("Please Select A Product To Edit", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdProductDetails, "Please Select A Product To Edit")
                Exit Sub
            End If

            ' CurrentRow supplies the key, so the product edited is whichever row has focus in the
            ' grid.
            lfrm_ProductDetails.SetEpID = grdProductDetails.CurrentRow.Cells("epID").Value
            lfrm_ProductDetails.pEnquiryProdDetail = wodt_ProductDetail
            lfrm_ProductDetails.pEnquiryID = wl_enqID
            lfrm_ProductDetails.SetEditMode = True
            lfrm_ProductDetails.pTotalAmount = txtAmount.Text
            lfrm_ProductDetails.pCurrentAmount = grdProductDetails.CurrentRow.Cells("Amount").Value
            lfrm_ProductDetails.ShowDialog()

            ldbl_CurrentAmount = 0
            For Each lodr_ProductDetails In wodt_ProductDetail.Rows
                ldbl_CurrentAmount = lodr_ProductDetails.Item("amount") + ldbl_CurrentAmount
            Next
            txtAmount.Text = Math.Round(ldbl_CurrentAmount, 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ldbl_CurrentAmount = 0
            lodr_ProductDetails = Nothing
            If lfrm_ProductDetails IsNot Nothing Then lfrm_ProductDetails.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected product and stores the reduced enquiry total in one transaction. The
    ''' in-memory row and txtAmount change only after the commit succeeds.
    ''' </summary>
    Private Sub wp_DeleteProductDetail()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim ldbl_CurrentAmount As Double
        Dim llng_EpID As Long
        Dim lodr_EpDetailsRow As DataRow
        Dim lTrans_EnquiryProduct As New clsDataStore.Access.Transaction
        Dim ls_UpdateEnquiry_SQL As String

        Try
            ' Exit Try jumps past End Try, so the cursor is still reset on this early exit.
            If grdProductDetails.RowCount = 0 Then
                MsgBox(" Please Select A Product To Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdProductDetails, "Please Select A Product To Delete.")
                Exit Try
            End If

            ' Rows.Find needs a primary key on wodt_ProductDetail. If no row matches, indexing the
            ' Nothing result throws and the transaction is rolled back.
            llng_EpID = grdProductDetails.CurrentRow.Cells("epID").Value
            lodr_EpDetailsRow = wodt_ProductDetail.Rows.Find(llng_EpID)

            ' The DELETE and the enqAmount UPDATE commit together. If either fails, the Catch
            ' rolls both back.
            lTrans_EnquiryProduct.BeginTransaction()
            lTrans_EnquiryProduct.DeleteStatement("DELETE FROM EnquiryProduct WHERE epID = " & lodr_EpDetailsRow("epID"))
            ' The row being deleted is skipped when summing so the new total excludes it; it is
            ' removed from the table only after the commit.

            ldbl_CurrentAmount = 0
            ' Example: with rows of 100, 40 and 60, deleting the 40 row stores 160.
            For Each lodr_ProductRow As DataRow In wodt_ProductDetail.Rows
                If lodr_ProductRow IsNot lodr_EpDetailsRow Then
                    ldbl_CurrentAmount = lodr_ProductRow.Item("amount") + ldbl_CurrentAmount
                End If
            Next

            ' This uses the rounded total, the same figure the add path stores.
            ls_UpdateEnquiry_SQL = "UPDATE Enquiry SET enqAmount= " & Math.Round(ldbl_CurrentAmount, 2).ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE enqID=" & wl_enqID & ""
            lTrans_EnquiryProduct.UpdateStatement(ls_UpdateEnquiry_SQL)
            lTrans_EnquiryProduct.CommitTransaction()
            wodt_ProductDetail.Rows.Remove(lodr_EpDetailsRow)
            txtAmount.Text = Math.Round(ldbl_CurrentAmount, 2)

            If lg_Edition = 5 Then
                wp_TotalCount()
            End If
        Catch ex As Exception
            lTrans_EnquiryProduct.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Right-clicking the product grid opens its menu at the pointer, but only outside closure-view
    ''' mode and when lg_Edition is not 1. In closure-view mode the menu is hidden instead.
    ''' </summary>
    Private Sub grdProductDetails_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdProductDetails.MouseDown
        Dim lp_ProductLocation As New System.Drawing.Point
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            If pClosureViewDetails = True Then
                cmsProduct.Visible = False
            Else
                If lg_Edition <> 1 Then
                    If e.Button = Windows.Forms.MouseButtons.Right Then
                        ' e.X and e.Y are relative to the grid, matching the control that Show
                        ' receives.
                        lp_ProductLocation.X = e.X
                        lp_ProductLocation.Y = e.Y
                        cmsProduct.Show(grdProductDetails, lp_ProductLocation)
                        lp_ProductLocation = Nothing
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region

#Region "Enquiry Contact Details"
    ''' <summary>
    ''' Opens the contact menu at the same 10, 15 offset that the product button uses.
    ''' </summary>
    Private Sub btnMnuContacts_Click(sender As System.Object, e As System.EventArgs) Handles btnMnuContacts.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            cmsContacts.Show(btnMnuContacts, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Works like the product grid handler but has no edition check. A right-click opens the
    ''' contact menu at the pointer unless the form is in closure-view mode.
    ''' </summary>
    Private Sub grdContact_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdContact.MouseDown
        Dim lp_ContactMenu As New System.Drawing.Point
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            If pClosureViewDetails = True Then
                cmsContacts.Visible = False
            Else
                If e.Button = Windows.Forms.MouseButtons.Right Then
                    lp_ContactMenu.X = e.X
                    lp_ContactMenu.Y = e.Y
                    cmsContacts.Show(grdContact, lp_ContactMenu)
                    lp_ContactMenu = Nothing
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiContactAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiContactAdd.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_ContactDetails_Add()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiContactEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiContactEdit.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_ContactDetails_Edit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiContactDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiContactDelete.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Try
            wp_ContactDetails_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adds a contact through the modal contacts form, which works on the shared wodt_ContactDetail
    ''' table. In edition 5 the tab counts are refreshed after the dialog closes.
    ''' </summary>
    Private Sub wp_ContactDetails_Add()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim lodr_ContactDetails As DataRow
        Dim lfrm_ContactDetails As New frmFollowUpContacts

        Try
            lfrm_ContactDetails.pContact = wodt_ContactDetail
            lfrm_ContactDetails.pEnquiryID = wl_enqID
            lfrm_ContactDetails.SetEditMode = False
            lfrm_ContactDetails.ShowDialog()
            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lodr_ContactDetails = Nothing
            ' Only the reference is cleared here; the dialog is not disposed in this method.
            lfrm_ContactDetails = Nothing
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Edits the contact whose lConID sits in the grid's current row, again through the shared
    ''' contact table.
    ''' </summary>
    Private Sub wp_ContactDetails_Edit()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim lodr_ContactDetails As DataRow
        Dim lfrm_ContactDetails As New frmFollowUpContacts

        Try
            If grdContact.RowCount = 0 Then
                MsgBox("Please Select a Contact to Edit", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdContact, "Please Select a Contact to Edit")
                ' Exit Try skips to the cursor reset; Finally still clears the local references.
                Exit Try
            End If

            lfrm_ContactDetails.SetlConID = grdContact.CurrentRow.Cells("lConID").Value
            lfrm_ContactDetails.pContact = wodt_ContactDetail
            lfrm_ContactDetails.pEnquiryID = wl_enqID
            lfrm_ContactDetails.SetEditMode = True
            lfrm_ContactDetails.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            lodr_ContactDetails = Nothing
            lfrm_ContactDetails = Nothing
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Deletes the selected contact straight from LeadContact, with no transaction, and then
    ''' removes its row from the table.
    ''' </summary>
    Private Sub wp_ContactDetails_Delete()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim llng_ConID As Long
        Dim lodr_ContactDetails As DataRow

        Try
            If grdContact.RowCount = 0 Then
                MsgBox(" Please Select a Contact to Delete.", MsgBoxStyle.Exclamation, "SalesTracker")
                ErrFollowUp.SetError(grdContact, "Please Select a Contact to Delete.")
                Exit Try
            End If

            llng_ConID = grdContact.CurrentRow.Cells("lConID").Value

            ' Rows.Find needs wodt_ContactDetail to have a primary key on lConID.
            lodr_ContactDetails = wodt_ContactDetail.Rows.Find(llng_ConID)
            ' The database delete runs before the row is removed, so a failed delete leaves the
            ' contact visible in the grid.
            clsDataStore.Access.DeleteStatement("DELETE FROM LeadContact WHERE lConID = " & lodr_ContactDetails("lConID"))
            wodt_ContactDetail.Rows.Remove(lodr_ContactDetails)

            If lg_Edition = 5 Then
                wp_TotalCount()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region

    ''' <summary>
    ''' Handles the strip's ItemClicked event with an empty body, so its items act only through any
    ''' handlers of their own.
    ''' </summary>
    Private Sub TlStrip_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles TlStrip.ItemClicked

    End Sub
End Class
