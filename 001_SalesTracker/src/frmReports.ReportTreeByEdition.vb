' Builds the report tree shown in tvReports, trims it to what the current edition and calling
' screen allow, and prepares the report grid's columns for the selected report. wp_CreateOrgReport
' adds every node first and gives each a string key equal to its numeric Tag. The wp_RemoveNodes
' routines later find nodes by those keys, so the tree must be built before any removal runs.
' lg_Edition picks one removal routine and CallingFrm ("My" or "Organization") picks its branch.
' wp_HideGridColumn_Enterprise reads the selected node's Tag to reset grid band 0 and hide
' columns.
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the numeric Tag of the selected report node and adjusts band 0 of ultragrdReports for
    ''' it: report leaves in the first list get their band reset, then a few reports also hide
    ''' columns. For example, choosing Lead &gt; Unassigned (Tag 1104) resets the band and then
    ''' hides seven columns. Tags in neither list, such as the group nodes 10 to 17 or 1503, leave
    ''' the grid as it is.
    ''' </summary>
    Private Sub wp_HideGridColumn_Enterprise()
        Me.Cursor = Cursors.WaitCursor
        Dim ln_RepId As Long

        Try

            ' Tag holds the Integer set when the tree was built and is converted implicitly to
            ' Long. With no node selected, SelectedNode is Nothing, so the exception lands in the
            ' Catch and no layout change is made.
            ln_RepId = tvReports.SelectedNode.Tag

            Select Case ln_RepId
                ' Every report leaf that wp_CreateOrgReport can add is listed here, so the band is
                ' reset whenever an actual report is chosen. Folder nodes (the two-digit Tags plus
                ' 1006, 1007 and 1503) are absent and leave the band untouched.
                Case 1001, 1002, 1003, 1004, 1005, 100601, 100602, 100701, 100702, 1008, _
                     1101, 1102, 1103, 1104, 1105, 1201, 1202, 1203, _
                     1204, 1205, 1301, 1302, 1303, 1304, 1401, 1402, 1501, _
                     1502, 150301, 150302, 1601, 1701

                    ' Runs before the second Select Case, so the column hiding below is applied
                    ' after the reset and is not undone by it.
                    ultragrdReports.DisplayLayout.Bands(0).Reset()

                    'Exclude Closure field
                End Select

                ' This Select is independent of the first one. Each Tag it matches also appears in
                ' the reset list above, so hiding always follows a reset.
                Select Case ln_RepId
                    Case 1102
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                        'Exclude Tentative Closure, Closure, Next Follow Up Date, Next Follow Up Time, Next Follow Up Notes, Remind On, and Assigned To fields
                    Case 1104
                        ' Tag 1104 is the Unassigned lead node. Its report hides both closure
                        ' columns along with the follow-up, reminder and assignment columns.
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Tentative Closure").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Date").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Time").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Next Follow Up Notes").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Remind On").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Assigned To").Hidden = True
                    Case 1401
                        ' Tentative Closure List (1401), UnTagged (1402) and Won List (150301)
                        ' each hide only the Closure column, the same as Open leads (1102).
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    Case 1402
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True
                    Case 150301
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Closure").Hidden = True

                    Case 1008
                        ' The Brand master report (1008) hides only Fax No.
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Fax No").Hidden = True
                    Case 1501
                        ' The Closure List report (1501) hides all six payment columns.
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Date").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Mode").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Bank Name").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Cheque Number").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Amount Paid").Hidden = True
                        ultragrdReports.DisplayLayout.Bands(0).Columns("Payment Notes").Hidden = True

                End Select

        Catch ex As Exception
            ' The error is shown and swallowed, so the cursor reset after End Try still runs.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Adds the whole report tree under one root, "Report List" (key and Tag 0), before any edition
    ''' trimming. Group nodes carry two-digit codes 10 to 17, and their reports carry four-digit
    ''' codes made of the group code plus a two-digit index. A third level appends another two
    ''' digits, so Won (1503) holds 150301 and 150302.
    ''' </summary>
    Private Sub wp_CreateOrgReport()
        'Organization Report
        Try
            Dim trLead As System.Windows.Forms.TreeNode
            Dim trFollowUp As System.Windows.Forms.TreeNode
            Dim trQuotation As System.Windows.Forms.TreeNode
            Dim trClosure As System.Windows.Forms.TreeNode
            Dim trWon As System.Windows.Forms.TreeNode
            Dim trMasters As System.Windows.Forms.TreeNode
            Dim trReportList As System.Windows.Forms.TreeNode
            Dim trTentativeClosure As System.Windows.Forms.TreeNode
            Dim trProduct As System.Windows.Forms.TreeNode

            Dim trDefault As System.Windows.Forms.TreeNode
            Dim trCustomer As System.Windows.Forms.TreeNode
            Dim trTeams As System.Windows.Forms.TreeNode
            Dim trParameter As System.Windows.Forms.TreeNode

            Dim trList As System.Windows.Forms.TreeNode

            Dim trFollowUpDetailsList As System.Windows.Forms.TreeNode
            Dim trTax As System.Windows.Forms.TreeNode
            Dim trTerms As System.Windows.Forms.TreeNode
            Dim trTermsList As System.Windows.Forms.TreeNode

            Dim trClosureList As System.Windows.Forms.TreeNode

            Dim trMore As System.Windows.Forms.TreeNode
            Dim trMoreList As System.Windows.Forms.TreeNode

            Dim trOpen As System.Windows.Forms.TreeNode
            Dim trUnassigned As System.Windows.Forms.TreeNode
            Dim trReAssigned As System.Windows.Forms.TreeNode
            Dim trPending As System.Windows.Forms.TreeNode
            Dim trUnattended As System.Windows.Forms.TreeNode
            Dim trAttachment As System.Windows.Forms.TreeNode
            Dim trAttachment_S As System.Windows.Forms.TreeNode
            Dim trBrand As System.Windows.Forms.TreeNode
            Dim trLastLogin As System.Windows.Forms.TreeNode
            Dim trWonList As System.Windows.Forms.TreeNode
            Dim trWonProduct As System.Windows.Forms.TreeNode

            Dim trUntagged As System.Windows.Forms.TreeNode
            Dim trExpo As System.Windows.Forms.TreeNode

            ' Nodes.Add(key, text) sets the node's Name to the key. That Name is what the string
            ' lookups such as Nodes("10") in the removal routines match.
            trReportList = tvReports.Nodes.Add("0", "Report List")
            ' Tag is stored as an Integer, and wp_HideGridColumn_Enterprise converts it back to
            ' Long.
            trReportList.Tag = 0

            Dim trUsers As New System.Windows.Forms.TreeNode

            trMasters = New System.Windows.Forms.TreeNode
            trMasters = trReportList.Nodes.Add("10", "Masters")
            trMasters.Tag = 10
            ' Group nodes are drawn in bold Verdana 10. Terms, Team, Lead, Follow Up, Quotation,
            ' Tentative Closure, Closure, Won, Others and More all get the same font.
            trMasters.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trUsers = New System.Windows.Forms.TreeNode
            trUsers = trMasters.Nodes.Add("1001", "Employee (Users)")
            trUsers.Tag = 1001

            trCustomer = New System.Windows.Forms.TreeNode
            trCustomer = trMasters.Nodes.Add("1002", "Customer")
            trCustomer.Tag = 1002

            trProduct = New System.Windows.Forms.TreeNode
            trProduct = trMasters.Nodes.Add("1003", "Product")
            trProduct.Tag = 1003

            trBrand = New System.Windows.Forms.TreeNode
            ' Nodes appear in the order they are added, whatever their codes. So Brand (1008) sits
            ' between Product and Parameter, and Terms (1007) comes before Team (1006).
            trBrand = trMasters.Nodes.Add("1008", "Brand")
            trBrand.Tag = 1008

            trParameter = New System.Windows.Forms.TreeNode
            trParameter = trMasters.Nodes.Add("1004", "Parameter")
            trParameter.Tag = 1004

            trTax = New System.Windows.Forms.TreeNode
            trTax = trMasters.Nodes.Add("1005", "Tax")
            trTax.Tag = 1005

            trTerms = New System.Windows.Forms.TreeNode
            ' Terms is a folder inside Masters, so its two children use the six-digit codes 100701
            ' and 100702.
            trTerms = trMasters.Nodes.Add("1007", "Terms")
            trTerms.Tag = 1007
            trTerms.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trTermsList = New System.Windows.Forms.TreeNode
            trTermsList = trTerms.Nodes.Add("100701", "List")
            trTermsList.Tag = 100701


            trClosureList = New System.Windows.Forms.TreeNode
            trClosureList = trTerms.Nodes.Add("100702", "Details")
            trClosureList.Tag = 100702

            trTeams = New System.Windows.Forms.TreeNode
            trTeams = trMasters.Nodes.Add("1006", "Team")
            trTeams.Tag = 1006
            trTeams.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trList = New System.Windows.Forms.TreeNode
            ' trList is reused for several List nodes. Reassigning the variable does not detach
            ' the earlier node, which stays in the tree.
            trList = trTeams.Nodes.Add("100601", "List")
            trList.Tag = 100601

            trDefault = New System.Windows.Forms.TreeNode
            trDefault = trTeams.Nodes.Add("100602", "Employees")
            trDefault.Tag = 100602

            trLead = New System.Windows.Forms.TreeNode
            trLead = trReportList.Nodes.Add("11", "Lead")
            trLead.Tag = 11
            trLead.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trList = New System.Windows.Forms.TreeNode
            trList = trLead.Nodes.Add("1101", "List")
            trList.Tag = 1101

            trOpen = New System.Windows.Forms.TreeNode
            trOpen = trLead.Nodes.Add("1102", "Open")
            trOpen.Tag = 1102

            trProduct = New System.Windows.Forms.TreeNode

            ' trProduct is reused here. The lead report's code 1103 keeps it distinct from the
            ' master Product, 1003.
            trProduct = trLead.Nodes.Add("1103", "Products")
            trProduct.Tag = 1103

            trUnassigned = New System.Windows.Forms.TreeNode
            trUnassigned = trLead.Nodes.Add("1104", "Unassigned")
            trUnassigned.Tag = 1104

            trReAssigned = New System.Windows.Forms.TreeNode
            trReAssigned = trLead.Nodes.Add("1105", "Re-Assigned")
            trReAssigned.Tag = 1105

            trFollowUp = New System.Windows.Forms.TreeNode
            trFollowUp = trReportList.Nodes.Add("12", "Follow Up")
            trFollowUp.Tag = 12
            trFollowUp.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trFollowUpDetailsList = New System.Windows.Forms.TreeNode
            trFollowUpDetailsList = trFollowUp.Nodes.Add("1201", "List")
            trFollowUpDetailsList.Tag = 1201

            trPending = New System.Windows.Forms.TreeNode
            trPending = trFollowUp.Nodes.Add("1202", "Pending")
            trPending.Tag = 1202

            trUnattended = New System.Windows.Forms.TreeNode
            trUnattended = trFollowUp.Nodes.Add("1203", "Unattended")
            trUnattended.Tag = 1203

            trAttachment = New System.Windows.Forms.TreeNode
            trAttachment = trFollowUp.Nodes.Add("1204", "Attachment")
            trAttachment.Tag = 1204

            trAttachment_S = New System.Windows.Forms.TreeNode
            trAttachment_S = trFollowUp.Nodes.Add("1205", "Attachment(S)")
            trAttachment_S.Tag = 1205

            trQuotation = New System.Windows.Forms.TreeNode
            ' Quotation's children reuse trProduct, trTax and trTerms. Their codes 1302 to 1304
            ' keep them distinct from the master nodes with the same captions.
            trQuotation = trReportList.Nodes.Add("13", "Quotation")
            trQuotation.Tag = 13
            trQuotation.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trList = New System.Windows.Forms.TreeNode
            trList = trQuotation.Nodes.Add("1301", "List")
            trList.Tag = 1301

            trProduct = New System.Windows.Forms.TreeNode
            trProduct = trQuotation.Nodes.Add("1302", "Products")
            trProduct.Tag = 1302

            trTax = New System.Windows.Forms.TreeNode
            trTax = trQuotation.Nodes.Add("1303", "Tax")
            trTax.Tag = 1303

            trTerms = New System.Windows.Forms.TreeNode
            trTerms = trQuotation.Nodes.Add("1304", "Terms")
            trTerms.Tag = 1304

            trTentativeClosure = New System.Windows.Forms.TreeNode
            trTentativeClosure = trReportList.Nodes.Add("14", "Tentative Closure")
            trTentativeClosure.Tag = 14
            trTentativeClosure.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trList = New System.Windows.Forms.TreeNode
            trList = trTentativeClosure.Nodes.Add("1401", "List")
            trList.Tag = 1401

            trUntagged = New System.Windows.Forms.TreeNode
            trUntagged = trTentativeClosure.Nodes.Add("1402", "UnTagged")
            trUntagged.Tag = 1402

            trClosure = New System.Windows.Forms.TreeNode
            trClosure = trReportList.Nodes.Add("15", "Closure")
            trClosure.Tag = 15
            trClosure.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trWonList = New System.Windows.Forms.TreeNode
            trWonList = trClosure.Nodes.Add("1501", "List")
            trWonList.Tag = 1501

            trExpo = New System.Windows.Forms.TreeNode
            ' Products(Lead) has code 1502. Lite removes it while keeping the rest of Closure.
            trExpo = trClosure.Nodes.Add("1502", "Products(Lead)")
            trExpo.Tag = 1502

            trWon = New System.Windows.Forms.TreeNode
            ' Won is a subfolder of Closure, so its reports get six-digit codes.
            trWon = trClosure.Nodes.Add("1503", "Won")
            trWon.Tag = 1503
            trWon.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trList = New System.Windows.Forms.TreeNode
            trList = trWon.Nodes.Add("150301", "List")
            trList.Tag = 150301

            trWonProduct = New System.Windows.Forms.TreeNode
            trWonProduct = trWon.Nodes.Add("150302", "Products")
            trWonProduct.Tag = 150302

            ' Others and its Last Login report exist only for the Organization caller. Only Lite
            ' removes node 16, and only in its Organization branch, so no routine looks for it
            ' when it was never added.
            If CallingFrm = "Organization" Then
                Dim trOthers As System.Windows.Forms.TreeNode
                trOthers = New System.Windows.Forms.TreeNode
                trOthers = trReportList.Nodes.Add("16", "Others")
                ' Only Others, More and their reports set ImageKey and SelectedImageKey. These
                ' keys name images in the tree's image list.
                trOthers.ImageKey = "Folder-2018.png"
                trOthers.SelectedImageKey = "Folder-2018.png"
                trOthers.Tag = 16
                trOthers.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

                trLastLogin = New System.Windows.Forms.TreeNode
                trLastLogin = trOthers.Nodes.Add("1601", "Last Login")
                trLastLogin.ImageKey = "Report-2018.png"
                trLastLogin.SelectedImageKey = "Report-2018.png"
                trLastLogin.Tag = 1601
            End If

            trMore = New System.Windows.Forms.TreeNode
            ' More (17) is added for every caller, and Lite, Basic, Standard, Professional and
            ' Premium all remove it again.
            trMore = trReportList.Nodes.Add("17", "More")
            trMore.ImageKey = "Folder-2018.png"
            trMore.SelectedImageKey = "Folder-2018.png"
            trMore.Tag = 17
            trMore.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            trMoreList = New System.Windows.Forms.TreeNode
            trMoreList = trMore.Nodes.Add("1701", "Lead Products")
            trMoreList.ImageKey = "Report-2018.png"
            trMoreList.SelectedImageKey = "Report-2018.png"
            trMoreList.Tag = 1701

        Catch ex As Exception
            ' A failure partway through leaves only the nodes added so far. Later key lookups for
            ' the missing nodes then return Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Chooses the trimming routine from lg_Edition: 1 Lite, 2 Basic, 3 Standard, 4 Professional, 7
    ''' Premium, 5 Enterprise. Any other value leaves the full tree in place. This must run after
    ''' wp_CreateOrgReport, because every routine finds nodes by the keys created there.
    ''' </summary>
    Private Sub wp_RemoveNodes()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case lg_Edition
                Case 1
                    wp_RemoveNodes_Lite()
                Case 2
                    wp_RemoveNodes_Basic()
                Case 3
                    wp_RemoveNodes_Standard()
                Case 4
                    wp_RemoveNodes_Professional()
                ' Select Case matches by value, so listing 7 before 5 does not change which
                ' routine runs.
                Case 7
                    wp_RemoveNodes_Premium()
                Case 5
                    wp_RemoveNodes_Enterprise()
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        ' Each edition routine sets and restores the cursor itself. This line restores it again,
        ' which also covers an error caught here.
        Me.Cursor = Cursors.Arrow
    End Sub


