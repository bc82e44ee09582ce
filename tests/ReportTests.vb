Imports System.Reflection
Imports CrystalDecisions.CrystalReports.Engine
Imports Infragistics.Win.UltraWinGrid

''' <summary>
''' Reports, MIS, lead history, monthly report, dashboards and the Excel export of their grids,
''' behind the licence check, opened from the main menu. The rows they read: a team the
''' administrator owns, its customer, an open lead with a quotation and a won lead, all of today.
''' </summary>
<Collection("Program")>
Public Class ReportTests

    ''' <summary>
    ''' The fixture that xUnit hands to every test in the "Program" collection. The constructor logs
    ''' it in before any test body runs, and each test drives the program's menus and message
    ''' capture through it.
    ''' </summary>
    Private ReadOnly wo_App As BehindLicence
    ''' <summary>
    ''' These IDs are shared because xUnit builds a new ReportTests instance for each test. The
    ''' seeded rows therefore exist once per run, and every test compares its counts against them.
    ''' </summary>
    Private Shared wl_TeamID, wl_OpenID, wl_WonID, wl_QuotationID As Long

    ''' <summary>
    ''' Login and AgreeToTerms run for each test instance. The seeding below runs only while
    ''' wl_TeamID is still zero, which is on the first instance.
    ''' </summary>
    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
        ' A non-zero team ID means the rows were already inserted in this run. Returning here
        ' keeps a second team, customer and lead pair from doubling the counts that the tests
        ' compare.
        If wl_TeamID <> 0 Then Exit Sub
        ' Today as a single-quoted yyyy/MM/dd SQL literal. It is reused by every insert below, so
        ' all seeded rows fall in the current month, which the month-based counts depend on.
        Dim ls_Today As String = "'" & Format(Today, "yyyy/MM/dd") & "'"
        ' Employee 1 stands for the administrator throughout. It owns the team here, becomes its
        ' member next, and is the subject of the later empID=1 counts.
        wl_TeamID = wf_Insert("INSERT INTO Team(tName,empID,tCreatedDate,tIsActive) VALUES('00 RC Team',1," & ls_Today & ",1)")
        wf_Insert("INSERT INTO TeamEmployee(tID,empID) VALUES(" & wl_TeamID & ",1)")
        Dim ll_CusID As Long = wf_Insert("INSERT INTO Customer(cusName,cusIsActive,tID) VALUES('RC Customer',1," & wl_TeamID & ")")
        ' The shared start of the Enquiry insert, up to the customer ID. Each lead then appends
        ' its name, amount, employee, team, status, status date and booked amount.
        Dim ls_Lead As String = "INSERT INTO Enquiry(enqDate,enqTime,cusID,enqName,enqAmount,empID,tID,enqStatus_syscID,enqStatusDate,enqBookedAmount) VALUES(" & ls_Today & ",'10:00 AM'," & ll_CusID & ","
        ' The open lead has status 0 and a NULL status date, so it never enters the counts that
        ' filter on enqStatusDate. Its amount is 1000 and its booked amount 0.
        wl_OpenID = wf_Insert(ls_Lead & "'RC Open Lead',1000,1," & wl_TeamID & ",0,NULL,0)")
        ' The won lead has status 1 and a status date of today. Its amount is 700 and its booked
        ' amount 500, so both this month's won counts and wf_Amount's status filter can see it.
        wl_WonID = wf_Insert(ls_Lead & "'RC Won Lead',700,1," & wl_TeamID & ",1," & ls_Today & ",500)")
        ' The quotation is tied to the open lead (enqID = wl_OpenID). That is the row Lead History
        ' shows when the open lead is selected; its net amount is 1180.
        wl_QuotationID = wf_Insert("INSERT INTO QuotationHeader(qhNo,qhDate,cusID,qhNetAmount,qhName,enqID,empID,tID) VALUES(1," & ls_Today & "," & ll_CusID & ",1180,'RC Customer'," & wl_OpenID & ",1," & wl_TeamID & ")")
    End Sub

    ''' <summary>
    ''' Every insert goes through the program's own data store. The returned Long is used as the new
    ''' row's ID for the team, customer, lead and quotation alike.
    ''' </summary>
    Private Shared Function wf_Insert(ByVal Sql As String) As Long
        Return SalesTracker.clsDataStore.Access.InsertStatement(Sql)
    End Function

    ''' <summary>This month's leads (by Field) that match Where, as the screens count them.</summary>
    Private Shared Function wf_Count(ByVal Field As String, Optional ByVal Where As String = "1=1") As Long
        ' Field and Where are pasted into the SQL, while the year and month are bound as @p0 and
        ' @p1, and Rows(0)(0) is the single COUNT. For example, wf_Count("enqStatusDate",
        ' "enqStatus_syscID=1 AND tID=5") counts team 5's status-1 leads dated this month.
        Return CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT COUNT(*) FROM Enquiry WHERE YEAR(" & Field & ")=@p0 AND MONTH(" & Field & ")=@p1 AND " & Where, Today.Year, Today.Month).Rows(0)(0))
    End Function

    ''' <summary>This month's amount of the leads at Status (by status date) that match Where, as the dashboards show it.</summary>
    Private Shared Function wf_Amount(ByVal Status As Integer, Optional ByVal Where As String = "1=1") As String
        ' COALESCE turns an empty sum into 0, so the result formats as "0" rather than blank, as
        ' the labels must. CLng rounds the sum to a whole number, and "#,##0" adds the culture's
        ' group separator: a sum of 1700 reads "1,700" in an English culture.
        Return Format(CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT COALESCE(SUM(enqAmount),0) FROM Enquiry WHERE enqStatus_syscID=" & Status & " AND YEAR(enqStatusDate)=@p0 AND MONTH(enqStatusDate)=@p1 AND " & Where, Today.Year, Today.Month).Rows(0)(0)), "#,##0")
    End Function

    ''' <summary>Opens a screen from the menu at Path (captions), anew if it is open, as the user would.</summary>
    Private Function wf_Open(Of T As Form)(ByVal Screen As Func(Of T), ByVal ParamArray Path() As String) As T
        ' Open walks the menu captions in Path, then returns the instance that Screen yields. If
        ' the form is missing or hidden, the assertion message names the path, such as
        ' "Organization > Reports > Smart Report".
        Dim lo_Screen As T = wo_App.Open(Screen, Path)
        Assert.True(lo_Screen IsNot Nothing AndAlso lo_Screen.Visible, String.Join(" > ", Path))
        Return lo_Screen
    End Function

    ''' <summary>Raises a protected event method (a click on a picture, a grid cell) as the user's click does.</summary>
    Private Shared Sub wp_Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        ' GetMethod looks for the non-public instance overload whose single parameter is exactly
        ' Args' runtime type. A DataGridViewCellEventArgs therefore selects
        ' OnCellClick(DataGridViewCellEventArgs), while EventArgs.Empty selects
        ' OnClick(EventArgs).
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {Args.GetType()}, Nothing).Invoke(Target, {Args})
    End Sub

    ''' <summary>One left click on the list's item Index, as the mouse gives it: the button's down and up messages.</summary>
    Private Shared Sub wp_ClickItem(ByVal List As ListBox, ByVal Index As Integer)
        ' GetItemRectangle gives the item's bounds in the list's client coordinates, the same
        ' frame the click point below is built in.
        Dim lo_At As Drawing.Rectangle = List.GetItemRectangle(Index)
        ' A little inside the item.
        BehindLicence.Mouse(List, New Drawing.Point(lo_At.Left + 2, lo_At.Top + 2), &H201, &H202)
    End Sub

    Private Shared Function wf_Column(ByVal Grid As UltraGrid, ByVal Key As String) As List(Of String)
        ' Reads the cell under Key from each row, in the grid's row order, so an index in the list
        ' matches a row index. CStr throws on a DBNull cell, so the column read must hold values.
        Return Enumerable.Range(0, Grid.Rows.Count).Select(Function(i) CStr(Grid.Rows(i).Cells(Key).Value)).ToList()
    End Function

    ''' <summary>The file the last "Data exported to Excel" message names, read back.</summary>
    Private Shared Function wf_Exported() As String
        ' Searching from the end makes the newest export win when a test exports several grids in
        ' turn. Last throws if no such message was recorded.
        Dim ls_Message As String = BehindLicence.Messages.Last(Function(m) m.StartsWith("Data exported to Excel"))
        ' The path is the text after "Filename: ", which is 10 characters long. Backslashes become
        ' forward slashes before the file's whole text is read for substring checks.
        Return IO.File.ReadAllText(ls_Message.Substring(ls_Message.IndexOf("Filename: ") + 10).Replace("\", "/"))
    End Function

    <Fact>
    Public Sub SmartReportListsTheSavedLeadsInEachScope()
        ' The same Smart Report is opened in three scopes, each from its own menu branch and as
        ' its own form instance.
        Dim lo_Org = wf_Open(Function() SalesTracker.ObjFrmReports, "Organization", "Reports", "Smart Report")
        Dim lo_My = wf_Open(Function() SalesTracker.ObjFrmReport_My, "My", "Reports", "Smart Report")
        Dim lo_Team = wf_Open(Function() SalesTracker.ObjFrmReport_Team, "Team Manager", "Reports", "Smart Report")
        For Each lo_Report In {lo_Org, lo_My, lo_Team}
            ' Selecting a node by key refills the grid. Find with True searches every level, and
            ' (0) takes the first match, so an absent key throws.
            lo_Report.tvReports.SelectedNode = lo_Report.tvReports.Nodes.Find("1101", True)(0)
            Assert.Contains(CStr(wl_OpenID), wf_Column(lo_Report.ultragrdReports, "Lead No"))
            lo_Report.tvReports.SelectedNode = lo_Report.tvReports.Nodes.Find("150301", True)(0)
            ' Intersect narrows the grid's lead numbers to the two seeded ones, so other rows do
            ' not matter. Of the pair, only the won lead may be listed under this node.
            Assert.Equal({CStr(wl_WonID)}, wf_Column(lo_Report.ultragrdReports, "Lead No").Intersect({CStr(wl_OpenID), CStr(wl_WonID)}))
        Next
        ' The title narrows the organisation's report to one team; opened again, it shows that team.
        Dim lo_Shown As New List(Of Object)
        ' The hook runs for each dialog the program shows. It records the team the title dialog
        ' offers at first, picks the seeded team and presses OK, and closes the dialog itself only
        ' if OK left it open.
        BehindLicence.OnDialog = Sub(f)
                                     Dim lo_Title = CType(f, SalesTracker.frmSetTitleOrganization)
                                     lo_Shown.Add(lo_Title.cboTeam.SelectedValue)
                                     lo_Title.cboTeam.SelectedValue = CInt(wl_TeamID)
                                     lo_Title.btnOk.PerformClick()
                                     If lo_Title.Visible Then lo_Title.Close()
                                 End Sub
        Try
            ' The first click must offer -1, meaning no team chosen. The second must offer the
            ' team picked on the first, which shows the choice is kept between openings.
            lo_Org.tsptitle.PerformClick()
            lo_Org.tsptitle.PerformClick()
            Assert.Equal(New Object() {-1, CInt(wl_TeamID)}, lo_Shown.ToArray())
        Finally
            ' This is reset in Finally so that a failed assertion cannot leave the hook answering
            ' later tests' dialogs.
            BehindLicence.OnDialog = Nothing
        End Try
        ' With the team chosen, the grid must hold exactly that team's status-1 leads whose status
        ' date falls this month.
        Assert.EndsWith("00 RC Team (All Employees)", lo_Org.tsptitle.Text)
        Assert.Equal(wf_Count("enqStatusDate", "enqStatus_syscID=1 AND tID=" & wl_TeamID), CLng(lo_Org.ultragrdReports.Rows.Count))
        ' Every test except the export test ends here: any message the program showed fails it.
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub EmployeeListShowsEachEmployeeOnceWithTheCoordinatorReportedTo()
        ' The coordinator and both members are inserted inactive, and each member points at the
        ' coordinator through empCoordinator_empID. Two reports to one coordinator could repeat
        ' the coordinator's row in a join, and the count of exactly one rules that out.
        Dim ll_Coordinator As Long = wf_Insert("INSERT INTO Employee(empName,empIsActive,empCoordinator_empID) VALUES('RC Coordinator',0,0)")
        For Each ls_Name In {"RC Member A", "RC Member B"}
            wf_Insert("INSERT INTO Employee(empName,empIsActive,empCoordinator_empID) VALUES('" & ls_Name & "',0," & ll_Coordinator & ")")
        Next
        Dim lo_Report = wf_Open(Function() SalesTracker.ObjFrmReports, "Organization", "Reports", "Smart Report")
        lo_Report.tvReports.SelectedNode = lo_Report.tvReports.Nodes.Find("1001", True)(0)
        Dim lo_Names As List(Of String) = wf_Column(lo_Report.ultragrdReports, "Name")
        Assert.Equal(1, lo_Names.Where(Function(n) n = "RC Coordinator").Count())
        ' The member's row is found by its position in the Name column, which holds because
        ' wf_Column keeps the grid's row order.
        Assert.Equal("RC Coordinator", CStr(lo_Report.ultragrdReports.Rows(lo_Names.IndexOf("RC Member A")).Cells("Coordinator").Value))
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub EachGridExportsToExcel()
        Dim lo_Report = wf_Open(Function() SalesTracker.ObjFrmReports, "Organization", "Reports", "Smart Report")
        lo_Report.tvReports.SelectedNode = lo_Report.tvReports.Nodes.Find("1101", True)(0)
        ' The start mark is set one second back, so a file written within the same second still
        ' counts as written by this click.
        Dim ld_Start As Date = Now.AddSeconds(-1)
        lo_Report.tsmiOpen.PerformClick()
        ' The newest ST_List_*.xls file by write time is taken. The time check below then proves
        ' it was written after the start mark rather than left by an earlier run.
        Dim lo_File = New IO.DirectoryInfo("C:/Temp/SalesTracker").GetFiles("ST_List_*.xls").OrderBy(Function(f) f.LastWriteTime).Last()
        Assert.True(lo_File.LastWriteTime >= ld_Start)
        Assert.Contains("RC Open Lead", IO.File.ReadAllText(lo_File.FullName))
        ' Zoom shows the report's rows in their own grid, which exports them too.
        lo_Report.tsbZoom.PerformClick()
        Assert.Contains(CStr(wl_OpenID), wf_Column(SalesTracker.go_frmZoomDetails.ultragrdZoomDetails, "Lead No"))
        ' The zoom grid's export is found through its message rather than by scanning the folder.
        SalesTracker.go_frmZoomDetails.tsbExportToExcel.PerformClick()
        Assert.Contains("RC Open Lead", wf_Exported())
        Dim lo_Monthly = wf_Open(Function() SalesTracker.objfrmMonthlyReport_Org, "Organization", "Reports", "Monthly Report")
        lo_Monthly.tsbExportToExcel.PerformClick()
        ' The month label, such as the grid's "MMM yy" text, must appear between angle brackets,
        ' that is, as a whole cell's content in the exported markup.
        Assert.Contains(">" & Format(Today, "MMM yy") & "<", wf_Exported())
        Dim lo_MIS = wf_Open(Function() SalesTracker.objfrmMyMIS_Org, "Organization", "Reports", "MIS")
        ' The export writes the node selected here, whose rows include the "Won" label checked
        ' below.
        lo_MIS.tvMIS.SelectedNode = lo_MIS.tvMIS.Nodes.Find("1201", True)(0)
        lo_MIS.tsbExportToExcel.PerformClick()
        Assert.Contains(">Won<", wf_Exported())
    End Sub

    <Fact>
    Public Sub MisTreeFillsAndCountsTheWonLeads()
        ' The open lead gets a product line of amount 0.4. That fraction would be lost by any
        ' whole-number total, which the value report check later in this test relies on.
        Dim ll_ProdID As Long = wf_Insert("INSERT INTO Product(prodName,prodIsActive) VALUES('RC Product',1)")
        wf_Insert("INSERT INTO EnquiryProduct(enqID,prodID,epQuantity,epRate,epAmount) VALUES(" & wl_OpenID & "," & ll_ProdID & ",1,0.4,0.4)")
        ' Each scope is paired with the WHERE clause that reproduces it: the organisation's needs
        ' no filter, and the team manager's is limited to the seeded team.
        For Each lo_Scope In {New With {.Form = wf_Open(Function() SalesTracker.objfrmMyMIS_Org, "Organization", "Reports", "MIS"), .Where = "1=1"},
                              New With {.Form = wf_Open(Function() SalesTracker.objfrmMyMIS_Team, "Team Manager", "Reports", "MIS"), .Where = "tID=" & wl_TeamID}}
            Dim lo_MIS = lo_Scope.Form
            ' The first three child nodes of the root must read Lead, Follow Up and Status, in
            ' that order.
            Assert.Equal({"Lead", "Follow Up", "Status"}, lo_MIS.tvMIS.Nodes(0).Nodes.Cast(Of TreeNode)().Take(3).Select(Function(n) n.Text))
            lo_MIS.tvMIS.SelectedNode = lo_MIS.tvMIS.Nodes.Find("1201", True)(0)
            ' Single fails if the "Won" row is missing or appears twice.
            Dim lo_Won As DataGridViewRow = lo_MIS.grdMIS.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "Won")
            Assert.Equal(wf_Count("enqStatusDate", "enqStatus_syscID=1 AND " & lo_Scope.Where), CLng(lo_Won.Cells(1).Value))
            ' txtCount must equal the sum of the second column over all rows. Rows of 2 and 3, for
            ' example, must show "5".
            Assert.Equal(lo_MIS.grdMIS.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) CLng(r.Cells(1).Value)), CLng(lo_MIS.txtCount.Text))
            ' Zoom shows the same table in its own window.
            Dim lo_Zoomed As DataTable = Nothing
            ' The hook captures the DataTable the zoom window holds and closes the window, so
            ' PerformClick returns.
            BehindLicence.OnDialog = Sub(f)
                                         lo_Zoomed = CType(f, SalesTracker.frmMISZoom).pDataTable
                                         f.Close()
                                     End Sub
            Try
                lo_MIS.tsbZoom.PerformClick()
            Finally
                BehindLicence.OnDialog = Nothing
            End Try
            ' Assert.Same demands the very same table instance as the grid's source, not an equal
            ' copy.
            Assert.Same(lo_MIS.grdMIS.DataSource, lo_Zoomed)
            ' The value report totals the amounts with their fractions.
            lo_MIS.tvMIS.SelectedNode = lo_MIS.tvMIS.Nodes.Find("1005", True)(0)
            ' Summing as Decimal keeps fractions, so the 0.4 line added above must still show in
            ' txtCount rather than be rounded away.
            Assert.Equal(lo_MIS.grdMIS.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) CDec(r.Cells(1).Value)), CDec(lo_MIS.txtCount.Text))
        Next
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub LeadHistoryShowsTheLeadAndViewsItsQuotation()
        Dim lo_History = wf_Open(Function() SalesTracker.ObjFrmEnquiryHistory_Org, "Organization", "Reports", "Lead History")
        ' The search panel has to be shown before its name box and Search button are used. The
        ' open lead's name is unique among the seeded rows, so it must be the first result.
        lo_History.btnShowSearch.PerformClick()
        lo_History.txtSName.Text = "RC Open Lead"
        lo_History.btnSearch.PerformClick()
        Assert.Equal(wl_OpenID, CLng(lo_History.grdEnquiry.Rows(0).Cells(0).Value))
        ' Setting CurrentCell and then raising OnCellClick for (0, 0) stands in for a click on the
        ' first cell. It loads the lead's name into txtName and the quotation row into
        ' grdQuotation.
        lo_History.grdEnquiry.CurrentCell = lo_History.grdEnquiry.Rows(0).Cells(0)
        wp_Raise(lo_History.grdEnquiry, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Assert.Equal("RC Open Lead", lo_History.txtName.Text)
        ' The quotation's View opens it in the report viewer, limited to that quotation.
        lo_History.grdQuotation.CurrentCell = lo_History.grdQuotation.Rows(0).Cells(0)
        wp_Raise(lo_History.grdQuotation, "OnCellClick", New DataGridViewCellEventArgs(0, 0))
        Dim lo_Document As ReportDocument = Nothing
        ' The hook reads the report source of the viewer form that View opens, then closes the
        ' form so the click returns.
        BehindLicence.OnDialog = Sub(f)
                                     lo_Document = CType(f, SalesTracker.frmReport).crvReport.ReportSource
                                     f.Close()
                                 End Sub
        Try
            lo_History.tsmQuoView.PerformClick()
        Finally
            BehindLicence.OnDialog = Nothing
        End Try
        ' The selection formula must restrict the report to the seeded quotation's ID.
        Assert.Equal("{QuotationHeader.qhId}=" & wl_QuotationID, lo_Document.RecordSelectionFormula)
        Assert.EndsWith("ST_Ent_Quote_SQL.rpt", lo_Document.FileName)
        Assert.Empty(BehindLicence.Messages)
        ' Outside edition 5, My › Lead History opens with the last 100 leads of every employee, as its search lists them.
        SalesTracker.lg_Edition = 7
        Try
            Dim lo_My = wf_Open(Function() SalesTracker.ObjFrmEnquiryHistory_My, "My", "Reports", "Lead History")
            ' The grid must list the smaller of 100 and all leads: 40 leads expect 40, and 250
            ' expect 100.
            Assert.Equal(Math.Min(100, CInt(SalesTracker.clsDataStore.Access.GetSingleValue("SELECT COUNT(*) FROM Enquiry"))), CType(lo_My.grdEnquiry.DataSource, DataTable).Rows.Count)
            ' Its date filter lists this year's leads of every employee too.
            lo_My.tsmiCurYear.PerformClick()
            ' The year is counted in .NET from every enqDate. Requiring a non-zero count keeps the
            ' next check from passing as 0 = 0; the seeded rows are dated this month.
            Dim ll_Year = SalesTracker.clsDataStore.Access.FillStatement("SELECT enqDate FROM Enquiry").Rows.Cast(Of DataRow)().Count(Function(r) CDate(r(0)).Year = Today.Year)
            Assert.NotEqual(0, ll_Year)
            Assert.Equal(ll_Year, CType(lo_My.grdEnquiry.DataSource, DataTable).Rows.Count)
            lo_My.Close()
        Finally
            SalesTracker.lg_Edition = SalesTracker.enumEdition.Enterprise
        End Try
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub MonthlyReportCountsTheMonthsNewAndWonLeads()
        Dim lo_Monthly = wf_Open(Function() SalesTracker.objfrmMonthlyReport_Team, "Team Manager", "Reports", "Monthly Report")
        lo_Monthly.btnShow.PerformClick()
        ' IndexOf gives -1 if the current month's row is missing, and Rows(-1) then throws and
        ' fails the test.
        Dim li_Row As Integer = wf_Column(lo_Monthly.ugMonthlyReport, "Month").IndexOf(Format(Today, "MMM yy"))
        ' New Count goes by entry date and Won Count by status date with status 1, each limited to
        ' the seeded team.
        Assert.Equal(wf_Count("enqDate", "tID=" & wl_TeamID), CLng(lo_Monthly.ugMonthlyReport.Rows(li_Row).Cells("New Count").Value))
        Assert.Equal(wf_Count("enqStatusDate", "enqStatus_syscID=1 AND tID=" & wl_TeamID), CLng(lo_Monthly.ugMonthlyReport.Rows(li_Row).Cells("Won Count").Value))
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub EachEditionsDashboardOpensWithTheMonthsNewLeads()
        ' These expected values are taken before the daily-revenue leads are inserted further
        ' down, so they apply only to the organisation dashboards checked before that.
        Dim ls_New As String = CStr(wf_Count("enqDate"))
        Dim ls_Cancelled As String = wf_Amount(3)
        Dim ls_Lost As String = wf_Amount(2)
        ' Edition 5: the organisation's, the user's and the team's, recounted by Refresh.
        Dim lo_Org = wf_Open(Function() SalesTracker.objfrmDash_Org, "Organization", "Reports", "Dashboard")
        ' Refresh is raised through the picture's OnClick, so the labels are recounted before
        ' being read.
        wp_Raise(lo_Org.picRefresh, "OnClick", EventArgs.Empty)
        Assert.Equal(ls_New, lo_Org.lblNewLeads.Text)
        ' The month's lost and cancelled amounts, shown as "0" (not blank) where there are none.
        Assert.Equal(ls_Lost, lo_Org.lblLostAmount.Text)
        Assert.Equal(ls_Cancelled, lo_Org.lblCancelAmount.Text)
        ' A double-click on the new-leads count opens the zoom grid, which must hold one row per
        ' lead counted.
        wp_Raise(lo_Org.lblNewLeads, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(ls_New, CStr(SalesTracker.go_frmZoomDetails.ultragrdZoomDetails.Rows.Count))
        Dim lo_Team = wf_Open(Function() SalesTracker.go_frmDash_Team, "Team Manager", "Reports", "Dashboard")
        Assert.Equal(CStr(wf_Count("enqDate", "tID=" & wl_TeamID)), lo_Team.lblNewLeads.Text)
        Assert.Equal(wf_Amount(3, "tID=" & wl_TeamID), lo_Team.lblCancelAmount.Text)
        Try
            ' The others run on SQL Server as licence type 3, each from the menu as at login.
            SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Online
            ' Each edition is paired with the form its dashboard menu opens; editions 4 and 7
            ' share one form. Casting each lambda to Func(Of Form) gives the anonymous items one
            ' shape, so the array's element type can be inferred.
            For Each lo_Edition In {New With {.Edition = 4, .Screen = CType(Function() SalesTracker.go_frmDash_Org_Pro, Func(Of Form))},
                                    New With {.Edition = 7, .Screen = CType(Function() SalesTracker.go_frmDash_Org_Pro, Func(Of Form))},
                                    New With {.Edition = 3, .Screen = CType(Function() SalesTracker.go_frmDash_Org_Std, Func(Of Form))},
                                    New With {.Edition = 2, .Screen = CType(Function() SalesTracker.go_frmDash_Org_Bas, Func(Of Form))},
                                    New With {.Edition = 1, .Screen = CType(Function() SalesTracker.go_frmDash_Org_Lite, Func(Of Form))}}
                SalesTracker.lg_Edition = lo_Edition.Edition
                Dim lo_Dash As Form = wf_Open(lo_Edition.Screen, "Organization", "Reports", "Dashboard")
                Assert.Equal(ls_New, lo_Dash.Controls.Find("lblNewLeads", True)(0).Text)
                ' The month's cancelled and lost amounts, shown as "0" (not blank) where there is none.
                If lo_Edition.Edition <> 1 Then Assert.Equal(ls_Cancelled, lo_Dash.Controls.Find("lblCancelAmount", True)(0).Text)
                If lo_Edition.Edition <> 1 Then Assert.Equal(ls_Lost, lo_Dash.Controls.Find("lblLostAmount", True)(0).Text)
                lo_Dash.Close()
            Next
            Assert.Empty(BehindLicence.Messages)
            ' Without the organisation's dashboard right, a fresh login (a trial's, through its terms)
            ' opens the user's own (wp_ShowDashboard); edition 7 runs on SQL Server too.
            SalesTracker.lg_Edition = SalesTracker.enumEdition.Enterprise
            SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
            ' Profile 1 loses the view right on the organisation dashboard module, so the logins
            ' below open the user's own dashboard instead.
            wp_OrgDashboardRight(False)
            ' Two leads won on the 1st at different times, for edition 5's daily revenue.
            Dim ls_First As String = Format(New Date(Today.Year, Today.Month, 1), "yyyy-MM-dd")
            For Each ls_Time In {"10:00:00", "15:00:00"}
                ' Both leads are dated the 1st with status 1 and a booked amount of 200 each. Only
                ' their status times differ, so one day's revenue row must add them together.
                wf_Insert("INSERT INTO Enquiry(enqDate,enqTime,enqName,enqAmount,empID,tID,enqStatus_syscID,enqStatusDate,enqBookedAmount) VALUES('" & ls_First & "','10:00 AM','RC Won On The 1st',100,1," & wl_TeamID & ",1,'" & ls_First & " " & ls_Time & "',200)")
            Next
            For Each lo_Edition In {New With {.Edition = 5, .Screen = CType(Function() SalesTracker.objfrmDash_My, Func(Of Form))},
                                    New With {.Edition = 7, .Screen = CType(Function() SalesTracker.go_frmDash_My_Pro, Func(Of Form))}}
                SalesTracker.lg_Edition = lo_Edition.Edition
                ' The relogin creates a new main window and dashboard, which is why Screen is
                ' invoked again below, after it, rather than held.
                wp_Relogin()
                Assert.Equal(CStr(wf_Count("enqDate", "empID=1")), lo_Edition.Screen.Invoke().Controls.Find("lblNewLeads", True)(0).Text)
                Assert.Equal(wf_Amount(2, "empID=1"), lo_Edition.Screen.Invoke().Controls.Find("lblLostAmount", True)(0).Text)
                Assert.Equal(wf_Amount(3, "empID=1"), lo_Edition.Screen.Invoke().Controls.Find("lblCancelAmount", True)(0).Text)
                If lo_Edition.Edition = 5 Then
                    ' Daily revenue: the 1st's row holds all that day's won amounts in the range.
                    SalesTracker.objfrmDash_My.tsmiDaily.PerformClick()
                    Dim lo_Revenue = CType(CType(SalesTracker.objfrmDash_My.Controls.Find("chtRevenue", True)(0), Infragistics.Win.UltraWinChart.UltraChart).DataSource, DataTable)
                    ' The expected revenue is employee 1's booked amounts for status-1 leads with
                    ' a status date between the 1st and today and falling on day 1. The two rows
                    ' above alone give 400, and row 0 of the chart's table must equal that sum.
                    Assert.Equal(CDbl(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT ISNULL(SUM(enqBookedAmount),0) FROM Enquiry WHERE empID=1 AND enqStatus_syscID=1 AND enqStatusDate BETWEEN '" & ls_First & "' AND '" & Format(Today, "yyyy-MM-dd") & "' AND DAY(enqStatusDate)=1").Rows(0)(0)), CDbl(lo_Revenue.Rows(0)("Revenue")))
                End If
                Assert.Empty(BehindLicence.Messages)
            Next
        Finally
            ' Restoring the edition, licence and right and then logging in again returns the
            ' program to its usual main window for the next test.
            SalesTracker.lg_Edition = SalesTracker.enumEdition.Enterprise
            SalesTracker.lg_LicenseType = SalesTracker.eLicenseType.Free_Trial
            wp_OrgDashboardRight(True)
            wp_Relogin()
        End Try
    End Sub

    <Fact>
    Public Sub TeamDashboardOpensWithTheMonthsFollowupTypes()
        ' A follow-up dated today on the open lead gives the team's pie at least one count to
        ' check.
        wf_Insert("INSERT INTO Followup(enqID,fupDate,fupTime,fupRemarks,empID) VALUES(" & wl_OpenID & ",'" & Format(Today, "yyyy/MM/dd") & "','11:00 AM','RC Call',1)")
        Dim lo_Team = wf_Open(Function() SalesTracker.go_frmDash_Team, "Team Manager", "Reports", "Dashboard")
        Dim lo_Pie = CType(lo_Team.Controls.Find("ucPieChartFollowUp", True)(0), Infragistics.Win.UltraWinChart.UltraChart)
        ' The follow-ups are joined to their leads to filter by team, and the follow-up date is
        ' limited to this month. The pie's Count column must add up to this total.
        Dim ll_Count As Long = CLng(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT COUNT(*) FROM Followup f JOIN Enquiry e ON e.enqID=f.enqID WHERE e.tID=@p0 AND YEAR(f.fupDate)=@p1 AND MONTH(f.fupDate)=@p2", wl_TeamID, Today.Year, Today.Month).Rows(0)(0))
        Assert.Equal(ll_Count, CType(lo_Pie.DataSource, DataTable).Rows.Cast(Of DataRow)().Sum(Function(r) CLng(r("Count"))))
        Assert.Empty(BehindLicence.Messages)
    End Sub

    Private Shared Sub wp_OrgDashboardRight(ByVal CanView As Boolean)
        ' Sets prCanView for profile 1 on the module, whose enum value is bound as an integer. The
        ' statement goes through FillStatement_Param even though it is an UPDATE.
        SalesTracker.clsDataStore.Access.FillStatement_Param("UPDATE ProfileRights SET prCanView = @p0 WHERE profID = 1 AND modID = @p1", If(CanView, 1, 0), CInt(SalesTracker.g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD))
    End Sub

    ''' <summary>User › Exit and a fresh login: a new main window, whose load opens the dashboard.</summary>
    Private Sub wp_Relogin()
        ' AfterExit has to run between the Exit click and the new Login, so the next login starts
        ' from the state Exit leaves.
        BehindLicence.MenuTool("User", "Exit").PerformClick()
        BehindLicence.AfterExit()
        wo_App.Login("admin", "admin")
        wo_App.AgreeToTerms()
    End Sub

    <Fact>
    Public Sub MisCustomDatesAreAppliedByGoAndTheQuickDates()
        Dim lo_MIS = wf_Open(Function() SalesTracker.objfrmMyMIS_Org, "Organization", "Reports", "MIS")
        lo_MIS.tvMIS.SelectedNode = lo_MIS.tvMIS.Nodes.Find("1201", True)(0)
        ' The drop-down is opened before the advanced filter item is clicked, as the user would
        ' open it.
        lo_MIS.tsddbFilter.ShowDropDown()
        lo_MIS.tsmiAdvanceFilter.PerformClick()
        For Each lo_Button In {lo_MIS.btnDates, lo_MIS.btnShow}
            ' Each button must be visible and lie wholly inside its parent's client area, not be
            ' clipped.
            Assert.True(lo_Button.Visible AndAlso lo_Button.Parent.ClientRectangle.Contains(lo_Button.Bounds), lo_Button.Name)
        Next
        ' Q opens the quick dates; the one picked fills From and To, and Go runs the report on them.
        lo_MIS.btnDates.PerformClick()
        Assert.True(lo_MIS.cmsQuickDateQ.Visible)
        ' With no status-1 lead dated last year among the seeded rows, the second column must sum
        ' to 0.
        lo_MIS.tsmiQPreviousYear.PerformClick()
        lo_MIS.btnShow.PerformClick()
        Assert.Equal(0L, lo_MIS.grdMIS.Rows.Cast(Of DataGridViewRow)().Sum(Function(r) CLng(r.Cells(1).Value)))
        lo_MIS.btnDates.PerformClick()
        lo_MIS.tsmiQCurrentMonth.PerformClick()
        lo_MIS.btnShow.PerformClick()
        Dim lo_Won As DataGridViewRow = lo_MIS.grdMIS.Rows.Cast(Of DataGridViewRow)().Single(Function(r) CStr(r.Cells(0).Value) = "Won")
        ' After switching to the current month, the "Won" row must match this month's status-1
        ' leads across the organisation.
        Assert.Equal(wf_Count("enqStatusDate", "enqStatus_syscID=1"), CLng(lo_Won.Cells(1).Value))
        Assert.Empty(BehindLicence.Messages)
    End Sub

    <Fact>
    Public Sub FollowupCalendarOpensTheDaysFollowupAndStepsAMonth()
        ' A lead of next month whose follow-up is due today.
        Dim ld_Next As Date = New Date(Today.Year, Today.Month, 1).AddMonths(1)
        ' The lead's entry date is the 1st of next month, but its next follow-up is today at 11:30
        ' AM. It therefore shows in today's day view while counting toward next month's new leads.
        Dim ll_Lead As Long = wf_Insert("INSERT INTO Enquiry(enqDate,enqTime,enqName,enqAmount,empID,tID,enqStatus_syscID,enqNextFupDate,enqNextFupTime) VALUES('" & Format(ld_Next, "yyyy/MM/dd") & "','10:00 AM','RC Due Lead',100,1," & wl_TeamID & ",0,'" & Format(Today, "yyyy/MM/dd") & "','11:30 AM')")
        Dim lo_Calendar = wf_Open(Function() SalesTracker.ObjFrmMyDashboard, "My", "Reports", "Dashboard")
        ' The day view lists today's follow-ups; one click on one enables Followup, which opens it.
        Dim lo_Day As ListBox = lo_Calendar.udvDay.Controls.OfType(Of ListBox)().Single()
        Dim li_Clicks As Integer
        ' Counting the day view's Click events proves the down and up messages added up to one
        ' click, not none or two.
        AddHandler lo_Calendar.udvDay.Click, Sub() li_Clicks += 1
        ' The item is found by text ending in the lead's name. FindIndex gives -1 if it is absent,
        ' and the click then fails.
        Dim li_Due As Integer = lo_Day.Items.Cast(Of Object)().ToList().FindIndex(Function(a) a.ToString().EndsWith("RC Due Lead"))
        wp_ClickItem(lo_Day, li_Due)
        Assert.Equal(1, li_Clicks)
        Assert.True(lo_Calendar.tsmiFollowup.Enabled)
        lo_Calendar.tsmiFollowup.PerformClick()
        Assert.True(SalesTracker.ObjFrmFollowUp_My IsNot Nothing AndAlso SalesTracker.ObjFrmFollowUp_My.Visible)
        ' The follow-up screen must be opened on the due lead, showing its ID.
        Assert.Equal(CStr(ll_Lead), SalesTracker.ObjFrmFollowUp_My.txtEnquiryNo.Text)
        ' The calendar chosen again from the menu, and its Followup again, each fill the main window.
        BehindLicence.ClickMenu("My", "Reports", "Dashboard")
        ' The size is given as the failure message, so a form that does not fill the window
        ' reports its actual size.
        Assert.True(BehindLicence.Fills(lo_Calendar), lo_Calendar.Size.ToString())
        wp_ClickItem(lo_Day, li_Due)
        lo_Calendar.tsmiFollowup.PerformClick()
        Assert.True(BehindLicence.Fills(SalesTracker.ObjFrmFollowUp_My), SalesTracker.ObjFrmFollowUp_My.Size.ToString())
        ' Next month shows the next month, and the new leads counted are that month's.
        lo_Calendar.btnNextMonth.PerformClick()
        ' GetDisplayRange(True) covers only the fully shown month, so its start must be the 1st of
        ' next month.
        Assert.Equal(ld_Next, lo_Calendar.umvmMonth.Controls.OfType(Of MonthCalendar)().Single().GetDisplayRange(True).Start)
        ' txtNew must begin with next month's count of employee 1's leads, followed by a slash.
        Assert.StartsWith(SalesTracker.clsDataStore.Access.FillStatement_Param("SELECT COUNT(*) FROM Enquiry WHERE empID=1 AND YEAR(enqDate)=@p0 AND MONTH(enqDate)=@p1", ld_Next.Year, ld_Next.Month).Rows(0)(0) & "/", lo_Calendar.txtNew.Text)
        Assert.Empty(BehindLicence.Messages)
    End Sub

End Class
