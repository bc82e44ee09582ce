' Runs a multi-step mail wizard on a tab control. Dual list boxes move regions and products
' between an available DataTable and a selected DataTable. Previous and Next buttons swap which
' step page sits at tab position 1, and lblTitle names the step. The mail-text step checks subject
' and body and then builds and fills the customer grid; the final step checks the license type and
' dt_CustomerGrid before calling wp_SendMail. Every method catches any exception and shows its
' message in a critical message box instead of letting it propagate, and two loaders at the end
' fill the enquiry type and source lists from usrChild.
Imports System.Data.OleDb
Imports System.data.sqlclient

Partial Public Class frmSendMail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves the selected region from the available table to the selected table. Name and ID are
    ''' read from the list box before the row is deleted, since deleting it changes what the list
    ''' shows as Text and SelectedValue. The row is found by lstboxRegionFrom.SelectedIndex, which
    ''' assumes the list shows dt_CustomerRegionMain's rows in table order; with no selection,
    ''' Rows(-1) throws and the Catch reports it.
    ''' </summary>
    Private Sub btnAddRegionTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddRegionTo.Click
        Dim drow_Region As DataRow = dt_CustomerRegionSelect.NewRow()
        Try
            If lstboxRegionFrom.Items.Count > 0 Then
                drow_Region("usrcName") = lstboxRegionFrom.Text
                drow_Region("usrcID") = lstboxRegionFrom.SelectedValue
                ' AcceptChanges right after Delete drops the row from the Rows collection instead
                ' of leaving it marked Deleted, which keeps row positions matching list positions
                ' for the next index lookup.
                dt_CustomerRegionMain.Rows(lstboxRegionFrom.SelectedIndex).Delete()
                dt_CustomerRegionMain.AcceptChanges()
                dt_CustomerRegionSelect.Rows.Add(drow_Region)
                dt_CustomerRegionSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Mirror of btnAddRegionTo_Click: moves the row selected in lstboxRegionTo back to
    ''' dt_CustomerRegionMain, with the same index and AcceptChanges rules. Rows.Add appends, so the
    ''' returned region lands at the end of the main table, not at its earlier position.
    ''' </summary>
    Private Sub btnRemoveRegionTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveRegionTo.Click
        Dim drow_Region As DataRow = dt_CustomerRegionMain.NewRow()
        Try
            If lstboxRegionTo.Items.Count > 0 Then
                drow_Region("usrcName") = lstboxRegionTo.Text
                drow_Region("usrcID") = lstboxRegionTo.SelectedValue
                dt_CustomerRegionSelect.Rows(lstboxRegionTo.SelectedIndex).Delete()
                dt_CustomerRegionSelect.AcceptChanges()
                dt_CustomerRegionMain.Rows.Add(drow_Region)
                dt_CustomerRegionMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Copies every available region into the selection table, after any already selected, and then
    ''' empties the source. For example, 2 selected plus 5 available gives 7 selected and 0
    ''' available. The loop only adds to dt_CustomerRegionSelect, and Clear waits until the loop
    ''' ends, because changing dt_CustomerRegionMain.Rows while it is being enumerated would throw.
    ''' An empty main table leaves both tables unchanged.
    ''' </summary>
    Private Sub btnAdd_ALL_RegionTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd_ALL_RegionTo.Click
        Try
            For Each r_row As DataRow In dt_CustomerRegionMain.Rows
                Dim d_row As DataRow = dt_CustomerRegionSelect.NewRow()
                d_row("usrcName") = r_row("usrcName")
                d_row("usrcID") = r_row("usrcID")
                dt_CustomerRegionSelect.Rows.Add(d_row)
                dt_CustomerRegionSelect.AcceptChanges()
            Next
            dt_CustomerRegionMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Reverse of the add-all handler: each selected region is copied back to
    ''' dt_CustomerRegionMain, and the selection table is cleared once the loop is done.
    ''' </summary>
    Private Sub btnRemove_ALL_RegionTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_RegionTo.Click
        Try
            For Each r_row As DataRow In dt_CustomerRegionSelect.Rows
                Dim d_row As DataRow = dt_CustomerRegionMain.NewRow()
                d_row("usrcName") = r_row("usrcName")
                d_row("usrcID") = r_row("usrcID")
                dt_CustomerRegionMain.Rows.Add(d_row)
                dt_CustomerRegionMain.AcceptChanges()
            Next
            dt_CustomerRegionSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Steps back from the customer page to the enquiry page. Every navigation handler here follows
    ''' one pattern: insert the target page at position 1, remove the current page, then set
    ''' lblTitle to the step name, so the target replaces the current step at that position.
    ''' </summary>
    Private Sub btnCustPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustPrevious.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolMail.TabPages.Remove(tabpageCustomerDetails)
            lblTitle.Text = "Enquiry Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Advances from the customer page to the product page.
    ''' </summary>
    Private Sub btnCustNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustNext.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageProductDetails)
            tabcontrolMail.TabPages.Remove(tabpageCustomerDetails)
            lblTitle.Text = "Product Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Exit is the shared close action behind every step's Close button.
    ''' </summary>
    Private Sub btnCustclose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCustclose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same move logic as the region handlers, applied to products with ProdName and ProdID; the
    ''' row is located by lstProductFrom.SelectedIndex in dt_ProductListMain.
    ''' </summary>
    Private Sub btnAddProductTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddProductTo.Click
        Dim drow_Product As DataRow = dt_ProductListSelect.NewRow()
        Try
            If lstProductFrom.Items.Count > 0 Then
                drow_Product("ProdName") = lstProductFrom.Text
                drow_Product("ProdID") = lstProductFrom.SelectedValue
                dt_ProductListMain.Rows(lstProductFrom.SelectedIndex).Delete()
                dt_ProductListMain.AcceptChanges()
                dt_ProductListSelect.Rows.Add(drow_Product)
                dt_ProductListSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Returns the product selected in lstProductTo to dt_ProductListMain, appending it at the end
    ''' of that table.
    ''' </summary>
    Private Sub btnRemoveProductTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveProductTo.Click
        Dim drow_Product As DataRow = dt_ProductListMain.NewRow()
        Try
            If lstProductTo.Items.Count > 0 Then
                drow_Product("ProdName") = lstProductTo.Text
                drow_Product("ProdID") = lstProductTo.SelectedValue
                dt_ProductListSelect.Rows(lstProductTo.SelectedIndex).Delete()
                dt_ProductListSelect.AcceptChanges()
                dt_ProductListMain.Rows.Add(drow_Product)
                dt_ProductListMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Copies all available products into dt_ProductListSelect after any already chosen, then
    ''' clears dt_ProductListMain once the loop is done.
    ''' </summary>
    Private Sub btnAdd_ALL_ProductTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd_ALL_ProductTo.Click
        Try
            For Each r_row As DataRow In dt_ProductListMain.Rows
                Dim d_row As DataRow = dt_ProductListSelect.NewRow()
                d_row("ProdName") = r_row("ProdName")
                d_row("ProdID") = r_row("ProdID")
                dt_ProductListSelect.Rows.Add(d_row)
                dt_ProductListSelect.AcceptChanges()
            Next
            dt_ProductListMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Moves all chosen products back to dt_ProductListMain and then empties the selection table.
    ''' </summary>
    Private Sub btnRemove_ALL_ProductTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_ProductTo.Click
        Try
            For Each r_row As DataRow In dt_ProductListSelect.Rows
                Dim d_row As DataRow = dt_ProductListMain.NewRow()
                d_row("ProdName") = r_row("ProdName")
                d_row("ProdID") = r_row("ProdID")
                dt_ProductListMain.Rows.Add(d_row)
                dt_ProductListMain.AcceptChanges()
            Next
            dt_ProductListSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Back from products to the customer page.
    ''' </summary>
    Private Sub btnProdPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProdPrevious.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageCustomerDetails)
            tabcontrolMail.TabPages.Remove(tabpageProductDetails)
            lblTitle.Text = "Customer Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Forward from products to the mail-text page.
    ''' </summary>
    Private Sub btnProdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProdNext.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageTypeText)
            tabcontrolMail.TabPages.Remove(tabpageProductDetails)
            lblTitle.Text = "Mail Text"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnProdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnProdClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Back from the mail-text page to the product page.
    ''' </summary>
    Private Sub btnTypetxtPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTypetxtPrevious.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageProductDetails)
            tabcontrolMail.TabPages.Remove(tabpageTypeText)
            lblTitle.Text = "Product List"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Decides whether the mail-text step may advance and, if so, builds the recipient list. With
    ''' email enabled, an empty subject together with an empty body prompts the user: No stays on
    ''' this page, while Yes advances but disables btnMailFinish. If either field has text,
    ''' wf_Isvalid runs and its return value is ignored; advancing then depends on ws_Flag. With
    ''' email disabled, ws_Flag is set and Finish is disabled, so the list can be viewed but not
    ''' sent from.
    ''' </summary>
    Private Sub btnTypetxtNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTypetxtNext.Click
        Try
            If wb_EmailEnabled = True Then
                ' The prompt fires only when both are empty; a subject with no body, or a body
                ' with no subject, goes to wf_Isvalid instead.
                If txtMsgText.Text = "" And txtSubject.Text = "" Then
                    If MessageBox.Show("You have not entered the subject & message , Do you wish to continue ? ", "Message not entered", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        Exit Sub
                    Else
                        ws_Flag = True
                        btnMailFinish.Enabled = False
                    End If
                Else
                    wf_Isvalid()
                End If
            Else
                ws_Flag = True
                btnMailFinish.Enabled = False
            End If
            ' The recipient list is built in this order: filter condition, table, grid styles,
            ' grid fill, then wp_SplitEmailID. The total is read from grdCustomerList only after
            ' all of them have run, and any error mark on txtMsgText is then cleared.
            If ws_Flag = True Then
                tabcontrolMail.TabPages.Insert(1, tabpageMailCustList)
                tabcontrolMail.TabPages.Remove(tabpageTypeText)
                lblTitle.Text = "Mail Customer List"
                wp_SetFilterCondition()
                wp_DataTable()
                wp_AddtableStylesForCustomerList()
                wp_FillCustomerGrid()
                wp_SplitEmailID()
                lblTotal.Text = "Total :" & grdCustomerList.Rows.Count & " Mail(s)"
                errProvider.SetError(txtMsgText, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnTypetxtClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTypetxtClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both check and uncheck, so the Checked test limits the work to the
    ''' button that became selected. Plain-text mode clears both the HTML path and the body and
    ''' enables typing.
    ''' </summary>
    Private Sub rdbtnText_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbtnText.CheckedChanged
        Try
            If rdbtnText.Checked = True Then
                txtHtmlFilePath.Enabled = False
                btnHTMLFileBrowse.Enabled = False
                txtHtmlFilePath.Text = ""
                txtMsgText.Text = ""
                txtMsgText.Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' HTML mode locks and clears the typed body and enables the path box and browse button; any
    ''' path already in txtHtmlFilePath is left as it is.
    ''' </summary>
    Private Sub rdbtnHTML_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdbtnHTML.CheckedChanged
        Try
            If rdbtnHTML.Checked = True Then
                txtMsgText.Enabled = False
                txtHtmlFilePath.Enabled = True
                btnHTMLFileBrowse.Enabled = True
                txtMsgText.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The wait cursor is restored after the Try block, so it returns to the arrow even when the
    ''' dialog or the file read throws and the Catch reports it. A new dialog is created on each
    ''' click, so FileName is empty when the user cancels and nothing is read. Otherwise the chosen
    ''' path is stored and passed to wp_ReadHTML_File.
    ''' </summary>
    Private Sub btnHTMLFileBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnHTMLFileBrowse.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim objOpenFile As New OpenFileDialog
            errProvider.SetError(txtMsgText, "")
            objOpenFile.Filter = "HTML Files|*.html;*.htm"
            objOpenFile.ShowDialog()
            If objOpenFile.FileName <> "" Then
                txtHtmlFilePath.Text = objOpenFile.FileName.ToString()
                wp_ReadHTML_File(txtHtmlFilePath.Text)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Same dialog pattern as the HTML browse but with no type filter; only the path is stored in
    ''' txtAttachFileBrowse, and the file is not read here.
    ''' </summary>
    Private Sub btnAttachBrowse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAttachBrowse.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim objOpenFile As New OpenFileDialog
            objOpenFile.Filter = "All files(*.*)|*.*"
            objOpenFile.ShowDialog()
            If objOpenFile.FileName <> "" Then
                txtAttachFileBrowse.Text = objOpenFile.FileName.ToString()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Back from the customer list to the mail-text page.
    ''' </summary>
    Private Sub btnSMSPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMailPrevious.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageTypeText)
            tabcontrolMail.TabPages.Remove(tabpageMailCustList)
            lblTitle.Text = "Mail Text"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Free-trial licenses stop here with a message, before any page change. Otherwise the row
    ''' check is made on dt_CustomerGrid, not on grdCustomerList. With at least one row, the final
    ''' page is shown and styled, DoEvents lets the new page and title repaint, and wp_SendMail then
    ''' runs inside this click handler.
    ''' </summary>
    Private Sub btnSMSFinish_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMailFinish.Click
        Try
            ' If in Trial Mode- Send Mail option is disabled
            If lg_LicenseType = eLicenseType.Free_Trial Then
                MsgBox("E-Mail option is not avaliable in Trial Edition." & vbCrLf & _
                "E-Mail option would be enabled on purchase of license" & vbCrLf & _
                "Contact Galbetia or mail us at sales@galbetia.example for more details", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                Exit Sub
            End If
            If dt_CustomerGrid.Rows.Count > 0 Then
                tabcontrolMail.TabPages.Insert(1, tabpageMail)
                tabcontrolMail.TabPages.Remove(tabpageMailCustList)
                lblTitle.Text = "Mail"
                wp_AddTableStylesForFinalCustomerList()
                System.Windows.Forms.Application.DoEvents()
                wp_SendMail()
            Else
                MsgBox("No data available.", MsgBoxStyle.Information, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSMSClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMailClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' wp_RemoveCustomerGrid runs first, so the total counts the grid after the removal.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            wp_RemoveCustomerGrid()
            lblTotal.Text = "Total :" & grdCustomerList.Rows.Count & " Mail(s)"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Returning to the customer list blanks the grand total, success and failure labels, so counts
    ''' from the final page are not still in them when it is shown again.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            tabcontrolMail.TabPages.Insert(1, tabpageMailCustList)
            tabcontrolMail.TabPages.Remove(tabpageMail)
            lblTitle.Text = "Mail Customer List"
            lblGtotalCount.Text = ""
            lblSuccessCount.Text = ""
            lblFailCount.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSendMail_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Loads the enquiry types: active usrChild rows whose parent is eUsrParent.EnquiryType, with
    ''' the active flag written by ClsValueParser.BooleanValue. A "*Not Defined*" row with ID 0 is
    ''' added after the fill, so it becomes the last row of dt_EnquiryTypeMain.
    ''' </summary>
    Private Sub wp_FillTypeofEnquiry()
        Try
            Dim strSQLstring As String
            strSQLstring = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & eUsrParent.EnquiryType & ""
            strSQLstring = strSQLstring & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            clsDataStore.Access.FillStatement(strSQLstring, dt_EnquiryTypeMain)
            lstboxTypeFrom.DataSource = dt_EnquiryTypeMain
            Dim dr As DataRow = dt_EnquiryTypeMain.NewRow
            dr("usrcName") = "*Not Defined*"
            dr("usrcID") = 0
            dt_EnquiryTypeMain.Rows.Add(dr)
            lstboxTypeFrom.DisplayMember = "usrcName"
            lstboxTypeFrom.ValueMember = "usrcID"

            ' The always-false 1 <> 1 condition matches no row, so this fill brings back no data
            ' for dt_EnquiryTypeSelect, and the selected list starts empty.
            strSQLstring = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID=" & eUsrParent.EnquiryType & " AND 1 <> 1"
            clsDataStore.Access.FillStatement(strSQLstring, dt_EnquiryTypeSelect)
            lstboxTypeTo.DataSource = dt_EnquiryTypeSelect
            lstboxTypeTo.DisplayMember = "usrcName"
            lstboxTypeTo.ValueMember = "usrcID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for sources, this time ordered by name. The "*Not Defined*" row is added after
    ''' the sorted fill, so it sits at the end of dt_SourceMain rather than in name order.
    ''' </summary>
    Private Sub wp_FillSourceofEnquiry()
        Try
            Dim strSQLstring As String
            strSQLstring = "SELECT usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.Source & ""
            strSQLstring = strSQLstring & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
            clsDataStore.Access.FillStatement(strSQLstring, dt_SourceMain)
            lstboxSourceFrom.DataSource = dt_SourceMain
            Dim dr As DataRow = dt_SourceMain.NewRow
            dr("usrcName") = "*Not Defined*"
            dr("usrcID") = 0
            dt_SourceMain.Rows.Add(dr)
            lstboxSourceFrom.DisplayMember = "usrcName"
            lstboxSourceFrom.ValueMember = "usrcID"

            ' Again 1 <> 1 returns no rows, giving an empty selected-source list; the ORDER BY has
            ' nothing to sort.
            strSQLstring = "select usrcID, usrcName from usrChild Where usrpID =" & eUsrParent.Source & " AND 1 <> 1 ORDER BY usrcName ASC"
            clsDataStore.Access.FillStatement(strSQLstring, dt_SourceSelect)
            lstboxSourceTo.DataSource = dt_SourceSelect
            lstboxSourceTo.DisplayMember = "usrcName"
            lstboxSourceTo.ValueMember = "usrcID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