#Region "Lite"
    ''' <summary>
    ''' Trims the tree to the smallest set. Lead keeps List and Products, Follow Up keeps List and
    ''' Pending, and Closure keeps List and Won. Quotation, Tentative Closure and More go entirely.
    ''' From My, all of Masters is removed. From Organization, only Employee (Users) and Product
    ''' remain in Masters, and Others is removed.
    ''' </summary>
    Private Sub wp_RemoveNodes_Lite()
        Me.Cursor = Cursors.WaitCursor
        Dim tn_TreeNode As System.Windows.Forms.TreeNode

        Try
            Select Case CallingFrm
                Case "My"
                    ' Nodes(0) is the single root, Report List. Removing a group node takes all
                    ' its reports with it.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10")
                    ' Removing through the root collection also works for nested nodes, because
                    ' TreeNodeCollection.Remove detaches the node from whichever parent holds it.
                    tvReports.Nodes.Remove(tn_TreeNode)     'Masters

                Case "Organization"
                    ' A key lookup returns Nothing when the node is absent, and Remove then
                    ' throws. The Catch shows the message and skips every later removal, so a node
                    ' already removed leaves the tree only partly trimmed.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1002")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Customer

                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1004")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Parameter
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1005")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Tax
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1006")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Team
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1007")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Terms
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1008")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Brand

                    ' Node 16 is added only for Organization, so it is removed only in this
                    ' branch.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("16")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Others

            End Select


            'Lead
            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1102")
            ' From here on, removals apply whatever CallingFrm is, including a value that matched
            ' neither branch above.
            tvReports.Nodes.Remove(tn_TreeNode)         'Open

            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1104")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAssigned

            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1105")
            tvReports.Nodes.Remove(tn_TreeNode)         'Re-Assigned

            'Follow-UP

            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1203")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAttended

            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1204")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment

            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1205")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment(S)

            'Quotation
            tn_TreeNode = tvReports.Nodes(0).Nodes("13")
            ' Removing group 13 drops its four reports, 1301 to 1304, in one step.
            tvReports.Nodes.Remove(tn_TreeNode)         'Quotation

            'Tentative Closure
            tn_TreeNode = tvReports.Nodes(0).Nodes("14")
            tvReports.Nodes.Remove(tn_TreeNode)         'Tentative Closure

            'Closure
            tn_TreeNode = tvReports.Nodes(0).Nodes("15").Nodes("1502")
            tvReports.Nodes.Remove(tn_TreeNode)         'Products(Lead)

            ' More (17) goes last, together with its Lead Products report.
            tn_TreeNode = tvReports.Nodes(0).Nodes("17")
            tvReports.Nodes.Remove(tn_TreeNode)         'More


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


