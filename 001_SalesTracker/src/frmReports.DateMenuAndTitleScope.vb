' Fills the report's from and to date pickers from preset periods and reruns the report, toggles
' and places the custom search box, and opens the grid's rows in a maximized zoom window. It also
' chooses the initial title scope from lg_Edition and CallingFrm, storing an employee and a team
' in the shared wl_Title_, ws_Title_ and wb_Title_ fields. Each handler shows a wait cursor and
' turns any exception into a message box. It then restores the arrow cursor after the Try block,
' so the cursor comes back even when the work fails. The preset menu handlers differ only in which
' DatePeriod member fills the two dates.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Excel = Microsoft.Office.Interop.Excel
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Var"
#Region "Member Variables - Report Criteria"

#End Region

#End Region

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New SalesTracker.ClsToolbarRenderer
        Me.Cmsquickdates.Renderer = New SalesTracker.ClsToolbarRenderer
    End Sub

    Private Sub tsbFilter_Click(sender As Object, e As EventArgs) Handles tsbFilter.Click
    End Sub

    Private Sub tsmiCustom_Click(sender As Object, e As EventArgs) Handles tsmiCustom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Each click flips visibility, so a second click on the same menu item hides the box
            ' again.
            Me.uegbSearchBox.Visible = Not Me.uegbSearchBox.Visible

            If Me.uegbSearchBox.Visible = True Then
                Me.uegbSearchBox.Expanded = True
                ' The box is placed relative to the toolstrip rather than the form: with
                ' TlStrip.Right at 1000 and Top at 0 it lands at (400, 10), 600 pixels left of the
                ' strip's right edge. It is only moved when it becomes visible.
                Me.uegbSearchBox.Location = New Point(Me.TlStrip.Right - 600, Me.TlStrip.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits outside the Try, so it runs after both success and a caught exception, since
        ' the Catch does not rethrow.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Any error raised while building the report is shown here and does not reach the
            ' button.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tvReports_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tvReports.KeyPress
        Me.Cursor = Cursors.WaitCursor
        Dim key As Int64
        Try
            ' Asc returns the character code of the pressed key. Enter gives 13, which is the only
            ' case handled, so every other key only flickers the cursor.
            key = Asc(e.KeyChar)
            Select Case key

                Case Is = 13
                    wp_ShowReport()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub lblFilteredBy_MouseDown(sender As Object, e As MouseEventArgs) Handles lblFilteredBy.MouseDown

    End Sub

    Private Sub tsmiPreWeek_Click(sender As Object, e As EventArgs) Handles tsmiPreWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' The two Date variables are passed by reference and filled by the previous-week
            ' calculation; they start as Date's default value until the call assigns them.
            clsApp.DatePeriod.Previous.Week(dteFromDt, dteTodt)
            ' Both pickers are checked before their values are set, so the report sees an active
            ' range on both ends rather than an unchecked, open bound.
            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            ' The report reruns at once, so picking a preset both changes the range and refreshes
            ' the grid in one click.
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreMonth_Click(sender As Object, e As EventArgs) Handles tsmiPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence as the previous-week handler, with the previous month as the range
            ' source.
            clsApp.DatePeriod.Previous.Month(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt

            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPreYear_Click(sender As Object, e As EventArgs) Handles tsmiPreYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the previous year filling both dates.
            clsApp.DatePeriod.Previous.Year(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurToday_Click(sender As Object, e As EventArgs) Handles tsmiCurToday.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' The current-day preset fills both dates through the same by-reference pattern, so
            ' from and to come entirely from that call.
            clsApp.DatePeriod.Current.Today(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurWeek_Click(sender As Object, e As EventArgs) Handles tsmiCurWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the current week as the range source.
            clsApp.DatePeriod.Current.Week(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurMonth_Click(sender As Object, e As EventArgs) Handles tsmiCurMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the current month as the range source.
            clsApp.DatePeriod.Current.Month(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCurYear_Click(sender As Object, e As EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the current year as the range source.
            clsApp.DatePeriod.Current.Year(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextWeek_Click(sender As Object, e As EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the following week as the range source.
            clsApp.DatePeriod.Next.Week(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextMonth_Click(sender As Object, e As EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the following month as the range source.
            clsApp.DatePeriod.Next.Month(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiNextYear_Click(sender As Object, e As EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Same sequence, with the following year as the range source.
            clsApp.DatePeriod.Next.Year(dteFromDt, dteTodt)

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanPrevious_Click(sender As Object, e As EventArgs) Handles tsmiFinanPrevious.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            ' Financial-year ranges come from an instance of a nested type rather than from the
            ' shared Previous, Current and Next members used above. A new instance is created for
            ' each click and released right after it fills the dates.
            Dim DatePeriod As New clsApp.DatePeriod.FinancialYear
            DatePeriod.Previous(dteFromDt, dteTodt)
            DatePeriod = Nothing

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanCureent_Click(sender As Object, e As EventArgs) Handles tsmiFinanCureent.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            Dim DatePeriod As New clsApp.DatePeriod.FinancialYear
            ' Same instance pattern as the previous financial-year handler, here filling the
            ' current financial year.
            DatePeriod.Current(dteFromDt, dteTodt)
            DatePeriod = Nothing

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFinanNext_Click(sender As Object, e As EventArgs) Handles tsmiFinanNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim dteFromDt, dteTodt As Date
        Try
            Dim DatePeriod As New clsApp.DatePeriod.FinancialYear
            ' Same instance pattern, here filling the next financial year.
            DatePeriod.Next(dteFromDt, dteTodt)
            DatePeriod = Nothing

            Me.dtpFromDate.Checked = True
            Me.dtpToDate.Checked = True
            Me.dtpFromDate.Value = dteFromDt
            Me.dtpToDate.Value = dteTodt
            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btncusClose_Click(sender As Object, e As EventArgs) Handles btncusClose.Click
        Try
            ' Only hides the box; its expanded state and position stay as they were and are
            ' reapplied the next time it is shown.
            Me.uegbSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmReports_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Runs once the form is first displayed and puts the form's vertical scroll back at
            ' the top.
            Me.VerticalScroll.Value = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub lblFilteredBy_Click(sender As Object, e As EventArgs) Handles lblFilteredBy.Click

    End Sub

    Private Sub tsbZoom_Click(sender As Object, e As EventArgs) Handles tsbZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Zoom()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Zoom()
        Try
            ' A new zoom form replaces whatever the shared reference held before, even when the
            ' empty-grid check below returns without showing it.
            ObjectForm.go_frmZoomDetails = New frmZoomDetails

            ' With zero grid rows the user gets a warning and nothing is opened.
            If Me.ultragrdReports.Rows.Count = 0 Then
                MsgBox("No records found", MsgBoxStyle.Exclamation, "SalesTracker")
                Return
            End If

            ObjectForm.go_frmZoomDetails.pTitle = Me.lblHeading.Text
            ' The zoom form receives the grid's data source object itself and the current heading
            ' text. Its export option follows whether the export button is enabled on this form.
            ObjectForm.go_frmZoomDetails.pData = Me.ultragrdReports.DataSource
            ObjectForm.go_frmZoomDetails.pCanExportToExcel = Me.tsbExportToExcel.Enabled
            ' Opened as a maximized child of the main MDI window, not as a separate top-level
            ' form.
            ObjectForm.go_frmZoomDetails.MdiParent = BasCommon.ow_Main
            ObjectForm.go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ObjectForm.go_frmZoomDetails.Focus()
            ObjectForm.go_frmZoomDetails.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' When lg_Edition equals 5, five CallingFrm values are handled; in any other edition
            ' only My and Organization are. A CallingFrm value that matches no case leaves the
            ' title fields as they were.
            If lg_Edition = 5 Then
                Select Case Me.CallingFrm
                    Case Is = "My"
                        wl_Title_empID = ObjectForm.gl_EmpID
                        ws_Title_empName = ObjectForm.gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = ObjectForm.gb_Employee_ShowNoTeam
                        ' For My, the team is fixed to -1 with the " - ALL - " label, while the
                        ' employee comes from the logged-in user's values.
                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "
                    Case Is = "Coordinator"
                        ' The coordinator path first picks an employee and then calls the team
                        ' lookup, in that order.
                        wp_set_Coordinator_FirstEmployee()
                        wp_Set_Team_by_EmmployeeID()
                    Case Is = "Team"
                        wp_set_Team_FirstTeam()
                    Case Is = "Adhoc"
                        wp_set_Adhoc_First_TeamOrEmployee()
                    Case Is = "Organization"
                        ' Organization sets both ids to -1 and leaves the name fields untouched.
                        wl_Title_TeamID = -1
                        wl_Title_empID = -1
                End Select
            Else
                Select Case Me.CallingFrm
                    Case Is = "My"
                        wl_Title_empID = ObjectForm.gl_EmpID
                        ws_Title_empName = ObjectForm.gs_EmployeeName
                    Case Is = "Organization"
                        ' Outside edition 5 only the employee id is set; team fields are not
                        ' touched in this branch.
                        wl_Title_empID = -1
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_set_Adhoc_First_TeamOrEmployee()
        Dim lACount As Int64
        Dim lTCount As Int64
        Dim dtTeam As New DataTable
        Dim dtEmp As New DataTable
        Dim sSQL As String

        Try
            ' Two counts are taken for the logged-in user: adhoc teams and adhoc employees
            ' reporting to them.
            sSQL = "SELECT COUNT(*) from AdhocTeam WHERE attReportingTo_EmpID = " & ObjectForm.gl_EmpID
            lTCount = clsDataStore.Access.GetSingleValue(sSQL)
            sSQL = Nothing

            sSQL = "SELECT COUNT(*) from AdhocEmployee WHERE ateReportingTo_EmpID = " & ObjectForm.gl_EmpID
            lACount = clsDataStore.Access.GetSingleValue(sSQL)
            sSQL = Nothing

            ' The branch depends on the team count alone. A user with 2 adhoc teams and 3 adhoc
            ' employees gets a team scope, and only a user with 0 adhoc teams reaches the employee
            ' query.
            If lTCount > 0 Then

                ' The WHERE condition on the joined AdhocTeam column keeps only teams linked to
                ' this user. Top 1 with ORDER BY tName picks the alphabetically first active one,
                ' and BooleanValue(True) supplies the literal for true.
                sSQL = "SELECT top 1 t.tID,t.tName from Team t" _
                     & " LEFT JOIN AdhocTeam att ON att.tID=t.tID" _
                     & " WHERE att.attReportingTo_EmpID=" & ObjectForm.gl_EmpID _
                     & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) _
                     & " ORDER BY t.tName "

                dtTeam = clsDataStore.Access.FillStatement(sSQL)

                If dtTeam.Rows.Count > 0 Then
                    wl_Title_TeamID = dtTeam.Rows(0)("tID")
                    ws_Title_TeamName = dtTeam.Rows(0)("tName")

                    ' A team scope clears the employee, setting id 0 and an empty name, so the
                    ' title holds either a team or an employee but not both.
                    wl_Title_empID = 0
                    ws_Title_empName = ""
                End If
            Else

                ' Same pattern for employees: the first active adhoc employee by name that reports
                ' to the user.
                sSQL = "SELECT Top 1 emp.empID, emp.empName from Employee emp" _
                     & " LEFT JOIN AdhocEmployee ade ON ade.empID = emp.empID " _
                     & " WHERE ade.ateReportingTo_EmpID= " & ObjectForm.gl_EmpID _
                     & " And emp.empIsActive = " & ClsValueParser.BooleanValue(True) _
                     & " order by emp.empName "


                dtEmp = clsDataStore.Access.FillStatement(sSQL)

                ' If no row comes back, the previous title values stay unchanged in either branch.
                If dtEmp.Rows.Count > 0 Then
                    wl_Title_empID = dtEmp.Rows(0)("empID")
                    ws_Title_empName = dtEmp.Rows(0)("empName")

                    wl_Title_TeamID = 0
                    ws_Title_TeamName = ""
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_set_My_FirstTeam()
        Dim dt As New DataTable
        Dim l As Int64
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sSQL As String
            ' Counts the active teams the logged-in user belongs to through TeamEmployee.
            sSQL = " SELECT Count(t.tID) " _
                & " from Team t" _
                & " LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " _
                & " WHERE temp.empID = " & ObjectForm.gl_EmpID _
                & " And t.tIsActive = " & ClsValueParser.BooleanValue(True)
            l = clsDataStore.Access.GetSingleValue(sSQL)
            ' Both branches set team id -1; only the label differs. A count of 0 gives " - NO TEAM
            ' - ", and a count of 3 gives " - ALL - ".
            If l = 0 Then
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - NO TEAM - "
            Else
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL - "
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_set_Coordinator_FirstEmployee()
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sSQL As String
            ' Picks the alphabetically first active employee whose coordinator is the logged-in
            ' user and who is flagged to be assigned leads.
            sSQL = "SELECT Top 1 empID,empName,empShowNoTeam" _
                 & " from Employee" _
                 & " WHERE empCoordinator_empID=" & ObjectForm.gl_EmpID _
                 & " AND empIsActive =" & ClsValueParser.BooleanValue(True) _
                 & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) _
                 & " order by empName "

            dt = clsDataStore.Access.FillStatement(sSQL)
            ' With no matching employee, reading row zero throws, so the message box appears and
            ' the employee title fields keep their earlier values.
            wl_Title_empID = dt.Rows(0)("empID")
            ws_Title_empName = dt.Rows(0)("empName")
            ' The no-team flag is copied from the same row, so it always matches the chosen
            ' employee when the read succeeds.
            wb_Title_Employee_ShowNoTeam = dt.Rows(0)("empShowNoTeam")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_set_Team_FirstTeam()
        Dim dt As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sSQL As String
            ' Selects the alphabetically first active team whose empID column equals the logged-in
            ' user.
            sSQL = "SELECT Top 1 tID,tName" _
                 & " from Team" _
                 & " WHERE empID=" & ObjectForm.gl_EmpID _
                 & " AND tIsActive =" & ClsValueParser.BooleanValue(True) _
                 & " order by tName "

            dt = clsDataStore.Access.FillStatement(sSQL)

            ' An empty result leaves the previous team values in place.
            If dt.Rows.Count > 0 Then
                wl_Title_TeamID = dt.Rows(0)("tID")
                ws_Title_TeamName = dt.Rows(0)("tName")
            End If

            ' The employee scope is cleared whether or not a team was found, so this path always
            ' ends with employee id 0.
            wl_Title_empID = 0
            ws_Title_empName = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
