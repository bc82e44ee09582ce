' Runs the Send SMS wizard form. It shows one wizard page at a time by inserting the next page
' into the tab control and removing the current one. It lets the user move enquiry types, sources,
' customer types and regions between paired tables of available and chosen values.
' wp_SetFilterCondition then reads the chosen tables, unless the matching All box is checked, and
' joins their first-column values into comma-separated strings held in form fields. Load fills the
' lists, strips the named wizard pages, checks every All box and then applies edition and SMS
' settings, so the filters start unrestricted.
#Region " Imports "

Imports PririLio
Imports Microsoft.Office.Interop


#End Region

Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form


#Region " Functions - SMS - Class "

    ''' <summary>
    ''' Builds the five ws_*Selection filter strings from the chosen DataTables. For each category
    ''' whose All box is unchecked and whose "to" list shows any items, each row's first column is
    ''' appended with a trailing comma, and the last comma is then cut off. For example, rows
    ''' holding 3 and 7 give "3,", then "3,7,", then "3,7". An empty string results both when All is
    ''' checked and when nothing was chosen. ws_EnquiryDate is cleared here but not set again in
    ''' this method.
    ''' </summary>
    Private Sub wp_SetFilterCondition()

        Try

            ' Every field is reset first, so a repeated call starts fresh instead of appending to
            ' the previous result.
            ws_EnquiryDate = String.Empty
            ws_EnquiryTypeSelection = String.Empty
            ws_SourceSelection = String.Empty
            ws_CustTypeSelection = String.Empty
            ws_RegionSelection = String.Empty
            ws_ProductSelection = String.Empty

            '/*-----------------Type Selection-------------------*/

            If chkboxAllType.Checked = False Then
                ' The list box count only decides whether the loop runs; the values come from the
                ' rows of dt_EnquiryTypeSelect, so the list and that table are expected to hold
                ' the same entries.
                If lstboxTypeTo.Items.Count > 0 Then
                    Dim l_typeTo As DataRow
                    For Each l_typeTo In dt_EnquiryTypeSelect.Rows
                        ws_EnquiryTypeSelection = ws_EnquiryTypeSelection & l_typeTo.Item(0).ToString & ","
                    Next
                End If
                ' Drops the one trailing comma the loop leaves. Len is 0 when nothing was
                ' appended, so Substring is never called with a length of -1.
                If Len(ws_EnquiryTypeSelection) > 0 Then
                    ws_EnquiryTypeSelection = ws_EnquiryTypeSelection.Substring(0, Len(ws_EnquiryTypeSelection) - 1)
                End If
            ElseIf chkboxAllType.Checked Then
                ws_EnquiryTypeSelection = String.Empty
            End If
            '/*-----------------Source Selection-------------------*/
            If chkboxAllSource.Checked = False Then
                ' Same pattern as the type selection, reading dt_SourceSelect but gated by the
                ' count of lstboxSourceTo.
                If lstboxSourceTo.Items.Count > 0 Then
                    Dim l_sourceto As DataRow
                    For Each l_sourceto In dt_SourceSelect.Rows
                        ws_SourceSelection = ws_SourceSelection & l_sourceto.Item(0).ToString & ","
                    Next
                End If
                If Len(ws_SourceSelection) > 0 Then
                    ws_SourceSelection = ws_SourceSelection.Substring(0, Len(ws_SourceSelection) - 1)
                End If

            ElseIf chkboxAllSource.Checked Then
                ws_SourceSelection = String.Empty
            End If

            '/*-----------------CustomerType Selection-------------------*/

            If chkboxAllCustType.Checked = False Then
                ' Same pattern again, reading dt_CustomerTypeSelect and gated by lstboxCustTypeTo.
                If lstboxCustTypeTo.Items.Count > 0 Then
                    Dim l_custTypeTo As DataRow
                    For Each l_custTypeTo In dt_CustomerTypeSelect.Rows
                        ws_CustTypeSelection = ws_CustTypeSelection & l_custTypeTo.Item(0).ToString & ","
                    Next
                End If
                If Len(ws_CustTypeSelection) > 0 Then
                    ws_CustTypeSelection = ws_CustTypeSelection.Substring(0, Len(ws_CustTypeSelection) - 1)
                End If
            ElseIf chkboxAllCustType.Checked Then
                ws_CustTypeSelection = String.Empty
            End If
            '/*-----------------Region Selection-------------------*/
            If chkboxAllRegion.Checked = False Then
                ' Region values come from dt_CustomerRegionSelect, gated by lstboxRegionTo.
                If lstboxRegionTo.Items.Count > 0 Then
                    Dim l_regionTo As DataRow
                    For Each l_regionTo In dt_CustomerRegionSelect.Rows
                        ws_RegionSelection = ws_RegionSelection & l_regionTo.Item(0).ToString & ","
                    Next

                End If
                If Len(ws_RegionSelection) > 0 Then
                    ws_RegionSelection = ws_RegionSelection.Substring(0, Len(ws_RegionSelection) - 1)
                End If
            ElseIf chkboxAllRegion.Checked Then
                ws_RegionSelection = String.Empty
            End If

            '/*-----------------Product Selection-------------------*/

            If chkboxAllProduct.Checked = False Then
                If lstProductTo.Items.Count > 0 Then
                    Dim l_productDetail As DataRow
                    For Each l_productDetail In dt_ProductListSelect.Rows
                        ws_ProductSelection = ws_ProductSelection & l_productDetail.Item(0).ToString & ","
                    Next
                End If
                ' Len cannot be negative, so the <> 0 test here acts the same as the > 0 test used
                ' for the other categories.
                If Len(ws_ProductSelection) <> 0 Then
                    ws_ProductSelection = ws_ProductSelection.Substring(0, Len(ws_ProductSelection) - 1)
                End If
            ElseIf chkboxAllProduct.Checked Then
                ws_ProductSelection = String.Empty
            End If

        Catch ex As Exception
            ' A failure is only reported. Strings built before the error keep their values, and
            ' those not yet reached stay empty.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Re-applies the form title on every client-size change, with the wait cursor shown meanwhile.
    ''' The cursor is restored even when gp_SetFormTitle throws, because the exception is caught
    ''' before the reset.
    ''' </summary>
    Private Sub frmSendSMS_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Call gp_SetFormTitle(Me, "Send SMS")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSendSMS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
    End Sub


    Private Sub frmSendSMS_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' The negative offsets place the tab control's left and top edges outside the form,
            ' cutting off its top strip, so pages change only through the wizard's Next and
            ' Previous buttons.
            tabcontrolSms.Location = New Point(-5, -40)
            ' Each step inserts the next page and removes the shown one. Mono's TabControl then
            ' selects the inserted page without showing it, so it is shown here.
            AddHandler tabcontrolSms.ControlRemoved, Sub() If tabcontrolSms.SelectedTab IsNot Nothing Then tabcontrolSms.SelectedTab.Show()

            ' For license types other than 1 and 4, both date pickers are capped at one year after
            ' the license expiry. For types 1 and 4 the existing MaxDate stays. If CDate cannot
            ' convert ExpiryDate, the Catch shows the message and the rest of loading, including
            ' the list fills, is skipped.
            If lg_LicenseType <> 4 And lg_LicenseType <> 1 Then
                dtpFromDt.MaxDate = DateAdd(DateInterval.Year, 1, CDate(og_License.ExpiryDate))
                dtpToDate.MaxDate = DateAdd(DateInterval.Year, 1, CDate(og_License.ExpiryDate))
            End If

            Me.Icon = My.Resources.GalbetiaLogo
            wp_FillCustomerType()
            wp_FillCustomerRegion()
            wp_FillSourceofEnquiry()
            wp_FillTypeofEnquiry()
            wp_FillProduct()
            ' These six pages are taken out of the control but remain as form fields, and the Next
            ' and Previous handlers insert them again. tabpageIntro is not removed here.
            tabcontrolSms.TabPages.Remove(tabpageEnqiryDetails)
            tabcontrolSms.TabPages.Remove(tabpageCustomerDetails)
            tabcontrolSms.TabPages.Remove(tabpageProductDetails)
            tabcontrolSms.TabPages.Remove(tabpageSMSCustList)
            tabcontrolSms.TabPages.Remove(tabpageTypeText)
            tabcontrolSms.TabPages.Remove(tabpageSMS)
            lblTitle.Text = ""
            dtpFromDt.Checked = False
            dtpToDate.Checked = False

            ' All five All boxes start checked, so wp_SetFilterCondition yields empty selections
            ' until the user unchecks one.
            chkboxAllCustType.Checked = True
            chkboxAllProduct.Checked = True
            chkboxAllRegion.Checked = True
            chkboxAllSource.Checked = True
            chkboxAllType.Checked = True

            ' Edition and SMS settings are applied last, once the lists, pages and defaults above
            ' are in place.
            wp_SetControlEdition()
            wp_LoadSMSsetting()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub frmSendSMS_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the ObjectForm.ObjFrmSendSms reference as this form closes, so that field no
            ' longer points at it.
            ObjectForm.ObjFrmSendSms = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtSMSContain_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSMSContain.LostFocus
        ' Whenever the message box loses focus, focus is forced to the Next button of the text
        ' page, whatever control the user moved to.
        btnTypetxtNext.Focus()
    End Sub

    Private Sub txtSMSContain_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSMSContain.TextChanged
        Try
            ' Shows the length against 160. For example, 45 characters display "45/160". The count
            ' is only displayed; longer text is neither cut nor blocked here.
            lblCount.Text = CStr(Len(txtSMSContain.Text)) + "/160"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub btnEnquiryPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiryPrevious.Click
        Try
            ' Insert(1, ...) needs at least one page already in the control. The new page goes in
            ' before the current one is removed, so the control still holds a page when the
            ' ControlRemoved handler runs.
            tabcontrolSms.TabPages.Insert(1, tabpageIntro)
            tabcontrolSms.TabPages.Remove(tabpageEnqiryDetails)
            lblTitle.Text = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub btnEnquiryClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiryClose.Click
        Try
            ' Me.Close raises frmSendSMS_Closing, which clears the shared ObjectForm reference.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnEnquiryNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnquiryNext.Click
        Try

            ' Moves forward from enquiry details to customer details. lblTitle names the page now
            ' shown, while going back to the intro in the previous handler blanks it.
            tabcontrolSms.TabPages.Insert(1, tabpageCustomerDetails)
            tabcontrolSms.TabPages.Remove(tabpageEnqiryDetails)
            lblTitle.Text = "Customer Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves every available enquiry type into the chosen table. New rows are made from
    ''' dt_EnquiryTypeSelect and filled with usrcName and usrcID, because a DataRow cannot be added
    ''' to a table other than its own.
    ''' </summary>
    Private Sub btnAddALLTotypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddALLTotypeto.Click
        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_EnquiryTypeMain.Rows
                l_newDatarowEnquiryType = dt_EnquiryTypeSelect.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_EnquiryTypeSelect.Rows.Add(l_newDatarowEnquiryType)
                dt_EnquiryTypeSelect.AcceptChanges()
            Next
            ' The source table is cleared only after the loop, because changing
            ' dt_EnquiryTypeMain.Rows while For Each walks it would throw.
            dt_EnquiryTypeMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected enquiry type from the available list to the chosen one. The new row takes
    ''' the list box's displayed text and SelectedValue. SelectedIndex is used directly as a row
    ''' index into dt_EnquiryTypeMain, so the list must show that table's rows in the same order.
    ''' </summary>
    Private Sub btnAddTotypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTotypeto.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_EnquiryTypeSelect.NewRow

        Try
            ' With an empty list the button does nothing.
            If lstboxTypeFrom.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxTypeFrom.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxTypeFrom.SelectedValue
                dt_EnquiryTypeMain.Rows(lstboxTypeFrom.SelectedIndex).Delete()
                ' AcceptChanges turns the Delete into a real removal, so the table's row indices
                ' line up with the list box again for the next click.
                dt_EnquiryTypeMain.AcceptChanges()
                dt_EnquiryTypeSelect.Rows.Add(l_NewDatarowEnquiry)
                dt_EnquiryTypeSelect.AcceptChanges()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of add-all: copies every chosen enquiry type back into dt_EnquiryTypeMain, then
    ''' clears the chosen table after the loop for the same enumeration reason.
    ''' </summary>
    Private Sub btnRemove_ALL_Fromtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_Fromtypeto.Click
        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_EnquiryTypeSelect.Rows
                l_newDatarowEnquiryType = dt_EnquiryTypeMain.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_EnquiryTypeMain.Rows.Add(l_newDatarowEnquiryType)
                dt_EnquiryTypeMain.AcceptChanges()
            Next

            dt_EnquiryTypeSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reverse of the single move: the row at lstboxTypeTo.SelectedIndex in dt_EnquiryTypeSelect is
    ''' deleted and re-created at the end of dt_EnquiryTypeMain. The value therefore returns to the
    ''' end of the available list rather than to its first position.
    ''' </summary>
    Private Sub btnRemove_Fromtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_Fromtypeto.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_EnquiryTypeMain.NewRow

        Try
            If lstboxTypeTo.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxTypeTo.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxTypeTo.SelectedValue
                dt_EnquiryTypeSelect.Rows(lstboxTypeTo.SelectedIndex).Delete()
                dt_EnquiryTypeSelect.AcceptChanges()
                dt_EnquiryTypeMain.Rows.Add(l_NewDatarowEnquiry)
                dt_EnquiryTypeMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single move for sources, from dt_SourceMain to dt_SourceSelect, relying on lstboxSourceFrom
    ''' listing dt_SourceMain rows in table order.
    ''' </summary>
    Private Sub btnAddToSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToSourceto.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_SourceSelect.NewRow

        Try
            If lstboxSourceFrom.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxSourceFrom.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxSourceFrom.SelectedValue
                dt_SourceMain.Rows(lstboxSourceFrom.SelectedIndex).Delete()
                dt_SourceMain.AcceptChanges()
                dt_SourceSelect.Rows.Add(l_NewDatarowEnquiry)
                dt_SourceSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Add-all for sources: copies each dt_SourceMain row into a new dt_SourceSelect row, then
    ''' empties dt_SourceMain once enumeration is finished.
    ''' </summary>
    Private Sub btnAdd_ALLToSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_ALLToSourceto.Click
        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_SourceMain.Rows
                l_newDatarowEnquiryType = dt_SourceSelect.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_SourceSelect.Rows.Add(l_newDatarowEnquiryType)
                dt_SourceSelect.AcceptChanges()
            Next

            dt_SourceMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected chosen source back to dt_SourceMain, indexing dt_SourceSelect by
    ''' lstboxSourceTo.SelectedIndex.
    ''' </summary>
    Private Sub btnRemoveFromSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveFromSourceto.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_SourceMain.NewRow

        Try
            If lstboxSourceTo.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxSourceTo.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxSourceTo.SelectedValue
                dt_SourceSelect.Rows(lstboxSourceTo.SelectedIndex).Delete()
                dt_SourceSelect.AcceptChanges()
                dt_SourceMain.Rows.Add(l_NewDatarowEnquiry)
                dt_SourceMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns every chosen source to dt_SourceMain, clearing dt_SourceSelect only after the loop.
    ''' </summary>
    Private Sub btnRemove_ALL_FromSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_FromSourceto.Click
        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_SourceSelect.Rows
                l_newDatarowEnquiryType = dt_SourceMain.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_SourceMain.Rows.Add(l_newDatarowEnquiryType)
                dt_SourceMain.AcceptChanges()
            Next

            dt_SourceSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnCustPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustPrevious.Click
        Try
            ' Steps back from customer details to enquiry details, inserting before removing as in
            ' the other navigation handlers.
            tabcontrolSms.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolSms.TabPages.Remove(tabpageCustomerDetails)
            lblTitle.Text = "Enquiry Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub btnCustNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustNext.Click
        Try
            ' Steps forward from customer details to product details.
            tabcontrolSms.TabPages.Insert(1, tabpageProductDetails)
            tabcontrolSms.TabPages.Remove(tabpageCustomerDetails)
            lblTitle.Text = "Product Details"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnCustclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCustclose.Click
        Try
            ' Unlike btnEnquiryClose, this button closes through wp_Exit rather than calling
            ' Me.Close directly.
            Call wp_Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single move for customer types. SelectedIndex of lstboxCustTypeFrom is taken as the row
    ''' index in dt_CustomerTypeMain, so both must keep the same order.
    ''' </summary>
    Private Sub btnAddCusttypeTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCusttypeTo.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_CustomerTypeSelect.NewRow

        Try
            If lstboxCustTypeFrom.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxCustTypeFrom.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxCustTypeFrom.SelectedValue
                dt_CustomerTypeMain.Rows(lstboxCustTypeFrom.SelectedIndex).Delete()
                dt_CustomerTypeMain.AcceptChanges()
                dt_CustomerTypeSelect.Rows.Add(l_NewDatarowEnquiry)
                dt_CustomerTypeSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Add-all for customer types: every dt_CustomerTypeMain row is copied into a new
    ''' dt_CustomerTypeSelect row, and the source is cleared after the loop.
    ''' </summary>
    Private Sub btnAdd_All_CusttypeTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd_All_CusttypeTo.Click

        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_CustomerTypeMain.Rows
                l_newDatarowEnquiryType = dt_CustomerTypeSelect.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_CustomerTypeSelect.Rows.Add(l_newDatarowEnquiryType)
                dt_CustomerTypeSelect.AcceptChanges()
            Next

            dt_CustomerTypeMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the selected chosen customer type back to the end of dt_CustomerTypeMain.
    ''' </summary>
    Private Sub btnRemoveCusttypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveCusttypeto.Click
        Dim l_NewDatarowEnquiry As DataRow = dt_CustomerTypeMain.NewRow

        Try
            If lstboxCustTypeTo.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxCustTypeTo.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxCustTypeTo.SelectedValue
                dt_CustomerTypeSelect.Rows(lstboxCustTypeTo.SelectedIndex).Delete()
                dt_CustomerTypeSelect.AcceptChanges()
                dt_CustomerTypeMain.Rows.Add(l_NewDatarowEnquiry)
                dt_CustomerTypeMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns all chosen customer types to dt_CustomerTypeMain, then empties
    ''' dt_CustomerTypeSelect.
    ''' </summary>
    Private Sub btnRemove_ALL_Custtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove_ALL_Custtypeto.Click
        Try

            Dim l_datarowEnquiry As DataRow
            Dim l_newDatarowEnquiryType As DataRow
            For Each l_datarowEnquiry In dt_CustomerTypeSelect.Rows
                l_newDatarowEnquiryType = dt_CustomerTypeMain.NewRow
                l_newDatarowEnquiryType.Item("usrcName") = l_datarowEnquiry.Item("usrcName")
                l_newDatarowEnquiryType.Item("usrcID") = l_datarowEnquiry.Item("usrcID")
                dt_CustomerTypeMain.Rows.Add(l_newDatarowEnquiryType)
                dt_CustomerTypeMain.AcceptChanges()
            Next

            dt_CustomerTypeSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single move for regions from dt_CustomerRegionMain to dt_CustomerRegionSelect. Like the
    ''' other single moves, the new row is created before the Try block, and the displayed text and
    ''' SelectedValue of lstboxRegionFrom supply its name and ID.
    ''' </summary>
    Private Sub btnAddRegionTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddRegionTo.Click

        Dim l_NewDatarowEnquiry As DataRow = dt_CustomerRegionSelect.NewRow

        Try
            If lstboxRegionFrom.Items.Count > 0 Then
                l_NewDatarowEnquiry.Item("usrcName") = lstboxRegionFrom.Text
                l_NewDatarowEnquiry.Item("usrcID") = lstboxRegionFrom.SelectedValue
                dt_CustomerRegionMain.Rows(lstboxRegionFrom.SelectedIndex).Delete()
                ' Committing the delete before adding keeps dt_CustomerRegionMain indices matching
                ' lstboxRegionFrom for the next move.
                dt_CustomerRegionMain.AcceptChanges()
                dt_CustomerRegionSelect.Rows.Add(l_NewDatarowEnquiry)
                dt_CustomerRegionSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


End Class
