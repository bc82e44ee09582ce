' Hides report-specific columns in the root band of the reports grid, chosen by the tag of the
' node selected in the reports tree. The tag is read once. For every known report code the band is
' reset, and then a second Select Case hides a fixed list of column keys for that code. The reset
' has to come first so that nothing it restores can overwrite the Hidden flags set afterwards. Any
' error is shown in a message box rather than rethrown, and the arrow cursor is set again whether
' or not the hiding finished.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinChart
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Takes no arguments and returns nothing. Everything it uses comes from the current tree
    ''' selection and the columns the grid holds at the time of the call, so it must run after the
    ''' grid has been bound to the selected report's data; otherwise the keys below are looked up in
    ''' whatever columns are still there.
    ''' </summary>
    Private Sub wp_HideGridColumn_Standard()
        'Purpose - Hide Unwanted Grid Columns
        Dim l_str_Selected_Node As String

        'Set Cursor
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Any failure jumps straight to the Catch. That covers a tree with no selected node, a tag
        ' that is not numeric, or a key the band does not contain. Columns hidden before the
        ' failing line in the same case stay hidden, and the ones listed after it keep their reset
        ' state.
        Try
            'Get Module Subtype From TreeView
            l_str_Selected_Node = tvReports.SelectedNode.Tag

            'Reset Grid Layout For Known Reports
            Select Case l_str_Selected_Node
                ' With Option Strict Off, the Tag object is stored as a String and compared with
                ' these Integer cases numerically, so a tag of "1001" matches 1001. Codes 1004,
                ' 1005, 100701, 100702 and 1601 are reset here but have no case below, so none of
                ' their columns are hidden. A code missing from this list gets neither a reset nor
                ' any hiding, and keeps whatever layout the band already has.
                Case 1001, 1002, 1003, 1004, 1005, 100701, 100702, _
                     1101, 1102, 1103, 1104, 1201, 1202, _
                     1301, 1302, 1303, 1304, 1501, 1502, 150301, 150302, 1601
                    ' Only band 0, the root band, is reset. Child bands keep their existing
                    ' layout, and every hiding step below also targets band 0 alone.
                    ultragrdReports.DisplayLayout.Bands(0).Reset()
            End Select

            'Hide Columns Of Selected Module & Subtype
            Select Case l_str_Selected_Node

                ' Hides three columns from this report; all other columns of the band stay as the
                ' reset left them.
                Case 1001
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Monthly Target").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Coordinator").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Designation").Hidden = True

                ' Hides six contact-detail columns, including Tax No and Fax No.
                Case 1002
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Fax No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tax No").Hidden = True

                ' Hides Type, HSN Code and Unit, leaving the remaining columns shown.
                Case 1003
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("HSN Code").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True

                ' Cases 1101 and 1104 start with the same twelve keys, from Attended By through
                ' Remind On. Traced through both, 1101 then hides Lead Stage, Customer and Team,
                ' for 15 columns. 1104 adds Next Follow Up Date, Next Follow Up Notes, Assigned
                ' To, Closure, Lead Stage and Customer, for 18, but leaves Team visible.
                Case 1101
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ' Keys are matched exactly as written, so this case and the 12xx cases use the
                    ' spelling "Refferred By", while the 15xx cases use "Referred By". Each string
                    ' has to match the column key of its own report's data.
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True

                ' The empty case still matches 1102, so control leaves the Select without running
                ' any other case. After the reset above, every column of this report is shown.
                Case 1102

                ' Hides nine columns, and unlike 1101 and 1104 it includes Brand. Website,
                ' Attended By and the follow-up columns are not touched.
                Case 1103
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' The first twelve lines repeat 1101's list in the same order. Any key added to
                ' one report that should also apply to the other has to be added to both cases.
                Case 1104
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Attended By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Assigned To").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides 14 columns. Compared with 1202, this list includes Follow Up Time and
                ' leaves Tentative Closure visible; the other 13 keys are the same in both.
                Case 1201
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides 14 columns. It swaps Follow Up Time from 1201 for Tentative Closure, and
                ' lists the shared keys in a different order.
                Case 1202
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Refferred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides 19 columns, covering the payment details, Incentive, Reason and the
                ' customer-profile columns. The cheque column is looked up as "Cheque Number"
                ' here, while 150301 uses "Cheque No".
                Case 1501
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides 13 columns. The set of keys is the same as in 150302, only in a different
                ' order. Order matters only when a key is missing: the lines before it take effect
                ' and the lines after it do not.
                Case 1502
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides 20 columns. This is 1501's list plus Closure, with the cheque key written
                ' as "Cheque No".
                Case 150301
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Incentive").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides the same 13 keys as 1502, including Brand and Reason, starting with
                ' Referred By and Region.
                Case 150302
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Referred By").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Region").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Mobile No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Website").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Time").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Reason").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Priority").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Lead Stage").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Each case from 1301 to 1304 hides Customer. Cases 1301 to 1303 also hide Team,
                ' and 1301 adds Contact Person, Tax No and Type.
                Case 1301
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Contact Person").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Tax No").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Type").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides four columns: Brand, Team, Unit and Customer.
                Case 1302
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Brand").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Unit").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Hides Taxable Items alongside Team and Customer.
                Case 1303
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Taxable Items").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Team").Hidden = True
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

                ' Only Customer is hidden for this report; every other column stays as the reset
                ' left it.
                Case 1304
                    ultragrdReports.DisplayLayout.Bands(0).Columns("Customer").Hidden = True

            End Select

        Catch ex As Exception
            ' The error text is shown in a critical message box titled "SalesTracker". The
            ' exception is not rethrown, so the caller continues normally with the grid possibly
            ' only partly hidden, and the cursor line after End Try still runs.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        'Restore Cursor
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

End Class
