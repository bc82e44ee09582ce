' Trims the reports grid to a short set of visible columns for the report whose tree node is
' selected, reading that node's Tag as the report code. The single method makes two passes over
' the same code. The first Select resets band 0 of ultragrdReports for some codes, and the second
' sets Hidden on a fixed list of column keys for each known code. It relies on form state set
' elsewhere: tvReports must have a selected node, and band 0 must already hold columns with the
' keys named here. Any exception is shown in a message box, and the cursor returns to the arrow on
' both the normal and the error path.
Imports PririLio.CRPEAuto
Imports System.Drawing.Printing
Imports ZipHelper
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports Microsoft.Office.Interop.Outlook
Partial Public Class frmReports

#Region "Methods"

    ''' <summary>
    ''' This method only ever hides columns and never sets Hidden back to False, so inside it the
    ''' only way a column becomes visible again is the Reset in the first pass.
    ''' </summary>
    Private Sub wp_HideGridColumn_Lite()
        ' The wait cursor is set before the Try so that the cursor reset after End Try follows
        ' both a normal finish and an error handled by the catch-all block.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim strNodeTag As String
            ' Tag is an Object and CStr turns it into text, which the Select Cases then compare
            ' against integer literals, so the tag must read as one of these numbers, e.g. "1501".
            ' If no node is selected, SelectedNode is Nothing and reading Tag throws. A
            ' non-numeric tag makes the comparison throw. Both errors land in the Catch.
            strNodeTag = CStr(tvReports.SelectedNode.Tag)

            ' Only these nine codes get a Reset. Codes 1102, 1104 and 1502 skip it, so for them
            ' any columns already hidden on band 0 stay hidden and the second pass only adds to
            ' them.
            Select Case strNodeTag
                Case 1001, 1003, 1101, 1103, 1201, 1202, 1501, 150301, 150302
                    ' Reset returns band 0 to its default layout. Keeping it in its own Select,
                    ' ahead of every Hidden assignment, ensures the reset for a code never runs
                    ' after that code's hides.
                    ultragrdReports.DisplayLayout.Bands(0).Reset()
            End Select

            'SHOW ONLY FEW COLUMNS AT FIRST SINCE IT MAKE SCREEN LENGTHY
            Select Case strNodeTag
                ' Each Case names column keys that must exist in band 0 exactly as spelled. If a
                ' lookup throws, every hide after it in that Case is skipped and the message box
                ' shows the error. A code listed in neither Select, e.g. 9999, falls through both
                ' and leaves the grid as it was.
                Case 1001
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Joining Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Leaving Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("IsActive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Monthly Target").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Coordinator").Hidden = True

                Case 1003
                    ultragrdReports.DisplayLayout.Bands(0).Columns("IsActive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("HSN Code").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True

                ' The key "Refferred By" is matched as written here and in 1201 and 1202, while
                ' 1501, 150301 and 150302 use "Referred By". Any key edit must follow the column
                ' name the grid actually holds for that report.
                Case 1101
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Last Follow Up Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True


                ' Worked case: tag "1102" matches nothing in the first Select, so there is no
                ' reset, and here only Customer and Team are hidden on top of whatever band 0
                ' already had hidden.
                Case 1102
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                ' Besides 1103, only 150302 also hides Brand and Model, so those two columns
                ' assume a data source that carries them.
                Case 1103
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Model").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True

                ' A single hide with no preceding reset, so the visible set for this code depends
                ' on the band's state before the call.
                Case 1104
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Both "Follow Up Time" and "Next Follow Up Time" are hidden here, along with
                ' "Follow Up History". These are keys that no case other than 1201 and 1202
                ' touches.
                Case 1201
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Follow Up Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Follow Up History").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True

                ' Unlike 1201, this list also hides "Notes", "Last Follow Up Notes" and "Tentative
                ' Closure".
                Case 1202

                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Last Follow Up Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True


                ' This is one of the two longest lists, at twenty-one keys, and it uses the key
                ' "Cheque Number". The payment-detail columns come first, so a missing one there
                ' stops all the lead columns after it from being hidden.
                Case 1501
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Won Amount").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True

                ' Only Team and Lead Type are hidden, and as with 1102 and 1104 there is no reset
                ' beforehand.
                Case 1502
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True

                ' This case follows the same key list as 1501 but uses "Cheque No" instead of
                ' "Cheque Number" and adds "Closure", giving twenty-two keys. Each spelling must
                ' match the columns of its own report.
                Case 150301
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Won Amount").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True


                ' "Source" is hidden twice in this list, and the second assignment changes nothing
                ' because Hidden is already True by then.
                Case 150302
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Source").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Model").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True

            End Select


        Catch ex As System.Exception
            ' Only the exception message is shown, with a critical icon and the "SalesTracker"
            ' title. The error is not rethrown, so the caller cannot tell that some columns may
            ' have stayed visible.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is set to Arrow rather than to whatever it was before the call, and this line
        ' runs both after a normal finish and after the Catch has shown its message.
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


End Class