#Region "Basic"
    ''' <summary>
    ''' Basic keeps Quotation, unlike Lite, but still drops Tentative Closure, Lead Open, the three
    ''' extra Follow Up reports and More. My loses Masters plus Unassigned and Re-Assigned.
    ''' Organization keeps those two lead reports, keeps Employee (Users), Product and Parameter in
    ''' Masters, and keeps Others.
    ''' </summary>
    Private Sub wp_RemoveNodes_Basic()
        Me.Cursor = Cursors.WaitCursor
        Dim tn_TreeNode As System.Windows.Forms.TreeNode

        Try
            Select Case CallingFrm
                Case "My"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Masters

                    ' Unassigned and Re-Assigned are removed only for My and stay under
                    ' Organization.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1104")
                    tvReports.Nodes.Remove(tn_TreeNode)         'UnAssigned
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1105")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Re-Assigned

                Case "Organization"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1002")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Customer

                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1008")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Brand

                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1005")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Tax
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1006")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Team
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1007")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Term

            End Select

            ' Tentative Closure is removed before the Lead nodes here, unlike in Lite. The order
            ' does not matter, because each lookup is by key under a fixed parent.
            tn_TreeNode = tvReports.Nodes(0).Nodes("14")
            tvReports.Nodes.Remove(tn_TreeNode)         'Tentative Closure

            'Lead
            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1102")
            tvReports.Nodes.Remove(tn_TreeNode)         'Open

            'Follow-UP
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1203")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAttended
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1204")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1205")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment(S)

            'Quotation
            tn_TreeNode = tvReports.Nodes(0).Nodes("13")
            tvReports.Nodes.Remove(tn_TreeNode)         'Quotation

            tn_TreeNode = tvReports.Nodes(0).Nodes("17")
            tvReports.Nodes.Remove(tn_TreeNode)         'More

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


