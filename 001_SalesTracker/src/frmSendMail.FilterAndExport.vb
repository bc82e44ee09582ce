' Drives the wizard's filter and export steps over tables and strings shared across the form. The
' "all" checkboxes move any picked rows from a selection table back to its main table and lock
' that panel. wp_SetFilterCondition then turns each selection table into a comma-separated list,
' left empty when "all" is checked or nothing is picked. wp_SplitEmailID rebuilds the customer
' grid table with one address per row. Export binds the customer list to a second grid, writes a
' time-stamped .xls and opens it through the shell, while two navigation handlers replace the
' intro tab with the enquiry details tab.
Partial Public Class frmSendMail
    Inherits System.Windows.Forms.Form

    Private Sub wp_SplitEmailID()
        '************************************
        'Note: It may contain more than one email in email field (Without blank space)
        'Each email is seprated by , or ;
        '************************************
        Dim dt_BackupDataTable As New DataTable
        ' Copy takes both schema and rows, so the loop can read the backup while the original is
        ' cleared and refilled; reading and adding to the same table would change the rows being
        ' walked.
        dt_BackupDataTable = dt_CustomerGrid.Copy
        dt_CustomerGrid.Clear()
        Try
            For Each row As DataRow In dt_BackupDataTable.Rows
                Dim arrMailOfCust() As String = Split(row("E-MailID").ToString, ",")
                For i As Integer = 0 To arrMailOfCust.Length - 1
                    Dim arrMails() As String = Split(arrMailOfCust(i), ";")
                    For j As Integer = 0 To arrMails.Length - 1
                        Dim drEmailMail As DataRow = dt_CustomerGrid.NewRow
                        ' Empty pieces from a trailing or doubled separator, or from an empty
                        ' address field, are skipped. The created row is then never added.
                        If arrMails(j) <> "" Then
                            ' Only Name, Contact Person and the single address are carried over;
                            ' any other columns of the new row keep their defaults.
                            drEmailMail.Item("Name") = row.Item("Name")
                            drEmailMail.Item("Contact Person") = row.Item("Contact Person")
                            drEmailMail.Item("E-MailID") = arrMails(j)
                            dt_CustomerGrid.Rows.Add(drEmailMail)
                            ' Marks the added row as unchanged, so the rebuilt table holds no
                            ' pending additions.
                            dt_CustomerGrid.AcceptChanges()
                        End If
                    Next
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetFilterCondition()
        'Setting filter conditons before applying filter on master & child table
        Try
            ' The date filter is only reset here and nothing in this method fills it.
            ws_EnquiryDate = String.Empty
            ws_EnquiryTypeSelection = String.Empty
            ws_SourceSelection = String.Empty
            ws_CustTypeSelection = String.Empty
            ws_RegionSelection = String.Empty
            ws_ProductSelection = String.Empty

            If chkboxAllType.Checked = False Then
                ' The list box count only gates the loop; the values come from the selection
                ' table's first column.
                If lstboxTypeTo.Items.Count > 0 Then
                    For Each drEnqType As DataRow In dt_EnquiryTypeSelect.Rows
                        ws_EnquiryTypeSelection += drEnqType.Item(0).ToString + ","
                    Next
                End If
                ' Drops the trailing comma. For example, rows holding 3 and 7 build "3,7," and
                ' this trims it to "3,7"; with no rows the string stays empty and is not touched,
                ' so Substring never gets a length of -1.
                If Len(ws_EnquiryTypeSelection) > 0 Then
                    ws_EnquiryTypeSelection = ws_EnquiryTypeSelection.Substring(0, Len(ws_EnquiryTypeSelection) - 1)
                End If
            ElseIf chkboxAllType.Checked = True Then
                ws_EnquiryTypeSelection = String.Empty
            End If

            If chkboxAllSource.Checked = False Then
                If lstboxSourceTo.Items.Count > 0 Then
                    For Each drSource As DataRow In dt_SourceSelect.Rows
                        ws_SourceSelection += drSource.Item(0).ToString + ","
                    Next
                End If
                If Len(ws_SourceSelection) > 0 Then
                    ws_SourceSelection = ws_SourceSelection.Substring(0, Len(ws_SourceSelection) - 1)
                End If
            ElseIf chkboxAllSource.Checked = True Then
                ws_SourceSelection = String.Empty
            End If

            If chkboxAllCustType.Checked = False Then
                If lstboxCustTypeTo.Items.Count > 0 Then
                    For Each drCustType As DataRow In dt_CustomerTypeSelect.Rows
                        ws_CustTypeSelection += drCustType.Item(0).ToString + ","
                    Next
                End If
                If Len(ws_CustTypeSelection) > 0 Then
                    ws_CustTypeSelection = ws_CustTypeSelection.Substring(0, Len(ws_CustTypeSelection) - 1)
                End If
            ElseIf chkboxAllCustType.Checked = True Then
                ws_CustTypeSelection = String.Empty
            End If

            If chkboxAllRegion.Checked = False Then
                If lstboxRegionTo.Items.Count > 0 Then
                    For Each drRegion As DataRow In dt_CustomerRegionSelect.Rows
                        ws_RegionSelection += drRegion.Item(0).ToString + ","
                    Next
                End If
                If Len(ws_RegionSelection) > 0 Then
                    ws_RegionSelection = ws_RegionSelection.Substring(0, Len(ws_RegionSelection) - 1)
                End If
            ElseIf chkboxAllRegion.Checked = True Then
                ws_RegionSelection = String.Empty
            End If

            If chkboxAllProduct.Checked = False Then
                If lstProductTo.Items.Count > 0 Then
                    For Each drProduct As DataRow In dt_ProductListSelect.Rows
                        ws_ProductSelection += drProduct.Item(0).ToString + ","
                    Next
                End If
                ' Same trim as the other lists; Len never returns a negative number, so <> 0 acts
                ' like > 0.
                If Len(ws_ProductSelection) <> 0 Then
                    ws_ProductSelection = ws_ProductSelection.Substring(0, Len(ws_ProductSelection) - 1)
                End If
            ElseIf chkboxAllProduct.Checked = True Then
                ws_ProductSelection = String.Empty
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Checking "all" returns every picked product to the main list and empties the selection, so
    ''' the filter built later stays empty for this category. Unchecking only re-enables the panel,
    ''' and items have to be picked again.
    ''' </summary>
    Private Sub chkboxAllProduct_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkboxAllProduct.CheckedChanged
        If chkboxAllProduct.Checked = True Then
            panelProduct.Enabled = False
            For Each dr As DataRow In dt_ProductListSelect.Rows
                Dim drProduct As DataRow = dt_ProductListMain.NewRow
                drProduct.Item("ProdName") = dr.Item("ProdName")
                drProduct.Item("ProdID") = dr.Item("ProdID")
                ' Each returned row is accepted at once, so the main table records no pending
                ' changes.
                dt_ProductListMain.Rows.Add(drProduct)
                dt_ProductListMain.AcceptChanges()
            Next
            ' Cleared after the loop ends, because removing rows while iterating them would break
            ' the For Each.
            dt_ProductListSelect.Clear()
        ElseIf chkboxAllProduct.Checked = False Then
            panelProduct.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Same move-back pattern as the product handler, using the usrcName/usrcID columns.
    ''' </summary>
    Private Sub chkboxAllCustType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkboxAllCustType.CheckedChanged
        If chkboxAllCustType.Checked = True Then
            panelCustType.Enabled = False
            For Each dr As DataRow In dt_CustomerTypeSelect.Rows
                Dim drCustType As DataRow = dt_CustomerTypeMain.NewRow
                drCustType.Item("usrcName") = dr.Item("usrcName")
                drCustType.Item("usrcID") = dr.Item("usrcID")
                dt_CustomerTypeMain.Rows.Add(drCustType)
                dt_CustomerTypeMain.AcceptChanges()
            Next
            dt_CustomerTypeSelect.Clear()
        ElseIf chkboxAllCustType.Checked = False Then
            panelCustType.Enabled = True
        End If
    End Sub

    Private Sub chkboxAllRegion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkboxAllRegion.CheckedChanged
        If chkboxAllRegion.Checked = True Then
            panelCustRegion.Enabled = False
            For Each dr As DataRow In dt_CustomerRegionSelect.Rows
                Dim drRegion As DataRow = dt_CustomerRegionMain.NewRow
                drRegion.Item("usrcName") = dr.Item("usrcName")
                drRegion.Item("usrcID") = dr.Item("usrcID")
                dt_CustomerRegionMain.Rows.Add(drRegion)
                dt_CustomerRegionMain.AcceptChanges()
            Next
            dt_CustomerRegionSelect.Clear()
        ElseIf chkboxAllRegion.Checked = False Then
            panelCustRegion.Enabled = True
        End If
    End Sub

    Private Sub chkboxAllType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkboxAllType.CheckedChanged
        If chkboxAllType.Checked = True Then
            panelEnqType.Enabled = False
            For Each dr As DataRow In dt_EnquiryTypeSelect.Rows
                Dim drEnqType As DataRow = dt_EnquiryTypeMain.NewRow
                drEnqType.Item("usrcName") = dr.Item("usrcName")
                drEnqType.Item("usrcID") = dr.Item("usrcID")
                dt_EnquiryTypeMain.Rows.Add(drEnqType)
                dt_EnquiryTypeMain.AcceptChanges()
            Next
            dt_EnquiryTypeSelect.Clear()
        ElseIf chkboxAllType.Checked = False Then
            panelEnqType.Enabled = True
        End If
    End Sub

    Private Sub chkboxAllSource_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkboxAllSource.CheckedChanged
        If chkboxAllSource.Checked = True Then
            panelEnqSource.Enabled = False
            For Each dr As DataRow In dt_SourceSelect.Rows
                Dim drSource As DataRow = dt_SourceMain.NewRow
                drSource.Item("usrcName") = dr.Item("usrcName")
                drSource.Item("usrcID") = dr.Item("usrcID")
                dt_SourceMain.Rows.Add(drSource)
                dt_SourceMain.AcceptChanges()
            Next
            dt_SourceSelect.Clear()
        ElseIf chkboxAllSource.Checked = False Then
            panelEnqSource.Enabled = True
        End If
    End Sub

    Private Sub picContinue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picContinue.Click
        Try
            ' Inserting at index 1 before removing the intro tab keeps the tab control from being
            ' empty. Once the intro is removed, the details tab sits at index 0.
            tabcontrolMail.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolMail.TabPages.Remove(tabpageIntro)
            lblTitle.Text = "Enquiry Details"
            Me.BackColor = Color.White
            lblTitle.BackColor = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub pbExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbExport.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sOrderDate As String
            Dim sOrderTime As String
            Dim sStrFileName As String
            Dim sFileName As String
            Dim sTemp As String

            ' The export grid shares the customer list's data source, so it shows the same rows,
            ' and the columns below are hidden only in this grid's layout.
            uegbExcel.DataSource = grdCustomerList.DataSource

            ' Each named column must exist in band 0; if one is missing, the lookup throws and the
            ' catch block reports it.
            uegbExcel.DisplayLayout.Bands(0).Columns("select").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("IsDeleted").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("Status").Hidden = True
            uegbExcel.DisplayLayout.Bands(0).Columns("Message").Hidden = True

            If uegbExcel.Rows.Count = 0 Then
                Me.Cursor = Cursors.Arrow
                ' Exit Try jumps past the catch, so the cursor reset after End Try still runs for
                ' an empty list.
                Exit Try
            End If

            sOrderDate = DateTime.Now.ToShortDateString
            sOrderTime = DateTime.Now.ToLongTimeString
            sStrFileName = "Email"

            ' "/" would act as a folder separator and ":" is not allowed in Windows file names, so
            ' both become "_". For example, a time of 14:05:09 becomes 14_05_09. The exact text
            ' follows the machine's culture settings.
            sOrderDate = sOrderDate.Replace("/", "_")
            sOrderTime = sOrderTime.Replace(":", "_")
            sTemp = "C:\Temp\SalesTracker"

            ' CreateDirectory also creates any missing parent folders, so a single call is enough.
            If (System.IO.Directory.Exists(sTemp) = False) Then
                System.IO.Directory.CreateDirectory(sTemp)
            End If

            sFileName = sTemp + "\ST_" + sStrFileName + "_" + sOrderDate + "_" + sOrderTime + ".xls"

            ' If the export throws, the message and opening steps are skipped and the catch
            ' reports the error.
            ExcelExportReport.Export(Me.uegbExcel, sFileName)
            MsgBox("Data exported to Excel !" + " Filename: " + sFileName, MsgBoxStyle.Information, "Export Report")
            ' Opened only after the user dismisses the confirmation box.
            wp_OpenExcelDoc(sFileName)

            sOrderDate = Nothing
            sOrderTime = Nothing
            sFileName = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim Proc As New System.Diagnostics.Process()
            Dim ExcelStartInfo As New System.Diagnostics.ProcessStartInfo

            ExcelStartInfo.FileName = File
            ' Shell execution lets Windows open the .xls with whatever program is registered for
            ' that extension, instead of running the file itself.
            ExcelStartInfo.UseShellExecute = True
            ExcelStartInfo.WindowStyle = ProcessWindowStyle.Maximized

            Proc.StartInfo = ExcelStartInfo
            ' Start can return Nothing when no new process is created, for example when an already
            ' running program takes the file, hence the check. Disposing the handle releases it
            ' and does not close the spreadsheet.
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(ExcelStartInfo)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()

            Proc.Dispose()
            ExcelStartInfo = Nothing

            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnEmailNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmailNext.Click
        Try
            ' With email not configured, the user can still go on to filter and export. Answering
            ' No stays on the intro tab; answering Yes disables subject, message text and the
            ' finish button, so nothing can be sent.
            If wb_EmailEnabled = False Then
                Dim iButtonClicked As Long
                iButtonClicked = MsgBox("Email Not Configured " & vbCrLf & "Contact System Admin or Galbetia.com" & vbCrLf & "Do you wish to continue ?" & vbCrLf & vbCrLf, MsgBoxStyle.Critical + MsgBoxStyle.YesNo, "SalesTracker")
                ' MsgBox returns a MsgBoxResult, which is compared with vbNo after being widened
                ' to Long.
                If iButtonClicked = vbNo Then Exit Sub
                txtSubject.Enabled = False
                txtMsgText.Enabled = False
                btnMailFinish.Enabled = False
            End If
            ' Same tab swap as picContinue_Click, reached only when email is enabled or the user
            ' chose to continue.
            tabcontrolMail.TabPages.Insert(1, tabpageEnqiryDetails)
            tabcontrolMail.TabPages.Remove(tabpageIntro)
            lblTitle.Text = "Enquiry Details"
            Me.BackColor = Color.White
            lblTitle.BackColor = Color.White
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
