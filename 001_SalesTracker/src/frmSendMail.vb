' Drives a step-by-step form for composing a customer mail: the load handler removes every step
' page except the intro, and each Next or Previous button inserts the target page and removes the
' shown one. For enquiry type, source of enquiry and customer type, the user moves items between a
' pair of DataTables ("Main" holds what is available, "Select" what is chosen). Each list box
' shows one of these tables, and rows are matched to list entries by position. Preview runs
' wf_Isvalid, which must set ws_Flag, and then builds an Outlook mail item from the subject, body
' and attachment fields.
Imports System
Imports System.Net.Mail
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Resources

Imports SalesTracker.clsApp.Utility.Mail

Partial Public Class frmSendMail
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads and writes wl_ModID directly, with no check on the value.
    ''' </summary>
    Public Property LoadMail() As Long
        Get
            Return wl_ModID
        End Get

        Set(ByVal l_FieldValue As Long)
            wl_ModID = l_FieldValue
        End Set

    End Property

    ''' <summary>
    ''' Sets the title again on every client size change, with a wait cursor while it runs; a
    ''' failure only shows a message.
    ''' </summary>
    Private Sub frmSendMail_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            gp_SetFormTitle(Me, "Send Mail")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSendMail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            ' Fixes the starting size; the relocation in wp_SetControlEdition assumes this layout.
            Me.Height = 628
            Me.Width = 701

            'For Setting Tabcontrol Location 
            tabcontrolMail.Location = New Point(-5, -40)
            ' Each step inserts the next page and removes the shown one. Mono's TabControl then
            ' selects the inserted page without showing it, so it is shown here.
            AddHandler tabcontrolMail.ControlRemoved, Sub() If tabcontrolMail.SelectedTab IsNot Nothing Then tabcontrolMail.SelectedTab.Show()

            ' Applies to every license type except 4 and 1: both date pickers are capped one year
            ' past the license expiry. If ExpiryDate does not convert with CDate, the exception
            ' skips the rest of the load and the Catch below shows it.
            If lg_LicenseType <> 4 And lg_LicenseType <> 1 Then
                dtpFromDt.MaxDate = DateAdd(DateInterval.Year, 1, CDate(og_License.ExpiryDate))
                dtpToDate.MaxDate = DateAdd(DateInterval.Year, 1, CDate(og_License.ExpiryDate))
            End If

            Me.Icon = My.Resources.GalbetiaLogo

            'Filling The List Box With DB value's
            Call wp_FillCustomerType() 'Fill Customer Type
            Call wp_FillCustomerRegion() 'Fill Customer Region
            Call wp_FillSourceofEnquiry() 'Fill Source of Enquiry
            Call wp_FillTypeofEnquiry() 'Fill Type of Enquiry
            Call wp_FillProduct() 'Fill Order Taken

            ' Removing the step pages leaves the intro page on its own. The removed page objects
            ' are kept by the form and inserted again later by the navigation handlers.
            tabcontrolMail.TabPages.Remove(tabpageEnqiryDetails)
            tabcontrolMail.TabPages.Remove(tabpageCustomerDetails)
            tabcontrolMail.TabPages.Remove(tabpageProductDetails)
            tabcontrolMail.TabPages.Remove(tabpageMailCustList)
            tabcontrolMail.TabPages.Remove(tabpageTypeText)
            tabcontrolMail.TabPages.Remove(tabpageMail)

            lblTitle.Text = ""
            ' Unchecked pickers start without a date value, so no date range is set by default.
            dtpFromDt.Checked = False
            dtpToDate.Checked = False

            ' Plain text is the default body format; it stays selected even when
            ' wp_SetControlEdition hides the format buttons.
            rdbtnText.Checked = True
            ' Every filter starts on its "All" option.
            chkboxAllCustType.Checked = True
            chkboxAllProduct.Checked = True
            chkboxAllRegion.Checked = True
            chkboxAllSource.Checked = True
            chkboxAllType.Checked = True

            ' Runs after the defaults above so that the edition layout is applied last.
            Call wp_SetControlEdition()

            ' Has its own Try block, so a failure in the mail settings shows its own message.
            wp_LoadMailSetting()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Copies IsEnable from a new Customer mail object into wb_EmailEnabled, the only state this
    ''' method leaves behind. The local reference is then dropped.
    ''' </summary>
    Private Sub wp_LoadMailSetting()
        Try

            Dim ol_mailCustomer As New clsApp.Utility.Mail.Customer()
            wb_EmailEnabled = ol_mailCustomer.IsEnable


            ol_mailCustomer = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub


    ''' <summary>
    ''' Only edition 4 changes the layout. It hides the body format, HTML file and attachment
    ''' controls, and hides the enquiry type filter. The message label and box move up into the
    ''' freed space, and the box grows to 385 pixels high. Every other edition keeps the designer
    ''' layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 4
                    lblBody.Visible = False
                    rdbtnText.Visible = False
                    rdbtnHTML.Visible = False
                    lblHTMLfile.Visible = False
                    txtHtmlFilePath.Visible = False
                    btnHTMLFileBrowse.Visible = False

                    lblAttachment.Visible = False
                    txtAttachFileBrowse.Visible = False
                    btnAttachBrowse.Visible = False

                    lblMsgText.Location = New Point(7, 124)
                    txtMsgText.Location = New Point(95, 121)
                    txtMsgText.Height = 385
                    chkboxAllType.Visible = False
                    panelEnqType.Visible = False

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the form reference held in ObjectForm when this form closes.
    ''' </summary>
    Private Sub frmSendMail_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

            ObjectForm.ObjFrmSendMail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    'Preview button Click
    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        Try
            ' The Outlook application is created before validation runs, so it exists even when
            ' the preview does not go ahead.
            Dim myOutlookApp As New Microsoft.Office.Interop.Outlook.Application
            Dim myMail As Microsoft.Office.Interop.Outlook.MailItem

            ' The result is read from ws_Flag, not from a return value; this line only has to run
            ' first.
            wf_Isvalid()
            If ws_Flag = True Then

                ' Item type 0 is a mail item in the Outlook object model, so the result can be
                ' used as a MailItem.
                myMail = myOutlookApp.CreateItem(0)
                ' The recipient is left empty, so the user fills it in the Outlook window that
                ' Display opens.
                myMail.To = ""
                myMail.Subject = txtSubject.Text


                ' HTML mode puts the raw text into HTMLBody, and text mode puts it into Body. If
                ' neither button is checked, the body stays empty.
                If rdbtnHTML.Checked = True Then
                    myMail.BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatHTML
                    myMail.HTMLBody = txtMsgText.Text
                ElseIf rdbtnText.Checked = True Then
                    myMail.BodyFormat = Microsoft.Office.Interop.Outlook.OlBodyFormat.olFormatPlain
                    myMail.Body = txtMsgText.Text
                End If

                ' An attachment is added only when the path box is not blank. A path Outlook
                ' cannot open raises an exception, which the Catch reports.
                If txtAttachFileBrowse.Text <> "" Then myMail.Attachments.Add(txtAttachFileBrowse.Text)

                ' Display only opens the item for the user; nothing is sent from here.
                myMail.Display()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub txtSubject_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubject.TextChanged
        Try
            ' Clears any error mark on the subject box as soon as its text changes.
            errProvider.SetError(txtSubject, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtHtmlFilePath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHtmlFilePath.TextChanged
        Try
            ' Same clearing as the subject box, for the HTML file path.
            errProvider.SetError(txtHtmlFilePath, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtMsgText_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMsgText.TextChanged
        Try
            ' Same clearing, for the message text.
            errProvider.SetError(txtMsgText, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnBegin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Index 1 places the next page after the intro page, so the intro page can then be
            ' removed and the new page remains.
            tabcontrolMail.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolMail.TabPages.Remove(tabpageIntro)

            lblTitle.Text = "Enquiry Details"

            ' The white back color on the form and title is set here and is not changed back by
            ' the Previous handler.
            Me.BackColor = Color.White
            lblTitle.BackColor = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    'Enquiry Type  : Move From PickList To PickList (SINGLE)
    Private Sub btnAddTotypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAddTotypeto.Click
        ' The new row is built from the target table's schema before the Try, so only usrcName and
        ' usrcID are copied across.
        Dim ldr_Row As DataRow = Nothing
        ldr_Row = dt_EnquiryTypeSelect.NewRow()
        Try
            ' This checks only that the list has items. With nothing selected, SelectedIndex is
            ' -1, and the Rows lookup throws an exception that the Catch reports.
            If lstboxTypeFrom.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxTypeFrom.Text
                ldr_Row("usrcID") = lstboxTypeFrom.SelectedValue
                ' The list index is used as the row index, which assumes the list shows the rows
                ' in table order. Delete only marks the row, and AcceptChanges removes it from the
                ' table. For example, with A, B and C shown and B selected, row 1 is removed,
                ' leaving A and C at indexes 0 and 1.
                dt_EnquiryTypeMain.Rows(lstboxTypeFrom.SelectedIndex).Delete()
                dt_EnquiryTypeMain.AcceptChanges()
                dt_EnquiryTypeSelect.Rows.Add(ldr_Row)
                dt_EnquiryTypeSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove From ListBox(SINGLE)
    Private Sub btnRemoveFromtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemoveFromtypeto.Click
        ' Reverse of the single add: the selected row leaves Select and is appended to the end of
        ' Main, so it does not return to its old position.
        Dim ldr_Row As Data.DataRow = Nothing
        ldr_Row = dt_EnquiryTypeMain.NewRow()

        Try
            If lstboxTypeTo.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxTypeTo.Text
                ldr_Row("usrcID") = lstboxTypeTo.SelectedValue

                dt_EnquiryTypeSelect.Rows(lstboxTypeTo.SelectedIndex).Delete()
                dt_EnquiryTypeSelect.AcceptChanges()

                dt_EnquiryTypeMain.Rows.Add(ldr_Row)
                dt_EnquiryTypeMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Add All To list box (MULTIPLE)
    Private Sub btnAdd_ALL_Totypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAdd_ALL_Totypeto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Each row is copied into Select, and all of Main is cleared after the loop. Main
            ' cannot be emptied inside the loop, because removing rows would break the For Each
            ' enumeration.
            For Each ldr_NewRow In dt_EnquiryTypeMain.Rows
                ldr_Row = dt_EnquiryTypeSelect.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_EnquiryTypeSelect.Rows.Add(ldr_Row)
                dt_EnquiryTypeSelect.AcceptChanges()
            Next

            ' Clear empties Main in one step. Each item is then in Select only, so repeated clicks
            ' do not create duplicates.
            dt_EnquiryTypeMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove All From ListBox (MULTIPLE)
    Private Sub btnRemove_ALL_Fromtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemove_ALL_Fromtypeto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Mirror of the add-all handler: copies every row back to Main, then empties Select.
            For Each ldr_NewRow In dt_EnquiryTypeSelect.Rows
                ldr_Row = dt_EnquiryTypeMain.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_EnquiryTypeMain.Rows.Add(ldr_Row)
                dt_EnquiryTypeMain.AcceptChanges()
            Next
            dt_EnquiryTypeSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    'Source Of Enquiry : Move From PickList To PickList (SINGLE)
    Private Sub btnAddToSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAddToSourceto.Click
        Dim ldr_Row As DataRow = Nothing
        ' Source of enquiry uses the same single-move steps as enquiry type, on the dt_SourceMain
        ' and dt_SourceSelect pair.
        ldr_Row = dt_SourceSelect.NewRow()
        Try
            If lstboxSourceFrom.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxSourceFrom.Text
                ldr_Row("usrcID") = lstboxSourceFrom.SelectedValue
                ' The same positional match applies here: lstboxSourceFrom must list the rows of
                ' dt_SourceMain in table order.
                dt_SourceMain.Rows(lstboxSourceFrom.SelectedIndex).Delete()
                dt_SourceMain.AcceptChanges()
                dt_SourceSelect.Rows.Add(ldr_Row)
                dt_SourceSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove From Source ListBox(SINGLE)
    Private Sub btnRemoveFromSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemoveFromSourceto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        ldr_Row = dt_SourceMain.NewRow()

        Try
            If lstboxSourceTo.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxSourceTo.Text
                ldr_Row("usrcID") = lstboxSourceTo.SelectedValue

                ' The selected row is removed from dt_SourceSelect by its list position and then
                ' appended to the end of dt_SourceMain.
                dt_SourceSelect.Rows(lstboxSourceTo.SelectedIndex).Delete()
                dt_SourceSelect.AcceptChanges()

                dt_SourceMain.Rows.Add(ldr_Row)
                dt_SourceMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Add All To Source Of Enquiry List box (MULTIPLE)
    Private Sub btnAdd_ALL_ToSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAdd_ALL_ToSourceto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Copies all available sources into Select, then clears Main once the loop has
            ' finished.
            For Each ldr_NewRow In dt_SourceMain.Rows
                ldr_Row = dt_SourceSelect.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_SourceSelect.Rows.Add(ldr_Row)
                dt_SourceSelect.AcceptChanges()
            Next

            dt_SourceMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove All From ListBox (MULTIPLE)
    Private Sub btnRemove_ALL_FromSourceto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemove_ALL_FromSourceto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Moves every chosen source back to Main, then clears Select.
            For Each ldr_NewRow In dt_SourceSelect.Rows
                ldr_Row = dt_SourceMain.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_SourceMain.Rows.Add(ldr_Row)
                dt_SourceMain.AcceptChanges()
            Next
            dt_SourceSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnEnquiryPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEnquiryPrevious.Click

        Try
            ' Going back inserts the intro page again and clears the title that the Begin step
            ' set.
            tabcontrolMail.TabPages.Insert(1, tabpageIntro)
            tabcontrolMail.TabPages.Remove(tabpageEnqiryDetails)
            lblTitle.Text = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnEnquiryNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEnquiryNext.Click

        Try
            ' Same insert-then-remove step, moving from enquiry details to customer details.
            tabcontrolMail.TabPages.Insert(1, tabpageCustomerDetails)
            tabcontrolMail.TabPages.Remove(tabpageEnqiryDetails)
            lblTitle.Text = "Customer Details"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnEnquiryClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEnquiryClose.Click

        Try
            ' Closing from this page raises the Closing handler above, which clears the ObjectForm
            ' reference.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    'Customer  Type : Move From PickList To PickList (SINGLE)
    Private Sub btnAddCusttypeTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAddCusttypeTo.Click
        Dim ldr_Row As DataRow = Nothing
        ' Customer type uses the same single-move steps, on the dt_CustomerTypeMain and
        ' dt_CustomerTypeSelect pair.
        ldr_Row = dt_CustomerTypeSelect.NewRow()
        Try
            If lstboxCustTypeFrom.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxCustTypeFrom.Text
                ldr_Row("usrcID") = lstboxCustTypeFrom.SelectedValue
                ' Relies on lstboxCustTypeFrom listing the rows of dt_CustomerTypeMain in table
                ' order, because the list index is used as the row index.
                dt_CustomerTypeMain.Rows(lstboxCustTypeFrom.SelectedIndex).Delete()
                dt_CustomerTypeMain.AcceptChanges()
                dt_CustomerTypeSelect.Rows.Add(ldr_Row)
                dt_CustomerTypeSelect.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove From ListBox(SINGLE)
    Private Sub btnRemoveCusttypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemoveCusttypeto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        ldr_Row = dt_CustomerTypeMain.NewRow()

        Try
            If lstboxCustTypeTo.Items.Count > 0 Then
                ldr_Row("usrcName") = lstboxCustTypeTo.Text
                ldr_Row("usrcID") = lstboxCustTypeTo.SelectedValue

                ' The selected row is removed from Select by its list position and then appended
                ' to Main.
                dt_CustomerTypeSelect.Rows(lstboxCustTypeTo.SelectedIndex).Delete()
                dt_CustomerTypeSelect.AcceptChanges()

                dt_CustomerTypeMain.Rows.Add(ldr_Row)
                dt_CustomerTypeMain.AcceptChanges()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Add All To list box (MULTIPLE)
    Private Sub btnAdd_All_CusttypeTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnAdd_All_CusttypeTo.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Copies every available customer type into Select, then clears Main after the loop.
            For Each ldr_NewRow In dt_CustomerTypeMain.Rows
                ldr_Row = dt_CustomerTypeSelect.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_CustomerTypeSelect.Rows.Add(ldr_Row)
                dt_CustomerTypeSelect.AcceptChanges()
            Next

            dt_CustomerTypeMain.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    'Remove All From ListBox (MULTIPLE)
    Private Sub btnRemove_ALL_Custtypeto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnRemove_ALL_Custtypeto.Click
        Dim ldr_Row As Data.DataRow = Nothing
        Dim ldr_NewRow As Data.DataRow = Nothing

        Try
            ' Returns every chosen customer type to Main, then empties Select.
            For Each ldr_NewRow In dt_CustomerTypeSelect.Rows
                ldr_Row = dt_CustomerTypeMain.NewRow()
                ldr_Row("usrcName") = ldr_NewRow("usrcName")
                ldr_Row("usrcID") = ldr_NewRow("usrcID")
                dt_CustomerTypeMain.Rows.Add(ldr_Row)
                dt_CustomerTypeMain.AcceptChanges()
            Next
            dt_CustomerTypeSelect.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
