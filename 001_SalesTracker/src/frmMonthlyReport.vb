' Shows a month-by-month grid of enquiry counts and amounts, split into new, won, lost and
' cancelled, for one of three scopes chosen by CallingFrm: "My", "Team" or "Organization". On load
' the form checks export rights, seeds the title fields (team and employee IDs and names) for the
' scope, builds and runs the report query in wp_Fill, then styles the grid and toolbar. wp_Fill
' reads the title fields as filters, so they must be set before it runs. The date menu items, the
' Show button and the title dialog each change the pickers or the title fields and then call
' wp_Fill again. The grid can be exported to an .xls file that is then opened through the shell,
' and on close the form clears the global reference for its scope.
Imports Infragistics.Win
Imports SalesTracker.clsApp
Public Class frmMonthlyReport
    Implements IMaster
    'START | Declare Varaible to store ls_callingfrm[My, Team, Org] | 22 Nov 2013 
    Private wb_Export As Boolean
    ''' <summary>
    ''' Backing field for CallingFrm. Every scope-dependent method compares it with "My", "Team" and
    ''' "Organization". Any other value, including Nothing, matches no case, so no participant
    ''' filter, title, icon or rights module is chosen for it.
    ''' </summary>
    Private ls_callingfrm As String
    ''' <summary>
    ''' Must be set before the form loads, because Load and everything it calls read the scope from
    ''' here.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
    End Property
    'END   | Declare Varaible to store ls_callingfrm[My, Team, Org] | 22 Nov 2013 
    'START| Declare Varaible to store Title COntents [My, Team, Org] | 23 Nov 2013
    Private wl_Title_empID As Long
    Private ws_Title_empName As String
    ''' <summary>
    ''' Passed to the My dialog and read back from the Organization dialog. wp_Fill does not read
    ''' it, so it never affects the query.
    ''' </summary>
    Private wb_Title_Employee_ShowNoTeam As Boolean
    ''' <summary>
    ''' Team part of the current selection. -1 means no team filter in the My and Organization
    ''' scopes.
    ''' </summary>
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String
    'END| Declare Varaible to store Title COntents [My, Team, Org] | 23 Nov 2013

    Public Sub New()
        InitializeComponent()
        ' The renderers are assigned after InitializeComponent because the toolstrip and context
        ' menu only exist once it has run.
        tsMonthlyReport.Renderer = New ClsToolbarRenderer()
        cmsMonthlyReport.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Function wf_IsValid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub
    ''' <summary>
    ''' Builds the report SQL and binds its result to ugMonthlyReport. Two condition strings are
    ''' built with the same participant rules but on different date columns. QuerySent filters
    ''' enqDate and feeds the New branch. QueryParticipant filters enqStatusDate and feeds the Won,
    ''' Lost and Cancelled branches. So an enquiry created in one month and closed in another counts
    ''' as New in the first month and as Won, Lost or Cancelled in the second. On any error a
    ''' message box is shown and the grid keeps its previous data source.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim lo_Condition As ClsConditionBuilder
        Dim Result As String
        Dim QuerySent As String
        Dim QueryParticipant As String
        Dim dts As Object
        Dim dte As Object
        Dim ls_base As String = ""
        'START | Define callingFrm[My,Team,Org] | 21 Nov 2013    
        Dim ls_caller As String
        'END | Define callingFrm[My,Team,Org] | 21 Nov 2013 

        Try
            ' Only the year and month of each picker are used. The range runs from day 01 of the
            ' From month to the last day of the To month. For example, a To value in month 2 of a
            ' leap year gives DaysInMonth 29, so dte ends in "/2/29". Months are not zero-padded,
            ' so month 3 yields "/3/01".
            dts = CStr(dtpFromMonth.Value.Year) & "/" & CStr(dtpFromMonth.Value.Month) & "/01"
            dte = CStr(dtpToMonth.Value.Year) & "/" & CStr(dtpToMonth.Value.Month) & "/" & CStr(DateTime.DaysInMonth(dtpToMonth.Value.Year, dtpToMonth.Value.Month))

            'START | freport according to callingFrm[My,Team,Org] | 21 Nov 2013 
            lo_Condition = New ClsConditionBuilder

            ' The base query is left empty because the string from GetQuery is spliced directly
            ' after a literal "AND" inside each branch's WHERE clause below.
            ls_base = ""
            lo_Condition.BaseQuery = ls_base

            ' The date range is added before any scope condition, so every scope and edition gets
            ' at least this one condition.
            lo_Condition.Add("enqDate", _
                             ClsConditionBuilder.ComparisionOperator.Between, _
                             ClsConditionBuilder.DataType.DateType, _
                             dts, dte, True)

            ' Participant filters apply only when lg_Edition is 5. In any other edition the report
            ' covers every enquiry in the date range.
            If lg_Edition = 5 Then

                ls_caller = CallingFrm
                Select Case ls_caller
                    ' My always filters on the employee seeded from gl_EmpID. The team filter is
                    ' added only after the title dialog picks a team other than -1, so the initial
                    ' " - ALL - " selection covers all of that employee's enquiries.
                    Case "My"
                        'MY
                        lo_Condition.Add("empID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                                         wl_Title_empID, Nothing, _
                                         True)

                        If wl_Title_TeamID <> -1 Then
                            lo_Condition.Add("tID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_TeamID, Nothing, _
                        True)
                        End If

                    ' Team with empID 0, as set by wp_set_Team_FirstTeam, filters by team only. A
                    ' non-zero employee chosen in the dialog adds an employee filter on top of the
                    ' same team filter.
                    Case "Team"
                        'TEAM
                        If wl_Title_empID = 0 Then
                            lo_Condition.Add("tID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_TeamID, Nothing, _
                        True)
                        Else
                            lo_Condition.Add("tID", _
                                        ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.NumericType, _
                       wl_Title_TeamID, Nothing, _
                       True)
                            lo_Condition.Add("empID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_empID, Nothing, _
                        True)
                        End If
                    ' Organization with both IDs at -1 adds no participant condition, so only the
                    ' date range applies. Otherwise it uses the same team, or team-plus-employee,
                    ' rules as Team.
                    Case "Organization"
                        'ORGANIZATION
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_base = ls_base
                        Else
                            If wl_Title_empID = 0 Then
                                lo_Condition.Add("tID", _
                                                                                ClsConditionBuilder.ComparisionOperator.Equals, _
                                                                                ClsConditionBuilder.DataType.NumericType, _
                                               wl_Title_TeamID, Nothing, _
                                               True)
                            Else
                                lo_Condition.Add("tID", _
                                    ClsConditionBuilder.ComparisionOperator.Equals, _
                                    ClsConditionBuilder.DataType.NumericType, _
                   wl_Title_TeamID, Nothing, _
                   True)
                                lo_Condition.Add("empID", _
                                                             ClsConditionBuilder.ComparisionOperator.Equals, _
                                                             ClsConditionBuilder.DataType.NumericType, _
                                            wl_Title_empID, Nothing, _
                                            True)
                            End If
                        End If
                End Select
            End If
            ' The query text is read before the builder is dropped. A fresh builder follows, so
            ' none of the enqDate conditions carry into the status-date conditions.
            QuerySent = lo_Condition.GetQuery()
            lo_Condition = Nothing

            lo_Condition = New ClsConditionBuilder

            ls_base = ""
            lo_Condition.BaseQuery = ls_base

            ' These are the same participant rules as above, but the range is on enqStatusDate,
            ' the date that groups the Won, Lost and Cancelled branches. When changing the scope
            ' rules, change both Select blocks the same way or the New column will disagree with
            ' the others.
            lo_Condition.Add("enqStatusDate", _
                             ClsConditionBuilder.ComparisionOperator.Between, _
                             ClsConditionBuilder.DataType.DateType, _
                             dts, dte, True)

            If lg_Edition = 5 Then

                ls_caller = CallingFrm
                Select Case ls_caller
                    Case "My"
                        'MY
                        lo_Condition.Add("empID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                                         wl_Title_empID, Nothing, _
                                         True)

                        If wl_Title_TeamID <> -1 Then
                            lo_Condition.Add("tID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_TeamID, Nothing, _
                        True)
                        End If

                    Case "Team"
                        'TEAM
                        If wl_Title_empID = 0 Then
                            lo_Condition.Add("tID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_TeamID, Nothing, _
                        True)
                        Else
                            lo_Condition.Add("tID", _
                                        ClsConditionBuilder.ComparisionOperator.Equals, _
                                        ClsConditionBuilder.DataType.NumericType, _
                       wl_Title_TeamID, Nothing, _
                       True)
                            lo_Condition.Add("empID", _
                                         ClsConditionBuilder.ComparisionOperator.Equals, _
                                         ClsConditionBuilder.DataType.NumericType, _
                        wl_Title_empID, Nothing, _
                        True)
                        End If
                    Case "Organization"
                        'ORGANIZATION
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_base = ls_base
                        Else
                            If wl_Title_empID = 0 Then
                                lo_Condition.Add("tID", _
                                                                                ClsConditionBuilder.ComparisionOperator.Equals, _
                                                                                ClsConditionBuilder.DataType.NumericType, _
                                               wl_Title_TeamID, Nothing, _
                                               True)
                            Else
                                lo_Condition.Add("tID", _
                                    ClsConditionBuilder.ComparisionOperator.Equals, _
                                    ClsConditionBuilder.DataType.NumericType, _
                   wl_Title_TeamID, Nothing, _
                   True)
                                lo_Condition.Add("empID", _
                                                             ClsConditionBuilder.ComparisionOperator.Equals, _
                                                             ClsConditionBuilder.DataType.NumericType, _
                                            wl_Title_empID, Nothing, _
                                            True)
                            End If
                        End If
                End Select
            End If

            ' Same hand-off as QuerySent: the text is kept and the builder released.
            QueryParticipant = lo_Condition.GetQuery()
            lo_Condition = Nothing

            ' The outer [Month] column is display text. It takes the month name from
            ' ClsFieldParser.GetMonthname, cut to its first three characters, then adds a space
            ' and the last two characters of Yr (a Yr of 2019 gives "19"). The date string passed
            ' in joins Yr, the inner numeric Month and the constant date column with '-' in
            ' year-month-day order. The outer GROUP BY and ORDER BY a.[Month] refer to the derived
            ' table's numeric month, not this text, so rows sort in calendar order rather than
            ' alphabetically.
            Result = "SELECT Left(" & ClsFieldParser.GetMonthname(ClsFieldParser.FormatDateField(ClsFieldParser.ConvertToString("Yr") & " +  '-'  +  " & ClsFieldParser.ConvertToString("Month") & " + '-' + " & ClsFieldParser.ConvertToString("date"), ClsFieldParser.dateformat.yyyyMMdd, "-"), True) & ",3) + " & "' '" & "+ Right(" & ClsFieldParser.ConvertToString("Yr") & " ,2) as [Month],"
            ' These aliases must match the names looked up in ugMonthlyReport_InitializeLayout and
            ' wp_SetGridInterface, which find columns by these exact strings.
            Result = Result & "SUM([New Count]) AS [New Count],SUM([New Amount]) AS [New Amount] ,"
            Result = Result & "SUM([Won Count]) AS [Won Count],SUM([Won Amount])AS [Won Amount],"
            Result = Result & "SUM([Lost Count]) AS [Lost Count],SUM([Lost Amount])AS [Lost Amount],"
            Result = Result & "SUM([Cancelled Count]) AS [Cancelled Count] ,SUM([Cancelled Amount])AS [Cancelled Amount] "

            Result = Result & " FROM "
            Result = Result & " ( "

            ' Query for New
            Result = Result & " SELECT 1 as date, Month(enqDate) AS [Month], YEAR(enqDate) as Yr, "
            ' New counts every enquiry whose status code is not -1, whatever its later outcome,
            ' and sums enqAmount.
            Result = Result & " COUNT(enqID) AS [New Count],SUM(enqAmount) AS [New Amount],"
            Result = Result & " 0 AS [Won Count],0 AS [Won Amount],0 AS [Lost Count],0 AS [Lost Amount],"
            Result = Result & " 0 AS [Cancelled Count],0 AS [Cancelled Amount] "
            ' The WHERE clause ends in "AND", so QuerySent must never be empty. The date condition
            ' added first provides that.
            Result = Result & " FROM Enquiry WHERE enqStatus_syscID <> -1 AND "
            Result = Result & QuerySent
            Result = Result & ""
            Result = Result & " GROUP BY Month(enqDate),YEAR(enqDate)"


            'Query for Won
            Result = Result & " UNION ALL "
            Result = Result & " SELECT 1 as date, Month(enqStatusDate) AS [Month], YEAR(enqStatusDate) as Yr, "
            Result = Result & " 0 AS [New Count],0 AS [New Amount],"
            ' Won sums enqBookedAmount, while New, Lost and Cancelled sum enqAmount, so Won Amount
            ' can differ from the New Amount of the same enquiries.
            Result = Result & " COUNT(enqID) AS [Won Count],SUM(enqBookedAmount) AS [Won Amount],"
            Result = Result & " 0 AS [Lost Count],0 AS [Lost Amount],0 AS [Cancelled Count],0 AS [Cancelled Amount] "
            ' Rows with status code 1 feed the Won columns, 2 the Lost columns and 3 the Cancelled
            ' columns. Each branch is grouped by the month and year of enqStatusDate.
            Result = Result & " FROM Enquiry WHERE enqStatus_syscID = 1 AND "
            Result = Result & QueryParticipant
            Result = Result & ""
            Result = Result & " GROUP BY Month(enqStatusDate),YEAR(enqStatusDate)"

            ' Query for Lost
            Result = Result & " UNION ALL "
            Result = Result & " SELECT 1 as date, Month(enqStatusDate) AS [Month], YEAR(enqStatusDate) as Yr, "
            Result = Result & " 0 AS [New Count],0 AS [New Amount],0 AS [Won Count],0 AS [Won Amount],"
            Result = Result & " COUNT(enqID) AS [Lost Count],SUM(enqAmount)AS [Lost Amount],"
            Result = Result & " 0 AS [Cancelled Count],0 AS [Cancelled Amount] "
            Result = Result & " FROM Enquiry WHERE enqStatus_syscID = 2 AND "
            Result = Result & QueryParticipant
            Result = Result & ""
            Result = Result & " GROUP BY Month(enqStatusDate),YEAR(enqStatusDate)"

            'Query for Cancelled
            Result = Result & " UNION ALL "
            Result = Result & " SELECT 1 as date, Month(enqStatusDate) AS [Month], YEAR(enqStatusDate) as Yr, "
            Result = Result & " 0 AS [New Count],0 AS [New Amount],0 AS [Won Count],0 AS [Won Amount],"
            Result = Result & " 0 AS [Lost Count],0 AS [Lost Amount],"
            Result = Result & " COUNT(enqID) AS [Cancelled Count], SUM(enqAmount) AS [Cancelled Amount]"
            Result = Result & " FROM Enquiry WHERE enqStatus_syscID = 3 AND "
            Result = Result & QueryParticipant
            Result = Result & ""
            Result = Result & " GROUP BY Month(enqStatusDate),YEAR(enqStatusDate)"

            ' The inner branches each fill only their own Count and Amount pair and put zero in
            ' the rest, so this outer GROUP BY with SUM merges them into one row per month.
            ' Example: a month with 4 new and 2 won enquiries arrives as two rows, (4, x, 0, 0, …)
            ' and (0, 0, 2, y, …), and leaves as one row (4, x, 2, y, …). Rows are ordered by year
            ' and then by month number.
            Result = Result & " )a GROUP BY yr,[Month],date ORDER BY yr, a.[Month]"


            ' Setting the data source replaces the grid's rows and raises
            ' ugMonthlyReport_InitializeLayout, which rebuilds the column summaries for the new
            ' data.
            Me.ugMonthlyReport.DataSource = clsDataStore.Access.FillStatement(Result)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")


        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
    ''' <summary>
    ''' Only edition 5 changes the date menu. The week, today and All items are hidden, and the four
    ''' financial-year items are enabled or disabled together according to FinancialYear.IsEnable.
    ''' Other editions leave the menu as the designer built it.
    ''' </summary>
    Private Sub wp_SetControlEdition()

        ' The wait cursor set here is reset after End Try, so the arrow comes back even when an
        ' error is caught. Most handlers in this form follow the same pattern.
        Cursor = Cursors.WaitCursor


        Try


            Select Case lg_Edition

                Case 5
                    tsmiPreWeek.Visible = False
                    tsmiCurToday.Visible = False
                    tsmiCurWeek.Visible = False
                    tsmiNextWeek.Visible = False
                    tsmiAll.Visible = False

                    Dim lo_finanyear As clsApp.DatePeriod.FinancialYear
                    Dim lb_IsEnable As Boolean

                    lo_finanyear = New clsApp.DatePeriod.FinancialYear
                    ' IsEnable is copied out before the object is released, and that single value
                    ' drives all four menu items below.
                    lb_IsEnable = lo_finanyear.IsEnable
                    lo_finanyear = Nothing

                    If lb_IsEnable Then
                        tsmiFinancialYear.Enabled = True
                        tsmiFinanPrevious.Enabled = True
                        tsmiFinanNext.Enabled = True
                        tsmiFinanCurrent.Enabled = True
                    Else
                        tsmiFinancialYear.Enabled = False
                        tsmiFinanPrevious.Enabled = False
                        tsmiFinanNext.Enabled = False
                        tsmiFinanCurrent.Enabled = False
                    End If


            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")

        End Try
        Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Sets the window title through gp_SetFormTitle on every client-size change. An unrecognised
    ''' CallingFrm passes an empty title.
    ''' </summary>
    Private Sub frmMonthlyReport_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged

        Cursor = Cursors.WaitCursor
        Dim ls_caller As String
        Dim ls_pagetitle As String = ""
        Try
            ls_caller = CallingFrm
            Select Case ls_caller
                Case "My"
                    ls_pagetitle = "My Monthly Report"
                Case "Team"
                    ls_pagetitle = "Team Monthly Report"
                Case "Organization"
                    ls_pagetitle = "Organization Monthly Report"
            End Select

            ' Set page title
            gp_SetFormTitle(Me, ls_pagetitle)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Clears the global form reference for this form's scope, so it no longer points at the closed
    ''' form.
    ''' </summary>
    Private Sub frmMonthlyReport_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        Try
            Dim ls_caller As String
            ls_caller = CallingFrm
            Select Case ls_caller
                Case "My"
                    objfrmMonthlyReport_My = Nothing
                Case "Team"
                    objfrmMonthlyReport_Team = Nothing
                Case "Organization"
                    objfrmMonthlyReport_Org = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Shared by the Escape key and btnClose. Closing raises FormClosed, which clears the scope's
    ''' global reference.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMonthlyReport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_Temp As Long
        Try
            ' Escape closes only after the user answers Yes. The MsgBoxResult is stored in a Long
            ' and compared with vbYes.
            If e.KeyValue = Keys.Escape Then
                ll_Temp = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If ll_Temp = vbYes Then
                    wp_Close()
                End If
            End If

            ' KeyData includes the modifiers, so Ctrl+Shift+D or Ctrl+Shift+E match neither case.
            ' Each shortcut acts only when its toolbar control is both enabled and visible, so
            ' Ctrl+E respects the export right applied by wp_CheckRightsOnLoad.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control + Keys.D
                        If tsddbFilter.Enabled = True And tsddbFilter.Visible = True Then
                            tsddbFilter.ShowDropDown()
                        End If
                    Case Keys.Control + Keys.E
                        If tsbExportToExcel.Enabled = True And tsbExportToExcel.Visible = True Then
                            wp_ExportToExcel()
                        End If
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub frmMonthlyReport_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.WindowState = FormWindowState.Maximized
            ' Clear the text
            Me.Text = ""

            ' The order matters. Rights are checked first. The title fields must be seeded before
            ' wp_Fill uses them as filters. wp_Fill must bind data before wp_SetGridInterface
            ' looks up the "Month" column. wp_SetIcon also reads the title fields set here.
            wp_CheckRightsOnLoad()
            wp_set_Title_onLoad()
            Me.wp_Fill()
            'START| Form Setting | 27 Nov 2013
            wp_SetGridInterface()
            'END | Form Setting | 27 Nov 2013
            wp_SetControlEdition()
            wp_SetIcon()
            ' These stop users from adding their own row filters or summaries. The eight Sum
            ' summaries added in InitializeLayout are still defined.
            Me.ugMonthlyReport.DisplayLayout.Override.AllowRowFiltering = DefaultableBoolean.False
            Me.ugMonthlyReport.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            Me.wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Cursor handling wraps the export in the same way wp_ExportToExcel does, so the arrow returns
    ''' after either one finishes.
    ''' </summary>
    Private Sub tsbExportToExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbExportToExcel.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_ExportToExcel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Writes the grid to a new .xls file in the fixed folder held in ds_location, creating the
    ''' folder if needed. It then reports the file name and opens the file through the shell.
    ''' </summary>
    Private Sub wp_ExportToExcel()

        Cursor = Cursors.WaitCursor

        Dim ds_dateanme As String
        Dim ds_filename As String
        Dim ds_reporttype As String
        Dim ds_currenttime As String
        Dim ds_location As String

        Try

            ' Exit Sub skips the Arrow reset at the end, so the cursor is reset here. An empty
            ' grid exports nothing and shows no message.
            If ugMonthlyReport.Rows.Count = 0 Then
                Cursor = Cursors.Arrow
                Exit Sub
            End If

            ds_dateanme = DateTime.Now.ToShortDateString
            ds_currenttime = DateTime.Now.ToLongTimeString
            ds_reporttype = "Monthly Report"

            ' Slashes and colons are replaced because Windows file names cannot contain them. The
            ' short date and long time follow the current culture, so other separators pass
            ' through unchanged; a time such as 9:05:07 becomes 9_05_07.
            ds_dateanme = ds_dateanme.Replace("/", "_")
            ds_currenttime = ds_currenttime.Replace(":", "_")

            ds_location = "C:\Temp\SalesTracker"
            If Not System.IO.Directory.Exists(ds_location) Then
                System.IO.Directory.CreateDirectory(ds_location)
            End If

            ' The name is ST_Monthly Report_<date>_<time>.xls, with a space from ds_reporttype
            ' kept as is.
            ds_filename = ds_location & "\" & "ST_" & ds_reporttype & "_" & ds_dateanme & "_" & ds_currenttime & ".xls"
            ugeeMonthlyReport.Export(ugMonthlyReport, ds_filename)
            MsgBox("Data exported to Excel ! Filename: " & ds_filename, MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")

            ' The file is opened only after the export and the confirmation message have
            ' completed, so it is complete on disk when the shell opens it.
            Me.wp_OpenExcelDoc(ds_filename)

            ds_dateanme = Nothing
            ds_currenttime = Nothing
            ds_filename = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Runs when the grid binds data. Clearing first means each refill ends with exactly these
    ''' eight Sum summaries rather than one extra set per wp_Fill. The bold step below addresses
    ''' them by index 0 to 7, so the Add order and those indices must stay aligned. A column missing
    ''' from the query's aliases makes the lookup fail, and the error is reported in the message
    ''' box.
    ''' </summary>
    Private Sub ugMonthlyReport_InitializeLayout(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinGrid.InitializeLayoutEventArgs) Handles ugMonthlyReport.InitializeLayout
        Try

            ' Add the summary row
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries.Clear()
            With Me.ugMonthlyReport.DisplayLayout.Bands(0)
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("New Count"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("New Amount"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Won Count"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Won Amount"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Lost Count"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Lost Amount"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Cancelled Count"))
                .Summaries.Add(Infragistics.Win.UltraWinGrid.SummaryType.Sum, Me.ugMonthlyReport.DisplayLayout.Bands(0).Columns("Cancelled Amount"))
            End With

            ' Bold the summaries text
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(0).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(1).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(2).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(3).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(4).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(5).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(6).Appearance.FontData.Bold = DefaultableBoolean.True
            Me.ugMonthlyReport.DisplayLayout.Bands(0).Summaries(7).Appearance.FontData.Bold = DefaultableBoolean.True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Sets the pickers to the range from DatePeriod.Current.Month without refilling. The grid
    ''' changes only after Show or another refill.
    ''' </summary>
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim ld_current As DateTime
        Dim ld_enddate As DateTime
        Try
            clsApp.DatePeriod.Current.Month(ld_current, ld_enddate)

            Me.dtpFromMonth.Value = ld_current
            Me.dtpToMonth.Value = ld_enddate

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets the pickers to the range from DatePeriod.Previous.Month without refilling the grid.
    ''' </summary>
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim ld_previous As DateTime
        Dim ld_enddate As DateTime
        Try

            clsApp.DatePeriod.Previous.Month(ld_previous, ld_enddate)

            Me.dtpFromMonth.Value = ld_previous
            Me.dtpToMonth.Value = ld_enddate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiQuaterly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Try
            Me.dtpFromMonth.Value = ld_firstdate
            Me.dtpToMonth.Value = ld_secdate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiHalfYearly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Try
            Me.dtpFromMonth.Value = ld_firstdate
            Me.dtpToMonth.Value = ld_secdate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiYearly_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Try
            Me.dtpFromMonth.Value = ld_firstdate
            Me.dtpToMonth.Value = ld_secdate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the date-range context menu at point (2, 2) relative to btnDates, just inside the
    ''' button's top-left corner.
    ''' </summary>
    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Cursor = Cursors.WaitCursor
        Try

            Dim menulocation As New Point()
            menulocation.X = 2
            menulocation.Y = 2

            cmsMonthlyReport.Show(btnDates, menulocation)

            menulocation = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' With UseShellExecute, the shell opens the file with the program associated with .xls.
    ''' Process.Start may return Nothing when an already running program takes the file, hence the
    ''' check. Disposing the returned handle releases it without closing the opened program.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim Proc As New Process()
            Dim procinfo As New ProcessStartInfo()
            procinfo.FileName = File
            procinfo.UseShellExecute = True
            procinfo.WindowStyle = ProcessWindowStyle.Maximized
            Proc.StartInfo = procinfo
            Dim started As Process = Process.Start(procinfo)
            If started IsNot Nothing Then started.Dispose()
            Proc.Dispose()
            procinfo = Nothing
            GC.Collect()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    'Start| Set Icon|27 Nov 2013
    Private Sub wp_SetIcon()
        ' Sets the scope icon and tooltip and builds the two-line tsptitle text from the title
        ' fields. Callers run it before wp_Fill so the title and the grid describe the same
        ' selection.
        Cursor = Cursors.WaitCursor
        Dim ls_caller As String

        Try
            ls_caller = CallingFrm
            Select Case ls_caller
                Case "My"
                    tspIcon.Image = My.Resources.MyMenu2018
                    tspIcon.ToolTipText = "My"
                    ' My always shows the employee name with the team name in brackets, for
                    ' example " - ALL - " until a team is chosen.
                    Me.tsptitle.Text = "My Monthly Report" & vbCrLf & Me.ws_Title_empName & " (" & Me.ws_Title_TeamName & ")"
                Case "Team"
                    tspIcon.Image = My.Resources.Team2022
                    tspIcon.ToolTipText = "Team"
                    ' When both IDs are non-zero, the second assignment overwrites the first, so
                    ' an employee selection wins. When both are 0, as happens when
                    ' wp_set_Team_FirstTeam finds no team on first load, tsptitle keeps its
                    ' previous text.
                    If wl_Title_TeamID <> 0 Then
                        Me.tsptitle.Text = "Team Monthly Report" & vbCrLf & Me.ws_Title_TeamName & " (All Employees)"
                    End If
                    If wl_Title_empID <> 0 Then
                        Me.tsptitle.Text = "Team Monthly Report" & vbCrLf & Me.ws_Title_empName & " (" & Me.ws_Title_TeamName & ")"
                    End If
                Case "Organization"
                    tspIcon.Image = My.Resources.OrgMenu2018a
                    tspIcon.ToolTipText = "Organization"

                    ' A -1/-1 selection shows " - ALL - ". A team with employee 0 shows the team
                    ' with "(All Employees)". A team with an employee shows the employee with the
                    ' team in brackets. Any other combination, such as team -1 with an employee,
                    ' leaves the text unchanged.
                    If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                        Me.tsptitle.Text = "Organization Monthly Report" & vbCrLf & " - ALL - "
                    ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID = 0) Then
                        Me.tsptitle.Text = "Organization Monthly Report" & vbCrLf & Me.ws_Title_TeamName & " (All Employees)"
                    ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID >= 0) Then
                        Me.tsptitle.Text = "Organization Monthly Report" & vbCrLf & Me.ws_Title_empName & " (" & Me.ws_Title_TeamName & ")"
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    'End| Set Icon|27 Nov 2013
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' With gl_ProfileID at -1 the rights lookup is skipped entirely, and tsbExportToExcel
            ' keeps the state the designer gave it.
            If gl_ProfileID = -1 Then
                Exit Sub
            End If
            ' wf_CheckModuleRights receives the module for this scope together with wb_Export, and
            ' after the call the button follows wb_Export. An unrecognised scope leaves wb_Export
            ' at its previous value, which is False on first load.
            Select Case CallingFrm
                Case "My"
                    Call wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_UTILITY_MONTHLYREPORT, wb_Export)
                Case "Team"
                    Call wf_CheckModuleRights(g_enmModule.TEAMLEADREPORT_MONTHLYREPORT, wb_Export)
                Case "Organization"
                    Call wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEADREPORT_MONTHLYREPORT, wb_Export)
            End Select


            If Not wb_Export Then
                Me.tsbExportToExcel.Enabled = False
            Else
                If wb_Export Then
                    tsbExportToExcel.Enabled = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    'Start | Set Form Interface | 22 Nov 2013 
    Private Sub wp_SetGridInterface()
        ' Applies fixed colors, borders, fonts and row height to ugMonthlyReport. The last step
        ' centres the "Month" column, which exists only after wp_Fill has bound data, so this must
        ' run after the first fill. The appearance settings above it are applied even if that
        ' lookup fails.
        Cursor = Cursors.WaitCursor
        Try

            ' Set the grid colors
            With Me.ugMonthlyReport.DisplayLayout.Appearance
                .BorderColor = Color.FromArgb(90, 90, 90)
                .BackGradientStyle = Infragistics.Win.GradientStyle.None
            End With
            Me.ugMonthlyReport.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            Me.ugMonthlyReport.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)

            Me.ugMonthlyReport.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
            With Me.ugMonthlyReport.DisplayLayout.GroupByBox.PromptAppearance
                .BackColor = Color.White
                .BackColor2 = Color.Empty
                .BackGradientStyle = Infragistics.Win.GradientStyle.None
                .ForeColor = Color.FromArgb(77, 77, 77)
            End With

            Me.ugMonthlyReport.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            Me.ugMonthlyReport.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
            Me.ugMonthlyReport.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            Me.ugMonthlyReport.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black

            Me.ugMonthlyReport.DisplayLayout.Override.BorderStyleCell = UIElementBorderStyle.Solid
            Me.ugMonthlyReport.DisplayLayout.Override.BorderStyleRow = UIElementBorderStyle.Solid
            Me.ugMonthlyReport.DisplayLayout.Override.BorderStyleHeader = UIElementBorderStyle.Solid

            With Me.ugMonthlyReport.DisplayLayout.Override
                .CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)

                ' Set the goupy row appearance 
                With .GroupByRowAppearance
                    .BackColor = Color.FromArgb(240, 244, 244)
                    .BackColor2 = Color.Empty
                    .BackGradientAlignment = Infragistics.Win.GradientAlignment.Default
                    .BackGradientStyle = Infragistics.Win.GradientStyle.None
                    .BorderColor = Color.Silver
                    .ForeColor = Color.FromArgb(77, 77, 77)
                End With

                ' Set the header appearence
                With .HeaderAppearance
                    .BackColor = Color.White
                    .BackColor2 = Color.White
                    .BorderColor = Color.Silver
                    .BackGradientStyle = Infragistics.Win.GradientStyle.None
                    ' Change the font size and style
                    .FontData.SizeInPoints = 10
                    .FontData.Bold = DefaultableBoolean.True
                    .ForeColor = Color.FromArgb(77, 77, 77)
                End With

                ' The header style is set after the header appearance. Both live on the same
                ' Override object, so their order among these settings does not matter.
                .HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista

                ' Set the rows
                With .RowAppearance
                    .BorderColor = Color.FromArgb(224, 224, 224)
                    .FontData.SizeInPoints = 10
                    .ForeColor = Color.FromArgb(77, 77, 77)
                End With

            End With
            With Me.ugMonthlyReport.DisplayLayout.Bands(0)
                ' Band-level overrides apply to band 0 only, which is the single band this flat
                ' query result produces.
                .Override.DefaultRowHeight = 22
                .Override.SummaryFooterAppearance.FontData.SizeInPoints = 10
                .Override.SummaryFooterAppearance.BackColor = Color.FromArgb(240, 244, 244)
                .Override.SummaryValueAppearance.BackColor = Color.FromArgb(240, 244, 244)
                .Override.SummaryValueAppearance.TextHAlign = Infragistics.Win.HAlign.Right
                .Columns("Month").CellAppearance.TextHAlign = Infragistics.Win.HAlign.Center
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    'End | Set Form Interface | 22 Nov 2013 

    Private Sub tsmiPreWeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click
        ' Each date-menu handler takes a range from DatePeriod, writes it to the pickers and calls
        ' wp_Fill. Because wp_Fill reads only year and month, a week range widens to whole months:
        ' a week starting in one month and ending in the next reports both months in full.
        Cursor = Cursors.WaitCursor
        Dim ld_preweek As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Previous.Week(ld_preweek, ld_enddate)
            dtpFromMonth.Value = ld_preweek
            dtpToMonth.Value = ld_enddate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click
        Cursor = Cursors.WaitCursor
        Dim ld_previous As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Previous.Month(ld_previous, ld_enddate)
            dtpFromMonth.Value = ld_previous
            dtpToMonth.Value = ld_enddate
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click
        Cursor = Cursors.WaitCursor

        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Try
            ' The previous-year range fills the pickers, and wp_Fill then reports every month from
            ' the From month through the To month.
            DatePeriod.Previous.Year(ld_firstdate, ld_secdate)
            dtpFromMonth.Value = ld_firstdate
            dtpToMonth.Value = ld_secdate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click
        Cursor = Cursors.WaitCursor

        Dim ld_current As DateTime
        Dim ld_enddate As DateTime
        Try
            ' A today range still reports the whole current month, for the same reason.
            DatePeriod.Current.Today(ld_current, ld_enddate)

            dtpFromMonth.Value = ld_current
            dtpToMonth.Value = ld_enddate
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub tsmiCurWeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click
        Cursor = Cursors.WaitCursor
        Dim ld_currentweek As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Current.Week(ld_currentweek, ld_enddate)
            dtpFromMonth.Value = ld_currentweek
            dtpToMonth.Value = ld_enddate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub tsmiCurMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click
        Cursor = Cursors.WaitCursor

        Dim ld_current As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Current.Month(ld_current, ld_enddate)

            Me.dtpFromMonth.Value = ld_current
            Me.dtpToMonth.Value = ld_enddate

            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    Private Sub tsmiCurYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click
        Cursor = Cursors.WaitCursor

        Dim ld_current As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Current.Year(ld_current, ld_enddate)
            dtpFromMonth.Value = ld_current
            dtpToMonth.Value = ld_enddate
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextWeek_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click
        Cursor = Cursors.WaitCursor
        Dim ld_nextweek As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Next.Week(ld_nextweek, ld_enddate)
            dtpFromMonth.Value = ld_nextweek
            dtpToMonth.Value = ld_enddate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click
        Cursor = Cursors.WaitCursor

        Dim ld_next As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Next.Month(ld_next, ld_enddate)
            dtpFromMonth.Value = ld_next
            dtpToMonth.Value = ld_enddate
            wp_Fill()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextYear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click
        Cursor = Cursors.WaitCursor

        Dim ld_next As DateTime
        Dim ld_enddate As DateTime
        Try
            DatePeriod.Next.Year(ld_next, ld_enddate)
            dtpFromMonth.Value = ld_next
            dtpToMonth.Value = ld_enddate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' A new FinancialYear object supplies the range. In edition 5 these items are enabled only
    ''' when FinancialYear.IsEnable is true, as set in wp_SetControlEdition.
    ''' </summary>
    Private Sub tsmiFinanPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFinanPrevious.Click
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Dim lo_finanyear As clsApp.DatePeriod.FinancialYear

        Try

            lo_finanyear = New clsApp.DatePeriod.FinancialYear
            lo_finanyear.Previous(ld_firstdate, ld_secdate)
            lo_finanyear = Nothing

            dtpFromMonth.Value = ld_firstdate
            dtpToMonth.Value = ld_secdate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanCurrent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFinanCurrent.Click
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Dim lo_finanyear As clsApp.DatePeriod.FinancialYear
        Try
            lo_finanyear = New clsApp.DatePeriod.FinancialYear
            ' Same flow as the previous financial year, with the current-year range from
            ' FinancialYear.Current.
            lo_finanyear.Current(ld_firstdate, ld_secdate)
            lo_finanyear = Nothing

            dtpFromMonth.Value = ld_firstdate
            dtpToMonth.Value = ld_secdate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFinanNext.Click
        Cursor = Cursors.WaitCursor
        Dim ld_firstdate As DateTime
        Dim ld_secdate As DateTime
        Dim lo_finanyear As clsApp.DatePeriod.FinancialYear
        Try
            lo_finanyear = New clsApp.DatePeriod.FinancialYear
            ' Same flow again, using the next-year range from FinancialYear.Next.
            lo_finanyear.Next(ld_firstdate, ld_secdate)
            lo_finanyear = Nothing

            dtpFromMonth.Value = ld_firstdate
            dtpToMonth.Value = ld_secdate
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Refills with the pickers unchanged, so this only reruns the query. In edition 5 the item is
    ''' hidden.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub

    'start [29 Jun 2016]
    Private Sub chkEnableGrandSummary_CheckedChanged(sender As Object, e As EventArgs) Handles chkEnableGrandSummary.CheckedChanged
        ' When checked, the eight sums from InitializeLayout are shown above the rows; when
        ' unchecked they are hidden. The summaries stay defined either way, so toggling needs no
        ' refill.
        Cursor = Cursors.WaitCursor
        Try
            If chkEnableGrandSummary.Checked Then
                Me.ugMonthlyReport.DisplayLayout.Bands(0).Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.Top
            Else
                Me.ugMonthlyReport.DisplayLayout.Bands(0).Override.SummaryDisplayArea = Infragistics.Win.UltraWinGrid.SummaryDisplayAreas.None
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub
    'end [29 Jun 2016]

    Private Sub wp_set_Title_onLoad()
        ' Seeds the title fields for the scope before the first wp_Fill. Any other scope value
        ' leaves them at their defaults of 0 and Nothing.
        Cursor = Cursors.WaitCursor
        Dim ls_caller As String

        Try
            ls_caller = CallingFrm
            Select Case ls_caller
                Case "My"
                    'MY
                    wl_Title_empID = gl_EmpID
                    ws_Title_empName = gs_EmployeeName
                    wb_Title_Employee_ShowNoTeam = gb_Employee_ShowNoTeam
                    wl_Title_TeamID = -1
                    ws_Title_TeamName = " - ALL - "


                Case "Team"
                    'TEAM
                    wp_set_Team_FirstTeam()

                Case "Organization"
                    'ORGANIZATION
                    wl_Title_TeamID = -1
                    wl_Title_empID = -1


            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_set_My_FirstTeam()
        ' Counts the signed-in employee's active teams through TeamEmployee. Only teams with a
        ' TeamEmployee row for gl_EmpID are counted, because the WHERE clause tests temp.empID.
        ' The team ID is set to -1 either way; only the shown name differs.
        Dim ll_firstTeamID As Long
        Dim lo_dt As New DataTable
        Dim ls_str As String
        Cursor = Cursors.WaitCursor
        'START | Check if employee haS ANY TEAM TO SHOW  |  26 Nov 2013
        Try
            ls_str = " SELECT Count(t.tID) "
            ls_str = ls_str & " from Team t"
            ls_str = ls_str & " LEFT JOIN TeamEmployee temp ON temp.tID=t.tID "
            ls_str = ls_str & " WHERE temp.empID = " & gl_EmpID
            ls_str = ls_str & " And t.tIsActive = " & ClsValueParser.BooleanValue(True)
            ll_firstTeamID = clsDataStore.Access.GetSingleValue(ls_str)
            ' A count of 0 gives " - NO TEAM - ", and one or more gives " - ALL - ".
            If ll_firstTeamID = 0 Then
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - NO TEAM - "
            Else
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL - "
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        'END | Check if employee haS ANY TEAM TO SHOW  |  26 Nov 2013

        Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_set_Team_FirstTeam()
        Dim ls_SQL As String
        Dim lo_dt As New DataTable
        Cursor = Cursors.WaitCursor

        Try
            ' This picks the alphabetically first active team whose empID is gl_EmpID. If there is
            ' none, the team fields keep their previous values.
            ls_SQL = "SELECT Top 1 tID,tName from Team WHERE empID=" & gl_EmpID
            ls_SQL = ls_SQL & " AND tIsActive =" & ClsValueParser.BooleanValue(True)
            ls_SQL = ls_SQL & " order by tName "
            ' The tID and tName items are converted to Long and String on assignment below.
            lo_dt = clsDataStore.Access.FillStatement(ls_SQL)
            If lo_dt.Rows.Count > 0 Then
                wl_Title_TeamID = lo_dt.Rows(0).Item("tID")
                ws_Title_TeamName = lo_dt.Rows(0).Item("tName")
            End If

            ' The employee is reset even when no team row was found. On first load the team ID is
            ' then still 0, so wp_Fill filters on tID = 0 and wp_SetIcon leaves the title text as
            ' it was.
            wl_Title_empID = 0
            ws_Title_empName = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Lets the user change the selection through a modal dialog for the scope. Each dialog is
    ''' given the current IDs. Its results are copied back only when pIsOkAction is set, and then
    ''' wp_SetIcon and wp_Fill run in that order so that the title and the grid match the new
    ''' selection.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Cursor = Cursors.WaitCursor
        Dim lo_my As frmSetTitleMy
        Dim lo_org As frmSetTitleOrganization
        Dim lo_team As frmSetTitleTeam
        Dim ls_caller As String

        Try
            ' Outside edition 5 nothing happens. Exit Try jumps past the Select, but the Arrow
            ' reset after End Try still runs.
            If lg_Edition <> 5 Then
                Exit Try
            End If

            ls_caller = CallingFrm
            Select Case ls_caller
                Case "My"
                    ' The My dialog returns only the team, so the employee stays the signed-in
                    ' one. wp_Fill then filters on that employee plus the chosen team, unless the
                    ' team is -1.
                    lo_my = New frmSetTitleMy
                    lo_my.pTeamID = wl_Title_TeamID
                    lo_my.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                    lo_my.ShowDialog()
                    If lo_my.pIsOkAction Then
                        wl_Title_TeamID = lo_my.pTeamID
                        ws_Title_TeamName = lo_my.pTeamName
                        wp_SetIcon()
                        wp_Fill()
                    End If
                    lo_my = Nothing

                Case "Team"
                    ' The Team dialog returns both team and employee. An employee of 0 makes
                    ' wp_Fill filter by team only.
                    lo_team = New frmSetTitleTeam
                    lo_team.pTeamID = wl_Title_TeamID
                    lo_team.pEmpID = wl_Title_empID
                    lo_team.ShowDialog()
                    If lo_team.pIsOkAction Then
                        wl_Title_TeamID = lo_team.pTeamID
                        ws_Title_TeamName = lo_team.pTeamName
                        wl_Title_empID = lo_team.pEmpID
                        ws_Title_empName = lo_team.pEmpName
                        wp_SetIcon()
                        wp_Fill()
                    End If
                    lo_team = Nothing

                Case "Organization"
                    ' The Organization dialog returns all five title fields, including the
                    ' ShowNoTeam flag, and wp_SetIcon picks the title form from the ID
                    ' combination.
                    lo_org = New frmSetTitleOrganization
                    lo_org.pTeamID = wl_Title_TeamID
                    lo_org.pEmpID = wl_Title_empID
                    lo_org.ShowDialog()
                    If lo_org.pIsOkAction Then
                        wl_Title_empID = lo_org.pEmpID
                        ws_Title_empName = lo_org.pEmpName
                        wb_Title_Employee_ShowNoTeam = lo_org.pEmpShowNoTeam
                        wl_Title_TeamID = lo_org.pTeamID
                        ws_Title_TeamName = lo_org.pTeamName
                        wp_SetIcon()
                        wp_Fill()
                    End If
                    lo_org = Nothing

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


End Class
