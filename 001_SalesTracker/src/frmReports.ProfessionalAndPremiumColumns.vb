' Hides report-specific columns in the first band of the reports grid, picked by the numeric Tag
' of the node selected in the reports tree. Each of the two procedures runs the same pattern: read
' the Tag, reset band 0 for known report nodes, then set Hidden on a fixed set of column keys for
' that node. Both share the form's tvReports selection and ultragrdReports layout, so they must
' run after the node is selected and the grid has columns for that report. They differ only in
' that the Premium variant also covers nodes 1204 and 1205. Any failure is caught, shown in a
' message box, and the cursor is then set back to the arrow.
Option Strict Off
Option Explicit On 

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Work Procedures - Visibility"
    ''' <summary>
    ''' Column hiding for the Professional variant, which knows no 1204 or 1205 node; for those two
    ''' nodes neither Select matches, so band 0 keeps whatever layout it already had.
    ''' </summary>
    Private Sub wp_HideGridColumn_Professional()
        ' The wait cursor stays up for the whole procedure, including while the error message box
        ' is open, because it is only set back at the end.
        Cursor = Cursors.WaitCursor
        Try
            Dim mNodeIndex As Long
            ' With Option Strict Off, the Object Tag is converted to Long at run time, so a Tag
            ' holding "1102" yields 1102. A non-numeric Tag or no selected node throws here, and
            ' the Catch shows the message before any column changes.
            mNodeIndex = tvReports.SelectedNode.Tag
            Select Case mNodeIndex
                ' Only these nodes get a reset. A Tag outside this list skips both the reset and
                ' every hide, leaving the previous report's column state in place.
                Case 1001, 1002, 1003, 1004, 1005, 1008, 100701, 100702, 1101, 1102, 1103, 1104, 1105, 1201, 1202, 1301, 1302, 1303, 1304, 1501, 1502, 150301, 150302, 1601, 1701
                    ' Reset returns band 0 to its default layout and clears the Hidden flags set
                    ' for an earlier report, so hides do not pile up across reports. It has to
                    ' come before the second Select, or the new hides would be wiped out.
                    ultragrdReports.DisplayLayout.Bands(0).Reset()
            End Select
            ' Nodes that are reset but have no Case here (1002, 1004, 1005, 1008, 100701, 100702,
            ' 1105, 1601, 1701) show every column. For example, Tag 1502 resets the band, then
            ' hides only Team and Lead Type.
            Select Case mNodeIndex
                Case 1001       '--target
                    ' Columns are looked up by their header key, so a renamed key breaks this
                    ' lookup. If a lookup throws, the hides after it in that Case are skipped and
                    ' the Catch shows the message.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Monthly Target").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Coordinator").Hidden = True
                Case 1003       '--customers
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("HSN Code").Hidden = True
                Case 1101       '--lead today
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1102       '--lead status
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1103       '--tentative closure
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 1104       '--lead notes
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                    ' Lead notes hides nine columns, the largest set among the lead reports, so
                    ' mainly the note text and lead identity remain visible.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Assigned To").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                Case 1201       '--proposed to customer
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 1202       '--proposed to team
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1301       '   --invoices generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1302       '   --challans generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True
                Case 1303       '   --fms generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1304       '   --users
                    ' The users report hides only Customer, and no Team column is touched for it.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                Case 1501       '   --collection sheet
                    ' The collection sheet hides Incentive, Team and Lead Type along with all six
                    ' payment-detail columns.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                Case 1502       '   --outstanding invoices
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 150301     '   --incentive not disbursed
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ' For incentive not disbursed, Closure is hidden as well as Incentive, while
                    ' the disbursed report (150302) keeps both visible.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 150302     '   --incentive disbursed
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
            End Select
        Catch ex As Exception
            ' Any exception from the tree or the grid ends up here. Column hides already applied
            ' before the failure stay in effect, so the grid can be left partly hidden.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' This runs after the Try block whether or not an error was caught, because the Catch
        ' swallows the exception and does not rethrow it.
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Column hiding for the Premium variant. It follows the same reset-then-hide steps as the
    ''' Professional one and adds the 1204 and 1205 nodes.
    ''' </summary>
    Private Sub wp_HideGridColumn_Premium()
        Cursor = Cursors.WaitCursor
        Try
            Dim mNodeIndex As Long
            ' The Tag is converted and fails in the same way as in the Professional procedure. A
            ' missing selection or a non-numeric Tag is caught before the band is touched.
            mNodeIndex = tvReports.SelectedNode.Tag
            Select Case mNodeIndex
                ' This list matches the Professional list plus 1204 and 1205, so those two nodes
                ' also start from a freshly reset band here.
                Case 1001, 1002, 1003, 1004, 1005, 1008, 100701, 100702, 1101, 1102, 1103, 1104, 1105, 1201, 1202, 1204, 1205, 1301, 1302, 1303, 1304, 1501, 1502, 150301, 150302, 1601, 1701
                    ' Reset must come before the hides below, or the hides for this node would be
                    ' undone and the previous node's hidden columns would show through.
                    ultragrdReports.DisplayLayout.Bands(0).Reset()
            End Select
            Select Case mNodeIndex
                Case 1001       '--target
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Monthly Target").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Coordinator").Hidden = True
                Case 1003       '--customers
                    ' The same three customer columns are hidden as in the Professional variant,
                    ' only in a different order. The order has no effect on the result.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("HSN Code").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True
                Case 1101       '--lead today
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1102       '--lead status
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1103       '--tentative closure
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 1104       '--lead notes
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Assigned To").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                Case 1201       '--proposed to customer
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 1202       '--proposed to team
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                ' Projects (1204) and manual (1205) hide the same two columns, Document Type and
                ' Team. Only Premium has Cases for these nodes.
                Case 1204       '   --projects
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Document Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1205       '   --manual
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Document Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1301       '   --invoices generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1302       '   --challans generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True
                Case 1303       '   --fms generated
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                Case 1304       '   --users
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                Case 1501       '   --collection sheet
                    ' The collection sheet hides the same nine columns as the Professional
                    ' variant. Lead Type is listed before Team here, which changes nothing.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                Case 1502       '   --outstanding invoices
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 150301     '   --incentive not disbursed
                    ' Incentive not disbursed again hides Closure along with Incentive, Team and
                    ' Lead Type, matching the Professional variant.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                Case 150302     '   --incentive disbursed
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
            End Select
        Catch ex As Exception
            ' The message is shown modally while the wait cursor is still set. Any hides already
            ' applied before the error remain.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' The arrow cursor is restored on both the success path and the caught-error path, since
        ' neither path leaves the procedure early.
        Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
