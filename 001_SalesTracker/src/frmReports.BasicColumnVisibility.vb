' Hides report-specific columns in the first band of the report grid, based on which report node
' is selected in the tree view. The single method reads the selected node's Tag as a report id.
' For a fixed set of ids it resets band 0, then hides a per-id list of column keys. The reset has
' to run before any hiding, or it could clear the hides just applied. Any exception is shown in a
' message box instead of being rethrown, and the wait cursor covers the whole run.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works on band 0 of ultragrdReports as it stands when called, so the grid's columns for the
    ''' selected report must already exist. Ids in neither Select Case leave the layout untouched.
    ''' </summary>
    Private Sub wp_HideGridColumn_Basic()

        ' The cursor goes back to Arrow after the Try block. The Catch swallows the exception, so
        ' an error in the body still reaches the reset.
        Me.Cursor = Cursors.WaitCursor
        ' Declared as String even though the ids are compared against numeric Case values. The
        ' comparisons below convert this text to a number, so a Tag of "1101" matches Case 1101.
        Dim sReportId As String

        Try
            ' The Object Tag is assigned to a String implicitly. If no node is selected, or the
            ' Tag cannot be read, the exception is caught and reported, and no column is hidden.
            sReportId = Me.tvReports.SelectedNode.Tag

            ' This first pass only chooses which reports get their band reset. It is kept apart
            ' from the hiding pass so the reset always happens before any Hidden flag is set.
            Select Case sReportId

                ' Every id that has a hide list below appears here too, so each hide list is
                ' applied to a freshly reset band. 1004 and 1601 are reset here but have no hide
                ' case, so their grids show every column of band 0. Non-numeric text compared with
                ' these values throws, which the Catch reports.
                Case 1001, 1003, 1004, 1101, 1103, 1104, 1201, 1202, _
                     1501, 1502, 150301, 150302, 1601
                    ' Reset clears the band's earlier settings. Hides left by a previously shown
                    ' report therefore don't carry over, and each report starts from default
                    ' visibility before its own list is applied.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Reset()

            End Select

            ' Second pass: set Hidden on named keys for the same report id. If one lookup fails
            ' with an exception, every later line in that case is skipped and those columns stay
            ' visible.
            Select Case sReportId
                ' Report 1001 hides three columns and leaves the rest of band 0 visible.
                Case 1001
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Monthly Target").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Coordinator").Hidden = True

                ' Report 1003 hides three columns: Type, HSN Code and Unit.
                Case 1003
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("HSN Code").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True

                ' Report 1101 hides fifteen columns. "Refferred By" is used exactly as spelled,
                ' because the keys must match the grid's column keys.
                Case 1101
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Report 1103 hides ten columns, including Brand and Model, which appear in this
                ' list but not in 1101's.
                Case 1103
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Model").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True

                ' Report 1104 hides eighteen columns: 1101's list without Team, plus Next Follow
                ' Up Date, Next Follow Up Notes, Assigned To and Closure.
                Case 1104
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Notes").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Assigned To").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Report 1201 hides fourteen columns, including both Follow Up Time and Next
                ' Follow Up Time.
                Case 1201
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Follow Up Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True

                ' Report 1202 hides fourteen columns. Compared with 1201, it keeps Follow Up Time
                ' and Website visible and hides Tentative Closure and Refferred By instead.
                Case 1202
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Report 1501 hides nineteen columns, including the payment group (Payment Date,
                ' Payment Mode, Bank Name, Cheque Number, Amount Paid, Payment Notes) and
                ' Incentive. Here the key is "Referred By", unlike the "Refferred By" used for the
                ' 11xx and 12xx reports.
                Case 1501
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True

                ' Report 1502 hides fourteen columns. Compared with 1501, it keeps the payment
                ' columns and Incentive visible and hides Brand and Model instead.
                Case 1502
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Model").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True

                ' Report 150301 hides twenty columns. These are close to 1501's, but the cheque
                ' column's key is "Cheque No" and Closure is hidden as well.
                Case 150301
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Report 150302 hides fourteen columns. These are the same fourteen keys as 1502,
                ' listed in a different order.
                Case 150302
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Model").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True

            End Select

        Catch ex As System.Exception
            ' Shows only the exception text and then continues, so the grid is left with whatever
            ' reset or hides ran before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' Runs on both the success and the caught-error paths. It restores the Arrow cursor rather
        ' than whatever cursor the form had before the method started.
        Me.Cursor = Cursors.Arrow

    End Sub

End Class
