' Handles the button clicks of a multi-step SMS wizard built on one tab control, plus an Excel
' export of the customer list. Each step change inserts the target page at position 1 and then
' removes the current page, so only one step page sits at that position at any time. The paired
' Main and Select tables hold the unchosen and chosen items for regions, products, enquiry types,
' sources and customer types, and every move between them copies the rows and then deletes or
' clears them at the source. The text step builds the customer grid through a fixed sequence of
' wp_ routines. The finish step then sends from that grid after checking the SMS flag, the license
' type and the row count.
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies every unselected region into the selected table, then empties the unselected table.
    ''' AcceptChanges runs on the destination table only, so the loop over the source rows can keep
    ''' enumerating.
    ''' </summary>
    Private Sub btnAdd_ALL_RegionTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_ALL_RegionTo.Click
        Try
            Dim dr, drMain As DataRow
            For Each drMain In dt_CustomerRegionMain.Rows
                dr = dt_CustomerRegionSelect.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_CustomerRegionSelect.Rows.Add(dr)
                dt_CustomerRegionSelect.AcceptChanges()
            Next
            ' The source is cleared only after the loop, because removing rows while For Each
            ' walks the same collection would break the enumeration.
            dt_CustomerRegionMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the highlighted region from the selected list back to the unselected table. The new
    ''' row comes from the destination table's NewRow, so its columns match that table, but the row
    ''' is attached only by Rows.Add at the end.
    ''' </summary>
    Private Sub btnRemoveRegionTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveRegionTo.Click
        Dim dr As DataRow = dt_CustomerRegionMain.NewRow()
        Try
            ' The guard skips the move when the list is empty. The list's SelectedIndex is then
            ' used as a row index into dt_CustomerRegionSelect, so this relies on the list showing
            ' that table's rows in the same order.
            If lstboxRegionTo.Items.Count > 0 Then
                ' Text and SelectedValue are read before the Delete below, because removing the
                ' row can change what the list reports as selected.
                dr("usrcName") = lstboxRegionTo.Text
                dr("usrcID") = lstboxRegionTo.SelectedValue
                dt_CustomerRegionSelect.Rows(lstboxRegionTo.SelectedIndex).Delete()
                ' AcceptChanges turns the Delete into a physical removal, so the remaining rows
                ' shift down and stay aligned with the list indices for the next click.
                dt_CustomerRegionSelect.AcceptChanges()
                dt_CustomerRegionMain.Rows.Add(dr)
                dt_CustomerRegionMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the add-all handler: every selected region is copied back to the unselected
    ''' table, then the selected table is cleared.
    ''' </summary>
    Private Sub btnRemove_ALL_RegionTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_RegionTo.Click
        Try
            Dim dr, drMain As DataRow
            For Each drMain In dt_CustomerRegionSelect.Rows
                dr = dt_CustomerRegionMain.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_CustomerRegionMain.Rows.Add(dr)
                dt_CustomerRegionMain.AcceptChanges()
            Next
            dt_CustomerRegionSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves from the product step to the message-text step and refreshes the character counter.
    ''' For example, a 45-character message shows "45/160".
    ''' </summary>
    Private Sub btnProdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdNext.Click
        Try
            ' Inserting before removing keeps the control from being left without a step page at
            ' position 1 in between.
            tabcontrolSms.TabPages.Insert(1, tabpageTypeText)
            tabcontrolSms.TabPages.Remove(tabpageProductDetails)
            lblTitle.Text = "SMS Text"
            If txtSMSContain.TextLength > 0 Then
                lblCount.Text = Len(Me.txtSMSContain.Text) & "/" & "160"
            Else
                lblCount.Text = "0/160"
            End If
            txtSMSContain.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Steps back from the products page to the customer details page, using the same
    ''' insert-then-remove order.
    ''' </summary>
    Private Sub btnProdPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdPrevious.Click
        Try
            tabcontrolSms.TabPages.Insert(1, tabpageCustomerDetails)
            tabcontrolSms.TabPages.Remove(tabpageProductDetails)
            lblTitle.Text = "Customer Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' All close buttons route through wp_Exit, so any exit handling lives in that one routine.
    ''' </summary>
    Private Sub btnProdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnProdClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Moves the highlighted product from the unselected list to the selected table. It reads the
    ''' list's text and value first, then deletes by the list's index and accepts the change so the
    ''' list and table indices stay aligned.
    ''' </summary>
    Private Sub btnAddProductTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddProductTo.Click
        Dim dr As DataRow = dt_ProductListSelect.NewRow()
        Try
            If lstProductFrom.Items.Count > 0 Then
                dr("ProdName") = lstProductFrom.Text
                dr("ProdID") = lstProductFrom.SelectedValue
                dt_ProductListMain.Rows(lstProductFrom.SelectedIndex).Delete()
                dt_ProductListMain.AcceptChanges()
                dt_ProductListSelect.Rows.Add(dr)
                dt_ProductListSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Copies every unselected product into the selected table, then clears the source after the
    ''' loop finishes.
    ''' </summary>
    Private Sub btnAdd_ALL_ProductTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_ALL_ProductTo.Click
        Try
            Dim dr, drMain As DataRow
            For Each drMain In dt_ProductListMain.Rows
                dr = dt_ProductListSelect.NewRow()
                dr("ProdName") = drMain("ProdName")
                dr("ProdID") = drMain("ProdID")
                dt_ProductListSelect.Rows.Add(dr)
                dt_ProductListSelect.AcceptChanges()
            Next
            dt_ProductListMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the highlighted product back from the selected list to the unselected table. As with
    ''' regions, the list index is treated as a row index into dt_ProductListSelect.
    ''' </summary>
    Private Sub btnRemoveProductTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveProductTo.Click
        Dim dr As DataRow = dt_ProductListMain.NewRow()
        Try
            If lstProductTo.Items.Count > 0 Then
                dr("ProdName") = lstProductTo.Text
                dr("ProdID") = lstProductTo.SelectedValue
                dt_ProductListSelect.Rows(lstProductTo.SelectedIndex).Delete()
                dt_ProductListSelect.AcceptChanges()
                dt_ProductListMain.Rows.Add(dr)
                dt_ProductListMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns every selected product to the unselected table, then clears the selected table.
    ''' </summary>
    Private Sub btnRemove_ALL_ProductTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_ProductTo.Click
        Try
            Dim dr, drMain As DataRow
            For Each drMain In dt_ProductListSelect.Rows
                dr = dt_ProductListMain.NewRow()
                dr("ProdName") = drMain("ProdName")
                dr("ProdID") = drMain("ProdID")
                dt_ProductListMain.Rows.Add(dr)
                dt_ProductListMain.AcceptChanges()
            Next
            dt_ProductListSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Steps back from the message-text page to the products page.
    ''' </summary>
    Private Sub btnTypetxtPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTypetxtPrevious.Click
        Try
            tabcontrolSms.TabPages.Insert(1, tabpageProductDetails)
            tabcontrolSms.TabPages.Remove(tabpageTypeText)
            lblTitle.Text = "Product List"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Validates the message before building the customer list. With SMS enabled, an empty text
    ''' asks for confirmation, and continuing disables Finish. A text over 160 characters also asks
    ''' for confirmation; for example, 170 characters prompts, and No leaves the wizard on this
    ''' step. With SMS disabled, Finish is disabled without any prompt.
    ''' </summary>
    Private Sub btnTypetxtNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTypetxtNext.Click
        Try
            If wb_SMSenabled = True Then
                If txtSMSContain.Text = "" Then
                    If MessageBox.Show("You have not entered the message, Do you wish to continue ? ", "Message not entered", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    End If
                    Me.btnSMSFinish.Enabled = False
                ElseIf Len(txtSMSContain.Text) > 160 Then
                    Dim answer As Long
                    ' MsgBox returns a MsgBoxResult, which is stored in a Long and compared
                    ' against vbNo, so only an explicit No stops the step.
                    answer = MsgBox("SMS Text Exceeds 160 characters" & vbCrLf & "Do you wish to continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
                    If answer = vbNo Then
                        Exit Sub
                    End If
                End If
            Else
                Me.btnSMSFinish.Enabled = False
            End If
            ' Page switching happens before the grid is built, so the customer list page is
            ' already in place when its grid is filled.
            tabcontrolSms.TabPages.Insert(1, tabpageSMSCustList)
            tabcontrolSms.TabPages.Remove(tabpageTypeText)
            lblTitle.Text = "SMS Customer List"
            ' The filter condition is set first, then the data table, the grid styles, the grid
            ' fill and the mobile-number split are called in that order. The total below is read
            ' only after the whole sequence, so it counts the filled grid.
            wp_SetFilterCondition()
            wp_DataTable()
            wp_AddtableStylesForCustomerList()
            wp_FillCustomerGrid()
            wp_SplitMobileNo()
            lblTotal.Text = "Total :" & grdCustomerList.Rows.Count & " SMS"
            ' An empty string clears any error icon that errProvider shows on the message box.
            errProvider.SetError(txtSMSContain, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnTypetxtClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTypetxtClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Steps back from the customer list to the message-text page.
    ''' </summary>
    Private Sub btnSMSPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSPrevious.Click
        Try
            tabcontrolSms.TabPages.Insert(1, tabpageTypeText)
            tabcontrolSms.TabPages.Remove(tabpageSMSCustList)
            lblTitle.Text = "Type Text"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' When SMS is not enabled, Finish closes the form instead of sending. License type 1 shows the
    ''' trial message and stops. Otherwise sending goes ahead only if dt_CustomerGrid has rows.
    ''' </summary>
    Private Sub btnSMSFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSFinish.Click
        Try
            ' The Else branch means the license check runs only when SMS is enabled. The closing
            ' path exits before it is reached.
            If wb_SMSenabled = False Then
                Me.Close()
                Exit Sub
            Else

                If lg_LicenseType = 1 Then
                    MsgBox("SMS option is not avaliable in Trial Edition." + Chr(13) + _
                 Chr(10) + "SMS option would be enabled on purchase of license" + Chr(13) + _
                 Chr(10) + "Contact Galbetia or mail us at " + _
                 "sales@galbetia.com" + " for more details", _
                 MsgBoxStyle.Critical, "SalesTracker")
                    Exit Sub
                End If
            End If

            ' The row count of dt_CustomerGrid decides whether to send, not the grid control's own
            ' rows.
            If dt_CustomerGrid.Rows.Count > 0 Then

                tabcontrolSms.TabPages.Insert(1, tabpageSMS)
                tabcontrolSms.TabPages.Remove(tabpageSMSCustList)
                lblTitle.Text = "Send SMS"
                wp_AddTableStylesForFinalCustomerList()
                ' DoEvents processes pending window messages, so the newly inserted send page and
                ' its styled list can paint before wp_SendSMS runs on the UI thread.
                Application.DoEvents()
                wp_SendSMS()

            Else
                MsgBox("No data available.", MsgBoxStyle.Information, "SalesTracker")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSMSClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSMSClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' After wp_RemoveCustomerGrid changes the list, the total label is recomputed from the grid's
    ''' current row count.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try
            wp_RemoveCustomerGrid()
            lblTotal.Text = "Total :" & grdCustomerList.Rows.Count & " SMS"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns from the send page to the customer list and blanks the total, success and failure
    ''' count labels, so a later send starts with empty figures.
    ''' </summary>
    Private Sub btnPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        Try
            tabcontrolSms.TabPages.Insert(1, tabpageSMSCustList)
            tabcontrolSms.TabPages.Remove(tabpageSMS)
            lblTitle.Text = "SMS Customer List"
            lblGtotalCount.Text = ""
            lblSuccessCount.Text = ""
            lblFailCount.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Checking "all" disables the picking panel and moves every selected enquiry type back to the
    ''' unselected table, leaving the selection empty. Unchecking only re-enables the panel and
    ''' restores nothing. Unlike the button handlers, this one has no Try block.
    ''' </summary>
    Private Sub chkboxAllType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxAllType.CheckedChanged
        If chkboxAllType.Checked = True Then       'Enquiry type section
            panelEnqType.Enabled = False
            Dim dr, drMain As DataRow
            For Each drMain In dt_EnquiryTypeSelect.Rows
                dr = dt_EnquiryTypeMain.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_EnquiryTypeMain.Rows.Add(dr)
                dt_EnquiryTypeMain.AcceptChanges()
            Next
            dt_EnquiryTypeSelect.Clear()
        ElseIf chkboxAllType.Checked = False Then
            panelEnqType.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for enquiry sources: checking returns all selected sources to the unselected
    ''' table and locks the panel, and unchecking only unlocks it.
    ''' </summary>
    Private Sub chkboxAllSource_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxAllSource.CheckedChanged
        If chkboxAllSource.Checked = True Then       'Enquiry Source section
            panelEnqSource.Enabled = False
            Dim dr, drMain As DataRow
            For Each drMain In dt_SourceSelect.Rows
                dr = dt_SourceMain.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_SourceMain.Rows.Add(dr)
                dt_SourceMain.AcceptChanges()
            Next
            dt_SourceSelect.Clear()
        ElseIf chkboxAllSource.Checked = False Then
            panelEnqSource.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for customer types, using the same two columns as the other lookup tables.
    ''' </summary>
    Private Sub chkboxAllCustType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxAllCustType.CheckedChanged
        If chkboxAllCustType.Checked = True Then       'Customer Type Section
            panelCustType.Enabled = False
            Dim dr, drMain As DataRow
            For Each drMain In dt_CustomerTypeSelect.Rows
                dr = dt_CustomerTypeMain.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_CustomerTypeMain.Rows.Add(dr)
                dt_CustomerTypeMain.AcceptChanges()
            Next
            dt_CustomerTypeSelect.Clear()
        ElseIf chkboxAllCustType.Checked = False Then
            panelCustType.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for regions. It empties dt_CustomerRegionSelect, which the region add and
    ''' remove buttons also work on.
    ''' </summary>
    Private Sub chkboxAllRegion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxAllRegion.CheckedChanged
        If chkboxAllRegion.Checked = True Then       'Customer Region Section
            panelCustRegion.Enabled = False
            Dim dr, drMain As DataRow
            For Each drMain In dt_CustomerRegionSelect.Rows
                dr = dt_CustomerRegionMain.NewRow()
                dr("usrcName") = drMain("usrcName")
                dr("usrcID") = drMain("usrcID")
                dt_CustomerRegionMain.Rows.Add(dr)
                dt_CustomerRegionMain.AcceptChanges()
            Next
            dt_CustomerRegionSelect.Clear()
        ElseIf chkboxAllRegion.Checked = False Then
            panelCustRegion.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for products, using the ProdName and ProdID columns.
    ''' </summary>
    Private Sub chkboxAllProduct_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkboxAllProduct.CheckedChanged
        If chkboxAllProduct.Checked = True Then       'Product Section
            panelProduct.Enabled = False
            Dim dr, drMain As DataRow
            For Each drMain In dt_ProductListSelect.Rows
                dr = dt_ProductListMain.NewRow()
                dr("ProdName") = drMain("ProdName")
                dr("ProdID") = drMain("ProdID")
                dt_ProductListMain.Rows.Add(dr)
                dt_ProductListMain.AcceptChanges()
            Next
            dt_ProductListSelect.Clear()
        ElseIf chkboxAllProduct.Checked = False Then
            panelProduct.Enabled = True
        End If
    End Sub

    Private Sub picContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picContinue.Click
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tabpageTypeText_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabpageTypeText.Click

    End Sub

    ''' <summary>
    ''' Exports the customer list to an .xls file under C:\Temp\SalesTracker and opens it. The wait
    ''' cursor is reset after the Try block, so it is restored after success and after a caught
    ''' error alike.
    ''' </summary>
    Private Sub pbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbExport.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim rtnName As String
            Dim str_Date As String
            Dim str_Time As String
            Dim str_File As String
            Dim str_FileName As String
            'Exports all data in Grid to Excel
            uegbExcel.DataSource = grdCustomerList.DataSource
            ' The four hidden columns are left out of the export. Each lookup by key raises an
            ' error, shown in a message box, if the data source has no such column.
            uegbExcel.DisplayLayout.Bands(0).Columns("select").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("IsDeleted").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("Status").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("Message").Hidden = True
            ' This early exit skips the final cursor reset, so it restores the arrow itself before
            ' leaving.
            If uegbExcel.Rows.Count = 0 Then Me.Cursor = Cursors.Arrow : Exit Sub
            str_Date = System.DateTime.Now().ToShortDateString()
            str_Time = System.DateTime.Now().ToLongTimeString()
            rtnName = "SMS"
            ' "/" and ":" are not allowed in Windows file names, so the culture-formatted date and
            ' time have them replaced with underscores.
            str_Date = str_Date.Replace("/", "_")
            str_Time = str_Time.Replace(":", "_")
            str_File = "C:\Temp\SalesTracker"
            ' CreateDirectory also creates any missing parent folders, so the export works on a
            ' machine with no C:\Temp.
            If Not System.IO.Directory.Exists(str_File) Then
                System.IO.Directory.CreateDirectory(str_File)
            End If

            ' Produces a name of the form ST_SMS_date_time.xls. The time part, to the second,
            ' keeps repeated exports apart.
            str_FileName = str_File & "\" & "ST_" & rtnName & "_" & str_Date & "_" & str_Time & ".xls"
            ExcelExportReport.Export(uegbExcel, str_FileName)
            ' The file name is shown before opening so the user knows where the file was saved,
            ' even if opening it fails.
            MsgBox("Data exported to Excel !" & (" Filename: " & str_FileName), MsgBoxStyle.Information, "Export Report")
            wp_OpenExcelDoc(str_FileName)
            str_Date = Nothing
            str_Time = Nothing
            str_FileName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the exported file with the application the operating system associates with its
    ''' extension. Errors are shown in a message box, not thrown to the caller.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim myProcess As New Process
            Dim myProcessStartInfo As New ProcessStartInfo
            myProcessStartInfo.FileName = File
            ' UseShellExecute must be True to start a document rather than an executable. The
            ' maximized window style is a request that the opening application may ignore.
            myProcessStartInfo.UseShellExecute = True
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            myProcess.StartInfo = myProcessStartInfo
            ' Process.Start can return Nothing when no new process is started, for example when an
            ' already running application takes the file, hence the check before Dispose.
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(myProcessStartInfo)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            ' myProcess is never started itself; only the StartInfo it carries is used for the
            ' launch above.
            myProcess.Dispose()
            myProcessStartInfo = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tabpageSMSCustList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabpageSMSCustList.Click

    End Sub
End Class