#Region "Standard"
    ''' <summary>
    ''' Standard keeps Quotation and drops Lead Open and Re-Assigned for every caller. My loses
    ''' Masters and Unassigned. Organization loses only Team, Brand and Customer from Masters, so
    ''' Parameter, Tax and Terms stay, and it keeps Unassigned.
    ''' </summary>
    Private Sub wp_RemoveNodes_Standard()
        Me.Cursor = Cursors.WaitCursor
        Dim tn_TreeNode As System.Windows.Forms.TreeNode

        Try
            Select Case CallingFrm
                Case "My"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Masters

                    ' Re-Assigned is removed for all callers further down, so only Unassigned is
                    ' removed in this branch.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1104")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Un-Assigned
                Case "Organization"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1006")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Team

                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1008")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Brand

                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1002")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Customer
            End Select

            tn_TreeNode = tvReports.Nodes(0).Nodes("14")
            tvReports.Nodes.Remove(tn_TreeNode)         'Tentative Closure

            'Lead
            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1102")
            tvReports.Nodes.Remove(tn_TreeNode)         'Open
            tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1105")
            tvReports.Nodes.Remove(tn_TreeNode)         'Re-Assigned

            'Follow-UP
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1203")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAttended
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1204")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1205")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment(S)


            tn_TreeNode = tvReports.Nodes(0).Nodes("17")
            tvReports.Nodes.Remove(tn_TreeNode)         'More

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


#Region "Professional"
    ''' <summary>
    ''' Professional keeps Lead Open and Quotation. For every caller it removes Tentative Closure,
    ''' the Unattended and both Attachment reports under Follow Up, and More. My loses Masters,
    ''' Unassigned and Re-Assigned, while Organization loses only Team from Masters.
    ''' </summary>
    Private Sub wp_RemoveNodes_Professional()
        Me.Cursor = Cursors.WaitCursor
        Dim tn_TreeNode As System.Windows.Forms.TreeNode

        Try
            Select Case CallingFrm
                Case "My"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Masters

                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1104")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Un-Assigned
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1105")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Re-assigned

                Case "Organization"
                    ' Team (1006) is the only master removed for Organization in this edition and
                    ' in Premium.
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1006")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Team

            End Select

            tn_TreeNode = tvReports.Nodes(0).Nodes("14")
            tvReports.Nodes.Remove(tn_TreeNode)         'Tentative Closure

            'Follow-UP
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1203")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAttended
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1204")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1205")
            tvReports.Nodes.Remove(tn_TreeNode)         'Attachment(S)

            tn_TreeNode = tvReports.Nodes(0).Nodes("17")
            tvReports.Nodes.Remove(tn_TreeNode)         'More

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


