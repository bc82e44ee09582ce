' Trims the report tree for the calling screen and the attachment settings, lets the user set the
' date range from quick-date menu items, and turns the selected tree node into a SQL statement
' whose result fills the report grid. wp_Query reads the selected node's Tag, skips category
' nodes, asks the matching wf_Query_ function for the SQL text, runs it through
' clsDataStore.Access.FillStatement and binds the DataTable to ultragrdReports. The quick-date
' handlers check and fill dtpFromDate and dtpToDate before calling wp_ShowReport, so those two
' pickers are the state shared with the report code. The wf_Query_ functions shown return fixed
' master-list queries whose column aliases become the grid headings.
#Region "Imports"
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTree
Imports System.ComponentModel
Imports System
Imports Infragistics.Win.UltraWinMaskedEdit
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
#End Region

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region " Methods "

    ''' <summary>
    ''' Removes report nodes the current caller may not see, looked up by key under the root node
    ''' tvReports.Nodes(0). A missing key, or any other failure, is caught and shown in a message
    ''' box, and the cursor is still reset afterwards.
    ''' </summary>
    Private Sub wp_RemoveNodes_Enterprise()
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try

            Dim node As TreeNode

            ' My, Coordinator and Team lose node 10 and leaf nodes 1104 and 1105. Adhoc loses 10
            ' and 1105 but keeps 1104. Any other CallingFrm value removes nothing here.
            Select Case CallingFrm
                Case "My", "Coordinator", "Team"
                    node = tvReports.Nodes(0).Nodes.Item("10")
                    tvReports.Nodes.Remove(node)
                    ' Leaf nodes are reached through their parent "11". Lookup is by key, so
                    ' removing node 10 first does not change where "11" is found.
                    node = tvReports.Nodes(0).Nodes.Item("11").Nodes.Item("1104")
                    tvReports.Nodes.Remove(node)
                    node = tvReports.Nodes(0).Nodes.Item("11").Nodes.Item("1105")
                    tvReports.Nodes.Remove(node)
                Case "Adhoc"
                    ' Adhoc excutive can be anyone.No hierarchy.
                    node = tvReports.Nodes(0).Nodes.Item("10")
                    tvReports.Nodes.Remove(node)
                    node = tvReports.Nodes(0).Nodes.Item("11").Nodes.Item("1105")
                    tvReports.Nodes.Remove(node)
            End Select

            ' The two attachment flags act on their own: each one that is False removes its own
            ' leaf under node 12 (1204 or 1205).
            If wb_EnableAttachment = False Then
                node = tvReports.Nodes(0).Nodes.Item("12").Nodes.Item("1204")
                tvReports.Nodes.Remove(node)
            End If

            If wb_EnableAttachment_S = False Then
                node = tvReports.Nodes(0).Nodes.Item("12").Nodes.Item("1205")
                tvReports.Nodes.Remove(node)
            End If

            ' Node 17 is removed for every caller, after the caller-specific removals.
            node = tvReports.Nodes(0).Nodes.Item("17")
            tvReports.Nodes.Remove(node)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

#End Region


#Region " MyClickEvents "

    Private Sub btnDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' The point is in the button's own coordinates, so the quick-dates menu opens 2 pixels
            ' right of and below the button's top-left corner.
            Dim pntpos As New Point
            pntpos.X = 2
            pntpos.Y = 2
            Cmsquickdates.Show(btnDates, pntpos)
            pntpos = Nothing  ' Reset
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs the query for the selected tree node. Errors are reported here as well as inside
    ''' wp_Query.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            wp_Query()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmithisweek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            ' sdate and edate are given to the Week call and then copied into both pickers.
            clsApp.DatePeriod.Current.Week(sdate, edate)
            ' Checking both pickers before setting their values marks the range as in use for
            ' wp_ShowReport.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Dim sdate As Date
            Dim edate As Date
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = sdate
            dtpToDate.Value = edate
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows all dates: it clears Checked on both pickers instead of setting values, and
    ''' wp_ShowReport then runs with neither bound checked. Unlike the other handlers, it does not
    ''' change the cursor.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region


    ''' <summary>
    ''' Dispatches on the selected node's Tag to one wf_Query_ builder, then fills the grid from the
    ''' returned SQL. If no node is selected, reading Tag throws, and the message box shows the
    ''' error.
    ''' </summary>
    Private Sub wp_Query()
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Dim ldt_tmpResult As DataTable
        Dim lstrSQL As String = ""
        Dim lstrSearchBy As String
        Try
            Dim lobjNodeName As Object = tvReports.SelectedNode.Tag
            ' These tags belong to category nodes that only group other reports. Exit Try leaves
            ' the grid as it was and goes straight to the cursor reset. For example, Tag 1006
            ' exits here, while its child 100601 gets a query.
            If lobjNodeName = 0 OrElse lobjNodeName = 10 OrElse lobjNodeName = 1006 OrElse lobjNodeName = 1007 OrElse _
            lobjNodeName = 11 OrElse lobjNodeName = 12 OrElse lobjNodeName = 13 OrElse lobjNodeName = 14 OrElse _
            lobjNodeName = 15 OrElse lobjNodeName = 1503 OrElse lobjNodeName = 16 OrElse lobjNodeName = 17 Then
                Exit Try
            End If

            ldt_tmpResult = New DataTable
            lstrSearchBy = tvReports.SelectedNode.Tag
            ' The tag is held as a string and compared with numeric cases, so a tag of "1101"
            ' selects wf_Query_1101. A tag that matches no case leaves lstrSQL as "", and that
            ' empty text is what FillStatement receives.
            Select Case lstrSearchBy

                Case 1001
                    lstrSQL = wf_Query_1001()
                Case 1002
                    lstrSQL = wf_Query_1002()
                Case 1003
                    lstrSQL = wf_Query_1003()
                Case 1004
                    lstrSQL = wf_Query_1004()
                Case 1005
                    lstrSQL = wf_Query_1005()
                Case 100601
                    lstrSQL = wf_Query_100601()
                Case 100602
                    lstrSQL = wf_Query_100602()
                Case 1008
                    lstrSQL = wf_Query_1008()
                Case 100701
                    lstrSQL = wf_Query_100701()
                Case 100702
                    lstrSQL = wf_Query_100702()
                Case 1101
                    lstrSQL = wf_Query_1101()
                Case 1102
                    lstrSQL = wf_Query_1102()
                Case 1103
                    lstrSQL = wf_Query_1103()
                Case 1104
                    lstrSQL = wf_Query_1104()
                Case 1105
                    lstrSQL = wf_Query_1105()
                Case 1201
                    lstrSQL = wf_Query_1201()
                Case 1202
                    lstrSQL = wf_Query_1202()
                Case 1203
                    lstrSQL = wf_Query_1203()
                Case 1204
                    lstrSQL = wf_Query_1204()
                Case 1205
                    lstrSQL = wf_Query_1205()
                Case 1301
                    lstrSQL = wf_Query_1301()
                Case 1302
                    lstrSQL = wf_Query_1302()
                Case 1303
                    lstrSQL = wf_Query_1303()
                Case 1304
                    lstrSQL = wf_Query_1304()
                Case 1401
                    lstrSQL = wf_Query_1401()
                Case 1402
                    lstrSQL = wf_Query_1402()
                Case 1501
                    lstrSQL = wf_Query_1501()
                Case 1502
                    lstrSQL = wf_Query_1502()
                Case 150301
                    lstrSQL = wf_Query_150301()
                Case 150302
                    lstrSQL = wf_Query_150302()
                Case 1601
                    lstrSQL = wf_Query_1601()
                Case 1701
                    lstrSQL = wf_Query_1701()
            End Select
            ' The DataTable from FillStatement replaces the empty one created above, and the grid
            ' takes its columns and headings from the SQL aliases.
            ldt_tmpResult = clsDataStore.Access.FillStatement(lstrSQL)
            ultragrdReports.DataSource = ldt_tmpResult
            ldt_tmpResult = Nothing ''Free

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The SQL is returned from inside Try, so the Arrow line below is skipped. The cursor goes
    ''' back to Arrow when wp_Query finishes.
    ''' </summary>
    Private Function wf_Query_1001() As String        '' List Of Employees
        Dim lstrSQL As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Employee is joined to itself as EmployeeCO through empCoordinator_empID to show the
            ' coordinator's name. LEFT JOINs keep employees that have no profile, designation or
            ' coordinator, and those columns come back as NULL. Each extra join wraps the earlier
            ' ones in parentheses, so keep that nesting when adding a join.
            Return "SELECT Employee.empName AS Name, Employee.empAddress AS Address, " & _
                            " Employee.empTelNo AS Telephone,Employee.empMobileNo AS [Mobile No], Employee.empEmail AS Email, ucDesignation.usrcName AS [Designation], EmployeeCO.empName AS [Coordinator],  " & _
                            " Employee.empMonthlyTarget AS [Monthly Target], " & _
                            " Employee.empJoinDate AS [Joining Date], Employee.empLeaveDate AS [Leaving Date], Employee.empLoginID as [Login Name], Profile.profName AS Profile,Employee.empRemarks AS [Notes], Employee.empIsActive AS [IsActive] FROM ((Employee LEFT JOIN Profile ON Employee.profID = Profile.profID) LEFT JOIN usrChild AS ucDesignation ON Employee.empDesignation_usrcID= ucDesignation.usrcID) LEFT JOIN Employee AS EmployeeCO ON Employee.empCoordinator_empID = EmployeeCO.empID ORDER BY Employee.empName"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return lstrSQL
    End Function


    Private Function wf_Query_1002() As String     ''List Of Customer
        Dim lstrSQL As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Region and CustomerType are two aliases of usrChild, joined on different customer
            ' columns (cusRegion_usrcID and cusType_usrcID), so one table supplies both names.
            ' Rows are sorted by customer name.
            Return "SELECT Customer.cusName AS [Name],Customer.cusContactPerson as [Contact Person], " & _
            " Customer.cusAddress AS [Address], Customer.cusTelNo AS [Telephone No], Customer.cusMobileNo AS [Mobile No], " & _
            " Customer.cusFaxNo AS [Fax No], Customer.cusEmail AS [Email], Customer.cusWebsite AS [Website], Customer.cusTax AS [Tax No], CustomerType.usrcName as [Customer Type], Region.usrcName as [Region], Customer.cusRemarks AS [Notes],cusIsActive AS IsActive FROM (Customer LEFT JOIN usrChild AS Region ON Customer.cusRegion_usrcID = Region.usrcID) " & _
            " LEFT JOIN usrChild AS CustomerType ON Customer.cusType_usrcID = CustomerType.usrcID ORDER BY Customer.cusName"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow

    End Function

    Private Function wf_Query_1003() As String        '' List Of Product

        Dim lstrSQL As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' The LEFT JOIN keeps products that have no type row, with Type shown as NULL. The
            ' result is sorted by product name.
            Return " SELECT prod.prodName as [Name], uc.usrcName AS [Type], prod.prodCode as [Code], prod.prodHSNCode AS [HSN Code], prod.prodUnit AS [Unit], " & _
                            " prod.prodPrice as [Price], prod.prodDescription as [Description],prodNotes AS [Notes], prod.prodIsActive AS [IsActive] FROM Product prod LEFT JOIN usrChild uc ON uc.usrcID = prod.prodType_usrcID " & _
                            " ORDER BY prod.prodName "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return lstrSQL

    End Function


    ''' <summary>
    ''' Lists usrChild names under their usrParent type. The edition value in lg_Edition decides
    ''' which parent IDs are left out and whether an IsActive column appears.
    ''' </summary>
    Private Function wf_Query_1004() As String   'Usr Child

        Dim lstrSQL As String : Dim lstrColumnList As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            Select Case lg_Edition
                ' Editions 1 and 6 also leave out parent 2 and return no IsActive column. Editions
                ' 2 and 3 keep parent 2 and add IsActive.
                Case 1, 6

                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " WHERE usrParent.usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName,usrcName "
                Case 2
                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName,usrcName "
                Case 3
                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16,17,18,19,20) ORDER BY usrpName,usrcName "
                ' Editions 4 and 7 run the same query, which leaves out only parents 13, 14, 18,
                ' 19 and 20.
                Case 4

                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName,usrcName "
                Case 7
                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " WHERE usrParent.usrpID NOT IN(13,14,18,19,20) ORDER BY usrpName,usrcName "
                ' Edition 5 has no WHERE clause, so every parent type and its children are listed.
                Case 5
                    lstrColumnList = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                " ORDER BY usrpName, usrcName "
            End Select

            ' An edition value that matches no case leaves lstrColumnList unset, so Nothing is
            ' returned to wp_Query.
            Return lstrColumnList
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return lstrSQL
    End Function

    Private Function wf_Query_1005() As String         ''' S Tax

        Dim lstrSQL As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' The query has no ORDER BY, so tax rows appear in whatever order the database returns
            ' them.
            Return "SELECT taxName AS [Tax Name],taxPercentage AS [Percentage (%)],TaxAmount AS [Amount], taxAddDeduct AS [Add/Deduct], taxIsActive AS [IsActive] FROM Tax"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return lstrSQL
    End Function

    ''' <summary>
    ''' Lists teams with their type name and their owner. The owner comes from Team.empID.
    ''' </summary>
    Private Function wf_Query_100601() As String           ''' Employee Team Details
        Dim lstrSQL As String
        Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Both joins are LEFT JOINs, so a team with no matching owner or type still appears,
            ' with NULL in that column. Rows are sorted by team name.
            Return " SELECT Team.tName As [Team Name], ucType.usrcName AS [Type], Team.tCreatedDate As [Created On], Employee.empName As Owner, tRemarks AS [Notes],tIsActive AS [IsActive] FROM (Team LEFT JOIN Employee ON Team.empID = Employee.empID) " & _
            " LEFT JOIN usrChild AS ucType ON ucType.usrcID= Team.tType_usrcID " & _
            " ORDER BY Team.tName "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = System.Windows.Forms.Cursors.Arrow
        Return lstrSQL
    End Function

End Class