#Region "Premium"
    ''' <summary>
    ''' Premium trims the same nodes as Professional. The only difference is that each Attachment
    ''' report stays when its enable flag is set.
    ''' </summary>
    Private Sub wp_RemoveNodes_Premium()
        Me.Cursor = Cursors.WaitCursor
        Dim tn_TreeNode As System.Windows.Forms.TreeNode

        Try
            Select Case CallingFrm
                Case "My"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Masters
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1104")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Un-Assigned
                    tn_TreeNode = tvReports.Nodes(0).Nodes("11").Nodes("1105")
                    tvReports.Nodes.Remove(tn_TreeNode)         'Re-assigned
                Case "Organization"
                    tn_TreeNode = tvReports.Nodes(0).Nodes("10").Nodes("1006")
                    tvReports.Nodes.Remove(tn_TreeNode)     'Team
            End Select

            tn_TreeNode = tvReports.Nodes(0).Nodes("14")
            tvReports.Nodes.Remove(tn_TreeNode)         'Tentative Closure

            'Follow-UP
            tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1203")
            tvReports.Nodes.Remove(tn_TreeNode)         'UnAttended
            ' The two flags are checked independently, so either Attachment report can stay
            ' without the other. Each is removed only when its own flag is False.
            If wb_EnableAttachment = False Then
                tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1204")
                tvReports.Nodes.Remove(tn_TreeNode)     'Attachment
            End If
            If wb_EnableAttachment_S = False Then
                tn_TreeNode = tvReports.Nodes(0).Nodes("12").Nodes("1205")
                tvReports.Nodes.Remove(tn_TreeNode)     'Attachment(S)
            End If

            tn_TreeNode = tvReports.Nodes(0).Nodes("17")
            tvReports.Nodes.Remove(tn_TreeNode)         'More
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
